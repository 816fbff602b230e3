' The performance curve window (frm_Fan_Perfomance_Curve) as the fan-design screen opens it for a
' selected fan: TF-450 of fan type "TF" with its curve in FAN_PER_SEARCH_T only (no AMCA test), a
' duty of 200 ㎥/min at 90 mmAq found at 1000 rpm.
Public Class PerformanceCurveTests

    ' TF_FAN False keeps the fan already in the database.
    Private Shared Function Searched(Optional ByVal TF_FAN As Boolean = True) As frm_MainForm
        If TF_FAN Then
            TestDb.Fresh()
            Sql("INSERT INTO FAN_DATA_MENU_INFO_T (DISP_SEQ, FanInitial, FAN_DEFINE_NO, FanName, FanDName, FanAsmName, FanDefaultDName, FanAsmNameDefault, Fan_DType, MOTOR, TOCHUL, USE_OK) VALUES (1, 'TFAN', 7, 'TF', 'STD', '벨트', 1, 1, 'B1', 'W', 'A', 1)")
            Sql("INSERT INTO FAN_DATA_DEFINE_T (FAN_TYPE_NO, FAN_SIZE, FAN_ANGLE, FAN_NAME, SEARCHRPM, WING_DIA, FAN_KG, IN_LET_DIA, OUT_LET_X, OUT_LET_Y, FAN_USE) VALUES (7, 450, 0, 'TF', 1000, 450, 150, 500, 500, 400, 1)")
            For Each P As Double() In {New Double() {100, 100, 3}, New Double() {200, 90, 4}, New Double() {300, 70, 5}, New Double() {400, 40, 5.5}}
                Sql("INSERT INTO FAN_PER_SEARCH_T (FAN_TYPE_NO, FAN_SIZE, FAN_ANGLE, CMM, MMAQ, BKW, DBA) VALUES (7, 450, 0, ?, ?, ?, 80)", P(0), P(1), P(2))
            Next
        End If
        Sql("INSERT INTO SYSTEM_WINDOWS_COLOR_T (COLOR_NAME, COLOR_CODE, R, G, B, RGB) VALUES ('blue', '', 0, 0, 255, 0)")
        _WINDOWS_COLOR_ = Nothing
        Sql("INSERT INTO MOTOR_KW_HP_T (KW, HP) VALUES (5.5, 7.5)")
        MOTOR_KW_HP_REC = Nothing
        For Each U As String() In {New String() {"CMM_UNIT", "CMM"}, New String() {"PRESS_UNIT", "MMAQ"}}
            Sql("INSERT INTO SYSTEM_DEF_DESIGN_T (TABLE_NAME, C_NAME, SEQ_NO, VALUE_00, VALUE_01, VALUE_02) VALUES ('FAN_PRJ_DESIGN_T', ?, 1, ?, ?, '')", "DESIGN_OPER_AIR_" & U(0), U(1), U(1))
        Next
        Dim F As New frm_MainForm
        F.Show()
        F.DESIGN_OPER_AIR_CMM_UNIT.Text = "CMM"
        F.DESIGN_OPER_AIR_CMM_INPUT.Text = "200"
        F.DESIGN_OPER_AIR_PRESS_UNIT.Text = "MMAQ"
        F.DESIGN_OPER_AIR_PRESS_INPUT.Text = "90"
        F.BT_SEARCH.PerformClick()
        F.SAVE_DATA(True)
        Return F
    End Function

    ' The QA catalogue of TF-450 (frm_QA_AMCA_NONE_CATALOG): curves at 800, 1000 and 1200 rpm in
    ' blue; the flow scale's grid lines.
    Private Shared Sub Catalogue()
        Sql("INSERT INTO GRAPH_GRID_LINE_DEFINE_T (GUBUN, MAX_VALUE, LINE_CNT, LINE_VALUE) VALUES ('풍량_그래프', 10, 5, 2), ('풍량_그래프', 1000, 5, 200), ('풍량_그래프', 100000, 5, 20000)")
        GRID_LINE_풍량_그래프 = Nothing
        Sql("INSERT INTO AMCA_CATALOG_T_NONE (CAT_NO, FANTYPE, FANSIZE, FAN_ANGLE, FAN_TYPE_DETAIL, G_LIST_RPM, G_CMM_S, G_CMM_E, G_CMM_Q, G_MMAQ_S, G_MMAQ_E, G_MMAQ_Q, G_KW_S, G_KW_E, G_KW_Q, MARGINE_DOWN, MARGINE_UP, MARGINE_LR, COLOR_MMAQ, COLOR_KW) VALUES ('1', 'TF', 450, 0, 'STD', '800,1000,1200', 0, 500, 5, 0, 200, 4, 0, 10, 5, 50, 30, 60, 'blue', 'blue')")
    End Sub

    ' Red is drawn only for the operating point and the curve of its RPM.
    Private Shared Function RedPixels(ByVal B As Bitmap) As Integer
        For X As Integer = 0 To B.Width - 1 Step 2
            For Y As Integer = 0 To B.Height - 1 Step 2
                Dim C As Color = B.GetPixel(X, Y)
                If C.R > 200 And C.G < 80 And C.B < 80 Then RedPixels += 1
            Next
        Next
    End Function

    ' The catalogue chart is drawn without an error box, with its operating point in red.
    Private Shared Sub DrawsOperatingPoint(ByVal C As frm_Fan_Perfomance_Curve, ByVal F As frm_MainForm)
        AUTODWG = False
        Assert.Equal(0, TestDb.Answering(Sub() C.Drawing_Curve()))
        Assert.True(RedPixels(C.pbGraph_VIEW.BackgroundImage) > 20)
        C.Dispose()
        F.Close()
    End Sub

    <Fact>
    Public Sub Curve_of_a_fan_without_AMCA_test_is_drawn_with_its_operating_point_from_its_catalogue()
        Dim F As frm_MainForm = Searched()
        Dim C As New frm_Fan_Perfomance_Curve
        ' Without a catalogue the fan's own curve at 1000 rpm fills the view, with no operating point.
        C.Drawing_Curve()
        Assert.NotNull(C.pbGraph_VIEW.BackgroundImage)
        Assert.Equal(0, RedPixels(C.pbGraph_VIEW.BackgroundImage))
        ' Its grid and margins are a new catalogue's: 8 flow and pressure steps, 4 power steps, labels
        ' in the 50 px left of the plot.
        Dim AXES As MIN_MAX_AMCA_STRUCT = GetType(frm_Fan_Perfomance_Curve).GetField("MIN_MAX_AMCA_REC", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(C)
        Assert.Equal({8, 8, 4, 50}, {AXES.G_LIST_CMM.Length - 1, AXES.G_LIST_MMAQ.Length - 1, AXES.G_LIST_KW.Length - 1, CInt(AXES.GX)})
        Catalogue()
        ' Its RPM list as typed, with a trailing comma.
        Sql("UPDATE AMCA_CATALOG_T_NONE SET G_LIST_RPM = '800,1000,1200,'")
        ' The design screen's flow unit (CMM) labels the flow scales without an error box.
        DrawsOperatingPoint(C, F)
    End Sub

    <Fact>
    Public Sub Curve_of_an_AMCA_fan_is_drawn_from_its_AMCA_catalogue_with_its_operating_point()
        ' AF-5 (508 mm) on the test made in 암카타입 기초자료관리, with the catalogue of 암카타입 카다로그생성.
        QaTests.NewCatalog().Close()
        Sql("UPDATE FAN_DATA_DEFINE_T SET AMCA_NO_PERFOMANCE = (SELECT AMCA_NO FROM AMCA_TEST_MASTER_T), FAN_USE = 1")
        Dim F As frm_MainForm = Searched(False)
        Catalogue()
        DrawsOperatingPoint(New frm_Fan_Perfomance_Curve, F)
    End Sub

    <Fact>
    Public Sub Workstation_writes_the_data_sheet_with_the_curve_picture()
        Dim F As frm_MainForm = Searched()
        F.PRJ_OWNER.Text = "OWNER" : F.PRJ_CUSTOMER.Text = "CUST" : F.PRJ_EQUIP_NO.Text = "EF-1"
        F.SAVE_DATA(False)
        SAVE_DESIGN_DB(True)
        Dim DIR As String = IO.Path.Combine(IO.Path.GetTempPath(), "perf_work_" & Process.GetCurrentProcess().Id)
        Dim OLD() As String = {App_EXE_Path, App_Path_WORK_AUTO_DWG}
        App_EXE_Path = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c)
        App_Path_WORK_AUTO_DWG = DIR
        Sql("INSERT INTO SALE_ESTIMATE_AUTO_T (PRJ_NO, EST_NO, EST_REV_NO, LINE_NO, AUTO_SHEET, AUTO_DWG) VALUES (?, 'E1', '0', 3, 1, 0)", _MAIN_FORM_TABLE_T_REC.PRJ_NO)
        F.AUTO_WORK()
        App_EXE_Path = OLD(0) : App_Path_WORK_AUTO_DWG = OLD(1)
        Assert.Equal(2L, Sql("SELECT AUTO_SHEET FROM SALE_ESTIMATE_AUTO_T"))
        Dim BOOK() As String = IO.File.ReadAllLines(DIR & "/E1-0/E1_3_DATA_SHEET.XLS")
        Assert.Contains("데이타" & vbTab & "C17" & vbTab & "TF-450", BOOK)
        Assert.Contains(BOOK, Function(L) L.StartsWith("곡선" & vbTab & "A19" & vbTab & "picture"))
        F.Close()
    End Sub

    ' The print page (PrintDocument1.PrintPage) reads the printer's page settings, which Mono cannot
    ' give without a printer: it is not tested here.
End Class
