' Lets the user build a standard drawing code from fan type, detail, motor, size, motor base and
' outlet and motor directions. It also lists, uploads, downloads and deletes the standard drawings
' recorded in TABLE_FAN_STD_DWG_T and stored on the FTP server. Load fills the selector combos and
' the grid. Picking a fan type cascades through FAN_TYPE_DETAIL, FAN_MOTOR and FAN_SIZE, and each
' direction, size or base change calls 도면번호_작성 to rebuild the code. The form-level STD_DWG_NAME
' fields carry the current drawing between the button handlers and _FAN_DWG_LIST_T_DB_SAVE, so
' they must be set before that save runs. Errors are caught with On Error and shown in a message
' box.
Imports SergeUtils.OrderedInsertIntoDataTable
Imports System.IO

Public Class frm_Dwg_Upload

    Dim AutoCADObject
    Dim AutocadOpen As Boolean
    Dim SAVE_DWG_FILENAME As String
    Dim OPEN_DWG_FILENAME As String
    ''' <summary>
    ''' Set by FAN_MOTOR_SelectedIndexChanged; while False, 도면번호_작성 blanks the outlet direction part
    ''' of the code.
    ''' </summary>
    Dim TOCHUL_EXIST As Boolean = False
    ''' <summary>
    ''' Set by FAN_MOTOR_SelectedIndexChanged; while False, 도면번호_작성 blanks the motor direction part
    ''' of the code.
    ''' </summary>
    Dim MOTOR_EXIST As Boolean = False
    Dim rb_Tag As Integer
    ''' <summary>
    ''' The upload and download loops overwrite these four fields per file, and 도면번호_작성 and
    ''' _FAN_DWG_LIST_T_DB_SAVE read or overwrite them too, so their values belong to whichever of
    ''' these ran last.
    ''' </summary>
    Dim STD_DWG_NAME_FULL As String
    Dim STD_DWG_NAME As String
    Dim STD_DWG_NAME_ZIP As String
    Dim STD_DWG_NAME_ZIP_UP As String
    ''' <summary>
    ''' Holds a day stamp ("yyyyMMdd") after a download and a full timestamp after a save.
    ''' </summary>
    Dim NOW_DATE As String
    ''' <summary>
    ''' LIST_INSERT must run first: its SelectedIndex assignments fire the cascade handlers that
    ''' fill the labels.
    ''' </summary>
    Private Sub frm_표준도면등록_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AutocadOpen = False
        LIST_INSERT()
        STD_GRID_DISP()
    End Sub

    Sub LIST_INSERT()

        On Error GoTo LIST_INSERT_Err

        Dim Fan_Type_name As String = ""

        DIRECTION_FAN.Items.Clear()
        ' Index 0 of FAN_DIR_STRING is skipped, so combo item k holds array index k+1; the rest of
        ' the form adds or subtracts 1 when mapping between the two.
        For iCount As Integer = 1 To FAN_DIR_STRING.GetUpperBound(0)
            DIRECTION_FAN.Items.Add(FAN_DIR_STRING(iCount) & " - " & ALPHABET(iCount))
        Next
        ' Item 5 is array index 6; setting it fires cb송풍기_SelectedIndexChanged, which writes the
        ' outlet letter and rebuilds the code.
        DIRECTION_FAN.SelectedIndex = 5
        DIRECTION_MOTOR.SelectedIndex = 0

        '모터 리스트를 콤보에
        Dim STR_조립코드 As String
        MOTOR_BASE.Items.Clear()
        For iCount As Integer = 0 To _AHU_DEF_COMBO_LIST_REC.GetUpperBound(0)
            ' Records before the 모터베이스 rows are passed over; the first record after them ends the
            ' loop.
            If _AHU_DEF_COMBO_LIST_REC(iCount).TABLE_NAME = "모터베이스" And _AHU_DEF_COMBO_LIST_REC(iCount).C_NAME <> "" Then
                ' Example: C_NAME "0100" with VALUE(1) "5.5" and VALUE(2) "3.7" gives "0100 -
                ' 4P5.5 kW  6P3.7 kW"; when VALUE(1) is zero or not numeric, only the 4P part is
                ' shown.
                If Val(_AHU_DEF_COMBO_LIST_REC(iCount).VALUE(1)) > 0 Then
                    STR_조립코드 = _AHU_DEF_COMBO_LIST_REC(iCount).C_NAME & " - 4P" & _AHU_DEF_COMBO_LIST_REC(iCount).VALUE(1) & " kW  6P" & _AHU_DEF_COMBO_LIST_REC(iCount).VALUE(2) & " kW"
                Else
                    STR_조립코드 = _AHU_DEF_COMBO_LIST_REC(iCount).C_NAME & " - 4P" & _AHU_DEF_COMBO_LIST_REC(iCount).VALUE(1) & " kW"
                End If
                MOTOR_BASE.Items.Add(STR_조립코드)
            ElseIf MOTOR_BASE.Items.Count > 0 Then
                Exit For
            End If
        Next
        ' The external base is always added last, even when no motor base rows were found; the first
        ' base is the default.
        MOTOR_BASE.Items.Add("0000 - 외장형")
        MOTOR_BASE.SelectedIndex = 0

        Dim th_Control As System.Windows.Forms.Control
        Dim th_Button As System.Windows.Forms.Button
        ' A button's numeric Tag is also its 1-based direction index: it picks the image named
        ' after FAN_DIR_STRING at that index, and 출구방향색상변화 uses the same Tag for highlighting.
        For Each th_Control In SplitContainer1.Panel1.Controls
            If TypeOf th_Control Is System.Windows.Forms.Button Then
                th_Button = th_Control
                If Val(th_Button.Tag) > 0 Then
                    th_Button.Image = MY_IMAGE_LOAD(IMAGE_PATH & FAN_DIR_STRING(Val(th_Button.Tag)) & ".jpg")
                End If
            End If
        Next

        FAN_TYPE.Items.Clear()
        ' A fan name is added only when it differs, ignoring case, from the previous record's
        ' name, so duplicates are dropped only when records with the same FanName are adjacent.
        For íCount As Integer = 0 To _FAN_INFO_REC.GetUpperBound(0)
            If UCase(_FAN_INFO_REC(íCount).FanName) <> UCase(Fan_Type_name) Then
                Fan_Type_name = _FAN_INFO_REC(íCount).FanName
                FAN_TYPE.Items.Add(Fan_Type_name)
            End If
        Next
        ' Selecting the first fan type fires FAN_TYPE_SelectedIndexChanged, which starts the
        ' detail, motor and size cascade.
        FAN_TYPE.SelectedIndex = 0

        DIRECTION_MOTOR.SelectedIndex = 0

