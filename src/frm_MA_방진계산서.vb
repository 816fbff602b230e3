' Sets up a calculation form from a shared saved record and a maker list read from the isolation
' table. PrepareWindow shows the extra weight and quantity fields for one user type and fills the
' controls either from the saved record or from default combo selections. It relies on LoadMaker
' having filled the maker combo first. A saved comma-separated FAN_CODE is split into motor and
' fan weights and quantities. FORM_LOADING is set only after every control is filled.
Imports System.Data.OleDb
Partial Public Class frm_MA_방진계산서
    Inherits System.Windows.Forms.Form

    Public WithEvents _Label1_11 As System.Windows.Forms.Label
    Public WithEvents _Label1_10 As System.Windows.Forms.Label
    Public WithEvents _Label1_9 As System.Windows.Forms.Label
    Public WithEvents _Label1_8 As System.Windows.Forms.Label
    Public WithEvents _Label1_7 As System.Windows.Forms.Label
    Public WithEvents _Label1_6 As System.Windows.Forms.Label
    Public WithEvents _Label1_5 As System.Windows.Forms.Label
    Public WithEvents _Label1_4 As System.Windows.Forms.Label
    Public WithEvents _Label1_3 As System.Windows.Forms.Label
    Public WithEvents _Label1_2 As System.Windows.Forms.Label
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    Public WithEvents Edit_Fan_Weight As System.Windows.Forms.TextBox
    Public WithEvents Edit_Drive_Weight As System.Windows.Forms.TextBox
    Public WithEvents lbl_Fan_Weight As System.Windows.Forms.Label
    Public WithEvents tbMotorKg As System.Windows.Forms.TextBox
    Public WithEvents tbFanKg As System.Windows.Forms.TextBox
    Public WithEvents tbMotorKgqty As System.Windows.Forms.TextBox
    Public WithEvents tbFanKgQty As System.Windows.Forms.TextBox
    Public WithEvents WEIGHT_BKT As System.Windows.Forms.TextBox
    Public WithEvents WEIGHT_CONCRET As System.Windows.Forms.TextBox
    Public WithEvents SIZE_2 As System.Windows.Forms.TextBox
    Public WithEvents SIZE_1 As System.Windows.Forms.TextBox
    Public WithEvents WEIGHT_BASE As System.Windows.Forms.TextBox
    Public WithEvents CBO_DELTA2 As System.Windows.Forms.ComboBox
    Public WithEvents ISOL_QTY As System.Windows.Forms.TextBox
    Public WithEvents CBO_DELTA1 As System.Windows.Forms.ComboBox
    Public WithEvents CBO_MODEL As System.Windows.Forms.ComboBox
    Public WithEvents CBO_MAKER As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Fills the form in a fixed order: visibility, the driver and fan weights from the main form
    ''' record, the maker list, then either the saved values or the first entries of each combo.
    ''' </summary>
    Public Sub PrepareWindow()
        Dim SaveFanCode As String = ""

        If DORRERIX_User Then
            SaveFanCode = _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.FAN_CODE

            Edit_Fan_Weight.Visible = True
            Edit_Drive_Weight.Visible = True
            lbl_Fan_Weight.Visible = True
            tbMotorKg.Visible = True
            tbFanKg.Visible = True
            tbMotorKgqty.Visible = True
            tbFanKgQty.Visible = True
        End If

        Edit_Drive_Weight.Text = _MAIN_FORM_TABLE_T_REC.LOADING_WEIGHT_DRIVER
        Edit_Fan_Weight.Text = _MAIN_FORM_TABLE_T_REC.LOADING_WEIGHT_FAN

        ' Must run before any SelectedIndex is set, since the maker combo is empty until then.
        LoadMaker()

        If _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.SAVE_ Then
            '기존데이타load
            SAVE_DATA_LOAD()
        Else
            If CBO_MAKER.Items.Count > 0 Then CBO_MAKER.SelectedIndex = 0
            CBO_MODEL.SelectedIndex = 0
            ' Runs before LoadResultModel because that call takes 변위량 as its first input, along
            ' with the first delta value.
            Load변위량(CBO_MAKER.Text, CBO_MODEL.Text)
            LoadResultModel(변위량, Val(CBO_DELTA1.Text), CBO_MAKER.Text, CBO_MODEL.Text)
        End If

        If _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.SAVE_ Then
            WEIGHT_BASE.Text = _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.WEIGHT_BASE
            WEIGHT_BKT.Text = _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.WEIGHT_BKT
            WEIGHT_CONCRET.Text = _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.WEIGHT_CONCRET
            SIZE_1.Text = _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.SIZE_1
            SIZE_2.Text = _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.SIZE_2
            ' Keeps the quantity at no less than 4, so a saved 2 shows as 4 and a saved 6 stays 6.
            ISOL_QTY.Text = IIf(Val(_MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.ISOL_QTY) < 4, 4, Val(_MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.ISOL_QTY))
            If Main_Function.USER_REC.USER_GUBUN = Main_Function._사용자구분.태일 Then
                _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.FAN_CODE = SaveFanCode
                If _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.FAN_CODE <> "" Then
                    ' The expected layout is "motorKg,fanKg" with an optional ",motorQty,fanQty".
                    Dim kgdata() As String = Split(_MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.FAN_CODE, ",")
                    tbMotorKg.Text = kgdata(0)
                    tbFanKg.Text = kgdata(1)
                    ' More than two parts means the quantities were saved; otherwise two go to the
                    ' motor and the rest go to the fan. For example, ISOL_QTY 6 gives 2 and 4, and
                    ' ISOL_QTY 3 is first raised to 4, giving 2 and 2.
                    If kgdata.GetUpperBound(0) > 1 Then
                        tbMotorKgqty.Text = kgdata(2)
                        tbFanKgQty.Text = kgdata(3)
                    Else
                        tbMotorKgqty.Text = 2
                        tbFanKgQty.Text = IIf(Val(_MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.ISOL_QTY) < 4, 4, Val(_MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.ISOL_QTY)) - 2
                    End If
                Else
                    ' When no code was saved, the weights come from the model results stored for
                    ' the motor and fan entries.
                    tbMotorKg.Text = IsoData(MOTORNO).ModelResult
                    tbFanKg.Text = IsoData(FAN_NO).ModelResult
                    tbMotorKgqty.Text = 2
                    tbFanKgQty.Text = IIf(Val(_MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.ISOL_QTY) < 4, 4, Val(_MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.ISOL_QTY)) - 2
                End If
            End If
        Else
            If CBO_MAKER.Items.Count > 0 Then CBO_MAKER.SelectedIndex = 0
            CBO_MODEL.SelectedIndex = 0
            If CBO_DELTA1.Items.Count > 0 Then CBO_DELTA1.SelectedIndex = 0
            If CBO_DELTA2.Items.Count > 0 Then CBO_DELTA2.SelectedIndex = 0
        End If

        FORM_LOADING = True
    End Sub
    ''' <summary>
    ''' DISTINCT applies to the name and CODE pair, so a name stored under two codes appears twice.
    ''' Only the name is added, in CODE order.
    ''' </summary>
    Public Sub LoadMaker()
        '업체이름 만 OutPut
        Dim RS_reader As OleDbDataReader
        Dim SQL_ As New OleDb.OleDbCommand("SELECT distinct 업체명, [CODE] from " & TABLE_ISOLATION_T & " ORDER BY [CODE] ", SQL_CON())
        RS_reader = SQL_.ExecuteReader

        ' Clearing first keeps repeated calls from duplicating entries.
        CBO_MAKER.Items.Clear()

        Do While RS_reader.Read
            CBO_MAKER.Items.Add(RS_reader.GetValue(0))
        Loop

        RS_reader.Close()
    End Sub
End Class
