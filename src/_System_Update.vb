Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Imports System.Runtime.InteropServices

Module _System_Update
   

    ''' <summary>
    ''' Compares each update-table row's DATE value with the local file's last write time and
    ''' downloads newer files in place. The main archive row instead starts the external
    ''' SYSTEM_UPDATE.EXE and ends this process.
    ''' </summary>
    Sub UPDATEFILE_PROCESS()
        On Error GoTo Err_
        Dim dr_ As OleDb.OleDbDataReader

        Dim FILE_NAME As String
        Dim SOURCE_FULL_NAME As String
        Dim DEST_FULL_NAME As String
        Dim TMP_RUN_PROGRAM As String
        Dim xL As String
        Dim MODULE_NAME As String = "UPDATEFILE_PROCESS"
        Dim LsPcName = ""

        Dim LS_SQL As String

        Dim BOOL_SYSTEM_UPDATE As Boolean
        Dim DATE_ As String = ""
        Dim LOCAL_DATE As String
        Dim FILENAME_ As String
        Dim SV_FILENAME_ As String
        Dim SV_파일명 As String
        Dim LOCAL_FILENAME_ As String
        Dim DIR_ As String
        Dim FILE_DIR As String
        Dim TMP_FILENAME As String

        '==>04/04 추가
        Dim FTP_DOWN_APP As String
        Dim LOCAL_DOWN_APP_COPY As String
        Dim LOCAL_RUN_APP As String
        Dim UPDATE_INI_WRITE As String

        FILENAME_ = ""
        SV_FILENAME_ = ""
        LOCAL_DATE = ""
        FILE_DIR = ""
        LOCAL_FILENAME_ = ""

        SOURCE_FULL_NAME = ""
        DEST_FULL_NAME = ""
        BOOL_SYSTEM_UPDATE = False

        ' Every user gets the HIGH and ALL rows.
        LS_SQL = "SELECT * from " & TABLE_SYSTEM_UPDATE_T & "  WHERE UPDATE_TYPE = 'HIGH' OR UPDATE_TYPE = 'ALL' "

        ' Only category 2 users also receive ADMIN rows.
        If USER_REC.USER_GUBUN = _사용자구분.태일 Then
            LS_SQL = LS_SQL & " OR UPDATE_TYPE = 'ADMIN' "
        End If

        ' A Nothing reader means the query failed, so the routine stops and touches no files.
        dr_ = SELECT_QUERY(LS_SQL, 0, Nothing)
        If dr_ Is Nothing Then
            Exit Sub
        End If

        FTP_DOWN_APP = ""
        LOCAL_DOWN_APP_COPY = ""
        LOCAL_RUN_APP = ""
        UPDATE_INI_WRITE = ""
        While dr_.Read()
            DATE_ = ""
            FILENAME_ = ""
            LOCAL_DATE = ""

            ' The DATE column holds a numeric timestamp that is compared, not a file name.
            ' FULL_NAME is a shared variable overwritten on every row.
            SV_FILENAME_ = dr_.Item("DATE")
            FULL_NAME = dr_.Item("FULL_NAME")

            SV_파일명 = dr_.Item("FILE_NAME")

            TMP_FILENAME = "LOCAL_FILE = "
            ' The FILE_DIR and LOCAL_FILE columns are appended as is, so FILE_DIR must start with
            ' a backslash for the path to be valid.
            LOCAL_FILENAME_ = System.Windows.Forms.Application.StartupPath & _
                                dr_("FILE_DIR") & _
                                dr_("LOCAL_FILE")
            DIR_ = System.Windows.Forms.Application.StartupPath & _
                                dr_("FILE_DIR")

            ' The write time becomes a 12-digit yyyyMMddHHmm number so it can be compared
            ' numerically with the server DATE.
            If FileIO.FileSystem.GetFileInfo(LOCAL_FILENAME_).Exists Then

                Dim Fileinfo_ As System.IO.FileInfo = FileIO.FileSystem.GetFileInfo(LOCAL_FILENAME_)


                Dim LastWriteTime As Date = Fileinfo_.LastWriteTime
                LOCAL_DATE = LastWriteTime.ToString("yyyyMMddHHmm")

                ' Files under 100 bytes count as broken and get timestamp zero, so they are always
                ' downloaded again.
                If FileIO.FileSystem.GetFileInfo(LOCAL_FILENAME_).Length < 100 Then
                    LOCAL_DATE = "000000000000"
                Else

                End If

            Else
                ' A missing file also gets timestamp zero, and its folder is created so the later
                ' download has a target.
                If FileIO.FileSystem.DirectoryExists(DIR_) = False Then
                    FileIO.FileSystem.CreateDirectory(DIR_)
                End If
                LOCAL_DATE = "000000000000"

            End If


            ' The main archive row is matched by name and only records the self-update parameters
            ' here. It is never downloaded inside this loop.
            If UCase(SV_파일명).Contains("_DORRERIX_FAN_DESIGN.ZIP") Then
                SYSTEM_VERSION = SV_FILENAME_
                FTP_DOWN_APP = "http://" & FULL_NAME & SV_파일명
                LOCAL_DOWN_APP_COPY = LOCAL_FILENAME_
                ' The updater executable itself comes from the UPDATE_URL app setting, not from
                ' the update table.
                SOURCE_FULL_NAME = System.Configuration.ConfigurationManager.AppSettings("UPDATE_URL")

                LOCAL_RUN_APP = App_Path & "\SYSTEM_UPDATE.EXE"
                ' The command line is the updater path, the archive URL and the local archive
                ' path, joined by spaces. A path containing a space would split into extra
                ' arguments.
                UPDATE_INI_WRITE = LOCAL_RUN_APP & " " & FTP_DOWN_APP & " " & LOCAL_DOWN_APP_COPY


                ' Removing the App_Path prefix turns these paths into ones relative to the
                ' application folder.
                UPDATE_INI_WRITE = UPDATE_INI_WRITE.Replace(App_Path & "\", "")

            End If

            ' Val("000000000000") is 0, so a missing or tiny file loses to any positive server
            ' stamp. Equal or newer local stamps skip the row.
            If Val(LOCAL_DATE) < Val(SV_FILENAME_) Then
                FileIO.FileSystem.CreateDirectory(DIR_)

                If UCase(SV_파일명).Contains("_DORRERIX_FAN_DESIGN.ZIP") Then
                    BOOL_SYSTEM_UPDATE = True
                Else
                    ' Ordinary files are fetched from FULL_NAME plus the file name straight over
                    ' the local path.
                    SV_파일명 = FULL_NAME & SV_파일명
                    UpdateFtp.DownloadFile_URL(SV_파일명, LOCAL_FILENAME_)
                End If

            End If


        End While

        dr_.Close()

        ' The self-update runs only after the reader is closed and every other row is handled.
        If BOOL_SYSTEM_UPDATE Then

            LOCAL_FILENAME_ = "SYSTEM_UPDATE.EXE"
            ' The INI file is written and the updater started only when SYSTEM_UPDATE.EXE is
            ' present locally.
            If DOWN_LOAD_SYSTEM_UPDATE(LOCAL_FILENAME_, SOURCE_FULL_NAME) Then
                INI_FILE_WRITE(FTP_DOWN_APP, LOCAL_DOWN_APP_COPY)
                ' End stops this process right away so the updater can replace the application's
                ' files. Nothing after this line runs.
                Shell(UPDATE_INI_WRITE, AppWinStyle.NormalNoFocus)
                End

            End If
        End If


        ' With no self-update pending, any leftover updater process is killed and its exe and INI
        ' are deleted. The relative names resolve against the current directory.
        Kill_Process("SYSTEM_UPDATE.EXE")

        LOCAL_FILENAME_ = "SYSTEM_UPDATE.EXE"
        If FileIO.FileSystem.GetFileInfo(LOCAL_FILENAME_).Exists Then
            FileIO.FileSystem.DeleteFile(LOCAL_FILENAME_)
        End If
        LOCAL_FILENAME_ = "UPDATE.INI"
        If FileIO.FileSystem.GetFileInfo(LOCAL_FILENAME_).Exists Then
            FileIO.FileSystem.DeleteFile(LOCAL_FILENAME_)
        End If

        Exit Sub
' Any runtime error jumps here and skips the remaining rows. The message shows DEST_FULL_NAME,
' which stays empty in this routine.
Err_:
        If Err().Number Then
            MY_MSG_BOX("Error Modul Name" & vbCrLf & MODULE_NAME & vbCrLf & DEST_FULL_NAME & vbCrLf & Err.Description)
        End If
        ' The reader can still be open when an error struck inside the loop.
        If dr_ IsNot Nothing AndAlso Not dr_.IsClosed Then dr_.Close()

    End Sub

    ''' <summary>
    ''' Follows the same steps as UPDATEFILE_PROCESS but queries only ALL rows and treats the
    ''' archive whose name ends in _USER.ZIP as the self-update package.
    ''' </summary>
    Sub UPDATEFILE_PROCESS_USER()
        On Error GoTo Err_
        Dim dr_ As OleDb.OleDbDataReader

        Dim FILE_NAME As String
        Dim SOURCE_FULL_NAME As String
        Dim DEST_FULL_NAME As String
        Dim TMP_RUN_PROGRAM As String
        Dim xL As String
        Dim MODULE_NAME As String = "UPDATEFILE_PROCESS"
        Dim LsPcName = ""

        Dim LS_SQL As String

        Dim BOOL_SYSTEM_UPDATE As Boolean
        Dim DATE_ As String = ""
        Dim LOCAL_DATE As String
        Dim FILENAME_ As String
        Dim SV_FILENAME_ As String
        Dim SV_파일명 As String
        Dim LOCAL_FILENAME_ As String
        Dim DIR_ As String
        Dim FILE_DIR As String
        Dim TMP_FILENAME As String

        '==>04/04 추가
        Dim FTP_DOWN_APP As String
        Dim LOCAL_DOWN_APP_COPY As String
        Dim LOCAL_RUN_APP As String
        Dim UPDATE_INI_WRITE As String

        FILENAME_ = ""
        SV_FILENAME_ = ""
        LOCAL_DATE = ""
        FILE_DIR = ""
        LOCAL_FILENAME_ = ""

        SOURCE_FULL_NAME = ""
        DEST_FULL_NAME = ""
        BOOL_SYSTEM_UPDATE = False

        LS_SQL = "SELECT * from " & TABLE_SYSTEM_UPDATE_T & "  WHERE UPDATE_TYPE = 'ALL' "

        dr_ = SELECT_QUERY(LS_SQL, 0, Nothing)
        If dr_ Is Nothing Then
            Exit Sub
        End If

        FTP_DOWN_APP = ""
        LOCAL_DOWN_APP_COPY = ""
        LOCAL_RUN_APP = ""
        UPDATE_INI_WRITE = ""

        While dr_.Read()
            DATE_ = ""
            FILENAME_ = ""
            LOCAL_DATE = ""

            SV_FILENAME_ = dr_.Item("DATE")
            FULL_NAME = dr_.Item("FULL_NAME")

            SV_파일명 = dr_.Item("FILE_NAME")

            TMP_FILENAME = "LOCAL_FILE = "
            LOCAL_FILENAME_ = System.Windows.Forms.Application.StartupPath & _
                                dr_("FILE_DIR") & _
                                dr_("LOCAL_FILE")
            DIR_ = System.Windows.Forms.Application.StartupPath & _
                                dr_("FILE_DIR")

            If FileIO.FileSystem.GetFileInfo(LOCAL_FILENAME_).Exists Then

                Dim Fileinfo_ As System.IO.FileInfo = FileIO.FileSystem.GetFileInfo(LOCAL_FILENAME_)


                Dim LastWriteTime As Date = Fileinfo_.LastWriteTime
                LOCAL_DATE = LastWriteTime.ToString("yyyyMMddHHmm")

                If FileIO.FileSystem.GetFileInfo(LOCAL_FILENAME_).Length < 100 Then
                    LOCAL_DATE = "000000000000"
                Else

                End If

            Else
                If FileIO.FileSystem.DirectoryExists(DIR_) = False Then
                    FileIO.FileSystem.CreateDirectory(DIR_)
                End If
                LOCAL_DATE = "000000000000"

            End If


            ' The user archive suffix also contains the main archive's base name, but matching the
            ' full suffix keeps the two packages apart.
            If UCase(SV_파일명).Contains("_DORRERIX_FAN_DESIGN_USER.ZIP") Then
                SYSTEM_VERSION = SV_FILENAME_
                FTP_DOWN_APP = "http://" & FULL_NAME & SV_파일명
                LOCAL_DOWN_APP_COPY = LOCAL_FILENAME_
                SOURCE_FULL_NAME = System.Configuration.ConfigurationManager.AppSettings("UPDATE_URL")

                LOCAL_RUN_APP = App_Path & "\SYSTEM_UPDATE.EXE"
                UPDATE_INI_WRITE = LOCAL_RUN_APP & " " & FTP_DOWN_APP & " " & LOCAL_DOWN_APP_COPY


                UPDATE_INI_WRITE = UPDATE_INI_WRITE.Replace(App_Path & "\", "")

            End If

            If Val(LOCAL_DATE) < Val(SV_FILENAME_) Then
                FileIO.FileSystem.CreateDirectory(DIR_)

                If UCase(SV_파일명).Contains("_DORRERIX_FAN_DESIGN_USER.ZIP") Then
                    BOOL_SYSTEM_UPDATE = True
                Else
                    SV_파일명 = FULL_NAME & SV_파일명
                    UpdateFtp.DownloadFile_URL(SV_파일명, LOCAL_FILENAME_)
                End If

            End If


        End While

        dr_.Close()

        ' Same launch-then-End sequence as the main routine.
        If BOOL_SYSTEM_UPDATE Then

            LOCAL_FILENAME_ = "SYSTEM_UPDATE.EXE"
            If DOWN_LOAD_SYSTEM_UPDATE(LOCAL_FILENAME_, SOURCE_FULL_NAME) Then
                INI_FILE_WRITE(FTP_DOWN_APP, LOCAL_DOWN_APP_COPY)
                Shell(UPDATE_INI_WRITE, AppWinStyle.NormalNoFocus)
                End

            End If
        End If


        Kill_Process("SYSTEM_UPDATE.EXE")

        LOCAL_FILENAME_ = "SYSTEM_UPDATE.EXE"
        If FileIO.FileSystem.GetFileInfo(LOCAL_FILENAME_).Exists Then
            FileIO.FileSystem.DeleteFile(LOCAL_FILENAME_)
        End If
        LOCAL_FILENAME_ = "UPDATE.INI"
        If FileIO.FileSystem.GetFileInfo(LOCAL_FILENAME_).Exists Then
            FileIO.FileSystem.DeleteFile(LOCAL_FILENAME_)
        End If

        Exit Sub
Err_:
        If Err().Number Then
            MY_MSG_BOX("Error Modul Name" & vbCrLf & MODULE_NAME & vbCrLf & DEST_FULL_NAME & vbCrLf & Err.Description)
        End If
        If dr_ IsNot Nothing AndAlso Not dr_.IsClosed Then dr_.Close()

    End Sub

    ''' <summary>
    ''' Updates only rows whose FILE_NAME contains the given text, so a short argument can match
    ''' several rows. It has no self-update branch.
    ''' </summary>
    Sub UPDATEFILE_PROCESS_FILENAME(ByVal FILE_NAME As String, Optional ByVal App_Path_ As Boolean = True)
        On Error GoTo Err_
        Dim dr_ As OleDb.OleDbDataReader

        Dim SOURCE_FULL_NAME As String
        Dim DEST_FULL_NAME As String
        Dim TMP_RUN_PROGRAM As String
        Dim xL As String
        Dim MODULE_NAME As String = "UPDATEFILE_PROCESS_FILENAME"
        Dim LsPcName = ""

        Dim LS_SQL As String

        Dim BOOL_SYSTEM_UPDATE As Boolean
        Dim DATE_ As String = ""
        Dim LOCAL_DATE As String
        Dim FILENAME_ As String
        Dim SV_FILENAME_ As String
        Dim SV_파일명 As String
        Dim LOCAL_FILENAME_ As String
        Dim DIR_ As String
        Dim FILE_DIR As String
        Dim TMP_FILENAME As String

        '==>04/04 추가
        Dim FTP_DOWN_APP As String
        Dim LOCAL_DOWN_APP_COPY As String
        Dim LOCAL_RUN_APP As String
        Dim UPDATE_INI_WRITE As String

        FILENAME_ = ""
        SV_FILENAME_ = ""
        LOCAL_DATE = ""
        FILE_DIR = ""
        LOCAL_FILENAME_ = ""

        SOURCE_FULL_NAME = ""
        DEST_FULL_NAME = ""
        BOOL_SYSTEM_UPDATE = False

        ' LIKE with both wildcards makes this a substring match, with quotes doubled to stay
        ' inside the literal.
        LS_SQL = "SELECT * from " & TABLE_SYSTEM_UPDATE_T & _
                                    "  WHERE FILE_NAME LIKE '%" & Replace(FILE_NAME, "'", "''") & "%'"

        dr_ = SELECT_QUERY(LS_SQL, 0, Nothing)
        If dr_ Is Nothing Then
            Exit Sub
        End If

        FTP_DOWN_APP = ""
        LOCAL_DOWN_APP_COPY = ""
        LOCAL_RUN_APP = ""
        UPDATE_INI_WRITE = ""


        While dr_.Read()
            DATE_ = ""
            FILENAME_ = ""
            LOCAL_DATE = ""

            SV_FILENAME_ = dr_.Item("DATE")
            FULL_NAME = dr_.Item("FULL_NAME")

            SV_파일명 = dr_.Item("FILE_NAME")

            TMP_FILENAME = "LOCAL_FILE = "
            ' App_Path_ picks App_Path or the executable's startup folder as the base for local
            ' paths.
            If App_Path_ Then
                LOCAL_FILENAME_ = App_Path & _
                                     dr_("FILE_DIR") & _
                                     dr_("LOCAL_FILE")
                DIR_ = App_Path & _
                                    dr_("FILE_DIR")
            Else
                LOCAL_FILENAME_ = System.Windows.Forms.Application.StartupPath & _
                                   dr_("FILE_DIR") & _
                                   dr_("LOCAL_FILE")
                DIR_ = System.Windows.Forms.Application.StartupPath & _
                                    dr_("FILE_DIR")
            End If


            If FileIO.FileSystem.GetFileInfo(LOCAL_FILENAME_).Exists Then

                Dim Fileinfo_ As System.IO.FileInfo = FileIO.FileSystem.GetFileInfo(LOCAL_FILENAME_)


                Dim LastWriteTime As Date = Fileinfo_.LastWriteTime
                LOCAL_DATE = LastWriteTime.ToString("yyyyMMddHHmm")

                If FileIO.FileSystem.GetFileInfo(LOCAL_FILENAME_).Length < 100 Then
                    LOCAL_DATE = "000000000000"
                Else

                End If

            Else
                If FileIO.FileSystem.DirectoryExists(DIR_) = False Then
                    FileIO.FileSystem.CreateDirectory(DIR_)
                End If
                LOCAL_DATE = "000000000000"

            End If


            ' Same stamp rule as the other routines: a missing or under-100-byte file always
            ' downloads.
            If Val(LOCAL_DATE) < Val(SV_FILENAME_) Then
                FileIO.FileSystem.CreateDirectory(DIR_)

                SV_파일명 = FULL_NAME & SV_파일명
                UpdateFtp.DownloadFile_URL(SV_파일명, LOCAL_FILENAME_)

            End If


        End While

        dr_.Close()


        Exit Sub
Err_:
        If Err().Number Then
            MY_MSG_BOX("Error Modul Name" & vbCrLf & MODULE_NAME & vbCrLf & DEST_FULL_NAME & vbCrLf & Err.Description)
        End If
        If dr_ IsNot Nothing AndAlso Not dr_.IsClosed Then dr_.Close()

    End Sub

    ''' <summary>
    ''' Overwrites UPDATE.INI in the startup folder with a [SYSTEM] section holding the archive URL
    ''' and local target path for the external updater.
    ''' </summary>
    Sub INI_FILE_WRITE(ByVal DOWN_APP As String, ByVal RUN_APP As String)

        Dim CMS_FILENAME As String = System.Windows.Forms.Application.StartupPath & "\UPDATE.INI"

        Dim ListOfLines As String() = {"[SYSTEM]", "DOWN_APP=" & DOWN_APP, "RUN_APP=" & RUN_APP}

        System.IO.File.WriteAllLines(CMS_FILENAME, ListOfLines, Text.Encoding.UTF8)

    End Sub

    ''' <summary>
    ''' Returns True once LOCAL_FILE exists, downloading from EXE_DOWN_LOAD until it appears. An
    ''' existing file is used as is without downloading.
    ''' </summary>
    Function DOWN_LOAD_SYSTEM_UPDATE(ByVal LOCAL_FILE As String, ByVal EXE_DOWN_LOAD As String) As Boolean
        On Error GoTo Err_

        Dim MODULE_NAME = "UPDATEFILE_PROCESS"
        Dim xL As String = ""
        Dim I As Integer = 0

        DOWN_LOAD_SYSTEM_UPDATE = False


        ' Each pass checks for the file, tries one download if it is missing, waits 500 ms and
        ' counts the attempt.
        Do
            If FileIO.FileSystem.GetFileInfo(LOCAL_FILE).Exists = False Then

                UpdateFtp.DownloadFile_URL(EXE_DOWN_LOAD, LOCAL_FILE)
            Else
                Exit Do
            End If

            Threading.Thread.Sleep(500)

            I = I + 1
            If I > 5 Then
                GoTo Err_
            End If
        Loop
        Return True
' Reaching here through GoTo leaves Err().Number at 0, so no message is shown and the initial
' False is returned.
Err_:
        If Err().Number Then

            MY_MSG_BOX("Error Modul Name" & vbCrLf & MODULE_NAME & vbCrLf & LOCAL_FILE & " 업데이트실패(" & I & ")" & vbCrLf & Err.Description)
            DOWN_LOAD_SYSTEM_UPDATE = False
        End If

    End Function


End Module
