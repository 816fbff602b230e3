Imports System.IO

' The shared helpers through the jobs that call them: attachments over FTP, the upgrade publish
' with its mail, the update check at start, Excel export, the direction pictures and the column
' descriptions. Servers are Debian's (python3-pyftpdlib, http.server, python3-aiosmtpd), started
' on a free loopback port and stopped after.
Public Class HelpersTests

    ''' <summary>
    ''' Each call makes a new folder under the system temp path, named with a dashless Guid ("N"
    ''' format), so tests never share files; nothing here deletes it.
    ''' </summary>
    Private Shared Function TempDir() As String
        Dim DIR As String = Path.Combine(Path.GetTempPath(), "helpers_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(DIR)
        Return DIR
    End Function

    ' Starts "python3 <ARGS>" with {0} as a free port and waits until the port answers.
    Private Shared Function Serve(ByVal ARGS As String, ByRef PORT As Integer) As System.Diagnostics.Process
        ' Port 0 makes the OS pick a free loopback port. The number is read and the listener is
        ' stopped before python starts, so the child process can bind that port.
        Dim L As New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, 0)
        L.Start()
        PORT = CType(L.LocalEndpoint, System.Net.IPEndPoint).Port
        L.Stop()
        ' String.Format puts the port into every {0} of ARGS. Output and error are redirected, and
        ' the async reads below drain both pipes so a chatty server cannot block on a full pipe.
        Dim P As System.Diagnostics.Process = System.Diagnostics.Process.Start(New System.Diagnostics.ProcessStartInfo("/usr/bin/python3", String.Format(ARGS, PORT)) With {.UseShellExecute = False, .RedirectStandardError = True, .RedirectStandardOutput = True})
        P.BeginErrorReadLine()
        P.BeginOutputReadLine()
        ' Polls up to 100 times, 100 ms apart, about 10 s in all. The first TCP connect that
        ' succeeds means the server is listening.
        For I As Integer = 1 To 100
            Try
                Using C As New System.Net.Sockets.TcpClient("127.0.0.1", PORT)
                End Using
                Return P
            Catch ex As System.Net.Sockets.SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        ' If the port never answers, the process is still returned, and the test fails at its
        ' first call to the server.
        Return P
    End Function

    ' A FILE_DIR of the update table that leads from the program's folder (under the test runner the
    ' test host's) to DIR, so the test writes only there.
    Private Shared Function FileDir(ByVal DIR As String) As String
        ' For each non-empty segment of StartupPath one "/.." is added, climbing to the root. Then
        ' the absolute DIR is appended. For example, StartupPath "/a/b" and DIR "/tmp/x" give
        ' "/../../tmp/x/". The split on "/" expects a Unix path.
        Dim UP As String = ""
        For Each PART As String In Application.StartupPath.Split("/"c)
            If PART <> "" Then UP = UP & "/.."
        Next
        Return UP & DIR & "/"
    End Function

    Private Shared Function FtpServer(ByVal ROOT As String) As System.Diagnostics.Process
        Dim PORT As Integer
        ' pyftpdlib serves ROOT (-d) with write permission (-w) for the login given by -u and -P.
        Dim P = Serve("-m pyftpdlib -i 127.0.0.1 -p {0} -u ftp_login -P ftp_password -w -d " & ROOT, PORT)
        ' These globals point the code under test at this server and stay set after the test.
        FTPSITE = "127.0.0.1:" & PORT
        FTP_USER = "ftp_login"
        FTP_PW = "ftp_password"
        Return P
    End Function

    ''' <summary>
    ''' Waiting after Kill makes sure the process is gone before the next test starts another
    ''' server.
    ''' </summary>
    Private Shared Sub Stop_(ByVal P As System.Diagnostics.Process)
        P.Kill()
        P.WaitForExit()
    End Sub

    <Fact>
    Public Sub Attachment_DroppedFile_IsUploadedListedReadBackAndDeleted()
        TestDb.Fresh()
        Dim ROOT As String = TempDir()
        Dim FTP = FtpServer(ROOT)
        ' App_Path is shared state, so its old value is kept and put back in Finally.
        Dim FORM As New Form, OLD_PATH As String = App_Path
        Try
            App_Path = TempDir()
            ' The Korean name with a space checks that non-ASCII names and spaces survive the
            ' upload, the listing and the download.
            Dim SRC As String = Path.Combine(TempDir(), "견적 도면.txt")
            File.WriteAllText(SRC, "첨부 내용")
            Dim BOX As New TextBox, PNL As New Panel With {.Width = 600}
            FORM.Controls.Add(PNL)
            ' The stored path in the assertion below shows the layout: the "SCHEDULE" key, then
            ' the first four characters of BOX's text, then the whole text ("ABCD123" gives
            ' SCHEDULE/ABCD/ABCD123).
            Dim UP As New MyUPLOAD_FILE_OCX(PNL, "SCHEDULE", BOX)
            FORM.Show()
            BOX.Text = "ABCD123"
            ' The drop handler is not public, so reflection calls it with a FileDrop DataObject
            ' holding SRC, as a real drag would.
            GetType(MyUPLOAD_FILE_OCX).GetMethod("LB_첨부화일_DragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
                .Invoke(UP, {UP.LB_첨부화일, New DragEventArgs(New DataObject(DataFormats.FileDrop, {SRC}), 0, 0, 0, DragDropEffects.All, DragDropEffects.All)})
            UP.BT_첨부화일저장.PerformClick()

            ' The stored name keeps the original name after a prefix that ends in "_".
            Dim STORED As String = UP.LB_첨부화일.Items(0).ToString
            Assert.EndsWith("_견적 도면.txt", STORED)
            Assert.Equal("첨부 내용", File.ReadAllText(Path.Combine(ROOT, "DORRERIX_FAN/UPLOAD/SCHEDULE/ABCD/ABCD123", STORED)))
            ' Downloading item 0 writes it under App_Path/DOC/UPLOAD with the same folder layout
            ' as on the server.
            UP._UPLOAD_LB_첨부화일(0, False)
            Assert.Equal("첨부 내용", File.ReadAllText(Path.Combine(App_Path, "DOC/UPLOAD/SCHEDULE/ABCD/ABCD123", STORED)))

            UP.BT_첨부화일삭제.PerformClick()
            ' Clearing and then setting the key again makes the control list the server folder
            ' afresh. The empty list below therefore shows the file left the server, not just the
            ' list box.
            BOX.Text = ""
            BOX.Text = "ABCD123"
            Assert.Equal(0, UP.LB_첨부화일.Items.Count)
        Finally
            App_Path = OLD_PATH
            FORM.Close()
            Stop_(FTP)
        End Try
    End Sub

    <Fact>
    Public Sub StandardDrawingForOutsideUser_IsFetchedOnlyWhenTheServerHasIt()
        TestDb.Fresh()
        ' 일반사용자 sends MAKE_STD_DWG_DIRECT down its outside-user path, which reads from the FTP
        ' server.
        USER_REC.USER_GUBUN = _사용자구분.일반사용자
        Dim ROOT As String = TempDir()
        Dim FTP = FtpServer(ROOT)
        Try
            _MAIN_FORM_TABLE_T_REC.STD_DWG_NAME = "TABA0560BB0000FW"
            Dim TARGET As String = Path.Combine(TempDir(), "auto.DWG")
            ' While the server has no STD_DWG folder, the call returns this message and writes no
            ' target file.
            Assert.Equal("태일송풍기 서버에 표준도면이 없습니다.", MAKE_STD_DWG_DIRECT(TARGET))
            Assert.False(File.Exists(TARGET))

            Directory.CreateDirectory(Path.Combine(ROOT, "DORRERIX_FAN/STD_DWG"))
            ' The file is stored as <STD_DWG_NAME>.ZIP. The test checks only that the target then
            ' exists.
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "STD_DWG", "APPROVAL.DWG"), Path.Combine(ROOT, "DORRERIX_FAN/STD_DWG/TABA0560BB0000FW.ZIP"))
            MAKE_STD_DWG_DIRECT(TARGET)
            Assert.True(File.Exists(TARGET))
        Finally
            Stop_(FTP)
        End Try
    End Sub

    <Fact>
    Public Sub UpgradePublish_UploadsSelectedFileStampsItAndMailsTwice()
        TestDb.Fresh()
        Dim ROOT As String = TempDir(), MAIL As String = TempDir(), SMTP_PORT_NO As Integer
        Dim FTP = FtpServer(ROOT)
        ' aiosmtpd's Mailbox handler stores each received message as a file in the Maildir
        ' MAIL/box. Its "new" subfolder is counted at the end.
        Dim SMTP = Serve("-m aiosmtpd -n -l 127.0.0.1:{0} -c aiosmtpd.handlers.Mailbox " & MAIL & "/box", SMTP_PORT_NO)
        Dim LOCAL_DIR As String = TempDir()
        Dim FORM As New frm_System_Update_Manager
        Try
            File.WriteAllText(Path.Combine(LOCAL_DIR, "publish.txt"), "new version")
            ' DATE uses 12 digits, yyyyMMddHHmm. 200001010000 is an old stamp that publishing
            ' should replace. FULL_NAME is the server-side folder, so the file lands at
            ' ROOT/web/ftp_root/publish.txt.
            Sql("INSERT INTO " & TABLE_SYSTEM_UPDATE_T & " ([FILE_DIR],[LOCAL_FILE],[FILE_NAME],[FULL_NAME],[DATE],[UPDATE_TYPE]) VALUES (?,?,?,?,?,?)",
                FileDir(LOCAL_DIR), "publish.txt", "publish.txt", "web/ftp_root/", "200001010000", "ALL")
            SMTP_SERVER = "127.0.0.1"
            ' SMTP_PORT is held as a string, hence the CStr.
            SMTP_PORT = CStr(SMTP_PORT_NO)

            FORM.Show()
            ' Only the selected grid row is published.
            FORM.DataGrid.Rows(0).Selected = True
            FORM.TB_UPDATE.Text = "게시 시험"
            FORM.메일.Checked = True
            FORM.BTN_UPDATE.PerformClick()

            Assert.Equal("new version", File.ReadAllText(Path.Combine(ROOT, "web/ftp_root/publish.txt")))
            Dim NEW_DATE As String = ""
            Grid_Data(NEW_DATE, FORM.DataGrid, "DATE", 0)
            ' Only the first 8 digits (today's date) are compared, so a minute that rolls over
            ' during the test does not matter.
            Assert.Equal(Now.ToString("yyyyMMdd"), NEW_DATE.Substring(0, 8))
            ' Two files in box/new means the publish sent two separate messages.
            Assert.Equal(2, Directory.GetFiles(Path.Combine(MAIL, "box/new")).Length)
        Finally
            FORM.Close()
            Stop_(SMTP)
            Stop_(FTP)
        End Try
    End Sub

    <Fact>
    Public Sub UpdateCheck_DownloadsNewerListedFile_AndEndsTheUpdater()
        TestDb.Fresh()
        Dim WEB As String = TempDir(), PORT As Integer
        ' The file body starts with "server copy", which the check after the download looks for.
        File.WriteAllText(Path.Combine(WEB, "newer.txt"), "server copy of the file, long enough to count as a real one; " & New String("x"c, 100))
        ' http.server serves the WEB folder (-d) on the chosen port, on loopback only.
        Dim HTTP = Serve("-m http.server {0} --bind 127.0.0.1 -d " & WEB, PORT)
        Dim UPDATER_EXE As String = Path.Combine(TempDir(), "SYSTEM_UPDATE.EXE")
        ' /bin/sleep is copied under the name SYSTEM_UPDATE.EXE and run for 60 s. The
        ' WaitForExit(5000) below passes only if UPDATEFILE_PROCESS ends a running process of that
        ' name.
        File.Copy("/bin/sleep", UPDATER_EXE)
        Dim UPDATER = System.Diagnostics.Process.Start(New System.Diagnostics.ProcessStartInfo(UPDATER_EXE, "60") With {.UseShellExecute = False})
        Dim LOCAL_DIR As String = TempDir()
        Try
            ' The date 209912312359 is newer than any local copy, so the check downloads FULL_NAME
            ' & FILE_NAME (host:port/newer.txt) and saves it as LOCAL_FILE in LOCAL_DIR.
            Sql("INSERT INTO " & TABLE_SYSTEM_UPDATE_T & " ([FILE_DIR],[LOCAL_FILE],[FILE_NAME],[FULL_NAME],[DATE],[UPDATE_TYPE]) VALUES (?,?,?,?,?,?)",
                FileDir(LOCAL_DIR), "local.txt", "newer.txt", "127.0.0.1:" & PORT & "/", "209912312359", "ALL")

            UPDATEFILE_PROCESS()

            Assert.StartsWith("server copy", File.ReadAllText(Path.Combine(LOCAL_DIR, "local.txt")))
            Assert.True(UPDATER.WaitForExit(5000))
        Finally
            ' Kill the process if it is still running, so a failed test does not leave it running
            ' for 60 s.
            If Not UPDATER.HasExited Then UPDATER.Kill()
            Stop_(HTTP)
        End Try
    End Sub

    <Fact>
    Public Sub UsageLogGrid_ExportsVisibleColumnsAndRowsToExcel()
        TestDb.Fresh()
        ' Writes one usage-log row for the current user, so the search below returns exactly that
        ' row.
        USER_LOGIN_HST("표준도면관리", "엑셀출력")
        Dim FORM As New frm_LogSearch
        Try
            FORM.Show()
            FORM.USER_ID.Text = USER_REC.USER_ID
            FORM.bt검색.PerformClick()
            ' Hiding HOST_NAME checks that the export skips hidden columns. Column positions
            ' shift: LOG_TYPE, for example, lands in D.
            FORM.DataGridView.Columns("HOST_NAME").Visible = False
            FORM.BT_EXCELL.PerformClick()

            ' COMMON_ExcelApp is late-bound (Object), so sheet and range calls are resolved at run
            ' time.
            Dim SHEET As Object = COMMON_ExcelApp.ActiveSheet
            Assert.Equal("LOG_DATE", SHEET.Range("A1").Value)
            Assert.Equal("LOG_TYPE", SHEET.Range("D1").Value)
            Assert.Equal(USER_REC.USER_ID, SHEET.Range("B2").Value)
            Assert.Equal("표준도면관리", SHEET.Range("D2").Value)
            ' An empty A3 shows that only the one searched row was written under the header.
            Assert.Null(SHEET.Range("A3").Value)
        Finally
            FORM.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DirectionPicker_ShowsAPictureOnEachDirectionButton()
        TestDb.Fresh()
        ' The trailing backslash is there because file names are appended directly to IMAGE_PATH.
        IMAGE_PATH = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "IMAGE") & "\"
        Dim FORM As New frm_Fan_Dir_Select
        Try
            FORM.Show()
            Dim SHOWN As Integer = 0
            For Each CTL As Control In FORM.Controls
                ' Val gives 0 for an empty or non-numeric Tag, so only controls tagged with a
                ' positive number count as direction buttons. CType throws if such a control is
                ' not a Button.
                If Val(CTL.Tag) > 0 Then
                    Assert.NotNull(CType(CTL, Button).Image)
                    SHOWN += 1
                End If
            Next
            Assert.Equal(16, SHOWN)
        Finally
            FORM.Close()
        End Try
    End Sub

    <Fact>
    Public Sub EstimateScreen_TakesColumnDescriptionsAsTooltips()
        TestDb.Fresh()
        ' The estimate screen reads C_DESC from the definition table when it loads and shows it as
        ' the tooltip of the control named after the column.
        Sql("UPDATE " & TABLE_SYSTEM_DEF_TABLE_T & " SET C_DESC = ? WHERE TABLE_NAME = ? AND C_NAME = ?", "견적 담당자", TABLE_SALE_ESTIMATE_T, "EST_USER")
        Dim FORM As New frm_SA_ESTIMATE
        Try
            FORM.Show()
            Assert.Equal("견적 담당자", FORM.ToolTip1.GetToolTip(FORM.EST_USER))
        Finally
            FORM.Close()
        End Try
    End Sub
End Class
