' The fan-design screen with one fan type "TF" (initial TFAN, bearing B1): TF-450 whose catalogue
' curve at 1000 rpm passes through 200 ㎥/min, 90 mmAq at 4 kW, and TF-500 (curve at 800 rpm, more
' power), and the motor steps 3.7, 5.5 and 7.5 kW.
Public Class MainFormTests

    Private Shared Function Screen() As frm_MainForm
        TestDb.Fresh()
        ' FAN_DEFINE_NO 7 ties this menu entry to the FAN_TYPE_NO 7 rows below.
        Sql("INSERT INTO FAN_DATA_MENU_INFO_T (DISP_SEQ, FanInitial, FAN_DEFINE_NO, FanName, FanDName, FanAsmName, FanDefaultDName, FanAsmNameDefault, Fan_DType, MOTOR, TOCHUL, USE_OK) VALUES (1, 'TFAN', 7, 'TF', 'STD', '벨트', 1, 1, 'B1', 'W', 'A', 1)")
        ' Each entry holds a size, its search rpm and a power offset. The 0.5 raises every TF-500
        ' point, so at 200 ㎥/min it needs 4 + 0.5 = 4.5 kW.
        For Each M As Object() In {New Object() {450, 1000, 0}, New Object() {500, 800, 0.5}}
            ' WING_DIA takes the size and FAN_KG is 150, which is later shown as the loading
            ' weight.
            Sql("INSERT INTO FAN_DATA_DEFINE_T (FAN_TYPE_NO, FAN_SIZE, FAN_ANGLE, FAN_NAME, SEARCHRPM, WING_DIA, FAN_KG, IN_LET_DIA, OUT_LET_X, OUT_LET_Y, FAN_USE) VALUES (7, ?, 0, 'TF', ?, ?, 150, 500, 500, 400, 1)", M(0), M(1), M(0))
            For Each P As Double() In {New Double() {100, 100, 3}, New Double() {200, 90, 4}, New Double() {300, 70, 5}, New Double() {400, 40, 5.5}}
                Sql("INSERT INTO FAN_PER_SEARCH_T (FAN_TYPE_NO, FAN_SIZE, FAN_ANGLE, CMM, MMAQ, BKW, DBA) VALUES (7, ?, 0, ?, ?, ?, 80)", M(0), P(0), P(1), P(2) + M(2))
            Next
        Next
        For Each KW As Double() In {New Double() {3.7, 5}, New Double() {5.5, 7.5}, New Double() {7.5, 10}}
            Sql("INSERT INTO MOTOR_KW_HP_T (KW, HP) VALUES (?, ?)", KW(0), KW(1))
        Next
        ' Clearing MOTOR_KW_HP_REC makes the motor steps load again from the rows just inserted.
        MOTOR_KW_HP_REC = Nothing
        ' Each row gives the first and second unit choice for flow or pressure, under the design
        ' table's DESIGN_OPER_AIR_ columns.
        For Each U As String() In {New String() {"CMM_UNIT", "CMM", "CMH"}, New String() {"CMM_UNIT_UNIT", "㎥/min", "㎥/h"}, New String() {"PRESS_UNIT", "MMAQ", "PA"}, New String() {"PRESS_UNIT_UNIT", "mmAq", "Pa"}}
            Sql("INSERT INTO SYSTEM_DEF_DESIGN_T (TABLE_NAME, C_NAME, SEQ_NO, VALUE_00, VALUE_01, VALUE_02) VALUES ('FAN_PRJ_DESIGN_T', ?, 1, ?, ?, '')", "DESIGN_OPER_AIR_" & U(0), U(1), U(2))
        Next
        Dim F As New frm_MainForm
        ' Showing the form runs its load code, which reads the rows above.
        F.Show()
        Return F
    End Function

    Private Shared Sub Search(F As frm_MainForm, CMM As String, MMAQ As String)
        ' The unit boxes are set to CMM and MMAQ on every call, so each search is read in ㎥/min
        ' and mmAq.
        F.DESIGN_OPER_AIR_CMM_UNIT.Text = "CMM"
        F.DESIGN_OPER_AIR_CMM_INPUT.Text = CMM
        F.DESIGN_OPER_AIR_PRESS_UNIT.Text = "MMAQ"
        F.DESIGN_OPER_AIR_PRESS_INPUT.Text = MMAQ
        F.BT_SEARCH.PerformClick()
    End Sub

    ' Saves the searched design as the estimate screen does (SAVE_DESIGN_DB(True) asks nothing).
    Private Shared Function Save(F As frm_MainForm) As String
        Search(F, "200", "90")
        F.PRJ_OWNER.Text = "OWNER"
        F.PRJ_CUSTOMER.Text = "CUST"
        F.PRJ_EQUIP_NO.Text = "EF-1"
        F.SAVE_DATA(False)
        ' SAVE_DESIGN_DB(True) writes the design, and the new PRJ_NO is read back from the shared
        ' record.
        SAVE_DESIGN_DB(True)
        Return _MAIN_FORM_TABLE_T_REC.PRJ_NO
    End Function

    <Fact>
    Public Sub Search_finds_the_fan_on_its_curve_and_none_off_every_curve()
        Dim F As frm_MainForm = Screen()
        Search(F, "200", "90")
        Assert.Equal(2, F.DGV_RESULT.RowCount)
        ' TF-450 at 1000 rpm needs the least power: 4 kW × 125 % margin → the 5.5 kW motor.
        Assert.Equal({"TF-450", "1000", "4"}, {SearchData(SelectedModelIndex).MODEL_NAME, CStr(SearchData(0).회전수), CStr(Math.Round(SearchData(0).축동력, 2))})
        ' 150 is FAN_KG of TF-450. The drawing name and motor come from the selected model.
        Assert.Equal({"5.5", "TFAN0450B10000AW", "150"}, {F.MOTOR_KW.Text, F.STD_DWG_NAME.Text, F.LOADING_WEIGHT_FAN.Text})
        ' Its drawing is looked for in the model and size folders the upload fills.
        Assert.EndsWith("\TFAN\0450", _MAIN_FORM_TABLE_T_REC.STD_DWG_FOLDER)
        ' TF-500 runs at 800 rpm on 4.5 kW: picking it takes the 7.5 kW motor.
        F.MODEL_SELECT(1)
        ' 4.5 kW × 125 % = 5.625 kW, just over the 5.5 kW step, so 7.5 kW is chosen.
        Assert.Equal({"1", "800", "7.5"}, {CStr(SelectedModelIndex), CStr(SearchData(1).회전수), F.MOTOR_KW.Text})
        ' The same duty with its pressure given in MPa.
        F.DESIGN_OPER_AIR_PRESS_UNIT.Text = "MPA"
        ' 0.0008826 MPa is 882.6 Pa. At 9.80665 Pa per mmAq that is 90 mmAq, the same duty as
        ' before.
        F.DESIGN_OPER_AIR_PRESS_INPUT.Text = "0.0008826"
        F.BT_SEARCH.PerformClick()
        Assert.Equal(2, F.DGV_RESULT.RowCount)
        ' The third argument is 0 decimal places, so the stored mmAq only has to round to 90.
        Assert.Equal(90, _MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_PRESS_MMAQ, 0)
        ' 5000 mmAq is above every curve point, so SearchData becomes Nothing and the grid is
        ' empty.
        Search(F, "2000", "5000")
        Assert.Null(SearchData)
        Assert.Equal(0, F.DGV_RESULT.RowCount)
        F.Close()
    End Sub

    <Fact>
    Public Sub Search_finds_the_same_fans_after_a_catalogue_was_made()
        Dim F As frm_MainForm = Screen()
        ' 비암카 카다로그생성 for TF-500 as the screen opens it: speeds, MAX확인, 신규저장.
        Using N As New frm_QA_AMCA_NONE_CATALOG
            N.Show()
            ' Index 1 is the second size, 500, as the count below shows.
            N.TB_FANSIZE.SelectedIndex = 1
            N.TB_G_LIST_RPM.Text = "600,800,1000"
            N.BT_MAX.PerformClick()
            N.BT_SAVE_INSERT.PerformClick()
        End Using
        ' The Sql helper returns COUNT(*) as a Long, hence 1L.
        Assert.Equal(1L, Sql("SELECT COUNT(*) FROM AMCA_CATALOG_T_NONE WHERE FANSIZE = 500"))
        Search(F, "200", "90")
        Assert.Equal(2, F.DGV_RESULT.RowCount)
        F.Close()
    End Sub

    <Fact>
    Public Sub Saved_design_reopens_as_it_was_and_new_clears_it()
        Dim F As frm_MainForm = Screen()
        ' Index 2, the checkbox and the casing text are each non-default, so a value lost by the
        ' save or the reopen would show.
        F.DESIGN_OPER_PURPOSE.SelectedIndex = 2
        F.ACCESSORY_ACCESS_DOOR.Checked = True
        F.MATERIAL_CASING.Text = "SS400"
        Dim PRJ As String = Save(F)
        F.BT_NEW.PerformClick()
        ' BT_NEW empties the owner, material, project number and result grid.
        Assert.Equal({"", "", "", "0"}, {F.PRJ_OWNER.Text, F.MATERIAL_CASING.Text, F.PRJ_NO.Text, CStr(F.DGV_RESULT.RowCount)})
        F.PROJECT_OPEN(PRJ)
        ' Reopening also restores the search grid's two rows, not only the entered fields.
        Assert.Equal({PRJ, "OWNER", "200", "90", "5.5", "SS400", "TF-450", "2"},
                     {F.PRJ_NO.Text, F.PRJ_OWNER.Text, F.DESIGN_OPER_AIR_CMM_INPUT.Text, F.DESIGN_OPER_AIR_PRESS_INPUT.Text, F.MOTOR_KW.Text, F.MATERIAL_CASING.Text, F.CONST_FAN_MODEL_NAME.Text, CStr(F.DGV_RESULT.RowCount)})
        Assert.Equal(2, F.DESIGN_OPER_PURPOSE.SelectedIndex)
        Assert.True(F.ACCESSORY_ACCESS_DOOR.Checked)
        F.Close()
    End Sub

    <Fact>
    Public Sub Project_browser_edits_the_project_and_the_screen_deletes_it()
        Dim F As frm_MainForm = Screen()
        Dim PRJ As String = Save(F)
        Dim P As New frm_MainProject
        P.Show()
        P.SEARCH_PRJ_CUSTOMER.Text = "CUST"
        P.BT_SEARCH.PerformClick()
        P.PRJ_OWNER.Text = "NEW OWNER"
        P.BT_PRJ_UPDATE.Visible = True ' the designer keeps the button hidden
        ' The update writes the new owner to the saved project, which PROJECT_OPEN then reads
        ' back.
        P.BT_PRJ_UPDATE.PerformClick()
        P.Close()
        F.PROJECT_OPEN(PRJ)
        Assert.Equal("NEW OWNER", F.PRJ_OWNER.Text)
        F.PROJECT_DELETE()
        Assert.Equal(0L, Sql("SELECT COUNT(*) FROM FAN_PRJ_DESIGN_T WHERE PRJ_NO = ?", PRJ))
        ' After the delete, the screen's project number is cleared as well.
        Assert.Equal("", F.PRJ_NO.Text)
        ' An outside user's project, in the local project file, goes with its search rows.
        USER_REC.USER_GUBUN = _사용자구분.일반사용자
        Save(F)
        F.PROJECT_DELETE()
        ' Outside users' projects live behind PJ_CON, so the count goes to that connection instead
        ' of through Sql.
        Dim CMD As Object = PJ_CON.CreateCommand()
        CMD.CommandText = "SELECT (SELECT COUNT(*) FROM FAN_PRJ_DESIGN_T) + (SELECT COUNT(*) FROM FAN_PRJ_SEARCH_DATA_T)"
        ' Both tables are summed, so a leftover design row or search row would make the total
        ' non-zero.
        Assert.Equal(0L, CMD.ExecuteScalar())
        F.Close()
    End Sub

    <Fact>
    Public Sub Estimate_line_is_searched_and_linked_in_SALE_ESTIMATE_AUTO_T()
        Dim F As frm_MainForm = Screen()
        ReDim _ESTIMATE_AUTO_SEARCH_REC(0)
        _ESTIMATE_AUTO_SEARCH_REC(0) = New _ESTIMATE_AUTO_SEARCH_RECORD With {.EST_NO = "E1", .EST_REV_NO = "0", .LINE_NO = 1, .FAN_TYPE = "TF",
            .INPUT_CMH = {"12000"}, .UNIT_CMM = "㎥/h", .INPUT_MMAQ = {"90"}, .UNIT_MMAQ = "mmAq"}
        Dim KEY As String = ""
        ' As frm_SA_ESTIMATE's 자동검색 runs each line.
        M_Frm.CLEA_SCREEN()
        ' KEY is passed ByRef and receives the line's result text. 검색완료 marks a hit.
        M_Frm._ESTIMATE_AUTO_SEARCH(0, KEY, False)
        Assert.Equal("검색완료", KEY)
        M_Frm.PRJ_OWNER.Text = "OWNER" : M_Frm.PRJ_CUSTOMER.Text = "CUST" : M_Frm.PRJ_EQUIP_NO.Text = "EF-1"
        M_Frm.SAVE_DATA(False)
        SAVE_DESIGN_DB(True)
        _ESTIMATE_AUTO_SEARCH_REC(0).PRJ_NO = _MAIN_FORM_TABLE_T_REC.PRJ_NO
        ' Linking needs the PRJ_NO of the saved design, which is set on the record first.
        Assert.True(SAVE__ESTIMATE_AUTO_SEARCH_REC(0))
        ' The SQL || operator joins the stored fields, so one string checks size, initial, motor,
        ' drawing and project together.
        Assert.Equal("450|TFAN|5.5|TFAN0450B10000AW|" & _MAIN_FORM_TABLE_T_REC.PRJ_NO, Sql("SELECT FAN_SIZE || '|' || FANINITIAL || '|' || MOTOR_KW || '|' || STD_DWG_NAME || '|' || PRJ_NO FROM SALE_ESTIMATE_AUTO_T WHERE EST_NO = 'E1'"))
        ' A line whose duty no fan reaches is not a hit.
        _ESTIMATE_AUTO_SEARCH_REC(0).INPUT_MMAQ = {"5000"}
        M_Frm._ESTIMATE_AUTO_SEARCH(0, KEY, False)
        Assert.NotEqual("검색완료", KEY)
        F.Close()
    End Sub

    <Fact>
    Public Sub Workstation_writes_the_data_sheet_and_the_drawing_of_a_request()
        Dim F As frm_MainForm = Screen()
        Dim PRJ As String = Save(F)
        ' The process id keeps this work folder apart from runs of other test processes.
        Dim DWG As String = IO.Path.Combine(IO.Path.GetTempPath(), "mainform_work_" & Process.GetCurrentProcess().Id)
        ' These three path globals are changed below and put back at the end.
        Dim OLD() As String = {App_EXE_Path, App_Path_WORK_AUTO_DWG, App_Path_STD_DWG}
        App_EXE_Path = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c)
        App_Path_WORK_AUTO_DWG = DWG
        App_Path_STD_DWG = DWG & "\STD"
        ' The request turns the motor to Y and the outlet to C: drawing TFAN0450B10000CY.
        Sql("INSERT INTO FAN_DATA_STD_DWG_LIST_T (STD_DWG_NAME) VALUES ('TFAN0450B10000CY.DWG')")
        IO.Directory.CreateDirectory(DWG & "/STD/TFAN/0450")
        IO.File.Copy(App_EXE_Path & "/STD_DWG/APPROVAL.DWG", DWG & "/STD/TFAN/0450/TFAN0450B10000CY.DWG", True)
        Sql("INSERT INTO SALE_ESTIMATE_AUTO_T (PRJ_NO, EST_NO, EST_REV_NO, LINE_NO, FAN_DIRECTION, FAN_MOTOR_DIR, AUTO_SHEET, AUTO_DWG) VALUES (?, 'E1', '0', 3, 'C', 'Y', 1, 1)", PRJ)
        F.AUTO_WORK()
        ' The curve form marks the sheet done (2) or failed (3); the drawing is made (2).
        Assert.InRange(CInt(Sql("SELECT AUTO_SHEET FROM SALE_ESTIMATE_AUTO_T")), 2, 3)
        Assert.Equal(2L, Sql("SELECT AUTO_DWG FROM SALE_ESTIMATE_AUTO_T"))
        ' Output goes to <EST_NO>-<EST_REV_NO>, with each file prefixed by EST_NO and the line
        ' number.
        Assert.True(IO.File.Exists(DWG & "/E1-0/E1_3_TFAN0450B10000CY.DWG"))
        Assert.True(IO.File.Exists(DWG & "/E1-0/E1_3_DATA_SHEET.XLS"))
        F.Close()
        App_EXE_Path = OLD(0) : App_Path_WORK_AUTO_DWG = OLD(1) : App_Path_STD_DWG = OLD(2)
    End Sub
End Class
