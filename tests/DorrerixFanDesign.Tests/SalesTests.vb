Imports System.IO

' The sales screens with their data: estimates (workbooks through the Excel stand-in under App_Path\DOC\견적서),
' the bid calendar and screen, orders and shipments, contracts, bonds and certified letters.
Public Class SalesTests

    ''' <summary>
    ''' Two-digit year and month at first use of the class; for example, March 2025 gives "2503".
    ''' Estimate numbers start with this prefix, so YM &amp; "-001" is the current month's first
    ''' estimate.
    ''' </summary>
    Private Shared ReadOnly YM As String = Format(Now, "yyMM")

    ' Runs ACT while a timer answers every message box with its default button (Yes, OK) and hands
    ' any other modal form to ON_FORM once (posted, so that the timer answers the boxes it shows).
    Private Shared Sub Answering(ByVal ACT As Action, Optional ByVal ON_FORM As Action(Of Form) = Nothing)
        ' Forms already handled, so a form that stays open across ticks is only answered once.
        Dim DONE As New List(Of Form)
        ' A WinForms timer ticks on the UI thread. It can still fire while ACT is inside a modal
        ' loop, because that loop keeps pumping messages.
        Dim T As New Timer With {.Interval = 200}
        AddHandler T.Tick, Sub()
                               For Each F As Form In Application.OpenForms
                                   ' Non-modal forms, such as the screen under test, are never
                                   ' touched. Or evaluates both sides, which is harmless here.
                                   If Not F.Modal Or DONE.Contains(F) Then Continue For
                                   DONE.Add(F)
                                   Dim FORM As Form = F
                                   ' A form with an accept button is answered by clicking it. Any
                                   ' other form goes to ON_FORM through BeginInvoke, so this Tick
                                   ' returns first and the timer keeps running for the boxes that
                                   ' ON_FORM's own clicks raise.
                                   If F.AcceptButton IsNot Nothing Then F.AcceptButton.PerformClick() Else F.BeginInvoke(Sub() ON_FORM(FORM))
                                   ' Only one form is handled per tick; a second open dialog waits
                                   ' 200 ms for the next tick.
                                   Exit For
                               Next
                           End Sub
        T.Start()
        Try
            ACT()
        Finally
            ' Runs even when ACT throws, so a stray timer never keeps clicking into the next test.
            T.Dispose()
        End Try
    End Sub

    Private Shared Function Field(ByVal O As Object, ByVal NAME As String) As Object
        ' Reads a private or public instance field by reflection, such as a form's ExcelApp or a
        ' calendar's Schedule array. A name that doesn't exist makes GetField return Nothing and
        ' the call throw.
        Return O.GetType().GetField(NAME, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).GetValue(O)
    End Function

    Private Shared Function Ctl(ByVal F As Control, ByVal NAME As String) As Object
        ' Searches nested containers too, and takes the first match. A name that isn't found
        ' throws instead of returning Nothing.
        Return F.Controls.Find(NAME, True)(0)
    End Function

    ' A double-click on the first cell of row ROW, as the grid raises it.
    Private Shared Sub DoubleClick(ByVal GRID As DataGridView, ByVal ROW As Integer)
        ' Set first so that handlers reading CurrentRow or CurrentCell see the clicked row, as
        ' they would after a real click.
        GRID.CurrentCell = GRID(0, ROW)
        ' OnCellDoubleClick is protected, so it is called by reflection. The grid then raises
        ' CellDoubleClick to the form's own handlers.
        GRID.GetType().GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(GRID, {New DataGridViewCellEventArgs(0, ROW)})
    End Sub

    Private Shared Function Column(ByVal GRID As DataGridView, ByVal NAME As String) As String()
        ' Values in display order, skipping the blank new-row placeholder. Assertions on this
        ' array therefore check the sort order as well as the contents.
        Return GRID.Rows.Cast(Of DataGridViewRow).Where(Function(R) Not R.IsNewRow).Select(Function(R) CStr(R.Cells(NAME).Value)).ToArray()
    End Function

    Private Shared Function Book(ByVal NO As String) As String
        ' The first four characters of the number pick the folder. For example, "2401-007-1" maps
        ' to DOC/견적서/2401/2401-007-1.xlsx, next to its base estimate.
        Return Path.Combine(App_Path, "DOC/견적서", NO.Substring(0, 4), NO & ".xlsx")
    End Function

#Region "견적서관리"
    ' Staff 김영업 (sales) and 박설계; customer 한빛건설 with contact 이고객; estimates 2401-007 and 2402-001
    ' (each with its workbook) and this month's YM-001 without one.
    Private Shared Function Estimate() As frm_SA_ESTIMATE
        ' Each call starts from an empty database and a new GUID-named App_Path. Workbooks written
        ' by one test can never be found by another, even though App_Path is shared global state.
        TestDb.Fresh()
        App_Path = Path.Combine(Path.GetTempPath(), "sales_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(App_Path, "DOC/견적서/2401"))
        Directory.CreateDirectory(Path.Combine(App_Path, "DOC/견적서/2402"))
        ' The template is copied from the test output folder. The screen reads it under
        ' App_Path/DOC when it builds a new workbook.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DOC/ESTIMATE_STD.xlsx"), Path.Combine(App_Path, "DOC/ESTIMATE_STD.xlsx"))
        ' 박설계 is in a different department; the first test expects only 김영업 in the staff lists.
        TestDb.Sql("INSERT INTO SYSTEM_USER_T (USER_ID, USER_NAME, POSITION, DEPT_NAME) VALUES ('s1', '김영업', '부장', '영업1팀'), ('s2', '박설계', '과장', '설계')")
        TestDb.Sql("INSERT INTO SALE_PROJECT_View (계약번호, 거래처명) VALUES ('C1', '한빛건설')")
        TestDb.Sql("INSERT INTO CUST_MANAGER_T (거래처명, 담당자명, 직급, 전화번호, HP, 메일주소, 부서명) VALUES ('한빛건설', '이고객', '과장', '02-111', '010-222', 'lee@hb.kr', '구매')")
        For Each R As String() In {New String() {"2401-007", "한빛건설", "20240105", "물류센터 환기"}, New String() {"2402-001", "두리건설", "20240210", "창고 환기"}, New String() {YM & "-001", "한빛건설", Format(Now, "yyyyMMdd"), "본사 공조"}}
            TestDb.Sql("INSERT INTO SALE_ESTIMATE_T (EST_NO, EST_REV_NO, CUST_NAME, EST_DATE, EST_PROJECT_NAME, EST_USER, CUST_USER_NAME, EST_AMT, EST_AMT_NEGO) VALUES (?, '00', ?, ?, ?, '김영업', '이고객', '1,000,000', '850,000')", R(0), R(1), R(2), R(3))
            ' YM-001 is left without a workbook so that the open test can watch one being created
            ' from the template.
            If R(0) <> YM & "-001" Then File.Copy(Path.Combine(App_Path, "DOC/ESTIMATE_STD.xlsx"), Book(R(0)))
        Next
        Dim F As New frm_SA_ESTIMATE
        F.Show()
        Return F
    End Function

    Private Shared Function Found(ByVal F As frm_SA_ESTIMATE, ByVal NO As String) As frm_SA_ESTIMATE
        ' A partial number such as "2401" is enough to find 2401-007. The form is returned so the
        ' call can wrap Estimate().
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
        ' Attachments on this screen are filed under the type 견적서.
        Assert.Equal("견적서", F.My_UPLOAD_FILE._UPLOAD_REC.FILE_TYPE)
        F.Close()
    End Sub

    <Fact>
    Public Sub Estimate_SearchesThisMonthByDefaultAndByWordsCustomerAndDates()
        Dim F As frm_SA_ESTIMATE = Estimate()
        F.bt검색.PerformClick()
        ' With every filter empty, only this month's estimate is listed.
        Assert.Equal({YM & "-001"}, Column(F.DataGridView, "EST_NO"))
        Assert.Equal("견적서번호", F.DataGridView.Columns("EST_NO").HeaderText)
        ' Each word of the project is a term; "or" takes any, "and" all.
        F.EST_PROJECT_NAME_SEARCH.Text = "환기  창고"
        F.bt검색.PerformClick()
        ' Both older estimates match a word, so the word search is not limited to this month. The
        ' newer number is listed first. The doubled space in the text still yields the same
        ' two-term result.
        Assert.Equal({"2402-001", "2401-007"}, Column(F.DataGridView, "EST_NO"))
        F.cbAND검색.Checked = True
        F.bt검색.PerformClick()
        ' Only "창고 환기" contains both words.
        Assert.Equal({"2402-001"}, Column(F.DataGridView, "EST_NO"))
        F.EST_PROJECT_NAME_SEARCH.Text = "환기"
        F.Cb거래처_검색.Text = "한빛"
        F.bt검색.PerformClick()
        ' 환기 together with the customer fragment 한빛 leaves 2401-007; the month's estimate, "본사
        ' 공조", has no 환기.
        Assert.Equal({"2401-007"}, Column(F.DataGridView, "EST_NO"))
        ' A month as the end date takes the whole month.
        F.EST_PROJECT_NAME_SEARCH.Text = "" : F.Cb거래처_검색.Text = ""
        F.TB견적시작일.Text = "202402" : F.TB견적종료일.Text = "202402"
        F.bt검색.PerformClick()
        ' With an end of "202402" covering all of February, 20240210 falls inside the range.
        Assert.Equal({"2402-001"}, Column(F.DataGridView, "EST_NO"))
        F.Close()
    End Sub

    <Fact>
    Public Sub Estimate_SelectedRowFillsTheFormContactWorkbookAndNego()
        Dim F As frm_SA_ESTIMATE = Found(Estimate(), "2401")
        ' The last value is the negotiation rate: (1,000,000 − 850,000) / 1,000,000 = 15. The
        ' phone box shows the office number 02-111.
        Assert.Equal({"물류센터 환기", "02-111", "lee@hb.kr", "15"}, {F.EST_PROJECT_NAME.Text, F.TBTEL.Text, F.TB메일.Text, F.TextBox1.Text})
        Assert.Equal(New Date(2024, 1, 5), F.TB견적일_C.SelectionStart)
        ' The path is built from App_Path and the number, as in Book.
        Assert.EndsWith("\DOC\견적서\2401\2401-007.xlsx", F.EST_FILE_NAME.Text)
        ' Yellow is expected when the estimate's workbook exists on disk.
        Assert.Equal(Color.Yellow, F.EST_FILE_NAME.BackColor)
        ' The contact's number is the mobile, or the office phone when there is none.
        Assert.Equal("010-222", LOAD_고객담당전화번호("한빛건설", "이고객", "", "", "", "", "", ""))
        TestDb.Sql("UPDATE CUST_MANAGER_T SET HP = ''")
        ' Once HP is emptied, the lookup falls back to 전화번호.
        Assert.Equal("02-111", LOAD_고객담당전화번호("한빛건설", "이고객", "", "", "", "", "", ""))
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
        ' YM-001 already exists, so the next number is YM-002 with revision 00, and the row is
        ' saved with the typed project name.
        Assert.Equal({YM & "-002", "00", "신규 현장"}, {F.EST_NO.Text, F.EST_REV_NO.Text, CStr(TestDb.Sql("SELECT EST_PROJECT_NAME FROM SALE_ESTIMATE_T WHERE EST_NO = ?", YM & "-002"))})
        Dim SAVED() As String = File.ReadAllLines(Book(YM & "-002"))
        ' The saved workbook reads back as lines of sheet, cell and value separated by tabs. Q4
        ' holds "SD" followed by the estimate number.
        Assert.Contains("견적서" & vbTab & "Q4" & vbTab & "SD" & YM & "-002", SAVED)
        ' B1 expects the office number 02-111 rather than the mobile that LOAD_고객담당전화번호 returns.
        Assert.Contains("견적서" & vbTab & "B1" & vbTab & "02-111", SAVED)
        Assert.Contains("견적서을지" & vbTab & "A1" & vbTab & "순번", SAVED)
        F.Close()
    End Sub

    <Fact>
    Public Sub Estimate_RevisionTakesTheNextRevAndCopiesTheWorkbook()
        Dim F As frm_SA_ESTIMATE = Found(Estimate(), "2401")
        ' An extra line added before the revision proves that the revision copies the existing
        ' workbook instead of starting again from the template.
        File.AppendAllText(Book("2401-007"), "견적서을지" & vbTab & "B2" & vbTab & "축류송풍기" & vbLf)
        Answering(Sub() F.BT수정등록.PerformClick())
        ' The new revision 01 is listed above 00 for the same number.
        Assert.Equal({"01", "00"}, Column(F.DataGridView, "EST_REV_NO"))
        ' The revision's file name adds "-1" to the base number, while Q4 shows the revision as
        ' "(Rev.01)".
        Dim SAVED() As String = File.ReadAllLines(Book("2401-007-1"))
        Assert.Contains("견적서" & vbTab & "Q4" & vbTab & "SD2401-007(Rev.01)", SAVED)
        Assert.Contains("견적서을지" & vbTab & "B2" & vbTab & "축류송풍기", SAVED)
        F.Close()
    End Sub

    <Fact>
    Public Sub Estimate_CopyMakesANewNumberFromTheSelectedOne()
        Dim F As frm_SA_ESTIMATE = Found(Estimate(), "2401")
        Answering(Sub() F.복사생성.PerformClick())
        ' A copy takes a fresh number from this month, not a revision of 2401-007, and keeps the
        ' selected project name.
        Assert.Equal({YM & "-002", "00", "물류센터 환기"}, {F.EST_NO.Text, F.EST_REV_NO.Text, CStr(TestDb.Sql("SELECT EST_PROJECT_NAME FROM SALE_ESTIMATE_T WHERE EST_NO = ?", YM & "-002"))})
        Assert.Contains("견적서" & vbTab & "Q4" & vbTab & "SD" & YM & "-002", File.ReadAllLines(Book(YM & "-002")))
        F.Close()
    End Sub

    <Fact>
    Public Sub Estimate_UpdateWritesTheFormToItsRow()
        Dim F As frm_SA_ESTIMATE = Estimate()
        ' Only 2401-007 is flagged, which makes it the second row once the list is searched.
        TestDb.Sql("UPDATE SALE_ESTIMATE_T SET EST_IMPOTANT = 1 WHERE EST_NO = '2401-007'")
        F.EST_PROJECT_NAME_SEARCH.Text = "환기"
        F.bt검색.PerformClick()
        F.EST_AMT.Text = "2,000,000"
        F.EST_REMARK.Text = "가격 재협의"
        ' DB등록 writes to the current row, which is 2402-001 because it is listed first. The date
        ' stays 20240210 and importance stays 0 because the form carried that row's values.
        Answering(Sub() F.DB등록.PerformClick())
        Assert.Equal("2,000,000|가격 재협의|20240210|0", TestDb.Sql("SELECT EST_AMT || '|' || EST_REMARK || '|' || EST_DATE || '|' || EST_IMPOTANT FROM SALE_ESTIMATE_T WHERE EST_NO = '2402-001'"))
        ' The grid row is updated in place as well as the database.
        Assert.Equal("2,000,000", F.DataGridView.CurrentRow.Cells("EST_AMT").Value)
        ' Colouring the list leaves the row's own importance on the form.
        Assert.Equal(Color.Red, F.DataGridView.Rows(1).Cells("EST_IMPOTANT").Style.BackColor)
        Assert.False(F.EST_IMPOTANT.Checked)
        F.Close()
    End Sub

    <Fact>
    Public Sub Estimate_DeleteRemovesRowWorkbookAndListEntryAndShowsTheNext()
        Dim F As frm_SA_ESTIMATE = Estimate()
        F.EST_PROJECT_NAME_SEARCH.Text = "환기"
        F.bt검색.PerformClick()
        ' The current row, 2402-001, is the one deleted.
        Answering(Sub() F.BTN_DELETE.PerformClick())
        Assert.Equal(0L, TestDb.Sql("SELECT COUNT(*) FROM SALE_ESTIMATE_T WHERE EST_NO = '2402-001'"))
        ' Its workbook file goes with it.
        Assert.False(File.Exists(Book("2402-001")))
        Assert.Equal({"2401-007"}, Column(F.DataGridView, "EST_NO"))
        ' After the delete, the remaining row becomes current and fills the form.
        Assert.Equal("2401-007", F.EST_NO.Text)
        F.Close()
    End Sub

    <Fact>
    Public Sub Estimate_OpenCreatesAMissingWorkbookFromTheTemplate()
        Dim F As frm_SA_ESTIMATE = Found(Estimate(), YM)
        ' YM-001 has no workbook, so opening it writes one from the template with the project name
        ' in D9.
        Answering(Sub() F.BT견적서열기.PerformClick())
        Assert.Contains("견적서" & vbTab & "D9" & vbTab & "본사 공조", File.ReadAllLines(Book(YM & "-001")))
        F.Close()
    End Sub

    <Fact>
    Public Sub Estimate_AmountAndQuantityAreReadBackFromTheWorkbook()
        Dim F As frm_SA_ESTIMATE = Found(Estimate(), "2401")
        F.BT견적서열기.PerformClick()
        ' The form's own Excel object is private, so Field reaches it by reflection.
        Dim SHEET As Object = Field(F, "ExcelApp").Sheets("견적서")
        SHEET.Range("R29").Value = "12,500,000"
        SHEET.Range("L29").Value = "5"
        ' The amount comes from R29 and the quantity from L29 of 견적서.
        F.견적금액가져오기.PerformClick()
        Assert.Equal({"12,500,000", "5"}, {F.EST_AMT.Text, F.EST_QTY.Text})
        F.Close()
    End Sub

    <Fact>
    Public Sub Estimate_AutoSearchFindsEachLineOnTheDesignScreenSavesAndWritesItBack()
        Dim F As frm_SA_ESTIMATE = Found(Estimate(), "2401")
        ' One fan series with type number 7 and one size, 450, so that a found line can only be
        ' "TF-450".
        TestDb.Sql("INSERT INTO FAN_DATA_MENU_INFO_T (DISP_SEQ, FanInitial, FAN_DEFINE_NO, FanName, FanDName, FanAsmName, FanDefaultDName, FanAsmNameDefault, Fan_DType, MOTOR, TOCHUL, USE_OK) VALUES (1, 'TFAN', 7, 'TF', 'STD', '벨트', 1, 1, 'B1', 'W', 'A', 1)")
        TestDb.Sql("INSERT INTO FAN_DATA_DEFINE_T (FAN_TYPE_NO, FAN_SIZE, FAN_ANGLE, FAN_NAME, SEARCHRPM, WING_DIA, FAN_KG, IN_LET_DIA, OUT_LET_X, OUT_LET_Y, FAN_USE) VALUES (7, 450, 0, 'TF', 1000, 450, 150, 500, 500, 400, 1)")
        ' Performance points at 100 to 400 CMM. The point 200 CMM / 90 mmAq is exactly the one
        ' that EF-1 asks for.
        TestDb.Sql("INSERT INTO FAN_PER_SEARCH_T (FAN_TYPE_NO, FAN_SIZE, FAN_ANGLE, CMM, MMAQ, BKW, DBA) VALUES (7, 450, 0, 100, 100, 3, 80), (7, 450, 0, 200, 90, 4, 80), (7, 450, 0, 300, 70, 5, 80), (7, 450, 0, 400, 40, 5.5, 80)")
        TestDb.Sql("INSERT INTO MOTOR_KW_HP_T (KW, HP) VALUES (3.7, 5), (5.5, 7.5)")
        ' Reset after the motor rows are inserted, so that this shared value holds nothing left
        ' over from an earlier test.
        MOTOR_KW_HP_REC = Nothing
        Dim DESIGN As New frm_MainForm
        ' The automatic search runs against an open design screen, so one is shown before the
        ' button is pressed.
        DESIGN.Show()
        F.BT견적서열기.PerformClick()
        Dim SHEET As Object = Field(F, "ExcelApp").Sheets("견적서을지")
        ' EF-1 asks 200 CMM at 90 mmAq for 2 units. EF-2 asks 2000 CMM at 5000 mmAq, far beyond
        ' every point in the table.
        For Each C As String() In {New String() {"A2", "EF-1"}, New String() {"B2", "TF 송풍기"}, New String() {"E2", "200"}, New String() {"F2", "90"}, New String() {"G2", "2"}, New String() {"J2", "배기"},
                                   New String() {"A3", "EF-2"}, New String() {"B3", "TF 송풍기"}, New String() {"E3", "2000"}, New String() {"F3", "5000"}}
            SHEET.Range(C(0)).Value = C(1)
        Next
        Answering(Sub() F.BTN_자동생성_견적서.PerformClick())
        Assert.Equal({"TF-450", "검색완료"}, {SHEET.Range("C2").Value, SHEET.Range("N2").Value})
        ' Shaft power at the matched point is 4, between the motor sizes 3.7 and 5.5; the expected
        ' motor is 5.5 kW.
        Assert.StartsWith("5.5kWx", SHEET.Range("D2").Value)
        ' A line with no match keeps C empty and is not marked 검색완료.
        Assert.Null(SHEET.Range("C3").Value)
        Assert.NotEqual("검색완료", SHEET.Range("N3").Value)
        Dim PRJ As String = TestDb.Sql("SELECT PRJ_NO FROM SALE_ESTIMATE_AUTO_T WHERE EST_NO = '2401-007' AND LINE_NO = 2")
        ' The design project takes its equipment number from A2, its name from J2, the estimate's
        ' customer, and its quantity from G2.
        Assert.Equal("EF-1|배기|한빛건설|2", TestDb.Sql("SELECT PRJ_EQUIP_NO || '|' || PRJ_EQUIP_NAME || '|' || PRJ_CUSTOMER || '|' || PRJ_QTY_OPERRATE FROM FAN_PRJ_DESIGN_T WHERE PRJ_NO = ?", PRJ))
        DESIGN.Close()
        F.Close()
    End Sub

    <Fact>
    Public Sub Estimate_RegisterGoesToExcelAsListed()
        Dim F As frm_SA_ESTIMATE = Estimate()
        F.bt검색.PerformClick()
        F.BT엑셀로.PerformClick()
        ' The export goes to the shared COMMON_ExcelApp, not to the form's own Excel object.
        Dim SHEET As Object = COMMON_ExcelApp.ActiveSheet
        ' Header text first, then the rows in list order.
        Assert.Equal({"견적서번호", YM & "-001"}, {SHEET.Range("A1").Value, SHEET.Range("A2").Value})
        F.Close()
    End Sub

    <Fact>
    Public Sub Estimate_ClearSetsTheDefaultsAndCustomersReload()
        Dim F As frm_SA_ESTIMATE = Found(Estimate(), "2401")
        F.화면정리.PerformClick()
        ' Clearing empties the number and project and restores the default motor makers, voltage
        ' and phone box text.
        Assert.Equal({"", "", "정우전기", "HYOSUNG", "380", "TEL"}, {F.EST_NO.Text, F.EST_PROJECT_NAME.Text, F.EST_MOTOR_MAKER_1.Text, F.EST_MOTOR_MAKER_3.Text, F.EST_VOLT_3.Text, F.TBTEL.Text})
        TestDb.Sql("INSERT INTO SALE_PROJECT_View (계약번호, 거래처명) VALUES ('C2', '새한공조')")
        F.BT_CUST_SEARCH.PerformClick()
        ' New customers appear only after BT_CUST_SEARCH reloads both customer boxes from
        ' SALE_PROJECT_View.
        Assert.Equal({"새한공조", "한빛건설"}, F.Cb거래처_검색.Items.Cast(Of String).OrderBy(Function(S) S))
        Assert.Equal(2, F.CUST_NAME.Items.Count)
        F.Close()
    End Sub
#End Region

#Region "입찰및현설일정관리"
    ' A bid on the 3rd and a site briefing on the 10th of this month; customer 한빛건설.
    Private Shared Function Bids() As String
        TestDb.Fresh()
        ' Registration numbers are this yyyyMM plus a three-digit sequence, and dates are this
        ' yyyyMM plus a day.
        Dim YMD As String = Format(Now, "yyyyMM")
        TestDb.Sql("INSERT INTO SALE_PROJECT_View (계약번호, 거래처명) VALUES ('C1', '한빛건설'), ('C2', '두리건설')")
        TestDb.Sql("INSERT INTO SALE_BIDDING_T (등록번호, 날짜, 시간, 담당자, 거래처, 업무구분, 현장명, 업무내용) VALUES (?, ?, '10', '시험자', '한빛건설', '입찰 ( 현장투찰 )', '물류센터', '투찰'), (?, ?, '14', '시험자', '두리건설', '현설 ( 현장방문 )', '공장', '방문')",
                   YMD & "001", YMD & "03", YMD & "002", YMD & "10")
        Return YMD
    End Function

    <Fact>
    Public Sub BidCalendar_ShowsBidsRedBriefingsBlueAndTheClickedDay()
        Dim YMD As String = Bids()
        ' An entry on the 20th with no work type.
        TestDb.Sql("INSERT INTO SALE_BIDDING_T (등록번호, 날짜, 시간, 담당자, 거래처) VALUES (?, ?, '9', '시험자', '새한공조')", YMD & "003", YMD & "20")
        Dim F As New frm_SA_BIDDING_Manager_Clander
        ' TestDb.Answering is expected to return 0 while the calendar opens.
        Assert.Equal(0, TestDb.Answering(Sub() F.Show()))
        Dim CAL As SkyCalendar_NS.SkyCalendar = Field(F, "MyCalendar")
        Dim SCH As Label(,) = Field(CAL, "Schedule")
        ' Cell numbers depend on the shown month's layout, so they are looked up rather than
        ' counted.
        Dim C1 As Integer = CAL.GetDateCellNo(YMD & "03"), C2 As Integer = CAL.GetDateCellNo(YMD & "10")
        Assert.Equal({"한빛건설", "두리건설", "새한공조"}, {SCH(C1, 0).Text, SCH(C2, 0).Text, SCH(CAL.GetDateCellNo(YMD & "20"), 0).Text})
        ' The 입찰 entry is drawn red and the 현설 entry blue. The entry with no work type is only
        ' checked for its customer.
        Assert.Equal({Color.Red.ToArgb, Color.Blue.ToArgb}, {SCH(C1, 0).ForeColor.ToArgb, SCH(C2, 0).ForeColor.ToArgb})
        CAL.Label_Day_Click(CAL.Label_Day(C2), EventArgs.Empty)
        ' Clicking a day filters the list to that day, so only the 10th's entry remains.
        Assert.Equal({YMD & "002"}, Column(Ctl(F, "DataGridView"), "등록번호"))
        F.Close()
    End Sub

    <Fact>
    Public Sub BidCalendar_DoubleClickEditsARowOrAddsOnTheDay()
        Dim YMD As String = Bids()
        Dim F As New frm_SA_BIDDING_Manager_Clander
        F.Show()
        ' Row 1 is the 10th's entry. The editor that opens is already searched down to that
        ' registration number.
        DoubleClick(Ctl(F, "DataGridView"), 1)
        Dim EDIT As frm_SA_BIDDING_Manager = Application.OpenForms.OfType(Of frm_SA_BIDDING_Manager).Single()
        Assert.Equal({YMD & "002"}, Column(EDIT.DataGridView, "등록번호"))
        EDIT.Close()
        ' The menu adds on the selected day, today until another is clicked.
        F.입찰일정등록ToolStripMenuItem.PerformClick()
        EDIT = Application.OpenForms.OfType(Of frm_SA_BIDDING_Manager).Single()
        ' No day has been clicked yet, so the new entry defaults to today.
        Assert.Equal(Format(Now, "yyyyMMdd"), EDIT.TB날짜.Text)
        EDIT.Close()
        Dim CAL As SkyCalendar_NS.SkyCalendar = Field(F, "MyCalendar")
        Dim DAY As Integer = CAL.GetDateCellNo(YMD & "20")
        ' Double-clicking a day opens the editor modally, so it is filled through ON_FORM while
        ' the timer answers its save prompt.
        Answering(Sub() CAL.Label_Day_DoubleClick(CAL.Label_Day(DAY), EventArgs.Empty),
                  Sub(B As frm_SA_BIDDING_Manager)
                      Assert.Equal(YMD & "20", B.TB날짜.Text)
                      B.CB거래처.Text = "두리건설"
                      B.CB담당자.Text = "시험자"
                      B.TB업무구분.Text = "입찰 ( 전자입찰 )"
                      B.BT신규등록.PerformClick()
                      B.Close()
                  End Sub)
        ' After the editor closes, the calendar shows the new entry on the 20th.
        Assert.Equal("두리건설", CType(Field(CAL, "Schedule"), Label(,))(DAY, 0).Text)
        F.Close()
    End Sub

    <Fact>
    Public Sub BidCalendar_SixWeekMonthQueriesItsLastShownDay()
        Bids()
        TestDb.Sql("INSERT INTO SALE_BIDDING_T (등록번호, 날짜, 담당자, 거래처, 업무구분) VALUES ('202609001', '20260905', '시험자', '한빛건설', '입찰')")
        Dim F As New frm_SA_BIDDING_Manager_Clander
        F.Show()
        Dim CAL As SkyCalendar_NS.SkyCalendar = Field(F, "MyCalendar")
        ' August 2026 starts on a Saturday. The six-week grid then runs from Sunday July 26 for 42
        ' days, through September 5.
        CAL.YEAR = 2026 : CAL.MONTH = 8
        CAL.DATE_REFRESH()
        F.Button5.PerformClick()
        Assert.Equal({"20260726", "20260905"}, {CAL.Back_First_Date, CAL.Back_Last_Date})
        ' The query reaches the last shown day, so the September 5 entry appears in August's view.
        Assert.Equal("한빛건설", CAL.DATA_Schedule("20260905"))
        F.Close()
    End Sub

    <Fact>
    Public Sub Bidding_SearchesByCustomerStaffAndDatesAndShowsTheRow()
        Dim YMD As String = Bids()
        Dim F As New frm_SA_BIDDING_Manager
        F.Show()
        F.Cb거래처_검색.Text = "두리"
        F.bt검색.PerformClick()
        ' The customer box matches on part of the name.
        Assert.Equal({YMD & "002"}, Column(F.DataGridView, "등록번호"))
        F.Cb거래처_검색.Text = ""
        F.TB일정시작일.Text = YMD & "01" : F.TB일정종료일.Text = YMD & "05"
        F.bt검색.PerformClick()
        Assert.Equal({YMD & "001"}, Column(F.DataGridView, "등록번호"))
        ' The first found row is shown in the form straight away.
        Assert.Equal({YMD & "001", YMD & "03", "한빛건설", "투찰"}, {F.TB_등록번호.Text, F.TB날짜.Text, F.CB거래처.Text, F.TB업무내용.Text})
        F.화면정리.PerformClick()
        Assert.Equal({"", "", ""}, {F.TB_등록번호.Text, F.CB거래처.Text, F.TB업무내용.Text})
        F.Close()
    End Sub

    <Fact>
    Public Sub Bidding_NewAndCopyTakeTheNextNumbersUpdateAndDeleteTheirRow()
        Dim YMD As String = Bids()
        Dim F As New frm_SA_BIDDING_Manager
        F.Show()
        F.CB거래처.Text = "한빛건설" : F.CB담당자.Text = "시험자" : F.TB날짜.Text = YMD & "20" : F.TB업무내용.Text = "서류 제출"
        Answering(Sub() F.BT신규등록.PerformClick())
        Answering(Sub() F.복사생성.PerformClick())
        ' The new entry takes 003 and the copy 004. The list is sorted from the newest number
        ' down.
        Assert.Equal({YMD & "004", YMD & "003", YMD & "002", YMD & "001"}, Column(F.DataGridView, "등록번호"))
        Assert.Equal(2L, TestDb.Sql("SELECT COUNT(*) FROM SALE_BIDDING_T WHERE 업무내용 = '서류 제출' AND 날짜 = ?", YMD & "20"))
        ' Row 1 is 003 in the descending list.
        F.DataGridView.CurrentCell = F.DataGridView(0, 1)
        F.TB업무내용.Text = "입찰 취소"
        Answering(Sub() F.DB등록.PerformClick())
        Assert.Equal("입찰 취소", TestDb.Sql("SELECT 업무내용 FROM SALE_BIDDING_T WHERE 등록번호 = ?", YMD & "003"))
        Answering(Sub() F.BTN_DELETE.PerformClick())
        Assert.Equal({YMD & "004", YMD & "002", YMD & "001"}, Column(F.DataGridView, "등록번호"))
        Assert.Equal(0L, TestDb.Sql("SELECT COUNT(*) FROM SALE_BIDDING_T WHERE 등록번호 = ?", YMD & "003"))
        ' A second delete takes the row now shown there, not the table's deleted row.
        F.DataGridView.CurrentCell = F.DataGridView(0, 1)
        Answering(Sub() F.BTN_DELETE.PerformClick())
        Assert.Equal({YMD & "004", YMD & "001"}, Column(F.DataGridView, "등록번호"))
        ' CHANGE_DATA is expected to be set after the edits.
        Assert.True(F.CHANGE_DATA)
        F.Close()
    End Sub
#End Region

#Region "수주출하현황 / 계약현황검색"
    ' Contract C-1 of this month (김영업): two 축류 fans at 1,500,000 due on the 12th and shipped on the
    ' 14th, with its BOM, order, inspection, collection and tax invoice; C-2 of January 2024 (이영업).
    Private Shared Function Orders() As String
        TestDb.Fresh()
        Dim YMD As String = Format(Now, "yyyyMM")
        ' C-1 is dated this month's first day, which is why it appears in the current month's
        ' totals and searches.
        TestDb.Sql("INSERT INTO SALE_PROJECT_View (계약번호, 계약일, 거래처명, 프로젝트명, 담당자, 계약금액, 계약수량) VALUES ('C-1', ?, '한빛건설', '물류센터', '김영업', 3000000, 2), ('C-2', '20240105', '두리건설', '공장', '이영업', 500000, 1)", YMD & "01")
        TestDb.Sql("INSERT INTO SALE_PROJECT_ITEM_View (계약번호, 제조번호, 제품구분, 수량, 단가, 납기일자) VALUES ('C-1', 'M-1', '축류', 2, 1500000, ?), ('C-2', 'M-2', '원심', 1, 500000, '20240110')", YMD & "12")
        TestDb.Sql("INSERT INTO SALE_TRAN_MASTER_View (계약번호, 출고번호, 출고일자) VALUES ('C-1', 'T-1', ?)", YMD & "14")
        TestDb.Sql("INSERT INTO SALE_TRAN_DETAIL_View (계약번호, 출고번호, 제조번호, 수량, 금액) VALUES ('C-1', 'T-1', 'M-1', 2, 1500000)")
        TestDb.Sql("INSERT INTO SALE_QM_WORK_TEST_View (제조번호, 검사일, 수량, 검사결과) VALUES ('M-1', ?, 2, '합격')", YMD & "11")
        TestDb.Sql("INSERT INTO SALE_COLLECT_View (계약번호, 수금일, 수금액, 수금방법) VALUES ('C-1', ?, 1000000, '현금')", YMD & "13")
        TestDb.Sql("INSERT INTO SALE_TAX_MASTER_View (계약번호, 발행번호, 발행일) VALUES ('C-1', 'X-1', ?)", YMD & "12")
        ' The tax invoice total of 3,300,000 is shown unchanged on the contract screen.
        TestDb.Sql("INSERT INTO SALE_TAX_DETAIL_View (계약번호, 발행번호, 수량, 전체금액) VALUES ('C-1', 'X-1', 2, 3300000)")
        TestDb.Sql("INSERT INTO T_BOM_LIST (i_cont_no, I_je_id, I_item_name, I_qty) VALUES ('C-1', 'M-1', '임펠러', 2)")
        TestDb.Sql("INSERT INTO T_MAT_POR_DETAIL (I_po_no, i_cont_no, I_item_name, I_qty) VALUES ('P-1', 'C-1', '모터', 2)")
        TestDb.Sql("INSERT INTO T_MAT_POR (I_po_no, I_po_date, I_vendor, I_amount) VALUES ('P-1', ?, '효성', 800000)", YMD & "05")
        Return YMD
    End Function

    <Fact>
    Public Sub Shipments_MonthShowsDueAndShippedWithDayAndYearTotals()
        Dim YMD As String = Orders()
        Dim F As New frm_SA_수주출하관리
        F.Show()
        Assert.Equal({"전체", "김영업", "이영업"}, F.CB작성자.Items.Cast(Of String))
        ' One row for the due date and one for the shipment date of M-1.
        Assert.Equal({"납기일자", "출고일자"}, Column(Ctl(F, "DataGridView"), "구분"))
        Dim CAL As SkyCalendar_NS.SkyCalendar = Field(F, "MyCalendar")
        Dim DAY As Integer = CAL.GetDateCellNo(YMD & "12")
        Dim SCH As Label(,) = Field(CAL, "Schedule")
        ' Cells are consecutive days, so DAY + 2 is the 14th, the shipment date.
        Assert.Equal({"한빛건설-물류센터", "한빛건설-물류센터"}, {SCH(DAY, 0).Text, SCH(DAY + 2, 0).Text})
        ' Due dates are drawn red and shipments black.
        Assert.Equal({Color.Red.ToArgb, Color.Black.ToArgb}, {SCH(DAY, 0).ForeColor.ToArgb, SCH(DAY + 2, 0).ForeColor.ToArgb})
        ' 1,500 is the unit price 1,500,000 in thousands, followed by the quantity 2. The 13th has
        ' neither a due date nor a shipment.
        Assert.Equal({"1,500 2", "", "1,500 2"}, {CAL.DAY_COMMENT_SET(DAY), CAL.DAY_COMMENT_SET(DAY + 1), CAL.DAY_COMMENT_SET(DAY + 2)})
        ' Amounts are in units of 10,000 won. The contract 3,000,000 and the shipment 2 ×
        ' 1,500,000 each give 300, and C-2 from 2024 adds nothing to this year or month.
        Assert.Equal("계약 : 300/300(년/월), 출하 : 300/300 단위 만원", F.Label계약.Text)
        Assert.Equal({Format(Now, "yyyyMM")}, Column(Ctl(F, "DataGridViewSum"), "년월"))
        Assert.Equal({"축류"}, Column(Ctl(F, "DataGridView2"), "제품구분"))
        ' The day view lists that day alone, without its date column.
        CAL.Label_Day_Click(CAL.Label_Day(DAY + 2), EventArgs.Empty)
        Assert.Equal({"출고일자"}, Column(Ctl(F, "DataGridView"), "구분"))
        Assert.False(CType(Ctl(F, "DataGridView"), DataGridView).Columns("일자").Visible)
        F.Close()
    End Sub

    <Fact>
    Public Sub Shipments_DoubleClickOpensThatContract()
        Orders()
        TestDb.Sql("INSERT INTO SALE_PROJECT_View (계약번호, 계약일, 거래처명, 담당자) VALUES ('C-9', '20250101', '새한공조', '김영업')")
        Dim F As New frm_SA_수주출하관리
        F.Show()
        ' Row 0 is C-1's due date. The contract screen opens on C-1 alone, even though C-9 shares
        ' its staff.
        DoubleClick(Ctl(F, "DataGridView"), 0)
        Dim K As frm_SA_Contract = Application.OpenForms.OfType(Of frm_SA_Contract).Single()
        Assert.Equal({"C-1"}, Column(K.DataGridView, "계약번호"))
        K.Close()
        F.Close()
    End Sub

    <Fact>
    Public Sub Contract_SearchListsThisMonthAndTheRowShowsItemsShipmentsBomAndOrders()
        Orders()
        Dim F As New frm_SA_Contract
        F.Show()
        F.bt검색.PerformClick()
        Assert.Equal({"C-1"}, Column(F.DataGridView, "계약번호"))
        Assert.Equal({"M-1"}, Column(F.DataGridView_ProjectItem, "제조번호"))
        Assert.Equal({"합격"}, Column(F.DataGridView_QM, "검사결과"))
        Assert.Equal({"임펠러"}, Column(F.DataGridViewBOM, "I_item_name"))
        Assert.Equal({"효성"}, Column(F.DataGridViewMAT_POR, "I_vendor"))
        Assert.Equal({"T-1"}, Column(F.DataGridView_Trans, "출고번호"))
        ' Quantity 2, contract 3,000,000, collected 1,000,000, invoiced 3,300,000, and item sum
        ' 3,000,000.
        Assert.Equal({"2", "3,000,000", "1,000,000", "3,300,000", "3,000,000"}, {F.Label6.Text, F.Label9.Text, F.Label15.Text, F.Label20.Text, F.LabelSumAmt.Text})
        ' Customer or salesperson: either matches when "and" is off.
        F.TB견적시작일.Text = ""
        F.Cb거래처_검색.Text = "두리"
        F.담당자검색.Text = "김영업"
        F.bt검색.PerformClick()
        Assert.Equal({"C-2", "C-1"}, Column(F.DataGridView, "계약번호"))
        F.cbAND검색.Checked = True
        F.bt검색.PerformClick()
        ' No contract is both 두리건설's and 김영업's.
        Assert.Empty(Column(F.DataGridView, "계약번호"))
        F.Close()
    End Sub
#End Region

#Region "매출증권관리 / 내용증명관리"
    <Fact>
    Public Sub Bond_AddShowUpdateDeleteExportAndAttachments()
        TestDb.Fresh()
        Dim YMD As String = Format(Now, "yyyyMM")
        TestDb.Sql("INSERT INTO SALE_ASSURANCE_T (보증번호, 주문서번호, 거래처, 현장명, 보증종류) VALUES (?, 'S-7', '두리건설', '공장', '하자이행')", YMD & "001")
        ' The attachment is linked by type SALE_ASSURANCE and the bond number.
        TestDb.Sql("INSERT INTO SYSTEM_UPLOAD_FILE_T (FILE_TYPE, FILE_NO, REVISION, SEQ_NO, FILE_NAME) VALUES ('SALE_ASSURANCE', ?, '', 0, '증권.pdf')", YMD & "001")
        Dim F As New frm_SA_ASSURANCE_Manager
        F.Show()
        F.TB_주문서번호.Text = "S-8" : F.TB_거래처.Text = "한빛건설" : F.TB_보증종류.Text = "계약이행" : F.TB_계약금액.Text = "30,000,000"
        Answering(Sub() F.btADD.PerformClick())
        ' The added bond takes the next number, 002, and is listed first.
        Assert.Equal({YMD & "002", YMD & "001"}, Column(F._보증증권_T, "보증번호"))
        Assert.Equal({YMD & "002", "S-8", "계약이행"}, {F.TB_보증번호.Text, F.TB_주문서번호.Text, F.TB_보증종류.Text})
        ' Shown then saved again, the bond keeps its order number.
        F.TB_비고.Text = "연장"
        Answering(Sub() F.BT_UPDATE.PerformClick())
        Assert.Equal("S-8|연장", TestDb.Sql("SELECT 주문서번호 || '|' || 비고 FROM SALE_ASSURANCE_T WHERE 보증번호 = ?", YMD & "002"))
        F.TB주문서번호검색.Text = "S-7"
        F.bt검색.PerformClick()
        ' Searching by order number S-7 leaves bond 001, whose attachment is listed below.
        Assert.Equal({YMD & "001"}, Column(F._보증증권_T, "보증번호"))
        Assert.Equal({"증권.pdf"}, F.My_UPLOAD_FILE.LB_첨부화일.Items.Cast(Of String))
        F.TOEXCELL.PerformClick()
        ' B2 is the first data row's order number.
        Assert.Equal("S-7", COMMON_ExcelApp.ActiveSheet.Range("B2").Value)
        Answering(Sub() F.BTN_DELETE.PerformClick())
        ' The shown bond 001 is deleted and bond 002 remains.
        Assert.Equal({YMD & "002"}, Column(F._보증증권_T, "보증번호"))
        F.Close()
    End Sub

    <Fact>
    Public Sub Letter_AddShowUpdateSearchDeleteExportAndAttachments()
        TestDb.Fresh()
        Dim YMD As String = Format(Now, "yyyyMM")
        TestDb.Sql("INSERT INTO SALE_PROJECT_View (계약번호, 거래처명) VALUES ('C1', '한빛건설')")
        TestDb.Sql("INSERT INTO SALE_INFOMATION_T (등록번호, 거래처, 담당자, 발행일) VALUES (?, '두리건설', '최과장', '20240105')", YMD & "001")
        ' The attachment is linked by type SALE_INFOMATION and the letter number.
        TestDb.Sql("INSERT INTO SYSTEM_UPLOAD_FILE_T (FILE_TYPE, FILE_NO, REVISION, SEQ_NO, FILE_NAME) VALUES ('SALE_INFOMATION', ?, '', 0, '증명.pdf')", YMD & "001")
        Dim F As New frm_SA_INFOMATION_Manager
        F.Show()
        F.TB거래처.Text = "한빛건설" : F.TB담당자.Text = "이고객" : F.TB_발행일.Text = YMD & "15"
        Answering(Sub() F.btADD.PerformClick())
        ' The new letter takes 002 and is listed above 001.
        Assert.Equal({YMD & "002", YMD & "001"}, Column(F._내용증명_T, "등록번호"))
        Assert.Equal({YMD & "002", "이고객"}, {F.TB_등록번호.Text, F.TB담당자.Text})
        F.TB_비고.Text = "회신 없음"
        Answering(Sub() F.BT_UPDATE.PerformClick())
        Assert.Equal("회신 없음", TestDb.Sql("SELECT 비고 FROM SALE_INFOMATION_T WHERE 등록번호 = ?", YMD & "002"))
        F.Cb발주처_검색.Text = "두리"
        F.bt검색.PerformClick()
        ' A customer fragment finds the 두리건설 letter.
        Assert.Equal({"최과장"}, Column(F._내용증명_T, "담당자"))
        Assert.Equal({"증명.pdf"}, F.My_UPLOAD_FILE.LB_첨부화일.Items.Cast(Of String))
        F.TOEXCELL.PerformClick()
        ' B2 is the first data row's customer.
        Assert.Equal("두리건설", COMMON_ExcelApp.ActiveSheet.Range("B2").Value)
        Answering(Sub() F.BTN_DELETE.PerformClick())
        ' Deleting the shown letter 001 leaves only 002.
        Assert.Equal({YMD & "002"}, Column(F._내용증명_T, "등록번호"))
        F.Close()
    End Sub
#End Region

End Class
