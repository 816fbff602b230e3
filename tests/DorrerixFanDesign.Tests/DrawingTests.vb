Imports System.IO

' The 기술부 drawing screens and the automatic drawing requests, through their own handlers; message
' boxes and the file dialog are answered by a timer.
Public Class DrawingTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts on a fresh database.
    ''' IMAGE_PATH points at the IMAGE folder beside the test binaries, with a trailing backslash.
    ''' </summary>
    Public Sub New()
        TestDb.Fresh()
        IMAGE_PATH = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "IMAGE") & "\"
    End Sub

    ''' <summary>
    ''' Makes a new folder named by a GUID on each call and returns its full path.
    ''' </summary>
    Private Shared Function TempDir() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "drawing_" & Guid.NewGuid().ToString("N"))).FullName
    End Function

    ' Debian's FTP server (python3-pyftpdlib) over ROOT on a free loopback port, where FTPSITE points.
    Private Shared Function FtpServer(ByVal ROOT As String) As System.Diagnostics.Process
        ' Port 0 makes the OS choose a free loopback port, which is read and then released so the
        ' FTP server can bind it.
        Dim L As New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, 0)
        L.Start()
        Dim PORT As Integer = CType(L.LocalEndpoint, System.Net.IPEndPoint).Port
        L.Stop()
        ' Points the program's FTP settings at this server, with the same user and password passed
        ' on the command line below.
        FTPSITE = "127.0.0.1:" & PORT : FTP_USER = "u" : FTP_PW = "p"
        ' -w gives the user write permission and -d serves ROOT, so uploads land under ROOT.
        ' UseShellExecute False starts python3 directly.
        Dim P = System.Diagnostics.Process.Start(New System.Diagnostics.ProcessStartInfo("/usr/bin/python3", "-m pyftpdlib -i 127.0.0.1 -p " & PORT & " -u u -P p -w -d " & ROOT) With {.UseShellExecute = False})
        ' Polls a TCP connect until one succeeds or 5 s pass. SpinUntil's result is not used, so
        ' the test goes on either way.
        Threading.SpinWait.SpinUntil(Function() New System.Net.Sockets.TcpClient().ConnectAsync("127.0.0.1", PORT).ContinueWith(Function(T) Not T.IsFaulted).Result, 5000)
        Return P
    End Function

    ' Runs ACT while a timer answers each modal window: a file dialog takes FILE, a message box its
    ' default button (Yes, OK).
    Private Shared Sub Answering(ByVal ACT As Action, Optional ByVal FILE As String = "")
        ' A WinForms Timer ticks on the UI thread, and a modal window's own message loop keeps it
        ' ticking. Answer therefore runs every 300 ms while ACT waits in the dialog, and disposing
        ' the timer after ACT stops the answers.
        Using T As New Timer With {.Interval = 300}
            AddHandler T.Tick, Sub() Answer(FILE)
            T.Start()
            ACT()
        End Using
    End Sub

    Private Shared Sub Answer(ByVal FILE As String)
        ' Each tick handles only the first modal open form; any later one waits for the next tick.
        Dim F As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(W) W.Modal)
        If TypeOf F Is frm_Fan_Dir_Select Then
            ' The direction picker: the third direction, then OK.
            F.Controls.OfType(Of Button).First(Function(B) CStr(B.Tag) = "3").PerformClick()
            CType(F, frm_Fan_Dir_Select).cmdOK.PerformClick()
        End If
        ' A tick with no modal form, or one without a default button, does nothing, and a later
        ' tick retries.
        If F Is Nothing OrElse F.AcceptButton Is Nothing Then Exit Sub
        For Each C As Control In F.Controls
            ' Only a plain ComboBox in DropDown style takes FILE, so subclasses such as the
            ' completion combo box are left alone.
            If C.GetType() Is GetType(ComboBox) AndAlso CType(C, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then C.Text = FILE
        Next
        F.AcceptButton.PerformClick()
    End Sub

    ''' <summary>
    ''' Production register. Two new B-size drawings get B-0000 and B-0001. The second is found,
    ''' changed, given its file and exported, and deleting it leaves B-0000.
    ''' </summary>
    <Fact>
    Public Sub ProductionRegister_NumbersChangesRegistersAndDeletesTheLast()
        App_Path_WORK_DWG = TempDir()
        Dim SRC As String = Path.Combine(TempDir(), "made.dwg")
        File.WriteAllText(SRC, "drawing")
        Dim FORM As New frm_DWG_WORKING
        Try
            FORM.Show()
            FORM.DWG_SIZE.Text = "B"
            FORM.DWG_NAME.Text = "CASING"
            Answering(Sub() FORM.BT신규등록.PerformClick())
            Answering(Sub() FORM.BT신규등록.PerformClick())
            FORM.TB_DWG_NO_검색.Text = "B-0001"
            FORM.bt검색.PerformClick()
            ' The number search narrows the grid to one row and loads that row's name into the
            ' boxes.
            Assert.Equal(1, FORM.DataGridView.RowCount)
            Assert.Equal("CASING", FORM.DWG_NAME.Text)
            FORM.DWG_SPEC.Text = "SS400 t3.2"
            Answering(Sub() FORM.BT수정등록.PerformClick())
            ' The file dialog gets SRC, which is copied into App_Path_WORK_DWG under the drawing's
            ' number.
            Answering(Sub() FORM.BT_DWG_SAVE.PerformClick(), SRC)
            Assert.Equal("drawing", File.ReadAllText(Path.Combine(App_Path_WORK_DWG, "B-0001.DWG")))
            Assert.Equal("B-0001.DWG", TestDb.Sql("SELECT DWG_FILE_NAME FROM DWG_WORK_T WHERE DWG_SPEC = 'SS400 t3.2'"))
            FORM.BT엑셀로.PerformClick()
            ' Row 4 of the sheet starts with the only drawing listed.
            Assert.Equal("B-0001", COMMON_ExcelApp.ActiveSheet.Range("A4").Value)
            ' The designer hides this button; its handler still serves.
            FORM.BT도면삭제.Visible = True
            Answering(Sub() FORM.BT도면삭제.PerformClick())
            Assert.Equal("B-0000", TestDb.Sql("SELECT group_concat(DWG_NO) FROM DWG_WORK_T"))
        Finally
            FORM.Close()
        End Try
    End Sub

    ' Two drawings made today: the label's yyMMdd range lists both, and DB수정 of the 제작용 one after
    ' showing it keeps its 도면구분.
    <Fact>
    Public Sub ProductionRegister_TodaysDateRangeListsTodaysDrawings_AndAChangeKeepsItsType()
        ' Production register. One drawing of the screen's starting type and one 견적용 drawing are
        ' made today, and a today-to-today yyMMdd range lists both.
        Dim FORM As New frm_DWG_WORKING
        Try
            FORM.Show()
            Answering(Sub() FORM.BT신규등록.PerformClick())
            FORM.DWG_TYPE.Text = "견적용"
            Answering(Sub() FORM.BT신규등록.PerformClick())
            FORM.TB작성시작일.Text = Today.ToString("yyMMdd")
            FORM.TB작성종료일.Text = Today.ToString("yyMMdd")
            FORM.bt검색.PerformClick()
            Assert.Equal(2, FORM.DataGridView.RowCount)
            ' Selecting A-0000 reloads its fields over the 견적용 still on screen, so the change
            ' saves 제작용 with today's U_DATE.
            FORM.DataGridView.CurrentCell = FORM.DataGridView.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells("DWG_NO").Value = "A-0000").Cells(0)
            Answering(Sub() FORM.BT수정등록.PerformClick())
            Assert.Equal("제작용 " & Today.ToString("yyMMdd"), TestDb.Sql("SELECT DWG_TYPE || ' ' || U_DATE FROM DWG_WORK_T WHERE DWG_NO = 'A-0000'"))
        Finally
            FORM.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Automatic requests. One estimate has two request lines, each facing F with motor W, with
    ''' neither sheet nor drawing requested. A project then opens in the design screen.
    ''' </summary>
    <Fact>
    Public Sub AutoRequests_ListedSetPerLineAndForAll_AndAProjectOpensInTheDesignScreen()
        TestDb.Sql("INSERT INTO SYSTEM_DEF_TABLE_T (TABLE_NAME, SEQ_NO, C_NAME, C_DESC) VALUES ('SALE_ESTIMATE_AUTO_T', 1, 'FAN_DIRECTION', '토출방향')")
        TestDb.Sql("INSERT INTO SALE_PROJECT_View (계약번호, 거래처명) VALUES ('C-1', '한빛건설')")
        TestDb.Sql("INSERT INTO CUST_MANAGER_T (거래처명, 담당자명, 직급) VALUES ('한빛건설', '김철수', '과장')")
        TestDb.Sql("INSERT INTO SYSTEM_USER_T (USER_ID, USER_NAME, DEPT_NAME, USE_FLAG) VALUES ('s1', '박영업', '영업', 1)")
        TestDb.Sql("INSERT INTO SALE_ESTIMATE_T (EST_NO, EST_REV_NO, CUST_NAME, EST_DATE) VALUES ('2501-001', '01', '한빛건설', '20250105')")
        TestDb.Sql("INSERT INTO SALE_ESTIMATE_T (EST_NO, EST_REV_NO, CUST_NAME, EST_DATE) VALUES ('2501-002', '01', '한빛건설', '20250106')")
        For Each LINE As Integer In {1, 2}
            TestDb.Sql("INSERT INTO SALE_ESTIMATE_AUTO_T (PRJ_NO, EST_NO, EST_REV_NO, LINE_NO, FAN_DIRECTION, FAN_MOTOR_DIR, AUTO_SHEET, AUTO_DWG) VALUES (?, '2501-001', '01', ?, 'F', 'W', 0, 0)", "P" & LINE, LINE)
        Next
        ' One fan type for the design screen.
        TestDb.Sql("INSERT INTO FAN_DATA_MENU_INFO_T (DISP_SEQ, FanInitial, FAN_DEFINE_NO, FanName, FanDName, FanAsmName, Fan_DType, MOTOR, TOCHUL, USE_OK) VALUES (1, 'AFAN', 1, 'AF', 'STD', '직결', 'B1', 'W', 'F', 1)")
        ' The design screen must be open for 프로젝트열기 to load into it.
        Dim FORM As New frm_DEVELOPE_AUTO, DESIGN As New frm_MainForm
        Try
            FORM.Show()
            Assert.NotNull(FORM.cmdCW90.Image)
            Assert.Contains("박영업", FORM.Cb담당자검색.Items.Cast(Of String))
            FORM.Cb거래처_검색.SelectedItem = "한빛건설"
            ' Choosing the customer narrows the contact list to its one contact.
            Assert.Equal(1, FORM.Cb고객담당자검색.Items.Count)
            FORM.bt검색.PerformClick()
            ' One estimate row is listed, and its two request lines appear in the lower grid.
            Assert.Equal(1, FORM.DataGridView.RowCount)
            Assert.Equal(2, FORM.DataGridViewList.RowCount)

            FORM.DataGridViewList.CurrentCell = FORM.DataGridViewList.Rows(1).Cells("FAN_DIRECTION")
            FORM.cmdCW90.PerformClick()
            FORM.FAN_MOTOR_DIR_X.PerformClick()
            Answering(Sub() FORM.BT_SAVE.PerformClick())
            Assert.Equal("F W,B X", TestDb.Sql("SELECT group_concat(FAN_DIRECTION || ' ' || FAN_MOTOR_DIR) FROM (SELECT * FROM SALE_ESTIMATE_AUTO_T ORDER BY LINE_NO)"))
            FORM.DWG_CHECK.Checked = True
            Answering(Sub() FORM.BT_ALL_SAVE.PerformClick())
            ' BT_ALL_SAVE with DWG_CHECK set marks AUTO_DWG on both lines and leaves AUTO_SHEET at
            ' 0.
            Assert.Equal(2L, TestDb.Sql("SELECT COUNT(*) FROM SALE_ESTIMATE_AUTO_T WHERE AUTO_DWG = 1 AND AUTO_SHEET = 0"))

            DESIGN.Show()
            FORM.프로젝트열기ToolStripMenuItem.PerformClick()
            ' The opened project brings the current line's direction B into the design screen.
            Assert.Equal("B", DESIGN.FAN_DIRECTION.Text)
        Finally
            FORM.Close()
            DESIGN.Close()
        End Try
    End Sub

    ' A part drawing is copied in beside the drawing; the long-shaft drawing is the SHAFT template
    ' with its DATA texts filled from [_송풍기_장축_T] and the screen.
    <Fact>
    Public Sub OlderRegister_PartDrawingAndLongShaftDrawing()
        ' Older register. The SHAFT template is copied under the temporary App_Path before the
        ' form is shown.
        App_Path = TempDir()
        Directory.CreateDirectory(App_Path & "/STD_DWG/SHAFT")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "STD_DWG/SHAFT/AF_12.5.DWG"), App_Path & "/STD_DWG/SHAFT/AF_12.5.DWG")
        TestDb.Sql("INSERT INTO ERPCODE (코드그룹, CODE, 코드명칭) VALUES ('FAN', 'AFS', 'AIR FOIL 분리형')")
        TestDb.Sql("INSERT INTO _송풍기_장축_T VALUES ('AF', 12.5, 100, 10, 20, 30, 40, 50, 60, 70, 80, 90, 100, 5, 6, 7)")
        ' NO is the month's first number: yyMM followed by 0001.
        Dim SRC As String = Path.Combine(TempDir(), "part.dwg"), NO As String = Today.ToString("yyMM") & "0001"
        File.WriteAllText(SRC, "part")
        Dim FORM As New frm_DWG_WORK
        Try
            FORM.Show()
            Answering(Sub() FORM.BT신규등록.PerformClick(), SRC)
            ' TB케이싱도면 acts on click, raised here through Control.OnClick by reflection. The
            ' dialog's SRC is copied beside the drawing as NO_C.DWG in the yyMM folder.
            Answering(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(FORM.TB케이싱도면, {EventArgs.Empty}), SRC)
            Assert.Equal("part", File.ReadAllText(Path.Combine(App_Path, "DOC/DWG", NO.Substring(0, 4), NO & "_C.DWG")))
            FORM.TB모델.Text = "AFS"
            FORM.TB규격.Text = "AF-12.5"
            FORM.TBEQUIP.Text = "EF-1"
            FORM.TB외장_A.Text = "630"
            FORM.TB외장_D1.Text = "90"
            FORM.TB외장_D2.Text = "60"
            ' Button1 writes NO_S.DWG from the template, the long-shaft row and the typed A, D1,
            ' D2 and equipment number.
            Answering(Sub() FORM.Button1.PerformClick())
            Dim SAVED() As String = File.ReadAllLines(Path.Combine(App_Path, "DOC/DWG", NO.Substring(0, 4), NO & "_S.DWG"))
            ' A as typed, B = A + 100 - 10 - 20, D = D1 / 2 + 50 + D2 + 60, T the drawing's name.
            Assert.Contains("AcDbText" & vbTab & "DATA" & vbTab & "630" & vbTab & "210,190,0" & vbTab & "Height=3.5", SAVED)
            ' Worked values: B = 630 + 100 − 10 − 20 = 700 and D = 90 / 2 + 50 + 60 + 60 = 215.
            Assert.Contains("AcDbText" & vbTab & "DATA" & vbTab & "700" & vbTab & "120,120,0" & vbTab & "Height=3.5", SAVED)
            Assert.Contains("AcDbText" & vbTab & "DATA" & vbTab & "215" & vbTab & "280,120,0" & vbTab & "Height=3.5", SAVED)
            Assert.Contains("AcDbText" & vbTab & "DATA" & vbTab & "EF-1" & vbTab & "300,30,0" & vbTab & "Height=3.5", SAVED)
            Assert.Contains("AcDbText" & vbTab & "DATA" & vbTab & NO & "_S" & vbTab & "300,10,0" & vbTab & "Height=3.5", SAVED)
        Finally
            FORM.Close()
        End Try
    End Sub

    ' The older register numbers its drawings yyMM and four digits, revisions -Rnn, in DOC\DWG.
    <Fact>
    Public Sub OlderRegister_NewRevisionChangeBulkCopyDirectionAndDeleteTheLast()
        ' Older register: numbering, a revision, changes, bulk registration, copying, export and
        ' deleting the last number.
        App_Path = TempDir()
        TestDb.Sql("INSERT INTO ERPCODE (코드그룹, CODE, 코드명칭) VALUES ('FAN', 'AFS', 'AIR FOIL 분리형')")
        TestDb.Sql("INSERT INTO FAN_BEARING_T (Number) VALUES ('UCP210')")
        Dim SRC As String = Path.Combine(TempDir(), "fan.dwg"), NO As String = Today.ToString("yyMM")
        File.WriteAllText(SRC, "drawing")
        Dim FORM As New frm_DWG_WORK
        Try
            FORM.Show()
            Assert.Equal({"AFS"}, FORM.TB모델.Items.Cast(Of String))
            ' The bearing list holds two entries while FAN_BEARING_T has a single row.
            Assert.Equal(2, FORM.TBF_BEARING.Items.Count)
            FORM.TB거래처.Text = "한빛건설"
            Answering(Sub() FORM.BT신규등록.PerformClick(), SRC)
            Assert.Equal(NO & "0001", FORM.TB도면번호.Text)
            Assert.Equal("drawing", File.ReadAllText(Path.Combine(App_Path, "DOC/DWG", NO, NO & "0001.DWG")))
            FORM.bt검색.PerformClick()
            ' A new file is chosen for the listed drawing, and REVISION_ADD_SAVE stores it as
            ' revision 1 with the suffix -R01.
            Answering(Sub() FORM.TB도면선택.PerformClick(), SRC)
            Answering(Sub() FORM.REVISION_ADD_SAVE.PerformClick())
            Assert.True(File.Exists(Path.Combine(App_Path, "DOC/DWG", NO, NO & "0001-R01.DWG")))
            FORM.DataGridView.CurrentCell = FORM.DataGridView.Rows(0).Cells(0)
            Assert.Equal("1", FORM.TBREVISION.Text)
            FORM.TB비고1.Text = "수정"
            ' BT_EXIT brings up the direction picker, which the timer answers with the button
            ' tagged 3.
            Answering(Sub() FORM.BT_EXIT.PerformClick())
            Assert.Equal("3", FORM.TB방향.Text)
            Answering(Sub() FORM.BT수정등록.PerformClick())
            Assert.Equal("수정 3", TestDb.Sql("SELECT 비고1 || ' ' || 방향 FROM DWG_WORK_T WHERE REVISION = 1"))
            ' A change whose new drawing cannot be copied keeps the stored one.
            FORM.TB도면.Text = Path.Combine(TempDir(), "gone.dwg")
            ' The new path names no file, so the change keeps the stored -R01 drawing.
            Answering(Sub() FORM.BT수정등록.PerformClick())
            Assert.True(File.Exists(Path.Combine(App_Path, "DOC/DWG", NO, NO & "0001-R01.DWG")))

            FORM.TB도면선등록.Text = "2"
            ' Reserves two numbers at once, 0002 and 0003; the search then lists 0003 first.
            Answering(Sub() FORM.도면선등록.PerformClick())
            FORM.bt검색.PerformClick()
            Assert.Equal(NO & "0003", FORM.DataGridView.Rows(0).Cells("도면번호").Value)
            FORM.DataGridView.CurrentCell = FORM.DataGridView.Rows(3).Cells(0)
            ' 내용복사 copies the selected row's fields into the boxes, 비고1 included.
            FORM.내용복사BTN.PerformClick()
            Assert.Equal("수정", FORM.TB비고1.Text)
            FORM.BT엑셀로.PerformClick()
            Assert.Equal("도면번호", COMMON_ExcelApp.ActiveSheet.Range("A3").Value)
            Answering(Sub() FORM.BT도면삭제.PerformClick())
            ' Deleting removes the highest number, 0003.
            Assert.Equal(0L, TestDb.Sql("SELECT COUNT(*) FROM DWG_WORK_T WHERE 도면번호 = ?", NO & "0003"))
        Finally
            FORM.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Contract drawings. The name search for 물류 matches one contract, its two items are listed,
    ''' and the second item's one attachment is shown.
    ''' </summary>
    <Fact>
    Public Sub ContractDrawings_ContractItemsAndEachItemsAttachments()
        TestDb.Sql("INSERT INTO SALE_PROJECT_View (계약번호, 거래처명, 프로젝트명) VALUES ('K-1', '한빛건설', '물류센터'), ('K-2', '대한기계', '공장')")
        TestDb.Sql("INSERT INTO SALE_PROJECT_ITEM_View (계약번호, 제조번호, 모델) VALUES ('K-1', 'J-11', 'AF'), ('K-1', 'J-12', 'SF')")
        TestDb.Sql("INSERT INTO SYSTEM_UPLOAD_FILE_T (FILE_TYPE, FILE_NO, REVISION, SEQ_NO, FILE_NAME) VALUES ('JEJO_DWG', 'J-12', '0', 1, 'casing.dwg')")
        Dim FORM As New frm_Dwg_Manager
        Try
            FORM.Show()
            FORM.PROJECT_NAME.Text = "물류"
            FORM.bt검색.PerformClick()
            Assert.Equal(1, FORM.DataGridView.RowCount)
            Assert.Equal(2, FORM.DataGridView_Detail.RowCount)
            FORM.DataGridView_Detail.CurrentCell = FORM.DataGridView_Detail.Rows(1).Cells("제조번호")
            Assert.Equal("J-12", FORM.I_JE_ID.Text)
            Assert.Equal({"casing.dwg"}, FORM.My_UPLOAD_FILE.LB_첨부화일.Items.Cast(Of Object).Select(Function(I) I.ToString()))
        Finally
            FORM.Close()
        End Try
    End Sub

    ' Fan type TF (initial TFAN, bearing B1, outlet A, motor W) in size 450 and one motor base M100.
    <Fact>
    Public Sub StandardDrawings_CodeBuiltFromTheChoices_UploadedDownloadedAndDeleted()
        ' The drawing code joins the initial, the four-digit size, the bearing type, the motor
        ' base and both directions: TFAN + 0450 + B1 + M100 + B + Y.
        TestDb.Sql("INSERT INTO FAN_DATA_MENU_INFO_T (DISP_SEQ, FanInitial, FAN_DEFINE_NO, FanName, FanDName, FanAsmName, FanDefaultDName, FanAsmNameDefault, Fan_DType, MOTOR, TOCHUL, USE_OK) VALUES (1, 'TFAN', 7, 'TF', 'STD', '벨트', 1, 1, 'B1', 'W', 'A', 1)")
        TestDb.Sql("INSERT INTO FAN_DATA_DEFINE_T (FAN_TYPE_NO, FAN_SIZE, FAN_USE) VALUES (7, 450, 1)")
        TestDb.Sql("INSERT INTO SYSTEM_DEF_DESIGN_T (TABLE_NAME, C_NAME, SEQ_NO, VALUE_01, VALUE_02) VALUES ('FAN_PRJ_DESIGN_T', 'X', 1, '', ''), ('모터베이스', 'M100', 1, '7.5', '5.5')")
        _FAN_INFO_REC_INIT()
        _AHU_DEF_DESIGN_T_RECORD_INIT()
        ' The FTP root and the program folders are separate temporary folders.
        Dim ROOT As String = TempDir(), FTP = FtpServer(ROOT)
        App_Path = TempDir()
        App_Path_STD_DWG = App_Path & "/STD"
        Dim DWG As String = Path.Combine(TempDir(), "TFAN0450B1M100BY.dwg")
        File.WriteAllText(DWG, "standard")
        Dim FORM As New frm_Dwg_Upload
        Try
            FORM.Show()
            ' cmdCW90 turns the outlet from A to B, and btnMotorY sets motor Y.
            FORM.cmdCW90.PerformClick()
            FORM.btnMotorY.PerformClick()
            Assert.Equal("TFAN0450B1M100BY", FORM.TB표준도면코드.Text)

            Dim DIRECTIONS As Integer = FORM.DIRECTION_FAN.Items.Count
            ' The file dialog gets DWG. The upload stores it on the FTP as a .ZIP name under
            ' DORRERIX_FAN/STD_DWG and keeps a copy under STD, then the initial, then the size.
            Answering(Sub() FORM.BT_STD_DWG_UPLOAD.PerformClick(), DWG)
            ' The listed drawing's direction is chosen from the list, which keeps its length.
            Assert.Equal(DIRECTIONS, FORM.DIRECTION_FAN.Items.Count)
            Assert.EndsWith(" - B", FORM.DIRECTION_FAN.Text)
            Assert.Equal("standard", File.ReadAllText(ROOT & "/DORRERIX_FAN/STD_DWG/TFAN0450B1M100BY.ZIP"))
            Assert.Equal("standard", File.ReadAllText(App_Path & "/STD/TFAN/0450/TFAN0450B1M100BY.DWG"))
            Assert.Equal("TF 0450 M100 B Y", TestDb.Sql("SELECT FAN_TYPE || ' ' || FAN_SIZE || ' ' || MOTOR_BASE || ' ' || DIRECTION_FAN || ' ' || DIRECTION_MOTOR FROM FAN_STD_DWG_T"))
            ' Opening the folder after the download fails under Mono; the message is answered.
            Answering(Sub() FORM.BT_STD_DWG_DOWNLOAD.PerformClick())
            ' The download goes to STD_DWG under a yyyyMMdd folder.
            Assert.Equal("standard", File.ReadAllText(App_Path & "/STD_DWG/" & Today.ToString("yyyyMMdd") & "/TFAN0450B1M100BY.DWG"))
            Answering(Sub() FORM.BT_DELETE.PerformClick())
            Assert.Equal(0L, TestDb.Sql("SELECT COUNT(*) FROM FAN_STD_DWG_T"))
        Finally
            FORM.Close()
            ' The FTP server process is killed even when an assertion fails.
            FTP.Kill()
        End Try
    End Sub

    ' The texts on layer 내용변경 that name a field take the project's value, the rest stay.
    <Fact>
    Public Sub StandardDrawingForAProject_TakesTheProjectsValuesInItsMarkedTexts()
        ' Each line holds tab-separated fields: entity, layer, text, position, and an empty last
        ' field.
        Dim DIR As String = TempDir()
        File.WriteAllLines(DIR & "/STD.DWG", {"AcDbLine" & vbTab & "FRAME" & vbTab & vbTab & "0,0,0 420,0,0" & vbTab,
            "AcDbText" & vbTab & "내용변경" & vbTab & "b" & vbTab & "10,10,0" & vbTab, "AcDbText" & vbTab & "내용변경" & vbTab & "SE" & vbTab & "10,20,0" & vbTab,
            "AcDbText" & vbTab & "내용변경" & vbTab & "SP" & vbTab & "10,30,0" & vbTab, "AcDbText" & vbTab & "내용변경" & vbTab & "MG" & vbTab & "10,40,0" & vbTab,
            "AcDbText" & vbTab & "TITLE" & vbTab & "SP" & vbTab & "10,50,0" & vbTab})
        With _MAIN_FORM_TABLE_T_REC
            .STD_DWG_FULL_NAME = DIR & "/STD.DWG"
            .STD_DWG_NAME = "TFAN0450B1M100BY"
            .PRJ_CUSTOMER = "한빛건설"
            .DESIGN_OPER_AIR_CMM_UNIT = "㎥/min"
        End With
        ' SearchData holds one result at 1250 rpm, chosen by index 0.
        SearchData = {New 검색정보 With {.회전수 = 1250}}
        SelectedModelIndex = 0

        ' Only texts on layer 내용변경 are replaced: b takes the drawing name, SE the speed, SP the
        ' customer, and MG an empty value. The TITLE text SP stays.
        Assert.Equal("표준을 사용한 도면작성을 완료하였습니다.", MAKE_STD_DWG_DIRECT(DIR & "/EF-1.DWG"))
        Assert.Equal({"TFAN0450B1M100BY", "1250", "한빛건설", "", "SP"}, File.ReadAllLines(DIR & "/EF-1.DWG").Where(Function(L) L.StartsWith("AcDbText")).Select(Function(L) L.Split(vbTab(0))(2)))
        ' No .BAK file is left beside the output.
        Assert.False(File.Exists(DIR & "/EF-1.BAK"))
    End Sub
End Class