' The normal path also falls through to this label; Err.Number is then 0, so no message is shown.
LIST_INSERT_Err:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Sub 도면번호_작성()
        On Error GoTo 도면번호_작성Err

        ' Fans without an outlet or a motor direction leave that part out of the code, so a stale
        ' letter from an earlier selection can't remain.
        If TOCHUL_EXIST = False Then
            Lb송풍방향.Text = ""
        End If
        If MOTOR_EXIST = False Then
            Lb모터방향.Text = ""
        End If
        TB표준도면코드.Text = lb모델.Text & Lb호수.Text & lb베아링.Text & Lb모터베이스.Text & Lb송풍방향.Text & Lb모터방향.Text
        ' The text box ends up holding GET_STD_DWG_NAME's result for the same six parts, replacing
        ' the plain concatenation above.
        TB표준도면코드.Text = GET_STD_DWG_NAME(lb모델.Text, Lb호수.Text, lb베아링.Text, Lb모터베이스.Text, Lb송풍방향.Text, Lb모터방향.Text)

        출구방향색상변화(DIRECTION_FAN.SelectedIndex)
        ' Only the model label goes into STD_DWG_NAME; the grid selection and the upload loop
        ' overwrite the same field.
        STD_DWG_NAME = lb모델.Text & ".DWG"

        Exit Sub

