Imports System.Reflection

' The QA / AMCA screens through their own buttons and handlers, on a fresh database. Message
' boxes stay silent (AUTODWG) and confirmations go ahead.
Public Class QaTests

    Private Shared Function Scalar(ByVal SQL_TEXT As String, ParamArray VALUES() As Object) As Double
        Return CDbl(TestDb.Sql(SQL_TEXT, VALUES))
    End Function

    Private Shared Sub AddRows(ByVal GRID As DataGridView, ByVal ROWS As Double(,))
        Dim TABLE As DataTable = GRID.DataSource
        GRID.AllowUserToAddRows = False
        TABLE.Rows.Clear()
        For R As Integer = 0 To ROWS.GetUpperBound(0)
            Dim ROW As DataRow = TABLE.NewRow()
            For C As Integer = 0 To ROWS.GetUpperBound(1)
                ROW(C) = ROWS(R, C)
            Next
            TABLE.Rows.Add(ROW)
        Next
        GRID.AllowUserToAddRows = True
    End Sub

    ' A test of 6 points (NO, Pt, Pv, Ps, Q CMM, H kW, Kp, etat %, etas %) at 1000 rpm, 508 mm, and
    ' its sound at 4 flows, entered on the screen and saved as new: the AMCA_NO.
    Private Shared Function NewTest(ByVal F As frm_QA_AMCA_TEST_Data) As String
        F.암카단위기준.Text = "국내"
        F.TBMODEL.Text = "AF-500" : F.TBInletArea_dia_mm.Text = "508" : F.TBrho_kg.Text = "1.2" : F.TBPb_Kpa.Text = "101.325"
        F.TBRPM.Text = "1000" : F.TBSHR.Text = "1.4" : F.TBblade.Text = "12" : F.TBRPM_SOUND.Text = "1000"
        F.TB풍량단위.Text = "100" : F.TB풍량눈금갯수.Text = "7" : F.TB정압단위.Text = "20" : F.TB정압눈금갯수.Text = "8"
        F.TB축동력단위.Text = "2" : F.TB축동력눈금갯수.Text = "6"
        F.TB풍량사용구간시작.Text = "200" : F.TB풍량사용구간종료.Text = "500" : F.TB효율표시포인트.Text = "200,300,400,450,500"
        AddRows(F.AMCA_TEST_PERFORMANCE_T, {{1, 121, 1, 120, 100, 4, 1, 49, 49}, {2, 118, 3, 115, 200, 5.5, 1, 70, 68},
                {3, 111, 6, 105, 300, 7, 1, 78, 74}, {4, 100, 10, 90, 400, 8.2, 1, 80, 72},
                {5, 86, 16, 70, 500, 9, 1, 78, 64}, {6, 68, 23, 45, 600, 9.4, 1, 71, 47}})
        AddRows(F.AMCA_TEST_SOUND_T, {{1, 80, 82, 84, 83, 80, 76, 70, 62, 100, 120, 0}, {2, 81, 83, 85, 84, 81, 77, 71, 63, 300, 105, 0},
                {3, 83, 85, 87, 86, 83, 79, 73, 65, 500, 70, 0}, {4, 85, 87, 89, 88, 85, 81, 75, 67, 600, 45, 0}})
        F.btADD.PerformClick()
        Return CStr(TestDb.Sql("SELECT MAX(AMCA_NO) FROM AMCA_TEST_MASTER_T"))
    End Function

    <Fact>
    Public Sub AmcaTest_New_SavesTestCurveAndSearchPoints()
        TestDb.Fresh()
        Using F As New frm_QA_AMCA_TEST_Data
            F.Show()
            Dim NO As String = NewTest(F)
            Assert.Equal(Date.Now.ToString("yyyyMMdd") & "01", NO)
            Assert.Equal(6.0, Scalar("SELECT COUNT(*) FROM AMCA_TEST_PERFORMANCE_T WHERE AMCA_NO = ?", NO))
            Assert.Equal(4.0, Scalar("SELECT COUNT(*) FROM AMCA_TEST_SOUND_T WHERE AMCA_NO = ?", NO))
            ' The curve in SI: m³/s, Pa, W.
            Assert.Equal(6.0, Scalar("SELECT COUNT(*) FROM AMCA_CURVE_T WHERE AMCA_NO = ?", NO))
            Assert.Equal(105 * 9.806657, Scalar("SELECT 정압 FROM AMCA_CURVE_T WHERE AMCA_NO = ? AND 풍량 = 5", NO), 3)
            ' 31 search points from 100 to 600 CMM; the use range and efficiency flows as their numbers.
            Assert.Equal(31.0, Scalar("SELECT COUNT(*) FROM AMCA_SEARCH_T WHERE AMCA_NO = ?", NO))
            Assert.Equal(6.0, Scalar("SELECT 풍량시작_PT FROM AMCA_TEST_MASTER_T"))
            Assert.Equal(24.0, Scalar("SELECT 풍량종료_PT FROM AMCA_TEST_MASTER_T"))
            Assert.Equal("6,12,18,21,24", CStr(TestDb.Sql("SELECT 효율표시_PT FROM AMCA_TEST_MASTER_T")))
            Assert.Equal(200 / 60, Scalar("SELECT 풍량시작_CMS FROM AMCA_TEST_MASTER_T"), 4)
            Assert.Equal(120 * 9.806657, Scalar("SELECT 정압 FROM AMCA_SEARCH_T WHERE AMCA_NO = ? ORDER BY 풍량 LIMIT 1", NO), 1)
            Assert.InRange(Scalar("SELECT 축동력 FROM AMCA_SEARCH_T WHERE AMCA_NO = ? ORDER BY 풍량 DESC LIMIT 1", NO), 9300, 9500)
        End Using
    End Sub

    Private Shared Sub Click(ByVal C As Control, ByVal X As Integer, ByVal Y As Integer)
        GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(C, New Object() {New MouseEventArgs(MouseButtons.Left, 1, X, Y, 0)})
    End Sub

    <Fact>
    Public Sub AmcaTest_ShowAndGraphClick_ReadsCurvesAndPicksUseRange()
        TestDb.Fresh()
        Using F As New frm_QA_AMCA_TEST_Data
            F.Show()
            NewTest(F)
            ' The saved test is listed and shown with its points and curves.
            Assert.Equal(1, F.AMCA_TEST_MASTER_T.RowCount)
            Assert.Equal(6, F.AMCA_TEST_PERFORMANCE_T.RowCount - 1)
            Assert.NotNull(F.pbGraph.BackgroundImage)
            ' A click at 250 CMM (100 CMM × 7 right of 120 px) with the range start box chosen.
            F.풍량사용구간시작 = True
            Click(F.pbGraph, CInt(120 + 250 * (F.pbGraph.Width - 120) / 700), 10)
            Assert.Equal(250, Val(F.TB풍량사용구간시작.Text), 0)
            Assert.InRange(Val(F.LB정압.Text), 105, 115)
            Assert.InRange(Val(F.LB축동력.Text), 5.5, 7)
            ' A last flow whose pixel (in single precision) lies past the end of the drawn curve:
            ' 커브확인 shows no error box and the range follows the click (250 CMM: search point 9);
            ' 수정등록 saves search points up to that flow.
            CType(F.AMCA_TEST_PERFORMANCE_T.DataSource, DataTable).Rows(5)("Q") = 601.3
            AUTODWG = False
            Assert.Equal(0, Answering(Sub() F.BT_CURVE확인.PerformClick()))
            AUTODWG = True
            Assert.Equal("9", F.TB풍량시작_PT.Text)
            F.Button1.PerformClick()
            Assert.Equal(601.3 / 60, Scalar("SELECT MAX(풍량) FROM AMCA_SEARCH_T"), 4)
        End Using
    End Sub

    <Fact>
    Public Sub AmcaTest_UpdateClearDelete()
        TestDb.Fresh()
        Using F As New frm_QA_AMCA_TEST_Data
            F.Show()
            NewTest(F)
            F.TBMODEL.Text = "AF-600"
            F.Button1.PerformClick()
            Assert.Equal("AF-600", CStr(TestDb.Sql("SELECT MODEL FROM AMCA_TEST_MASTER_T")))
            Assert.Equal(6.0, Scalar("SELECT COUNT(*) FROM AMCA_TEST_PERFORMANCE_T"))
            F.BT_clear.PerformClick()
            Assert.NotEqual("AF-600", F.TBMODEL.Text)
            F.btDelete.PerformClick()
            Assert.Equal(0.0, Scalar("SELECT COUNT(*) FROM AMCA_TEST_MASTER_T"))
            Assert.Equal(0.0, Scalar("SELECT COUNT(*) FROM AMCA_TEST_PERFORMANCE_T"))
        End Using
    End Sub

    ' Rows as the clipboard holds them from a sheet: tab-separated, one line a row.
    Private Shared Function Sheet(ByVal ROWS As Double(,)) As String
        Dim S As String = ""
        For R As Integer = 0 To ROWS.GetUpperBound(0)
            For C As Integer = 0 To ROWS.GetUpperBound(1)
                S &= ROWS(R, C) & IIf(C = ROWS.GetUpperBound(1), vbCrLf, vbTab)
            Next
        Next
        Return S
    End Function

    <Fact>
    Public Sub AmcaTest_PasteRowsAutoCalculationAndUnitHelpers()
        TestDb.Fresh()
        For Each G As Object() In {New Object() {"풍량", 700, 7, 100}, New Object() {"정압", 160, 8, 20}, New Object() {"축동력", 12, 6, 2}, New Object() {"풍량_그래프", 1000, 10, 100}}
            TestDb.Sql("INSERT INTO GRAPH_GRID_LINE_DEFINE_T (GUBUN, MAX_VALUE, LINE_CNT, LINE_VALUE) VALUES (?, ?, ?, ?)", G)
        Next
        Using F As New frm_QA_AMCA_TEST_Data
            F.Show()
            F.TBrho_kg.Text = "1.2" : F.TBPb_Kpa.Text = "101.325" : F.TBInletArea_dia_mm.Text = "508"
            Assert.Equal(0.074913564, Val(F.TBrho.Text), 9)
            Assert.Equal(29.9212524, Val(F.TBPb.Text), 6)
            Assert.Equal(20.0, Val(F.TBInletArea_dia_inch.Text))
            F.TB풍량사용구간시작.Text = "200" : F.TB풍량사용구간종료.Text = "500"
            ' 붙여넣기 of the performance rows runs the auto calculation.
            Clipboard.SetText(Sheet({{1, 121, 1, 120, 100, 4, 1, 49, 49}, {2, 118, 3, 115, 200, 5.5, 1, 70, 68},
                    {3, 111, 6, 105, 300, 7, 1, 78, 74}, {4, 100, 10, 90, 400, 8.2, 1, 80, 72},
                    {5, 86, 16, 70, 500, 9, 1, 78, 64}, {6, 68, 23, 45, 600, 9.4, 1, 71, 47}}))
            F.ToolStripMenuItem2.PerformClick()
            Assert.Equal(6, F.AMCA_TEST_PERFORMANCE_T.RowCount - 1)
            Clipboard.SetText(Sheet({{1, 80, 82, 84, 83, 80, 76, 70, 62, 100, 120, 0}, {2, 81, 83, 85, 84, 81, 77, 71, 63, 300, 105, 0}}))
            F.ToolStripMenuItem1.PerformClick()
            Assert.Equal(2, F.AMCA_TEST_SOUND_T.RowCount - 1)
            ' The peak of the efficiency curve, near 400 CMM, and the five flows around it; the scales
            ' from the first grid lines above the maxima.
            Assert.InRange(Val(F.TB최고효율.Text), 80, 81)
            Dim EFF() As String = F.TB효율표시포인트.Text.Split(","c)
            Assert.Equal("200", EFF(0)) : Assert.Equal("500", EFF(4))
            Assert.InRange(Val(EFF(2)), 360, 420)
            Assert.Equal("100", F.TB풍량단위.Text)
            Assert.Equal("20", F.TB정압단위.Text)
            ' A paste into the filled grid writes its rows from the first column too.
            Clipboard.SetText(Sheet({{1, 122, 1, 121, 100, 4, 1, 49, 49}, {2, 119, 3, 116, 200, 5.5, 1, 70, 68}}))
            F.ToolStripMenuItem2.PerformClick()
            Assert.Equal({"122", "119"}, {CStr(F.AMCA_TEST_PERFORMANCE_T.Item(1, 0).Value), CStr(F.AMCA_TEST_PERFORMANCE_T.Item(1, 1).Value)})
        End Using
    End Sub

    ' Colours, one fan type with a 508 mm size and its base curve at 1000 rpm (FAN_PER_SEARCH_T).
    Private Shared Sub SeedFan()
        For Each C As Object() In {New Object() {"black", 0, 0, 0}, New Object() {"red", 255, 0, 0}, New Object() {"magenta", 255, 0, 255},
                                   New Object() {"dodgerblue", 30, 144, 255}, New Object() {"green", 0, 128, 0}}
            TestDb.Sql("INSERT INTO SYSTEM_WINDOWS_COLOR_T (COLOR_NAME, COLOR_CODE, R, G, B, RGB) VALUES (?, '', ?, ?, ?, 0)", C)
        Next
        _WINDOWS_COLOR_ = Nothing
        TestDb.Sql("INSERT INTO FAN_DATA_MENU_INFO_T (DISP_SEQ, FAN_DEFINE_NO, FanName, FanDName, USE_OK) VALUES (1, 7, 'AIRFOIL', 'SS', 1)")
        TestDb.Sql("INSERT INTO FAN_DATA_DEFINE_T (FAN_TYPE_NO, FAN_SIZE, FAN_ANGLE, SEARCHRPM, WING_DIA, OUT_LET_X, OUT_LET_Y, START_CMM, END_CMM, MODEL_NAME) VALUES (7, 5, 0, 1000, 508, 800, 600, 100, 600, 'AF-5')")
        For Each R As Object() In {New Object() {100, 120, 4, 80}, New Object() {200, 115, 5.5, 81}, New Object() {300, 105, 7, 82},
                                   New Object() {400, 90, 8.2, 83}, New Object() {500, 70, 9, 84}, New Object() {600, 45, 9.4, 86}}
            TestDb.Sql("INSERT INTO FAN_PER_SEARCH_T (FAN_TYPE_NO, FAN_SIZE, FAN_ANGLE, CMM, MMAQ, BKW, DBA) VALUES (7, 5, 0, ?, ?, ?, ?)", R)
        Next
        _FAN_INFO_REC_INIT()
    End Sub

    ' The chart settings of a catalogue (either screen): RPM list, axes, table flows and pressures.
    Private Shared Sub ChartBoxes(ByVal F As Form)
        For Each B As String() In {New String() {"TB_G_LIST_RPM", "800,1000,1200,1400"}, New String() {"TB_G_CMM_S", "0"}, New String() {"TB_G_CMM_E", "1000"},
                                   New String() {"TB_G_CMM_Q", "10"}, New String() {"TB_G_MMAQ_S", "0"}, New String() {"TB_G_MMAQ_E", "250"}, New String() {"TB_G_MMAQ_Q", "5"},
                                   New String() {"TB_G_KW_S", "0"}, New String() {"TB_G_KW_E", "30"}, New String() {"TB_G_KW_Q", "5"}, New String() {"TB_LIST_CMM", "300,400,500"},
                                   New String() {"TB_LIST_MMAQ", "80,120"}, New String() {"TB_RPM_STEP", "10"}, New String() {"TB_MMAQ_DIFF", "2"}, New String() {"TB_G_DBA_START", "60"}, New String() {"TB_G_DBA_END", "100"}}
            For Each C As Control In F.Controls.Find(B(0), True)
                C.Text = B(1)
            Next
        Next
    End Sub

    Friend Shared Function NewCatalog() As frm_QA_AMCA_CATALOG
        TestDb.Fresh()
        SeedFan()
        Using T As New frm_QA_AMCA_TEST_Data
            T.Show()
            NewTest(T)
        End Using
        Dim F As New frm_QA_AMCA_CATALOG
        F.Show()
        ChartBoxes(F)
        F.BT_SAVE_INSERT.PerformClick()
        Return F
    End Function

    <Fact>
    Public Sub AmcaCatalog_ChooseTestSaveSearch_MaxAndGraph()
        Using F As frm_QA_AMCA_CATALOG = NewCatalog()
            ' The test chosen for performance and sound at open, its search points and FEG.
            Assert.Equal(31, F.SearchDataGrid.RowCount)
            Assert.Equal(4, F.DataGrid소음.RowCount)
            Assert.Equal("6", F.TB_풍량시작_PT.Text)
            Assert.StartsWith("FEG", F.TB_FEG.Text)
            Assert.Equal(1.0, Scalar("SELECT COUNT(*) FROM AMCA_CATALOG_T"))
            F.BT_SEARCH.PerformClick()
            Assert.Equal(1, F.CATGRID_T.RowCount)

            ' The use range (200..500 CMM at 1000 rpm) at 800 and 1400 rpm, in total pressure.
            F.BT_MAX.PerformClick()
            Assert.InRange(Val(F.TB_MIN_CMM.Text), 155, 165)
            Assert.InRange(Val(F.TB_MAX_CMM.Text), 690, 710)
            Assert.InRange(Val(F.TB_MAX_MMAQ.Text), 118 * 1.96 - 5, 118 * 1.96 + 5)
            F.BT_GRAPH.PerformClick()
            Assert.NotNull(F.pbGraph_VIEW.BackgroundImage)
            ' 신규저장 before any sound curve: its question and its done message, no error box.
            AUTODWG = False
            Assert.Equal(2, Answering(Sub() F.BT_SAVE_INSERT.PerformClick()))
        End Using
        ' More than 201 tests are all listed when the screen opens.
        For I As Integer = 1 To 201
            TestDb.Sql("INSERT INTO AMCA_TEST_MASTER_T (AMCA_NO, FAN모델) VALUES (?, 'M')", "T" & I)
        Next
        Using F As New frm_QA_AMCA_CATALOG
            F.Show()
            Assert.Equal(202, F.TB_AMCA_CURVE.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub AmcaCatalog_PerformanceTableSoundCurvesDelete()
        Using F As frm_QA_AMCA_CATALOG = NewCatalog()
            ' The table's group (GroupBox4) is hidden on the screen: its button's routine. 3 flows × 2
            ' pressures met by the nearest 10 rpm step in the use range; 500 CMM at 80 mmAq lies
            ' beyond it (past 500 CMM at 1000 rpm).
            F.MAKE_GRID_CMM_MMAQ(True)
            Assert.Equal(5.0, Scalar("SELECT COUNT(*) FROM AMCA_CATALOG_CHART_T"))
            Assert.Equal(0.0, Scalar("SELECT COUNT(*) FROM AMCA_CATALOG_CHART_T WHERE CMM = 500 AND MMAQ = 80"))
            Assert.InRange(Scalar("SELECT ABS(MMAQ - MMAQ_REAL) FROM AMCA_CATALOG_CHART_T WHERE CMM = 400 AND MMAQ = 120"), 0, 1.5)
            Assert.InRange(Scalar("SELECT RPM FROM AMCA_CATALOG_CHART_T WHERE CMM = 400 AND MMAQ = 120"), 1000, 1200)
            Assert.True(Scalar("SELECT PWL - SPL FROM AMCA_CATALOG_CHART_T WHERE CMM = 400 AND MMAQ = 120") > 7)
            Assert.Equal(3, F.DataGrid_SHEET_T.RowCount)
            F.BT_GRAPH.PerformClick()
            F.BT_SOUND_CAL.PerformClick()
            F.BT_GRAPH.PerformClick()
            F.BT_SAVE_UPDATE.PerformClick()
            Assert.True(Scalar("SELECT COUNT(DISTINCT DBA) FROM AMCA_CATALOG_LWA_CURVE_T") > 2)
            ' Speeds whose sound levels span less than 10 dB still give level curves, without a box.
            F.TB_G_LIST_RPM.Text = "1000,1010"
            Assert.Equal(0, Answering(Sub() F.BT_SOUND_CAL.PerformClick()))
            F.BT_SAVE_UPDATE.PerformClick()
            Assert.True(Scalar("SELECT COUNT(*) FROM AMCA_CATALOG_LWA_CURVE_T") > 0)
            F.BT_SAVE_DELETE.PerformClick()
            Assert.Equal(0.0, Scalar("SELECT COUNT(*) FROM AMCA_CATALOG_T"))
            Assert.Equal(0.0, Scalar("SELECT COUNT(*) FROM AMCA_CATALOG_CHART_T"))
        End Using
    End Sub

    <Fact>
    Public Sub NoneCatalog_FanCascadeMaxGraphSaveTableSound()
        TestDb.Fresh()
        SeedFan()
        Using F As New frm_QA_AMCA_NONE_CATALOG
            F.Show()
            ' The fan chosen at open: its base curve, RPMs 200..2000 around its 1000 rpm, the maxima as
            ' axis ends (600 CMM × 2, total pressure × 4).
            Assert.Equal(6, F.CurveDataGrid.RowCount)
            Assert.Equal("200,400,600,800,1000,1200,1400,1600,1800,2000", F.TB_G_LIST_RPM.Text)
            Assert.Equal(1200, Val(F.TB_G_CMM_E.Text), 0)
            Assert.InRange(Val(F.TB_G_MMAQ_E.Text), 480, 500)
            ChartBoxes(F)
            F.MARGINE_LR.Text = "60"
            Assert.Equal("60", F.MARGINE_LR1.Text)
            F.BT_MAX.PerformClick()
            Assert.Equal(840, Val(F.TB_MAX_CMM.Text), 0)
            Assert.Equal(840, Val(F.TB_G_CMM_E.Text), 0)
            F.BT_GRAPH.PerformClick()
            Assert.NotNull(F.pbGraph_VIEW.BackgroundImage)
            F.BT_SAVE_INSERT.PerformClick()
            Assert.Equal(1.0, Scalar("SELECT COUNT(*) FROM AMCA_CATALOG_T_NONE"))
            ' The performance table (hidden group) by the fan laws: 400 CMM at 120 mmAq total.
            F.MAKE_GRID_CMM_MMAQ(True)
            Assert.InRange(Scalar("SELECT RPM FROM AMCA_CATALOG_CHART_T_NONE WHERE CMM = 400 AND MMAQ = 120"), 1000, 1200)
            ' 출력 into the template workbook: at 800 rpm the flow 200 CMM listed for 1000 rpm gives 160.
            App_Path = IO.Path.Combine(IO.Path.GetTempPath(), "qa_" & Guid.NewGuid().ToString("N"))
            IO.Directory.CreateDirectory(App_Path & "/DOC")
            IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DOC/CATALOG-비AMCA.xlsx"), App_Path & "/DOC/CATALOG-비AMCA.xlsx")
            F.TB_G_LIST_EFF_PT.Text = "200,300,400,450,500"
            F.CB_PRINT_OPTION.SelectedIndex = 0
            F.BT_PRINT.PerformClick()
            Dim SAVED() As String = IO.File.ReadAllLines(App_Path & "/DOC/카다로그/" & Date.Now.ToString("yyyyMMdd") & "/" & Date.Now.ToString("yyyyMMdd") & "-0001.xlsx")
            Assert.Contains("AF-5" & vbTab & "K53" & vbTab & "800", SAVED)
            Assert.Contains("AF-5" & vbTab & "W53" & vbTab & "160", SAVED)
            ' 전체 소음커브생성 over the listed catalogues.
            F.BT_SEARCH.PerformClick()
            F.BT_SOUND_CAL_SAVE_ALL.PerformClick()
            Assert.True(Scalar("SELECT COUNT(DISTINCT DBA) FROM AMCA_CATALOG_LWA_CURVE_T_NONE") > 2)
            ' Speeds whose sound levels span less than 10 dB still give level curves, without a box.
            F.TB_G_LIST_RPM.Text = "1000,1100"
            Assert.Equal(0, Answering(Sub() F.BT_SOUND_CAL.PerformClick()))
            F.BT_SAVE_UPDATE.PerformClick()
            Assert.True(Scalar("SELECT COUNT(*) FROM AMCA_CATALOG_LWA_CURVE_T_NONE") > 0)
            AUTODWG = False
            Assert.Equal(0, Answering(Sub() F.Close()))
        End Using
    End Sub

    ' Three grades, efficiency (%) against wheel diameter (mm).
    Private Shared Sub SeedFeg()
        For Each R As Object() In {New Object() {"FEG90", 100, 70}, New Object() {"FEG90", 2000, 85}, New Object() {"FEG85", 100, 65},
                                   New Object() {"FEG85", 2000, 80}, New Object() {"FEG80", 100, 60}, New Object() {"FEG80", 2000, 75}}
            TestDb.Sql("INSERT INTO QA_FEG_CURVE_T (FEG, DIA, EFF) VALUES (?, ?, ?)", R)
        Next
        QA_FEG_CURVE_REC = Nothing
    End Sub

    <Fact>
    Public Sub FegManager_NewUpdateAllGradesDelete()
        TestDb.Fresh()
        SeedFeg()
        Using F As New frm_AMCA_FEG_Manager
            F.Show()
            F.CUSTOMER.Text = "A사" : F.FAN_TYPE.Text = "AF" : F.SUCTION.Text = "SS" : F.MODEL_NAME.Text = "AF-5"
            F.WHEEL_DIA.Text = "508" : F.PT_EFF.Text = "60" : F.FEG.Text = ""
            Answering(Sub() F.btADD.PerformClick())
            Assert.Equal(1.0, Scalar("SELECT COUNT(*) FROM QA_FEG_T"))
            F.PT_EFF.Text = "70"
            Answering(Sub() F.BT_UPDATE.PerformClick())
            Assert.Equal(70.0, Scalar("SELECT PT_EFF FROM QA_FEG_T"))
            ' Every row's grade: 70 % at 508 mm lies between the FEG90 and FEG85 lines.
            Answering(Sub() F.BT_AUTOCAL.PerformClick())
            Assert.Equal("FEG85", CStr(TestDb.Sql("SELECT FEG FROM QA_FEG_T")))
            Answering(Sub() F.BTN_DELETE.PerformClick())
            Assert.Equal(0.0, Scalar("SELECT COUNT(*) FROM QA_FEG_T"))
        End Using
    End Sub

    <Fact>
    Public Sub TestReports_NewUpdateSearchDelete()
        TestDb.Fresh()
        Using F As New frm_QA_Test_Data_Manager
            F.Show()
            F.CONT_NO.Text = "C-1" : F.CUSTOMER.Text = "A사" : F.TDATE.Text = "2026-12-15" : F.REMARK.Text = "성능"
            Answering(Sub() F.btADD.PerformClick())
            Dim NO As String = Date.Now.ToString("yyyyMM") & "001"
            Assert.Equal(NO, CStr(TestDb.Sql("SELECT TEST_NO FROM QA_TEST_DATA_T")))
            F.REMARK.Text = "소음"
            Answering(Sub() F.BT_UPDATE.PerformClick())
            Assert.Equal("소음", CStr(TestDb.Sql("SELECT REMARK FROM QA_TEST_DATA_T")))
            F.TB_CONT_검색.Text = "C-"
            F.bt검색.PerformClick()
            Assert.Equal(1, F.DataGridView.RowCount)
            Answering(Sub() F.BTN_DELETE.PerformClick())
            Assert.Equal(0.0, Scalar("SELECT COUNT(*) FROM QA_TEST_DATA_T"))
        End Using
    End Sub

    <Fact>
    Public Sub Rules_UnitsKpConversionFegSound()
        ' Units: SI mmAq→Pa, CMM→m³/s, kW→W; "미국" in.wg, cfm, hp.
        DATA_CONVERSION_SET("국내")
        Assert.Equal(9.806657, AMCA_CONVERSION_UNIT.압력_변환)
        Assert.Equal(1 / 60, AMCA_CONVERSION_UNIT.풍량_변환, 12)
        DATA_CONVERSION_SET("미국")
        Assert.Equal(248.36, AMCA_CONVERSION_UNIT.압력_변환)
        Assert.Equal(745.7, AMCA_CONVERSION_UNIT.축동력_변환)

        ' Kp and total efficiency of a saved curve point (300 CMM, 111 mmAq, 7 kW at 29.92 inHg).
        TestDb.Fresh()
        Using T As New frm_QA_AMCA_TEST_Data
            T.Show()
            NewTest(T)
        End Using
        Dim Q As Double = 5, PT As Double = 111 * 9.806657, H As Double = 7000, PG As Double = 29.9212524 * 3386.389
        Dim X As Double = PT / (PT + PG), Z As Double = (0.4 / 1.4) * H / (Q * (PT + PG))
        Dim KP As Double = Math.Log(1 + X) / X * Z / Math.Log(1 + Z)
        Assert.Equal(KP, Scalar("SELECT KP FROM AMCA_CURVE_T WHERE 풍량 = 5"), 4)
        Assert.Equal(Q * PT * KP / H, Scalar("SELECT ETAT FROM AMCA_CURVE_T WHERE 풍량 = 5"), 4)

        ' Conversion to twice the speed at the test size: static pressure × 4, flow × 2 and total
        ' pressure × 4 each with the Kp ratio; efficiency stays; sound rises.
        Dim M As AMCA_MASTER = AMCA_MASTER_READ(CStr(TestDb.Sql("SELECT AMCA_NO FROM AMCA_TEST_MASTER_T")))
        Dim PTS() As AMCA_Struct = Nothing, SOUND() As _AMCA_소음 = Nothing
        AMCA_STRUCT_DATA_READ(M.AMCA_NO, PTS)
        AMCA_STRUCT_SOUND_DATA_READ(M.AMCA_NO, SOUND)
        Dim A As New AMCA_성능_CACULATION(M, M, 1000, 508, PTS, SOUND, 12)
        Dim B As New AMCA_성능_CACULATION(M, M, 2000, 508, PTS, SOUND, 12)
        Assert.Equal(4 * A.mmAq, B.mmAq, 6)
        Assert.Equal(2 * A.CMM * (B.KP / B.Kpc) / (A.KP / A.Kpc), B.CMM, 6)
        Assert.Equal(A.etat, B.etat, 2)
        Assert.True(B.dB > A.dB + 10)
        ' A point converted to another speed hands back the coefficient its efficiency was computed with.
        Dim C As New AMCA_CONVERSION(New AMCA_Struct With {.DIA = 500, .RPM = 1000, .SHR = 1.4, .PA = 1, .RHO = 1.2, .KP = 0.99, .ETAT = 0.7, .Z = 0.01, .풍량 = 100, .전압 = 200, .축동력 = 30}, 500, 2000)
        Assert.Equal(C.풍량 * C.전압 * C.KPC / C.축동력, C.ETAT, 6)

        ' FEG: the first grade whose line the efficiency reaches at the diameter.
        SeedFeg()
        Assert.Equal("FEG90", FEG_CALCULATION(508, 80))
        Assert.Equal("FEG85", FEG_CALCULATION(508, 70))
        Assert.Equal("FEG50", FEG_CALCULATION(508, 40))
    End Sub

    <Fact>
    Public Sub AmcaCatalog_PrintToWorkbook()
        Using F As frm_QA_AMCA_CATALOG = NewCatalog()
            App_Path = IO.Path.Combine(IO.Path.GetTempPath(), "qa_" & Guid.NewGuid().ToString("N"))
            IO.Directory.CreateDirectory(App_Path & "/DOC")
            IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DOC/CATALOG-AMCA.xlsx"), App_Path & "/DOC/CATALOG-AMCA.xlsx")
            F.CB_PRINT_OPTION.SelectedIndex = 0
            F.BT_PRINT.PerformClick()
            ' The sheet of the shown catalogue: its model, and the table at six speeds over the RPM list
            ' (800 to 1400 by fifths), search point 6 (200 CMM at 1000 rpm) first.
            Dim BOOK As String = App_Path & "/DOC/카다로그/" & Date.Now.ToString("yyyyMMdd") & "/" & Date.Now.ToString("yyyyMMdd") & "-0001.xlsx"
            Dim SAVED() As String = IO.File.ReadAllLines(BOOK)
            Assert.Contains("AF-5" & vbTab & "AE4" & vbTab & "AF-5", SAVED)
            Assert.Contains("AF-5" & vbTab & "K53" & vbTab & "800", SAVED)
            Assert.Contains("AF-5" & vbTab & "W53" & vbTab & "159.8", SAVED)
            Assert.Contains("AF-5" & vbTab & "BE53" & vbTab & "1160", SAVED)
            AUTODWG = False
            Assert.Equal(0, Answering(Sub() F.Close()))
        End Using
    End Sub
End Class
