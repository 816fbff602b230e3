Imports System.IO

' The sales screens with their data: estimates (workbooks through the Excel stand-in under App_Path\DOC\견적서),
' the bid calendar and screen, orders and shipments, contracts, bonds and certified letters.
Public Class SalesTests

    Private Shared ReadOnly YM As String = Format(Now, "yyMM")

    ' Runs ACT while a timer answers every message box with its default button (Yes, OK) and hands
    ' any other modal form to ON_FORM once.
    Private Shared Sub Answering(ByVal ACT As Action, Optional ByVal ON_FORM As Action(Of Form) = Nothing)
        Dim DONE As New List(Of Form)
        Dim T As New Timer With {.Interval = 200}
        AddHandler T.Tick, Sub()
                               For Each F As Form In Application.OpenForms
                                   If Not F.Modal Or DONE.Contains(F) Then Continue For
                                   DONE.Add(F)
                                   If F.AcceptButton IsNot Nothing Then F.AcceptButton.PerformClick() Else ON_FORM(F)
                                   Exit For
                               Next
                           End Sub
        T.Start()
        Try
            ACT()
        Finally
            T.Dispose()
        End Try
    End Sub

    Private Shared Function Field(ByVal O As Object, ByVal NAME As String) As Object
        Return O.GetType().GetField(NAME, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).GetValue(O)
    End Function

    Private Shared Function Ctl(ByVal F As Control, ByVal NAME As String) As Object
        Return F.Controls.Find(NAME, True)(0)
    End Function

    ' A double-click on the first cell of row ROW, as the grid raises it.
    Private Shared Sub DoubleClick(ByVal GRID As DataGridView, ByVal ROW As Integer)
        GRID.CurrentCell = GRID(0, ROW)
        GRID.GetType().GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(GRID, {New DataGridViewCellEventArgs(0, ROW)})
    End Sub

    Private Shared Function Column(ByVal GRID As DataGridView, ByVal NAME As String) As String()
        Return GRID.Rows.Cast(Of DataGridViewRow).Where(Function(R) Not R.IsNewRow).Select(Function(R) CStr(R.Cells(NAME).Value)).ToArray()
    End Function

    Private Shared Function Book(ByVal NO As String) As String
        Return Path.Combine(App_Path, "DOC/견적서", NO.Substring(0, 4), NO & ".xlsx")
    End Function