도면번호_작성Err:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    ''' <summary>
    ''' Shared by four combos; the sender's name decides which code label receives the trimmed text.
    ''' </summary>
    Private Sub cb송풍기_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MOTOR_BASE.SelectedIndexChanged, DIRECTION_MOTOR.SelectedIndexChanged, DIRECTION_FAN.SelectedIndexChanged, FAN_SIZE.SelectedIndexChanged
        On Error GoTo cb송풍기_SelectedIndexChangedErr

        Dim cb As ComboBox
        cb = CType(sender, ComboBox)
        Dim Str_Temp As String
        Str_Temp = Trim(cb.Text)
        ' Keeps only the text before " - ". Example: "0100 - 4P5.5 kW" has the dash at position 6,
        ' so Mid takes 4 characters and gives "0100".
        If Str_Temp.Contains("-") = True Then
            Str_Temp = Mid(Str_Temp, 1, InStr(Str_Temp, "-") - 2)
        End If
        If cb.Name.Contains("DIRECTION_MOTOR") Then
            Lb모터방향.Text = Str_Temp
            ' All four motor buttons are reset first; then only the first of W, X, Y, Z found in
            ' the text is lit.
            btnMotorW.ImageIndex = 0
            btnMotorX.ImageIndex = 0
            btnMotorY.ImageIndex = 0
            btnMotorZ.ImageIndex = 0
            If Str_Temp.Contains("W") Then
                btnMotorW.ImageIndex = 1
            ElseIf Str_Temp.Contains("X") Then
                btnMotorX.ImageIndex = 1
            ElseIf Str_Temp.Contains("Y") Then
                btnMotorY.ImageIndex = 1
            ElseIf Str_Temp.Contains("Z") Then
                btnMotorZ.ImageIndex = 1
            End If
        ElseIf cb.Name.Contains("FAN_SIZE") Then
            Lb호수.Text = Str_Temp
        ElseIf cb.Name.Contains("MOTOR_BASE") Then
            Lb모터베이스.Text = Str_Temp
        ElseIf cb.Name.Contains("DIRECTION_FAN") Then
            ' The code needs the letter, not the item text, and combo item k maps to
            ' ALPHABET(k+1).
            Lb송풍방향.Text = ALPHABET(DIRECTION_FAN.SelectedIndex + 1)
        End If
        도면번호_작성()

        Exit Sub

cb송풍기_SelectedIndexChangedErr:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub


    Private Sub BT_STD_DWG_DOWNLOAD_Click(sender As Object, e As EventArgs) Handles BT_STD_DWG_DOWNLOAD.Click
        Dim STD_DWG_PATH As String

        On Error GoTo BT_STD_DWG_DOWNLOAD_Click_Err

        ' With an empty grid there is nothing to download, and no folder is created.
        If GRID_DATA_T.RowCount <= 0 Then
            Exit Sub
        End If

        ' Downloads are collected in one folder per day; FileIO.FileSystem.CreateDirectory does
        ' not fail when the folder already exists.
        NOW_DATE = Date.Now.ToString("yyyyMMdd")

        STD_DWG_PATH = App_Path & "\STD_DWG\" & NOW_DATE

        FileIO.FileSystem.CreateDirectory(STD_DWG_PATH)

        Dim MYRES As MsgBoxResult

        ' Yes downloads the selected rows, Cancel downloads every row, and No aborts.
        MYRES = MsgBox("선택한 도면 리스트를 다운 받으시겠습니까?" & vbCrLf & _
                       "전체다운로드는 ""취소""를 선택하세요.", MsgBoxStyle.YesNoCancel)

        If MYRES = MsgBoxResult.No Then
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        Dim ftp = New FTPclient(FTPSITE, FTP_USER, FTP_PW)  '생성자로 파라미터값 입력

        Dim ICOUNT As Integer
        If MYRES = vbYes Then
            For ICOUNT = 0 To GRID_DATA_T.SelectedRows.Count - 1
                ' The drawing and ZIP names are read from the row into the form-level fields,
                ' overwriting what 도면번호_작성 left there.
                Grid_Data(STD_DWG_NAME, GRID_DATA_T, "STD_DWG_NAME", GRID_DATA_T.SelectedRows(ICOUNT).Index)
                Grid_Data(STD_DWG_NAME_ZIP, GRID_DATA_T, "STD_DWG_NAME_ZIP", GRID_DATA_T.SelectedRows(ICOUNT).Index)
                STD_DWG_NAME_FULL = STD_DWG_PATH & "\" & STD_DWG_NAME
                ' The remote name is derived from the DWG name, not from the ZIP column. Example:
                ' "ABCD0100.DWG" fetches UPLOAD_FTP & "ABCD0100.ZIP" into
                ' STD_DWG_PATH\ABCD0100.DWG. Replace is case-sensitive, so a lowercase ".dwg"
                ' stays unchanged.
                STD_DWG_NAME_ZIP_UP = UPLOAD_FTP & STD_DWG_NAME.Replace(".DWG", ".ZIP")
                ftp.Download(STD_DWG_NAME_ZIP_UP, STD_DWG_NAME_FULL, True)
            Next
        Else

            For ICOUNT = 0 To GRID_DATA_T.RowCount - 1
                Grid_Data(STD_DWG_NAME, GRID_DATA_T, "STD_DWG_NAME", ICOUNT)
                Grid_Data(STD_DWG_NAME_ZIP, GRID_DATA_T, "STD_DWG_NAME_ZIP", ICOUNT)
                STD_DWG_NAME_FULL = STD_DWG_PATH & "\" & STD_DWG_NAME
                STD_DWG_NAME_ZIP_UP = UPLOAD_FTP & STD_DWG_NAME.Replace(".DWG", ".ZIP")
                ftp.Download(STD_DWG_NAME_ZIP_UP, STD_DWG_NAME_FULL, True)
            Next

        End If

        Cursor.Current = Cursors.Default
        MsgBox("다운로드가 완료되었습니다.")
        ' Opens the day folder in the shell so the user sees the files.
        Process.Start(STD_DWG_PATH)

        USER_LOGIN_HST("표준도면관리", "표준도면다운로드")


        Exit Sub

BT_STD_DWG_DOWNLOAD_Click_Err:
        ' Restores the cursor on the error path; the wait cursor would otherwise remain after a
        ' failed transfer.
        Cursor.Current = Cursors.Default
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    ''' <summary>
    ''' For each chosen DWG, it sends the file to the FTP server, records or refreshes its row, and
    ''' copies it into the local standard drawing tree.
    ''' </summary>
    Private Sub BT_STD_DWG_UPLOAD_Click(sender As Object, e As EventArgs) Handles BT_STD_DWG_UPLOAD.Click

        On Error GoTo BT_STD_DWG_UPLOAD_Click_Err

        OpenFileDialog1.Multiselect = True
        OpenFileDialog1.FileName = "*.DWG"
        OpenFileDialog1.DefaultExt = "*.DWG"
        OpenFileDialog1.Filter = "DWG 도면화일|*.DWG"

        If OpenFileDialog1.ShowDialog = DialogResult.OK Then

            If OpenFileDialog1.FileNames IsNot Nothing Then
                If MsgBox("선택하신 도면을 표준도면으로 등록하시겠습니까?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        Else
            Exit Sub

        End If

        ' FileNames is tested again here because both Exit Sub branches above are the only guards
        ' before the loop uses the array.
        If OpenFileDialog1.FileNames Is Nothing Then
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        Dim ftp As New FTPclient(FTPSITE, FTP_USER, FTP_PW)

        Dim ICOUNT As Integer
        For ICOUNT = 0 To OpenFileDialog1.FileNames.GetUpperBound(0)

            STD_DWG_NAME_FULL = OpenFileDialog1.FileNames(ICOUNT)

            ' Upper-casing the name makes the ".DWG" Replace calls below match regardless of the
            ' file's original case. Example: "abcd0100xx.dwg" becomes "ABCD0100XX.DWG" and
            ' "ABCD0100XX.ZIP".
            STD_DWG_NAME = UCase(FileIO.FileSystem.GetFileInfo(OpenFileDialog1.FileNames(ICOUNT)).Name)
            STD_DWG_NAME_ZIP = UCase(STD_DWG_NAME).Replace(".DWG", ".ZIP")
            STD_DWG_NAME_ZIP_UP = UPLOAD_FTP & STD_DWG_NAME.Replace(".DWG", ".ZIP")
            ' The selected file is sent under the remote .ZIP name that the download handler later
            ' requests.
            ftp.Upload(STD_DWG_NAME_FULL, STD_DWG_NAME_ZIP_UP)

            ' The save reads STD_DWG_NAME and STD_DWG_NAME_ZIP, so it must come after they are set
            ' for this file and before the next iteration replaces them.
            Call _FAN_DWG_LIST_T_DB_SAVE()

            '.....................................................
            '실제 폴더에 저장
            '.....................................................

            Dim STD_DWG_NAME_Cop_To As String

            ' The first four and next four characters of the name become subfolders. Example:
            ' "ABCD0100XX.DWG" goes to App_Path_STD_DWG\ABCD\0100\ABCD0100XX.DWG. A name shorter
            ' than 8 characters makes Substring throw, which jumps to the error handler and skips
            ' the remaining files.
            STD_DWG_NAME_Cop_To = App_Path_STD_DWG & "\" & STD_DWG_NAME.Substring(0, 4) & "\" & STD_DWG_NAME.Substring(4, 4) & "\" & STD_DWG_NAME
            ' Copying a file onto itself would fail, so files already picked from their
            ' destination are left as they are; the case-insensitive compare treats paths
            ' differing only in case as the same.
            If UCase(STD_DWG_NAME_FULL) <> UCase(STD_DWG_NAME_Cop_To) Then
                FileIO.FileSystem.CopyFile(STD_DWG_NAME_FULL, STD_DWG_NAME_Cop_To, True)
            End If
        Next

        ' Reloads the grid so new or updated rows appear.
        STD_GRID_DISP()

        USER_LOGIN_HST("표준도면관리", "표준도면업로드")

        MsgBox("업로드가 완료되었습니다.")

        Exit Sub

BT_STD_DWG_UPLOAD_Click_Err:
        Cursor.Current = Cursors.Default
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    Private Sub CCW_Click(sender As Object, e As EventArgs)

        On Error GoTo CCW_Err

        Dim cb As Button
        Dim I As Integer
        cb = CType(sender, Button)
        cb.BackColor = Color.Red
        ' The first two characters of the Tag are taken as the 1-based direction number, and the
        ' combo uses it minus 1.
        I = Val(Mid(cb.Tag, 1, 2))
        DIRECTION_FAN.SelectedIndex = I - 1
        출구방향색상변화(I)

        Exit Sub

CCW_Err:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    ''' <summary>
    ''' NO is a zero-based combo index; the Panel1 control whose numeric Tag equals NO+1 turns red
    ''' and every other numerically tagged control reverts. Example: NO 5 highlights Tag 6. Controls
    ''' with non-numeric Tags are left alone.
    ''' </summary>
    Sub 출구방향색상변화(ByVal NO As Integer)
        Dim th_Control As Control
        For Each th_Control In SplitContainer1.Panel1.Controls
            If Not IsNumeric(th_Control.Tag) Then
                Continue For
            End If
            If Val(th_Control.Tag) = NO + 1 Then
                th_Control.BackColor = Color.Red
            Else
                th_Control.BackColor = Control.DefaultBackColor
            End If
        Next

        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    ''' <summary>
    ''' Lights only the clicked motor button and copies its text to the label and the combo; when
    ''' the text matches a combo item, the selection changes and cb송풍기_SelectedIndexChanged rebuilds
    ''' the code.
    ''' </summary>
    Private Sub btnMotorW_Click(sender As Object, e As EventArgs) Handles _
        btnMotorW.Click, btnMotorX.Click, btnMotorZ.Click, btnMotorY.Click
        Dim cb As Button
        cb = CType(sender, Button)

        btnMotorW.ImageIndex = 0
        btnMotorX.ImageIndex = 0
        btnMotorY.ImageIndex = 0
        btnMotorZ.ImageIndex = 0
        cb.ImageIndex = 1

        Lb모터방향.Text = cb.Text
        DIRECTION_MOTOR.Text = cb.Text

    End Sub

    Private Sub cmdCW360_Click(sender As Object, e As EventArgs) Handles _
        cmdCW225.Click, cmdCW45.Click, cmdCW135.Click, cmdCW180.Click, _
        cmdCCW225.Click, cmdCCW45.Click, cmdCCW315.Click, _
        cmdCW315.Click, _
        cmdCCW180.Click, cmdCCW360.Click, cmdCCW135.Click, _
        cmdCW360.Click, cmdCCW270.Click, cmdCW270.Click, cmdCW90.Click, cmdCCW90.Click

        Dim cb As Button
        cb = CType(sender, Button)
        ' Tags are 1-based direction numbers. Example: Tag 3 selects combo item 2, and 출구방향색상변화(2)
        ' highlights Tag 3 again.
        DIRECTION_FAN.SelectedIndex = Val(cb.Tag) - 1
        출구방향색상변화(Val(cb.Tag) - 1)
    End Sub

    Sub STD_GRID_DISP()
        Dim DTA As System.Data.Common.DbDataAdapter
        Dim DTB As System.Data.Common.DbCommandBuilder
        Dim DTS As System.Data.DataTable
        Dim DTS2 As System.Data.DataTable
        Dim STR_SQL As String

        ' The grid shows every row of the table, with no filter or ordering.
        STR_SQL = "SELECT * FROM " & TABLE_FAN_STD_DWG_T

        DTS = New System.Data.DataTable
        DTS2 = New System.Data.DataTable
        DTA = New System.Data.OleDb.OleDbDataAdapter(STR_SQL, SQL_CON)
        DTB = New System.Data.OleDb.OleDbCommandBuilder(DTA)
        DTS2.Locale = System.Globalization.CultureInfo.InvariantCulture
        DTS2.Clear()
        DTA.Fill(DTS2)
        ' A new DataTable is bound on each call, so a refresh replaces the earlier data rather
        ' than adding to it.
        GRID_DATA_T.DataSource = DTS2

        ' Each named column must exist in the table; otherwise Columns returns Nothing and the
        ' header assignment throws, with no handler in this method.
        GRID_DATA_T.Columns("STD_DWG_NAME").HeaderText = "표준도면명"
        ' The ZIP name stays in the bound data for the download and delete handlers but is hidden
        ' from the user.
        GRID_DATA_T.Columns("STD_DWG_NAME_ZIP").Visible = False
        GRID_DATA_T.Columns("FAN_TYPE").HeaderText = "송풍기타입"
        GRID_DATA_T.Columns("FAN_TYPE_DETAIL").HeaderText = "송풍기타입2"
        GRID_DATA_T.Columns("FAN_MOTOR").HeaderText = "송풍기모터"
        GRID_DATA_T.Columns("FAN_MODEL").HeaderText = "송풍기모델"
        GRID_DATA_T.Columns("FAN_SIZE").HeaderText = "송풍기사이즈"
        GRID_DATA_T.Columns("BEARING").HeaderText = "송풍기지지방식"
        GRID_DATA_T.Columns("MOTOR_BASE").HeaderText = "모터베이스"
        GRID_DATA_T.Columns("DIRECTION_FAN").HeaderText = "송풍방향"
        GRID_DATA_T.Columns("DIRECTION_MOTOR").HeaderText = "모터방향"
        GRID_DATA_T.Columns("UPDATE_DATE").HeaderText = "등록일"
    End Sub

    Private Sub GRID_DATA_T_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles GRID_DATA_T.MouseDoubleClick
        ' A double click runs the same prompt and download as the button.
        BT_STD_DWG_DOWNLOAD_Click(Nothing, Nothing)
    End Sub

    Private Sub BT_DELETE_Click(sender As Object, e As EventArgs) Handles BT_DELETE.Click

        Dim ICOUNT As Integer

        On Error GoTo BT_DELETE_Click_Err

        If GRID_DATA_T.RowCount <= 0 Then
            Exit Sub
        End If

        Dim MYRES As MsgBoxResult

        MYRES = MsgBox("선택한 도면 삭제 하시겠습니까?", MsgBoxStyle.YesNo)

        ' Only No cancels this Yes/No prompt.
        If MYRES = MsgBoxResult.No Then
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        Dim STR_SQL As String, o_Command As OleDb.OleDbCommand


        ' Only the database row is removed, by a parameterized match on the drawing name; no FTP
        ' or local file call is made here.
        For ICOUNT = 0 To GRID_DATA_T.SelectedRows.Count - 1
            Grid_Data(STD_DWG_NAME, GRID_DATA_T, "STD_DWG_NAME", GRID_DATA_T.SelectedRows(ICOUNT).Index)
            Grid_Data(STD_DWG_NAME_ZIP, GRID_DATA_T, "STD_DWG_NAME_ZIP", GRID_DATA_T.SelectedRows(ICOUNT).Index)

            STR_SQL = "DELETE FROM " & TABLE_FAN_STD_DWG_T & " WHERE STD_DWG_NAME = ?"

            o_Command = New OleDb.OleDbCommand(STR_SQL, SQL_CON)
            o_Command.Parameters.AddWithValue("STD_DWG_NAME", If(STD_DWG_NAME, ""))
            o_Command.ExecuteNonQuery()
        Next

        Cursor.Current = Cursors.Default
        MsgBox("도면 삭제가 완료되었습니다.")

        USER_LOGIN_HST("표준도면관리", "표준도면삭제")

        ' The grid is reloaded after the deletes so removed rows disappear.
        STD_GRID_DISP()

        Exit Sub

BT_DELETE_Click_Err:
        Cursor.Current = Cursors.Default
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub FAN_TYPE_SelectedIndexChanged(sender As Object, e As EventArgs) Handles FAN_TYPE.SelectedIndexChanged
        ' Detail names are deduplicated the same adjacent-run way as fan types, but compared with
        ' case.
        Dim Fan_Type_Detail_name As String = ""

        FAN_TYPE_DETAIL.Items.Clear()
        For íCount As Integer = 0 To _FAN_INFO_REC.GetUpperBound(0)
            If UCase(_FAN_INFO_REC(íCount).FanName) <> UCase(FAN_TYPE.Text) Then
                Continue For
            End If
            ' lb모델 ends up with the FanInitial of the last record matching the fan type.
            lb모델.Text = _FAN_INFO_REC(íCount).FanInitial
            If _FAN_INFO_REC(íCount).FanDName <> Fan_Type_Detail_name Then
                Fan_Type_Detail_name = _FAN_INFO_REC(íCount).FanDName
                FAN_TYPE_DETAIL.Items.Add(Fan_Type_Detail_name)
                ' Selecting the default detail fires FAN_TYPE_DETAIL_SelectedIndexChanged; if no
                ' record is marked default, nothing is selected and the motor list is not
                ' refreshed.
                If _FAN_INFO_REC(íCount).FanDefaultDName Then
                    FAN_TYPE_DETAIL.SelectedIndex = FAN_TYPE_DETAIL.Items.Count - 1
                End If
            End If
        Next
    End Sub

    Private Sub FAN_TYPE_DETAIL_SelectedIndexChanged(sender As Object, e As EventArgs) Handles FAN_TYPE_DETAIL.SelectedIndexChanged
        ' Every record matching both type and detail adds a motor item, without deduplication; the
        ' item marked default is selected, which fires FAN_MOTOR_SelectedIndexChanged.
        FAN_MOTOR.Items.Clear()
        For íCount As Integer = 0 To _FAN_INFO_REC.GetUpperBound(0)
            If UCase(_FAN_INFO_REC(íCount).FanName) = UCase(FAN_TYPE.Text) Then
                If UCase(_FAN_INFO_REC(íCount).FanDName) = UCase(FAN_TYPE_DETAIL.Text) Then
                    FAN_MOTOR.Items.Add(_FAN_INFO_REC(íCount).FanAsmName)
                    If _FAN_INFO_REC(íCount).FanAsmNameDefault Then
                        FAN_MOTOR.SelectedIndex = FAN_MOTOR.Items.Count - 1
                    End If
                End If
            End If
        Next
    End Sub

    Private Sub FAN_MOTOR_SelectedIndexChanged(sender As Object, e As EventArgs) Handles FAN_MOTOR.SelectedIndexChanged
        Dim FAN_DEFINE_NO As Integer
        Dim READ_REC As FAN_DEFINE_T_REC
        Dim Fan_Size_Text As String
        Dim DTR As System.Data.OleDb.OleDbDataReader
        Dim Str_SQL As String
        ' Only the first record matching type, detail and motor (ignoring case) sets the define
        ' number, bearing and directions.
        For íCount As Integer = 0 To _FAN_INFO_REC.GetUpperBound(0)
            If UCase(_FAN_INFO_REC(íCount).FanName) <> UCase(FAN_TYPE.Text) Then
                Continue For
            End If
            If UCase(_FAN_INFO_REC(íCount).FanDName) <> UCase(FAN_TYPE_DETAIL.Text) Then
                Continue For
            End If
            If UCase(_FAN_INFO_REC(íCount).FanAsmName) <> UCase(FAN_MOTOR.Text) Then
                Continue For
            End If
            FAN_DEFINE_NO = _FAN_INFO_REC(íCount).FAN_DEFINE_NO
            lb베아링.Text = _FAN_INFO_REC(íCount).Fan_DType
            If _FAN_INFO_REC(íCount).TOCHUL = "" Then
                Lb송풍방향.Text = ""
                TOCHUL_EXIST = False
            Else
                ' The flag is set before DIRECTION_FAN.Text changes, so the rebuild fired by that
                ' change keeps the outlet letter instead of blanking it.
                TOCHUL_EXIST = True
                For iCount = 0 To ALPHABET.GetUpperBound(0)
                    If ALPHABET(iCount) = _FAN_INFO_REC(íCount).TOCHUL Then
                        ' ALPHABET and FAN_DIR_STRING share indexes, so this rebuilds the
                        ' "direction - letter" item text from LIST_INSERT, and assigning it
                        ' selects that item.
                        DIRECTION_FAN.Text = FAN_DIR_STRING(iCount) & " - " & ALPHABET(iCount)
                        Exit For
                    End If
                Next
            End If
            ' An empty MOTOR value or a "분리형" assembly leaves the code without a motor direction.
            If _FAN_INFO_REC(íCount).MOTOR = "" Or UCase(_FAN_INFO_REC(íCount).FanAsmName) = "분리형" Then
                Lb모터방향.Text = ""
                MOTOR_EXIST = False
            Else
                DIRECTION_MOTOR.Text = _FAN_INFO_REC(íCount).MOTOR
                MOTOR_EXIST = True
            End If
            Exit For
        Next

        FAN_SIZE.Items.Clear()
        ' FAN_DEFINE_NO stays 0 when no record matched above, and the query then uses that value.
        Str_SQL = "SELECT * FROM " & TABLE_FAN_DATA_DEFINE_T & "  WHERE FAN_TYPE_NO = " & FAN_DEFINE_NO
        Dim o_fancommand As New OleDb.OleDbCommand(Str_SQL, SQL_CON)
        DTR = o_fancommand.ExecuteReader

        While DTR.Read
            Call READ_FAN_DEFINE_REC(DTR, READ_REC, -1, -1, -1)
            ' Sizes are zero-padded to four digits. Example: 125 becomes "0125", matching the four
            ' size characters that the save method cuts from a drawing name.
            Fan_Size_Text = Format(READ_REC.FAN_SIZE, "0000")
            FAN_SIZE.Items.Add(Fan_Size_Text)
        End While
        If FAN_SIZE.Items.Count > 0 Then
            ' Selecting the first size fires cb송풍기_SelectedIndexChanged, which fills Lb호수 and
            ' rebuilds the code.
            FAN_SIZE.SelectedIndex = 0
        End If

        DTR.Close()

    End Sub

    Private Sub GRID_DATA_T_SelectionChanged(sender As Object, e As EventArgs) Handles GRID_DATA_T.SelectionChanged

        ' This local shadows the form field, so changing the selection doesn't disturb the name
        ' used by upload, download or delete.
        Dim STD_DWG_NAME As String = ""
        Dim 송풍기방향 As String
        Dim sr As Integer
        If GRID_DATA_T.RowCount <= 0 Then
            Exit Sub
        End If

        Grid_Data(STD_DWG_NAME, GRID_DATA_T, "STD_DWG_NAME", -1)

        ' Writing the row's values into the selector combos fires their change handlers, so the
        ' cascade runs again while these values are applied.
        Grid_Data(FAN_TYPE, GRID_DATA_T, "FAN_TYPE", -1)
        Grid_Data(FAN_TYPE_DETAIL, GRID_DATA_T, "FAN_TYPE_DETAIL", -1)
        Grid_Data(FAN_MOTOR, GRID_DATA_T, "FAN_MOTOR", -1)
        Grid_Data(FAN_SIZE, GRID_DATA_T, "FAN_SIZE", -1)
        Grid_Data(MOTOR_BASE, GRID_DATA_T, "MOTOR_BASE", -1)

        Grid_Data(송풍기방향, GRID_DATA_T, "DIRECTION_FAN", -1)
        Grid_Data(DIRECTION_MOTOR, GRID_DATA_T, "DIRECTION_MOTOR", -1)

        ' The stored outlet direction is a single letter; it is mapped back to the "direction -
        ' letter" item text so the combo selects the matching item.
        For sr = 1 To FAN_DIR_STRING.GetUpperBound(0)
            If 송풍기방향 <> ALPHABET(sr) Then
                Continue For
            End If
            DIRECTION_FAN.Text = FAN_DIR_STRING(sr) & " - " & ALPHABET(sr)
        Next

    End Sub

    ''' <summary>
    ''' If a row with STD_DWG_NAME already exists, it refreshes only that row's UPDATE_DATE;
    ''' otherwise it inserts a row whose fields are cut from the name and looked up in
    ''' _FAN_INFO_REC.
    ''' </summary>
    Sub _FAN_DWG_LIST_T_DB_SAVE()
        Dim DTR As System.Data.OleDb.OleDbDataReader
        Dim FAN_CNT As Integer
        Dim STR_SQL As String, sr As Integer
        On Error GoTo _FAN_DWG_LIST_T_DB_SAVEERR

        ' "hh" is the 12-hour clock hour in .NET format strings.
        NOW_DATE = Date.Now.ToString("yyyyMMddhhmmss")

        ' The count decides between UPDATE and INSERT; FAN_CNT stays 0 when the reader returns no
        ' row.
        STR_SQL = "select COUNT(*) AS CNT FROM  " & TABLE_FAN_STD_DWG_T & " WHERE STD_DWG_NAME = ?"
        Dim o_fancommand As New OleDb.OleDbCommand(STR_SQL, SQL_CON)
        o_fancommand.Parameters.AddWithValue("STD_DWG_NAME", If(STD_DWG_NAME, ""))
        DTR = o_fancommand.ExecuteReader
        While DTR.Read
            Call DATA_READ_DB(DTR, "CNT", FAN_CNT)
        End While
        DTR.Close()

        Dim FIELD_NAME As String, Field_DATA As String
        Dim FAN_TYPE As String = "", FAN_TYPE_DETAIL As String = "", FAN_MOTOR As String = "", _
             FAN_MODEL As String = "", FAN_SIZE As String = "", BEARING As String = "", _
             MOTOR_BASE As String, DIRECTION_FAN As String = "", DIRECTION_MOTOR As String = "", UPDATE_DATE As String = ""
        If FAN_CNT > 0 Then
            STR_SQL = "UPDATE " & TABLE_FAN_STD_DWG_T & " SET "
            Call UPDATE_MAKE(STR_SQL, "UPDATE_DATE", NOW_DATE, True)
            STR_SQL &= vbCrLf & " WHERE STD_DWG_NAME = ?"
        Else
            FIELD_NAME = "INSERT INTO " & TABLE_FAN_STD_DWG_T & " ("
            Field_DATA = ""
            ' Fixed positions in the name: 0–3 model, 4–7 size, 8–9 bearing, 10–13 motor base, 14
            ' outlet, 15 motor. Example: "AAAA0125BB0100FW.DWG" gives AAAA, 0125, BB, 0100, F, W.
            ' Each part is read only if the name is long enough.
            If STD_DWG_NAME.Length >= 4 Then
                FAN_MODEL = STD_DWG_NAME.Substring(0, 4)
            End If

            If STD_DWG_NAME.Length >= 8 Then
                FAN_SIZE = STD_DWG_NAME.Substring(4, 4)
            End If

            If STD_DWG_NAME.Length >= 10 Then
                BEARING = STD_DWG_NAME.Substring(8, 2)
            End If

            If STD_DWG_NAME.Length >= 14 Then
                MOTOR_BASE = STD_DWG_NAME.Substring(10, 4)
            End If

            If STD_DWG_NAME.Length >= 15 Then
                DIRECTION_FAN = STD_DWG_NAME.Substring(14, 1)
            End If

            If STD_DWG_NAME.Length >= 16 Then
                DIRECTION_MOTOR = STD_DWG_NAME.Substring(15, 1)
            End If

            Call INSERT_MAKE(FIELD_NAME, Field_DATA, "STD_DWG_NAME", STD_DWG_NAME, False)
            Call INSERT_MAKE(FIELD_NAME, Field_DATA, "STD_DWG_NAME_ZIP", STD_DWG_NAME_ZIP, False)

            ' Type, detail and motor come from the first record whose FanInitial and Fan_DType
            ' match the parsed model and bearing; if none match, they stay empty.
            For sr = 0 To _FAN_INFO_REC.GetUpperBound(0)
                If _FAN_INFO_REC(sr).FanInitial = FAN_MODEL And BEARING = _FAN_INFO_REC(sr).Fan_DType Then
                    FAN_TYPE = _FAN_INFO_REC(sr).FanName
                    FAN_TYPE_DETAIL = _FAN_INFO_REC(sr).FanDName
                    FAN_MOTOR = _FAN_INFO_REC(sr).FanAsmName
                    Exit For
                End If
            Next
            Call INSERT_MAKE(FIELD_NAME, Field_DATA, "FAN_TYPE", FAN_TYPE, False)
            Call INSERT_MAKE(FIELD_NAME, Field_DATA, "FAN_TYPE_DETAIL", FAN_TYPE_DETAIL, False)
            Call INSERT_MAKE(FIELD_NAME, Field_DATA, "FAN_MOTOR", FAN_MOTOR, False)

            Call INSERT_MAKE(FIELD_NAME, Field_DATA, "FAN_MODEL", FAN_MODEL, False)
            Call INSERT_MAKE(FIELD_NAME, Field_DATA, "FAN_SIZE", FAN_SIZE, False)
            Call INSERT_MAKE(FIELD_NAME, Field_DATA, "BEARING", BEARING, False)
            Call INSERT_MAKE(FIELD_NAME, Field_DATA, "MOTOR_BASE", MOTOR_BASE, False)
            Call INSERT_MAKE(FIELD_NAME, Field_DATA, "DIRECTION_FAN", DIRECTION_FAN, False)
            Call INSERT_MAKE(FIELD_NAME, Field_DATA, "DIRECTION_MOTOR", DIRECTION_MOTOR, False)
            Call INSERT_MAKE(FIELD_NAME, Field_DATA, "UPDATE_DATE", NOW_DATE, True)
            STR_SQL = FIELD_NAME & Field_DATA
        End If

        o_fancommand = New OleDb.OleDbCommand(STR_SQL, SQL_CON)
        ' Only the UPDATE text carries a "?" placeholder, so the name parameter is added only in
        ' that branch.
        If FAN_CNT > 0 Then
            o_fancommand.Parameters.AddWithValue("STD_DWG_NAME", If(STD_DWG_NAME, ""))
        End If
        o_fancommand.ExecuteNonQuery()

        Exit Sub

_FAN_DWG_LIST_T_DB_SAVEERR:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub


End Class
