' The anti-vibration sheet as the fan-design screen leaves it: project weights in
' _MAIN_FORM_TABLE_T_REC, the selected fan in SearchData, isolators in FAN_ISOLATION_T.
Public Class AntiVibTests

    ' Fan 300 + driver 200 kg, fan 1200 rpm on a 1750 rpm motor; the sheet is opened, the
    ' spring-mount type chosen and a 100 kg base entered.
    Private Shared Function OpenSheet() As frm_MA_방진계산서
        TestDb.Fresh()
        For Each R As Object() In {New Object() {"SM-100", 100, 4}, New Object() {"SM-300", 300, 12}}
            Sql("INSERT INTO FAN_ISOLATION_T (업체명, CODE, 방진형식, 변위량, MODEL, MODEL2, HEIGHTTYPE, 사용하중, 스프링정수, 높이그룹) VALUES ('ACME', '1', '스프링마운트', 25, 'SM', ?, 1, ?, ?, 1)", R(0), R(1), R(2))
        Next
        Sql("INSERT INTO SYSTEM_DEF_DESIGN_T (TABLE_NAME, C_NAME, SEQ_NO, VALUE_00, VALUE_01) VALUES ('방진', '방진업체명', 1, 'ACME', '에이크미')")
        SYSTEM_DEF_TABLE_T_INIT()
        Sql("INSERT INTO MOTOR_DATA_T (KW, Pole, HZ, 업체명, RPM) VALUES (7.5, 4, 60, 'HM', 1750)")
        SearchData = New 검색정보(0) {}
        SearchData(0).모터KW = 7.5
        SearchData(0).회전수 = 1200
        SelectedModelIndex = 0
        _MAIN_FORM_TABLE_T_REC = New _MAIN_FORM_TABLE_T_RECORD With {.LOADING_WEIGHT_FAN = 300, .LOADING_WEIGHT_DRIVER = 200, .MOTOR_POLE = 4, .MOTOR_FREQUENCY = 60, .MOTOR_MANUFACTURE = "HM"}
        _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD = New TABLE_FAN_PRJ_SUB_ISOL_T_RECORD With {.FAN_CODE = ""}
        M_Frm = New frm_MainForm
        Dim F As New frm_MA_방진계산서
        F.Show()
        F.CBO_MODEL.SelectedIndex = F.CBO_MODEL.Items.IndexOf("스프링마운트")
        F.WEIGHT_BASE.Text = "100"
        Return F
    End Function

    <Fact>
    Public Sub Sheet_picks_the_lightest_mount_and_computes_the_isolation()
        Dim F As frm_MA_방진계산서 = OpenSheet()
        ' 600 kg × 1.5 over 4 mounts = 225 kg each: SM-100 is too light, SM-300 (K 12) carries it.
        Assert.Equal({"500.00", "600.00", "900.00", "225.00"}, {F.lbl_BOWT.Text, F.lbl_EIWT.Text, F.lbl_TOWT.Text, F.lbl_EAWT.Text})
        Assert.Equal("SM - SM-300 (2 EA)", F.lbl_MDL_F.Text)
        Assert.Equal({"12", "18.75", "3.64", "20.00", "96.58", "0.034", "29.31"}, {F.lbl_K.Text, F.lbl_d.Text, F.lbl_fn.Text, F.lbl_fd.Text, F.lbl_E.Text, F.lbl_TR.Text, F.lbl_deltaV.Text})
        Assert.Equal("스프링마운트", _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.CBO_MODEL)
        ' Fewer than 4 mounts count as 4; a slower motor sets the disturbing frequency (1000 rpm: 16.67 Hz).
        SearchData(0).회전수 = 2000
        Sql("UPDATE MOTOR_DATA_T SET RPM = 1000")
        F.ISOL_QTY.Text = "2"
        Assert.Equal({"4", "225.00", "16.67", "0.050", "26.01"}, {F.lbl_n.Text, F.lbl_EAWT.Text, F.lbl_fd.Text, F.lbl_TR.Text, F.lbl_deltaV.Text})
        F.Close()
    End Sub

    <Fact>
    Public Sub Sheet_reopens_with_more_than_21_mounts_of_its_height_group()
        Dim F As frm_MA_방진계산서 = OpenSheet()
        F.Close()
        For I As Integer = 1 To 21
            Sql("INSERT INTO FAN_ISOLATION_T (업체명, CODE, 방진형식, 변위량, MODEL, MODEL2, HEIGHTTYPE, 사용하중, 스프링정수, 높이그룹) VALUES ('ACME', '1', '스프링마운트', 25, 'SM', ?, 1, ?, 1, 1)", "SL-" & I, I)
        Next
        F = New frm_MA_방진계산서
        F.Show()
        Assert.Equal({"2", "SM - SM-300 (2 EA)"}, {F.tbFanKgQty.Text, F.lbl_MDL_F.Text})
        F.Close()
    End Sub

    <Fact>
    Public Sub Weight_edit_goes_back_to_the_design_screen_and_recomputes()
        Dim F As frm_MA_방진계산서 = OpenSheet()
        F.Edit_Fan_Weight.Text = "500"
        Assert.Equal(500.0, _MAIN_FORM_TABLE_T_REC.LOADING_WEIGHT_FAN)
        Assert.Equal({"500", "200"}, {M_Frm.LOADING_WEIGHT_FAN.Text, M_Frm.LOADING_WEIGHT_DRIVER.Text})
        Assert.Equal("700.00", F.lbl_BOWT.Text)
        ' 800 kg × 1.5 / 4 = 300 kg: SM-300 still carries it, at d = 300 / 12.
        Assert.Equal("25.00", F.lbl_d.Text)
        ' 1300 kg × 1.5 / 4 = 487.5 kg is more than any mount carries: the heaviest, SM-300, is taken.
        F.Edit_Fan_Weight.Text = "1000"
        Assert.Equal({"SM - SM-300 (2 EA)", "12"}, {F.lbl_MDL_F.Text, F.lbl_K.Text})
        F.Close()
    End Sub

    <Fact>
    Public Sub Excel_export_writes_the_figures_into_a_copy_of_the_template()
        Dim F As frm_MA_방진계산서 = OpenSheet()
        ' The unit lists the design screen loads, which the sheet's head reads.
        For Each N As String In {"CMM_UNIT_UNIT", "CMM_UNIT", "PRESS_UNIT_UNIT", "PRESS_UNIT"}
            Sql("INSERT INTO SYSTEM_DEF_DESIGN_T (TABLE_NAME, C_NAME, SEQ_NO, VALUE_00, VALUE_01) VALUES ('FAN_PRJ_DESIGN_T', ?, 1, 'CMM', '')", "DESIGN_OPER_AIR_" & N)
        Next
        _AHU_DEF_DESIGN_T_RECORD_INIT()
        Dim EXE As String = App_EXE_Path
        App_EXE_Path = IO.Path.Combine(IO.Path.GetTempPath(), "antivib_" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(App_EXE_Path & "/DOC")
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DOC/DATA_SHEET_VIVRATION.XLS"), App_EXE_Path & "/DOC/DATA_SHEET_VIVRATION.XLS")
        Try
            ' The closing message box is answered by the curve tests' helper.
            Answering(AddressOf F.엑셀출력ToolStripMenuItem.PerformClick)
            Dim CELLS As String = IO.File.ReadAllText(IO.Directory.GetFiles(App_EXE_Path & "/WORK", "DATA_SHEET_VIVRATION_*_0001.xls", IO.SearchOption.AllDirectories)(0))
            For Each C As String In {"C13" & vbTab & "ACME", "H13" & vbTab & "스프링마운트", "H24" & vbTab & "900", "J28" & vbTab & "SM - SM-300 (2 EA)", "H30" & vbTab & "18.75", "H35" & vbTab & "29.31"}
                Assert.Contains("방진계산서" & vbTab & C, CELLS)
            Next
        Finally
            IO.Directory.Delete(App_EXE_Path, True)
            App_EXE_Path = EXE
            F.Close()
        End Try
    End Sub
End Class