#Region "견적서관리"
    ' Staff 김영업 (sales) and 박설계; customer 한빛건설 with contact 이고객; estimates 2401-007 and 2402-001
    ' (each with its workbook) and this month's YM-001 without one.
    Private Shared Function Estimate() As frm_SA_ESTIMATE
        TestDb.Fresh()
        App_Path = Path.Combine(Path.GetTempPath(), "sales_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(App_Path, "DOC/견적서/2401"))
        Directory.CreateDirectory(Path.Combine(App_Path, "DOC/견적서/2402"))
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DOC/ESTIMATE_STD.xlsx"), Path.Combine(App_Path, "DOC/ESTIMATE_STD.xlsx"))
        TestDb.Sql("INSERT INTO SYSTEM_USER_T (USER_ID, USER_NAME, POSITION, DEPT_NAME) VALUES ('s1', '김영업', '부장', '영업1팀'), ('s2', '박설계', '과장', '설계')")
        TestDb.Sql("INSERT INTO SALE_PROJECT_View (계약번호, 거래처명) VALUES ('C1', '한빛건설')")
        TestDb.Sql("INSERT INTO CUST_MANAGER_T (거래처명, 담당자명, 직급, 전화번호, HP, 메일주소, 부서명) VALUES ('한빛건설', '이고객', '과장', '02-111', '010-222', 'lee@hb.kr', '구매')")
        For Each R As String() In {New String() {"2401-007", "한빛건설", "20240105", "물류센터 환기"}, New String() {"2402-001", "두리건설", "20240210", "창고 환기"}, New String() {YM & "-001", "한빛건설", Format(Now, "yyyyMMdd"), "본사 공조"}}
            TestDb.Sql("INSERT INTO SALE_ESTIMATE_T (EST_NO, EST_REV_NO, CUST_NAME, EST_DATE, EST_PROJECT_NAME, EST_USER, CUST_USER_NAME, EST_AMT, EST_AMT_NEGO) VALUES (?, '00', ?, ?, ?, '김영업', '이고객', '1,000,000', '850,000')", R(0), R(1), R(2), R(3))
            If R(0) <> YM & "-001" Then File.Copy(Path.Combine(App_Path, "DOC/ESTIMATE_STD.xlsx"), Book(R(0)))
        Next
        Dim F As New frm_SA_ESTIMATE
        F.Show()
        Return F
    End Function

    Private Shared Function Found(ByVal F As frm_SA_ESTIMATE, ByVal NO As String) As frm_SA_ESTIMATE
        F.TB견적서번호검색.Text = NO
        F.bt검색.PerformClick()
        Return F
    End Function

    <Fact>
    Public Sub Estimate_OpensWithSalesStaffCustomersAndColumnDescriptions()
        Dim F As frm_SA_ESTIMATE = Estimate()
        Assert.Equal({"김영업"}, F.EST_USER.Items.Cast(Of String))
        Assert.Equal({"김영업"}, F.Cb담당자검색.Items.Cast(Of String))
        Assert.Equal({"한빛건설"}, F.CUST_NAME.Items.Cast(Of String))
        Assert.Equal("네고금액", F.ToolTip1.GetToolTip(F.EST_AMT_NEGO))
        Assert.Equal("견적서", F.My_UPLOAD_FILE._UPLOAD_REC.FILE_TYPE)
        F.Close()
    End Sub

    <Fact>
    Public Sub Estimate_SearchesThisMonthByDefaultAndByWordsCustomerAndDates()
        Dim F As frm_SA_ESTIMATE = Estimate()
        F.bt검색.PerformClick()
        Assert.Equal({YM & "-001"}, Column(F.DataGridView, "EST_NO"))
        Assert.Equal("견적서번호", F.DataGridView.Columns("EST_NO").HeaderText)
        ' Each word of the project is a term; "or" takes any, "and" all.
        F.EST_PROJECT_NAME_SEARCH.Text = "환기  창고"
        F.bt검색.PerformClick()
        Assert.Equal({"2402-001", "2401-007"}, Column(F.DataGridView, "EST_NO"))
        F.cbAND검색.Checked = True
        F.bt검색.PerformClick()
        Assert.Equal({"2402-001"}, Column(F.DataGridView, "EST_NO"))
        F.EST_PROJECT_NAME_SEARCH.Text = "환기"
        F.Cb거래처_검색.Text = "한빛"
        F.bt검색.PerformClick()
        Assert.Equal({"2401-007"}, Column(F.DataGridView, "EST_NO"))
        ' A month as the end date takes the whole month.
        F.EST_PROJECT_NAME_SEARCH.Text = "" : F.Cb거래처_검색.Text = ""
        F.TB견적시작일.Text = "202402" : F.TB견적종료일.Text = "202402"
        F.bt검색.PerformClick()
        Assert.Equal({"2402-001"}, Column(F.DataGridView, "EST_NO"))
        F.Close()
    End Sub

    <Fact>
    Public Sub Estimate_SelectedRowFillsTheFormContactWorkbookAndNego()
        Dim F As frm_SA_ESTIMATE = Found(Estimate(), "2401")
        Assert.Equal({"물류센터 환기", "02-111", "lee@hb.kr", "15"}, {F.EST_PROJECT_NAME.Text, F.TBTEL.Text, F.TB메일.Text, F.TextBox1.Text})
        Assert.Equal(New Date(2024, 1, 5), F.TB견적일_C.SelectionStart)
        Assert.EndsWith("\DOC\견적서\2401\2401-007.xlsx", F.EST_FILE_NAME.Text)
        Assert.Equal(Color.Yellow, F.EST_FILE_NAME.BackColor)
        F.Close()
    End Sub

    <Fact>
    Public Sub Estimate_NewTakesTheNextNumberAndAWorkbookWithItsHeader()
        Dim F As frm_SA_ESTIMATE = Estimate()
        F.EST_PROJECT_NAME.Text = "신규 현장"
        F.EST_PROJECT_NAME_SEARCH.Text = "신규 현장"
        F.CUST_NAME.Text = "한빛건설"
        F.EST_USER.Text = "김영업"
        Answering(Sub() F.BT신규등록.PerformClick())
        Assert.Equal({YM & "-002", "00", "신규 현장"}, {F.EST_NO.Text, F.EST_REV_NO.Text, CStr(TestDb.Sql("SELECT EST_PROJECT_NAME FROM SALE_ESTIMATE_T WHERE EST_NO = ?", YM & "-002"))})
        Dim SAVED() As String = File.ReadAllLines(Book(YM & "-002"))
        Assert.Contains("견적서" & vbTab & "Q4" & vbTab & "SD" & YM & "-002", SAVED)
        Assert.Contains("견적서" & vbTab & "B1" & vbTab & "02-111", SAVED)
        Assert.Contains("견적서을지" & vbTab & "A1" & vbTab & "순번", SAVED)
        F.Close()
    End Sub

    <Fact>
    Public Sub Estimate_RevisionTakesTheNextRevAndCopiesTheWorkbook()
        Dim F As frm_SA_ESTIMATE = Found(Estimate(), "2401")
        File.AppendAllText(Book("2401-007"), "견적서을지" & vbTab & "B2" & vbTab & "축류송풍기" & vbLf)
        Answering(Sub() F.BT수정등록.PerformClick())
        Assert.Equal({"01", "00"}, Column(F.DataGridView, "EST_REV_NO"))
        Dim SAVED() As String = File.ReadAllLines(Book("2401-007-1"))
        Assert.Contains("견적서" & vbTab & "Q4" & vbTab & "SD2401-007(Rev.01)", SAVED)
        Assert.Contains("견적서을지" & vbTab & "B2" & vbTab & "축류송풍기", SAVED)
        F.Close()
    End Sub

    <Fact>
    Public Sub Estimate_CopyMakesANewNumberFromTheSelectedOne()
        Dim F As frm_SA_ESTIMATE = Found(Estimate(), "2401")
        Answering(Sub() F.복사생성.PerformClick())
        Assert.Equal({YM & "-002", "00", "물류센터 환기"}, {F.EST_NO.Text, F.EST_REV_NO.Text, CStr(TestDb.Sql("SELECT EST_PROJECT_NAME FROM SALE_ESTIMATE_T WHERE EST_NO = ?", YM & "-002"))})
        Assert.Contains("견적서" & vbTab & "Q4" & vbTab & "SD" & YM & "-002", File.ReadAllLines(Book(YM & "-002")))
        F.Close()
    End Sub

    <Fact>
    Public Sub Estimate_UpdateWritesTheFormToItsRow()
        Dim F As frm_SA_ESTIMATE = Found(Estimate(), "2402")
        F.EST_AMT.Text = "2,000,000"
        F.EST_REMARK.Text = "가격 재협의"
        Answering(Sub() F.DB등록.PerformClick())
        Assert.Equal("2,000,000|가격 재협의|20240210", TestDb.Sql("SELECT EST_AMT || '|' || EST_REMARK || '|' || EST_DATE FROM SALE_ESTIMATE_T WHERE EST_NO = '2402-001'"))
        Assert.Equal("2,000,000", F.DataGridView.CurrentRow.Cells("EST_AMT").Value)
        F.Close()
    End Sub

    <Fact>
    Public Sub Estimate_DeleteRemovesRowWorkbookAndListEntry()
        Dim F As frm_SA_ESTIMATE = Found(Estimate(), "2401")
        Answering(Sub() F.BTN_DELETE.PerformClick())
        Assert.Equal(0L, TestDb.Sql("SELECT COUNT(*) FROM SALE_ESTIMATE_T WHERE EST_NO = '2401-007'"))
        Assert.False(File.Exists(Book("2401-007")))
        Assert.Empty(Column(F.DataGridView, "EST_NO"))
        F.Close()
    End Sub

    <Fact>
    Public Sub Estimate_OpenCreatesAMissingWorkbookFromTheTemplate()
        Dim F As frm_SA_ESTIMATE = Found(Estimate(), YM)
        Answering(Sub() F.BT견적서열기.PerformClick())
        Assert.Contains("견적서" & vbTab & "D9" & vbTab & "본사 공조", File.ReadAllLines(Book(YM & "-001")))
        F.Close()
    End Sub

    <Fact>
    Public Sub Estimate_AmountAndQuantityAreReadBackFromTheWorkbook()
        Dim F As frm_SA_ESTIMATE = Found(Estimate(), "2401")
        F.BT견적서열기.PerformClick()
        Dim SHEET As Object = Field(F, "ExcelApp").Sheets("견적서")
        SHEET.Range("R29").Value = "12,500,000"
        SHEET.Range("L29").Value = "5"
        F.견적금액가져오기.PerformClick()
        Assert.Equal({"12,500,000", "5"}, {F.EST_AMT.Text, F.EST_QTY.Text})
        F.Close()
    End Sub

    <Fact>
    Public Sub Estimate_AutoSearchFindsEachLineOnTheDesignScreenSavesAndWritesItBack()
        Dim F As frm_SA_ESTIMATE = Found(Estimate(), "2401")
        TestDb.Sql("INSERT INTO FAN_DATA_MENU_INFO_T (DISP_SEQ, FanInitial, FAN_DEFINE_NO, FanName, FanDName, FanAsmName, FanDefaultDName, FanAsmNameDefault, Fan_DType, MOTOR, TOCHUL, USE_OK) VALUES (1, 'TFAN', 7, 'TF', 'STD', '벨트', 1, 1, 'B1', 'W', 'A', 1)")
        TestDb.Sql("INSERT INTO FAN_DATA_DEFINE_T (FAN_TYPE_NO, FAN_SIZE, FAN_ANGLE, FAN_NAME, SEARCHRPM, WING_DIA, FAN_KG, IN_LET_DIA, OUT_LET_X, OUT_LET_Y, FAN_USE) VALUES (7, 450, 0, 'TF', 1000, 450, 150, 500, 500, 400, 1)")
        TestDb.Sql("INSERT INTO FAN_PER_SEARCH_T (FAN_TYPE_NO, FAN_SIZE, FAN_ANGLE, CMM, MMAQ, BKW, DBA) VALUES (7, 450, 0, 100, 100, 3, 80), (7, 450, 0, 200, 90, 4, 80), (7, 450, 0, 300, 70, 5, 80), (7, 450, 0, 400, 40, 5.5, 80)")
        TestDb.Sql("INSERT INTO MOTOR_KW_HP_T (KW, HP) VALUES (3.7, 5), (5.5, 7.5)")
        MOTOR_KW_HP_REC = Nothing
        TestDb.Sql("INSERT INTO SYSTEM_DEF_DESIGN_T (TABLE_NAME, C_NAME, SEQ_NO, VALUE_00, VALUE_01, VALUE_02) VALUES ('FAN_PRJ_DESIGN_T', 'DESIGN_OPER_AIR_CMM_UNIT', 1, 'CMM', 'CMH', ''), ('FAN_PRJ_DESIGN_T', 'DESIGN_OPER_AIR_CMM_UNIT_UNIT', 1, '㎥/min', '㎥/h', ''), ('FAN_PRJ_DESIGN_T', 'DESIGN_OPER_AIR_PRESS_UNIT', 1, 'MMAQ', 'PA', ''), ('FAN_PRJ_DESIGN_T', 'DESIGN_OPER_AIR_PRESS_UNIT_UNIT', 1, 'mmAq', 'Pa', '')")
        Dim DESIGN As New frm_MainForm
        DESIGN.Show()
        F.BT견적서열기.PerformClick()
        Dim SHEET As Object = Field(F, "ExcelApp").Sheets("견적서을지")
        For Each C As String() In {New String() {"A2", "EF-1"}, New String() {"B2", "TF 송풍기"}, New String() {"E2", "200"}, New String() {"F2", "90"}, New String() {"J2", "배기"},
                                   New String() {"A3", "EF-2"}, New String() {"B3", "TF 송풍기"}, New String() {"E3", "2000"}, New String() {"F3", "5000"}}
            SHEET.Range(C(0)).Value = C(1)
        Next
        Answering(Sub() F.BTN_자동생성_견적서.PerformClick())
        Assert.Equal({"TF-450", "검색완료"}, {SHEET.Range("C2").Value, SHEET.Range("N2").Value})
        Assert.StartsWith("5.5kWx", SHEET.Range("D2").Value)
        Assert.Null(SHEET.Range("C3").Value)
        Assert.NotEqual("검색완료", SHEET.Range("N3").Value)
        Dim PRJ As String = TestDb.Sql("SELECT PRJ_NO FROM SALE_ESTIMATE_AUTO_T WHERE EST_NO = '2401-007' AND LINE_NO = 2")
        Assert.Equal("EF-1|배기|한빛건설", TestDb.Sql("SELECT PRJ_EQUIP_NO || '|' || PRJ_EQUIP_NAME || '|' || PRJ_CUSTOMER FROM FAN_PRJ_DESIGN_T WHERE PRJ_NO = ?", PRJ))
        DESIGN.Close()
        F.Close()
    End Sub

    <Fact>
    Public Sub Estimate_RegisterGoesToExcelAsListed()
        Dim F As frm_SA_ESTIMATE = Estimate()
        F.bt검색.PerformClick()
        F.BT엑셀로.PerformClick()
        Dim SHEET As Object = COMMON_ExcelApp.ActiveSheet
        Assert.Equal({"견적서번호", YM & "-001"}, {SHEET.Range("A1").Value, SHEET.Range("A2").Value})
        F.Close()
    End Sub

    <Fact>
    Public Sub Estimate_ClearSetsTheDefaultsAndCustomersReload()
        Dim F As frm_SA_ESTIMATE = Found(Estimate(), "2401")
        F.화면정리.PerformClick()
        Assert.Equal({"", "", "정우전기", "HYOSUNG", "380", "TEL"}, {F.EST_NO.Text, F.EST_PROJECT_NAME.Text, F.EST_MOTOR_MAKER_1.Text, F.EST_MOTOR_MAKER_3.Text, F.EST_VOLT_3.Text, F.TBTEL.Text})
        TestDb.Sql("INSERT INTO SALE_PROJECT_View (계약번호, 거래처명) VALUES ('C2', '새한공조')")
        F.BT_CUST_SEARCH.PerformClick()
        Assert.Equal({"새한공조", "한빛건설"}, F.Cb거래처_검색.Items.Cast(Of String).OrderBy(Function(S) S))
        Assert.Equal(2, F.CUST_NAME.Items.Count)
        F.Close()
    End Sub
#End Region

End Class
