Imports System.IO

' The 기술부 drawing screens and the automatic drawing requests, through their own handlers; message
' boxes and the file dialog are answered by a timer.
Public Class DrawingTests

    Private Shared Function TempDir() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "drawing_" & Guid.NewGuid().ToString("N"))).FullName
    End Function

    ' Runs ACT while a timer answers each modal window: a file dialog takes FILE, a message box its
    ' default button (Yes, OK).
    Private Shared Sub Answering(ByVal ACT As Action, Optional ByVal FILE As String = "")
        Using T As New Timer With {.Interval = 300}
            AddHandler T.Tick, Sub() Answer(FILE)
            T.Start()
            ACT()
        End Using
    End Sub

    Private Shared Sub Answer(ByVal FILE As String)
        Dim F As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(W) W.Modal AndAlso W.AcceptButton IsNot Nothing)
        If F Is Nothing Then Exit Sub
        For Each C As Control In F.Controls
            If C.GetType() Is GetType(ComboBox) AndAlso CType(C, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then C.Text = FILE
        Next
        F.AcceptButton.PerformClick()
    End Sub

    <Fact>
    Public Sub ProductionRegister_NumbersChangesRegistersAndDeletesTheLast()
        TestDb.Fresh()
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
            Assert.Equal(1, FORM.DataGridView.RowCount)
            Assert.Equal("CASING", FORM.DWG_NAME.Text)
            FORM.DWG_SPEC.Text = "SS400 t3.2"
            Answering(Sub() FORM.BT수정등록.PerformClick())
            Answering(Sub() FORM.BT_DWG_SAVE.PerformClick(), SRC)
            Assert.Equal("drawing", File.ReadAllText(Path.Combine(App_Path_WORK_DWG, "B-0001.DWG")))
            Assert.Equal("B-0001.DWG", TestDb.Sql("SELECT DWG_FILE_NAME FROM DWG_WORK_T WHERE DWG_SPEC = 'SS400 t3.2'"))
            FORM.BT엑셀로.PerformClick()
            Assert.Equal("B-0001", COMMON_ExcelApp.ActiveSheet.Range("A4").Value)
            ' The designer hides this button; its handler still serves.
            FORM.BT도면삭제.Visible = True
            Answering(Sub() FORM.BT도면삭제.PerformClick())
            Assert.Equal("B-0000", TestDb.Sql("SELECT group_concat(DWG_NO) FROM DWG_WORK_T"))
        Finally
            FORM.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AutoRequests_ListedSetPerLineAndForAll_AndAProjectOpensInTheDesignScreen()
        TestDb.Fresh()
        IMAGE_PATH = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "IMAGE") & "\"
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
        Dim FORM As New frm_DEVELOPE_AUTO, DESIGN As New frm_MainForm
        Try
            FORM.Show()
            Assert.NotNull(FORM.cmdCW90.Image)
            Assert.Contains("박영업", FORM.Cb담당자검색.Items.Cast(Of String))
            FORM.Cb거래처_검색.SelectedItem = "한빛건설"
            Assert.Equal(1, FORM.Cb고객담당자검색.Items.Count)
            FORM.bt검색.PerformClick()
            Assert.Equal(1, FORM.DataGridView.RowCount)
            Assert.Equal(2, FORM.DataGridViewList.RowCount)

            FORM.DataGridViewList.CurrentCell = FORM.DataGridViewList.Rows(1).Cells("FAN_DIRECTION")
            FORM.cmdCW90.PerformClick()
            FORM.FAN_MOTOR_DIR_X.PerformClick()
            Answering(Sub() FORM.BT_SAVE.PerformClick())
            Assert.Equal("F W,B X", TestDb.Sql("SELECT group_concat(FAN_DIRECTION || ' ' || FAN_MOTOR_DIR) FROM (SELECT * FROM SALE_ESTIMATE_AUTO_T ORDER BY LINE_NO)"))
            FORM.DWG_CHECK.Checked = True
            Answering(Sub() FORM.BT_ALL_SAVE.PerformClick())
            Assert.Equal(2L, TestDb.Sql("SELECT COUNT(*) FROM SALE_ESTIMATE_AUTO_T WHERE AUTO_DWG = 1 AND AUTO_SHEET = 0"))

            DESIGN.Show()
            FORM.프로젝트열기ToolStripMenuItem.PerformClick()
            Assert.Equal("B", DESIGN.FAN_DIRECTION.Text)
        Finally
            FORM.Close()
            DESIGN.Close()
        End Try
    End Sub
End Class
