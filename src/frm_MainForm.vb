Imports System.Data.OleDb
Imports System.Reflection

''' <summary>
''' The fan-design screen. Every editable control is named after the _MAIN_FORM_TABLE_T_RECORD
''' field it holds, so DISP_DATA and SAVE_DATA copy record and screen field for field. It also runs
''' the fan selection search, the project jobs, the outputs and, in workstation mode, the requests
''' of SALE_ESTIMATE_AUTO_T.
''' </summary>
Public Class frm_MainForm
    ''' <summary>
    ''' Set by both openers before the form is shown.
    ''' </summary>
    Public ADMIN_USER As Boolean
    ''' <summary>
    ''' The assembly choices (FanAsmName) of the chosen type and detail, rebuilt in GB_FAN_MOTOR by
    ''' FAN_MOTOR_LIST. Never Nothing, since the estimate screen loops over it.
    ''' </summary>
    Friend FAN_MOTOR() As RadioButton = {}
    ''' <summary>
    ''' True while the screen is filled from code, so the result grid's events do not pick a model.
    ''' </summary>
    Private SCREEN_LOADING As Boolean = False
    ''' <summary>
    ''' Workstation mode polls SALE_ESTIMATE_AUTO_T with this timer.
    ''' </summary>
    Private WithEvents AUTO_TIMER As New Timer
    Private Const SEARCH_OK As String = "검색완료"
    Private Const DWG_OK As String = "표준을 사용한 도면작성을 완료하였습니다."

    Private Sub frm_MainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        M_Frm = Me
        DORRERIX_MARK_IMAGE = PB_LOGO.Image

        ' The reference tables this screen, the estimate screen and the outputs read. A table that
        ' is missing or empty leaves its list empty; the screen still opens.
        On Error Resume Next
        _AHU_DEF_REC_INIT()
        _AHU_DEF_DESIGN_T_RECORD_INIT()
        If _AHU_DEF_COMBO_LIST_REC Is Nothing Then ReDim _AHU_DEF_COMBO_LIST_REC(-1)
        MAKE_UNIT_DISP_INIT()
        _FAN_INFO_REC_INIT()
        If _FAN_INFO_REC Is Nothing Then ReDim _FAN_INFO_REC(-1)
        FAN_AIR_SELECT_REC_INIT()
        COMMON_DATA_READ()
        MOTOR_KW_COMBO_INIT(MOTOR_KW)
        BEARING_COMBO_LIST_INIT(CONST_BEARING_POWER_SIDE, CONST_BEARING_POWER_SIDE_UN)

        On Error GoTo ERR_LOAD
        COMBO_INIT()
        CLEA_SCREEN()

        If AUTODWG Then
            AUTO_TIMER.Interval = 10000
            AUTO_TIMER.Start()
        End If
ERR_LOAD:
        If Err.Number <> 0 Then
            MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", "frm_MainForm_Load")
        End If
    End Sub

    Private Sub frm_MainForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        AUTO_TIMER.Stop()
        If M_Frm Is Me Then M_Frm = Nothing
    End Sub

    ''' <summary>
    ''' Fills the field-named combos with their lists of SYSTEM_DEF_DESIGN_T and the fan types of
    ''' _FAN_INFO_REC.
    ''' </summary>
    Private Sub COMBO_INIT()
        If SYSTEM_DEF_DESIGN_REC Is Nothing Then SYSTEM_DEF_TABLE_T_INIT()
        For Each FI As FieldInfo In GetType(_MAIN_FORM_TABLE_T_RECORD).GetFields()
            Dim CTL() As Control = Me.Controls.Find(FI.Name, True)
            If CTL.Length = 0 OrElse Not TypeOf CTL(0) Is ComboBox OrElse SYSTEM_DEF_DESIGN_REC Is Nothing Then Continue For
            If CType(CTL(0), ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then
                LOAD_COMBO_BOX(CTL(0), "FAN_PRJ_DESIGN_T", FI.Name, False)
            End If
        Next

        FAN_TYPE.Items.Clear()
        For Each INFO As _FAN_INFO In _FAN_INFO_REC
            If Not FAN_TYPE.Items.Contains("" & INFO.FanName) Then FAN_TYPE.Items.Add("" & INFO.FanName)
        Next
        If FAN_TYPE.Items.Count > 0 Then FAN_TYPE.SelectedIndex = 0
    End Sub

#Region "Fan type, detail and assembly"
    Private Sub FAN_TYPE_SelectedIndexChanged(sender As Object, e As EventArgs) Handles FAN_TYPE.SelectedIndexChanged
        Dim DEF As String = ""
        FAN_TYPE_DETAIL.Items.Clear()
        For Each INFO As _FAN_INFO In _FAN_INFO_REC
            If INFO.FanName <> FAN_TYPE.Text Then Continue For
            If Not FAN_TYPE_DETAIL.Items.Contains("" & INFO.FanDName) Then FAN_TYPE_DETAIL.Items.Add("" & INFO.FanDName)
            If INFO.FanDefaultDName <> 0 And DEF = "" Then DEF = "" & INFO.FanDName
        Next
        If FAN_TYPE_DETAIL.Items.Count = 0 Then
            FAN_MOTOR_LIST()
        ElseIf FAN_TYPE_DETAIL.Items.Contains(DEF) Then
            FAN_TYPE_DETAIL.Text = DEF
        Else
            FAN_TYPE_DETAIL.SelectedIndex = 0
        End If
    End Sub

    Private Sub FAN_TYPE_DETAIL_SelectedIndexChanged(sender As Object, e As EventArgs) Handles FAN_TYPE_DETAIL.SelectedIndexChanged
        FAN_MOTOR_LIST()
    End Sub

    ''' <summary>
    ''' Rebuilds the FAN_MOTOR radios for the type and detail on screen. The assembly checked before
    ''' stays checked when the new list has it, else the one flagged FanAsmNameDefault.
    ''' </summary>
    Private Sub FAN_MOTOR_LIST()
        Dim OLD As String = FAN_MOTOR_TEXT()
        Dim LST As New List(Of RadioButton)
        Dim DEF As Integer = 0
        Dim RB As RadioButton
        GB_FAN_MOTOR.Controls.Clear()
        For Each INFO As _FAN_INFO In _FAN_INFO_REC
            If INFO.FanName <> FAN_TYPE.Text Or "" & INFO.FanDName <> FAN_TYPE_DETAIL.Text Then Continue For
            RB = New RadioButton
            RB.Name = "RB_FAN_MOTOR_" & LST.Count
            RB.Text = "" & INFO.FanAsmName
            RB.AutoSize = True
            RB.Location = New Point(12, 20 + LST.Count * 24)
            If INFO.FanAsmNameDefault <> 0 Then DEF = LST.Count
            LST.Add(RB)
        Next
        FAN_MOTOR = LST.ToArray()
        GB_FAN_MOTOR.Controls.AddRange(FAN_MOTOR)
        If FAN_MOTOR.Length > 0 Then FAN_MOTOR(DEF).Checked = True
        FAN_MOTOR_CHECK(OLD)
    End Sub

    Private Function FAN_MOTOR_TEXT() As String
        For Each RB As RadioButton In FAN_MOTOR
            If RB.Checked Then Return RB.Text
        Next
        Return ""
    End Function

    Private Sub FAN_MOTOR_CHECK(ByVal ASM_NAME As String)
        For Each RB As RadioButton In FAN_MOTOR
            If RB.Text = ASM_NAME Then RB.Checked = True
        Next
    End Sub

    ''' <summary>
    ''' The _FAN_INFO_REC row of the type, detail and assembly on screen; failing that, the first
    ''' row of the type and detail, then of the type, then 0.
    ''' </summary>
    Private Function GET_FAN_INFO_NO() As Integer
        Dim I, FOUND As Integer
        FOUND = -1
        For I = _FAN_INFO_REC.GetUpperBound(0) To 0 Step -1
            With _FAN_INFO_REC(I)
                If .FanName <> FAN_TYPE.Text Then Continue For
                If FOUND < 0 Or "" & .FanDName = FAN_TYPE_DETAIL.Text Then FOUND = I
                If "" & .FanDName = FAN_TYPE_DETAIL.Text And "" & .FanAsmName = FAN_MOTOR_TEXT() Then Return I
            End With
        Next
        Return Math.Max(FOUND, 0)
    End Function
#End Region

#Region "Screen and record"
    ''' <summary>
    ''' Leaves the screen as for a new design of the fan type on screen: a new record with the
    ''' type's project defaults (FAN_PRJ_DESIGN_DEFAULT_T, copied name for name), no search result
    ''' and new sub records. Shows no message, since the estimate screen calls it for every line.
    ''' </summary>
    Public Sub CLEA_SCREEN()
        Dim REC As ValueType = New _MAIN_FORM_TABLE_T_RECORD
        Dim INFO_NO As Integer = GET_FAN_INFO_NO()

        _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD = New TABLE_FAN_PRJ_SUB_ISOL_T_RECORD
        _MAIN_SUB_PRJ_SUB_VIVLATION_T = New TABLE_FAN_PRJ_SUB_VIVLATION_T_RECORD
        SearchData = Nothing
        SelectedModelIndex = 0

        If _FAN_PRJ_DESIGN_DEFAULT_T_REC IsNot Nothing And _FAN_INFO_REC.Length > 0 Then
            For Each DEF_REC As _FAN_PRJ_DESIGN_DEFAULT_T_RECORD In _FAN_PRJ_DESIGN_DEFAULT_T_REC
                If DEF_REC.SEQ_NO <> _FAN_INFO_REC(INFO_NO).FAN_PRJ_DESIGN_DEFAULT_NO Then Continue For
                For Each FI As FieldInfo In GetType(_FAN_PRJ_DESIGN_DEFAULT_T_RECORD).GetFields()
                    If REC.GetType().GetField(FI.Name) IsNot Nothing Then REC.GetType().GetField(FI.Name).SetValue(REC, FI.GetValue(DEF_REC))
                Next
                Exit For
            Next
        End If
        _MAIN_FORM_TABLE_T_REC = CType(REC, _MAIN_FORM_TABLE_T_RECORD)
        With _MAIN_FORM_TABLE_T_REC
            .PRJ_NO = ""
            .PRJ_OWNER = ""
            .PRJ_CUSTOMER = ""
            .PRJ_PROJECT_NAME = ""
            .PRJ_EQUIP_NO = ""
            .PRJ_QTY_OPERRATE = "1"
            .PRJ_QTY_STANBY = "0"
            .PRJ_DATE = Format(Now, "yyyy-MM-dd")
            .FAN_TYPE = FAN_TYPE.Text
            .FAN_TYPE_DETAIL = FAN_TYPE_DETAIL.Text
            .FAN_MOTOR_DESC = FAN_MOTOR_TEXT()
            If .POWER_FACTOR <= 0 Then .POWER_FACTOR = DEFAULT_POWER_CORRECTION
            If _FAN_INFO_REC.Length > 0 Then
                .FAN_DIRECTION = _FAN_INFO_REC(INFO_NO).TOCHUL
                .FAN_MOTOR_DIR = MOTOR_DIR_INDEX(_FAN_INFO_REC(INFO_NO).MOTOR)
            End If
        End With
        DISP_DATA()
        SAVE_DATA(False)
    End Sub

    ''' <summary>
    ''' Record to screen: each control takes the record field of its name. A check box shows a
    ''' nonzero field as checked; a fixed-list combo of an Integer field shows it as the item index.
    ''' </summary>
    Public Sub DISP_DATA()
        Dim REC As ValueType = _MAIN_FORM_TABLE_T_REC
        Dim CB As ComboBox
        Dim V As Object
        SCREEN_LOADING = True
        For Each FI As FieldInfo In REC.GetType().GetFields()
            Dim CTL() As Control = Me.Controls.Find(FI.Name, True)
            If CTL.Length = 0 Then Continue For
            V = FI.GetValue(REC)
            If TypeOf CTL(0) Is CheckBox Then
                CType(CTL(0), CheckBox).Checked = (Val(V) <> 0)
            ElseIf TypeOf CTL(0) Is ComboBox AndAlso CType(CTL(0), ComboBox).DropDownStyle = ComboBoxStyle.DropDownList AndAlso FI.FieldType Is GetType(Integer) Then
                CB = CTL(0)
                CB.SelectedIndex = If(V < CB.Items.Count, V, -1)
            Else
                CTL(0).Text = If(V Is Nothing, "", CStr(V))
            End If
        Next
        FAN_MOTOR_CHECK(_MAIN_FORM_TABLE_T_REC.FAN_MOTOR_DESC)
        RESULT_LIST()
        SCREEN_LOADING = False
    End Sub

    ''' <summary>
    ''' Screen to record, the reverse of DISP_DATA, then the fields derived from them: flow in
    ''' m³/min, pressure in mmAq, the fan info row, motor HP, total weight and the standard drawing.
    ''' It leaves SearchData and SelectedModelIndex alone. MSG_VIEW is the callers' flag; both pass
    ''' False and it changes nothing here.
    ''' </summary>
    Public Sub SAVE_DATA(ByVal MSG_VIEW As Boolean)
        Dim REC As ValueType = _MAIN_FORM_TABLE_T_REC
        For Each FI As FieldInfo In REC.GetType().GetFields()
            Dim CTL() As Control = Me.Controls.Find(FI.Name, True)
            If CTL.Length = 0 Then Continue For
            If TypeOf CTL(0) Is CheckBox Then
                FI.SetValue(REC, If(CType(CTL(0), CheckBox).Checked, 1, 0))
            ElseIf TypeOf CTL(0) Is ComboBox AndAlso CType(CTL(0), ComboBox).DropDownStyle = ComboBoxStyle.DropDownList AndAlso FI.FieldType Is GetType(Integer) Then
                FI.SetValue(REC, CType(CTL(0), ComboBox).SelectedIndex)
            ElseIf FI.FieldType Is GetType(String) Then
                FI.SetValue(REC, CTL(0).Text)
            Else
                FI.SetValue(REC, Convert.ChangeType(Val(CTL(0).Text), FI.FieldType))
            End If
        Next
        _MAIN_FORM_TABLE_T_REC = CType(REC, _MAIN_FORM_TABLE_T_RECORD)

        With _MAIN_FORM_TABLE_T_REC
            .FAN_MOTOR = Array.FindIndex(FAN_MOTOR, Function(RB) RB.Checked)
            .FAN_MOTOR_DESC = FAN_MOTOR_TEXT()
            .FAN_INFO_NO = GET_FAN_INFO_NO()
            If _FAN_INFO_REC.Length > 0 Then
                .FAN_DEFINE_NO = _FAN_INFO_REC(.FAN_INFO_NO).FAN_DEFINE_NO
                .FANINITIAL = _FAN_INFO_REC(.FAN_INFO_NO).FanInitial
                .CONST_IMPPELLER_TYPE = _FAN_INFO_REC(.FAN_INFO_NO).FAN_IMPELLER_TYPE
            End If
            .DESIGN_OPER_AIR_CMM = UNIT_CHANGE(.DESIGN_OPER_AIR_CMM_UNIT, "CMM", .DESIGN_OPER_AIR_CMM_INPUT, .DESIGN_OPER_TEMP, , , True)
            .DESIGN_OPER_AIR_PRESS_SUM = .DESIGN_OPER_AIR_PRESS_INPUT + .DESIGN_OPER_AIR_PRESS_IN_INPUT
            .DESIGN_OPER_AIR_PRESS_MMAQ = UNIT_CHANGE(.DESIGN_OPER_AIR_PRESS_UNIT, "MMAQ", .DESIGN_OPER_AIR_PRESS_SUM, , , , True)
            .MOTOR_HP = If(.MOTOR_KW > 0, HP_KW_CONVERT(.MOTOR_KW, True), 0)
            .LOADING_WEIGHT_TOTAL = .LOADING_WEIGHT_FAN + .LOADING_WEIGHT_DRIVER + .LOADING_WEIGHT_ETC
            .PRJ_REMARK_SEPERATE = {.PRJ_REMARK, ""}
            If SearchData IsNot Nothing AndAlso SelectedModelIndex <= SearchData.GetUpperBound(0) Then
                .WING_CNT = SearchData(SelectedModelIndex).FAN_DEFINE_REC.WING_CNT
                .STD_DWG_NAME = STD_DWG_NAME_MAKE(SearchData(SelectedModelIndex).FAN_SIZE, .MOTOR_KW)
                .STD_DWG_FOLDER = App_Path_STD_DWG & "\" & Mid(.STD_DWG_NAME, 1, 4) & "\" & Mid(.STD_DWG_NAME, 5, 4)
                .STD_DWG_FULL_NAME = .STD_DWG_FOLDER & "\" & .STD_DWG_NAME & ".DWG"
                .STD_DWG_EXIST = EXIST_DWG_NAME(.STD_DWG_NAME)
            End If
            MOTOR_HP.Text = .MOTOR_HP
            LOADING_WEIGHT_TOTAL.Text = .LOADING_WEIGHT_TOTAL
            CONST_IMPPELLER_TYPE.Text = .CONST_IMPPELLER_TYPE
            STD_DWG_NAME.Text = .STD_DWG_NAME
        End With
    End Sub

    ''' <summary>
    ''' The standard drawing name (model, size, bearing, motor base, fan and motor direction) of the
    ''' fan on screen at the given size and motor kW. The direction parts are left out when the fan
    ''' has no outlet or motor direction, or is a 분리형 assembly.
    ''' </summary>
    Private Function STD_DWG_NAME_MAKE(ByVal FAN_SIZE As Double, ByVal KW As Double) As String
        Dim DIR_FAN As String = ""
        Dim DIR_MOTOR As String = ""
        Dim BASE As String = "0000"
        If _FAN_INFO_REC.Length = 0 Then Return ""
        With _FAN_INFO_REC(_MAIN_FORM_TABLE_T_REC.FAN_INFO_NO)
            If .TOCHUL <> "" Then DIR_FAN = _MAIN_FORM_TABLE_T_REC.FAN_DIRECTION
            If .MOTOR <> "" And .FanAsmName <> "분리형" And _MAIN_FORM_TABLE_T_REC.FAN_MOTOR_DIR >= 0 Then
                DIR_MOTOR = [Enum].GetName(GetType(DIR_MOTOR_), _MAIN_FORM_TABLE_T_REC.FAN_MOTOR_DIR)
            End If
            ' The first motor base whose 4P (or 6P) rating covers the motor; none is external.
            For Each ROW As _AHU_DEF_COMBO_LIST_T_RECORD In _AHU_DEF_COMBO_LIST_REC
                If ROW.TABLE_NAME <> "모터베이스" Or ROW.C_NAME = "" Then Continue For
                If KW <= Val(ROW.VALUE(If(_MAIN_FORM_TABLE_T_REC.MOTOR_POLE = 6, 2, 1))) Then
                    BASE = ROW.C_NAME
                    Exit For
                End If
            Next
            Return GET_STD_DWG_NAME(.FanInitial, FAN_SIZE, .Fan_DType, BASE, DIR_FAN, DIR_MOTOR)
        End With
    End Function

    ''' <summary>
    ''' The DIR_MOTOR_ index of a motor direction given as a letter (W..Z) or as its number.
    ''' </summary>
    Private Function MOTOR_DIR_INDEX(ByVal DIR As String) As Integer
        If IsNumeric(DIR) Then Return CInt(Val(DIR))
        Return Array.IndexOf([Enum].GetNames(GetType(DIR_MOTOR_)), UCase("" & DIR))
    End Function
#End Region

#Region "Fan selection search"
    ''' <summary>
    ''' Searches the models of the fan type on screen (only FIX_SIZE when given) for the design duty
    ''' of the record and fills SearchData with every model that meets it within MAX_SEARCH_RPM.
    ''' Returns the number found.
    ''' </summary>
    Public Function FAN_SEARCH(Optional ByVal FIX_SIZE As Double = 0) As Integer
        On Error GoTo ERR_SEARCH
        Dim SQL As String
        Dim CMD As OleDbCommand
        Dim RDR As OleDbDataReader
        Dim REC As FAN_DEFINE_T_REC
        Dim RECS As New List(Of FAN_DEFINE_T_REC)
        Dim LWA() As Double
        Dim MOTOR_BKW As Double

        SearchData = Nothing
        SelectedModelIndex = 0
        SQL = "SELECT * FROM " & TABLE_FAN_DATA_DEFINE_T & " WHERE FAN_TYPE_NO = ? AND FAN_USE = 1"
        If FIX_SIZE > 0 Then SQL = SQL & " AND FAN_SIZE = ?"
        CMD = New OleDbCommand(SQL & " ORDER BY FAN_SIZE, FAN_ANGLE", SQL_CON())
        CMD.Parameters.AddWithValue("@FAN_TYPE_NO", _MAIN_FORM_TABLE_T_REC.FAN_DEFINE_NO)
        If FIX_SIZE > 0 Then CMD.Parameters.AddWithValue("@FAN_SIZE", FIX_SIZE)
        RDR = CMD.ExecuteReader
        Do While RDR.Read
            REC = New FAN_DEFINE_T_REC
            READ_FAN_DEFINE_REC(RDR, REC)
            RECS.Add(REC)
        Loop
        RDR.Close()

        For Each REC In RECS
            AMCA_성능_M = AMCA_MASTER_READ(REC.AMCA_NO_PERFOMANCE)
            AMCA_소음_M = AMCA_MASTER_READ(REC.AMCA_NO_SOUND)
            GetBaseSPLINE(REC.FAN_TYPE_NO, REC.FAN_SIZE, REC.FAN_ANGLE, REC.OUT_LET_X, REC.OUT_LET_Y, False, True)
            If SplineData Is Nothing Then Continue For
            If AMCA_성능_M.AMCA_NO = "" And REC.SEARCHRPM <= 0 Then Continue For
            If RPM_SEARCH(REC) = False Then Continue For
            ' Curve and operating point at the speed found.
            SearchSPLINE(TempData.LAST_RPM, REC.SEARCHRPM, REC.OUT_LET_X, REC.OUT_LET_Y, REC.WING_DIA, False)

            ReDim LWA(9)
            If AMCA_소음_M.AMCA_NO <> "" Then
                If GET_AMCA_SOUND(TempData.LAST_RPM, REC.WING_DIA, LWA) = False Or LWA Is Nothing Then ReDim LWA(9)
                TempData.소음 = LWA(8)
            End If

            ADD_SearchData()
            With SearchData(SearchData.GetUpperBound(0))
                .FAN_DEFINE_REC = REC
                .FAN_TYPE_NO = REC.FAN_TYPE_NO
                .FAN_SIZE = REC.FAN_SIZE
                .FAN_ANGLE = REC.FAN_ANGLE
                .MODEL_NAME = REC.MODEL_NAME
                .풍량 = TempData.풍량
                .정압 = TempData.정압
                .동압 = CalcDynamicPress(.풍량, REC.OUT_LET_X, REC.OUT_LET_Y)
                .전압 = .정압 + .동압
                .축동력 = TempData.축동력
                .정압효율 = .풍량 * .정압 / 6120 / .축동력 * 100
                .전압효율 = .풍량 * .전압 / 6120 / .축동력 * 100
                .회전수 = Math.Round(TempData.LAST_RPM)
                .소음 = TempData.소음
                .LWA = LWA
                ' CalcDynamicPress is (V / 4.0414)², so this is the outlet velocity in m/s.
                .출구유속 = Math.Sqrt(.동압) * 4.0414
                MOTOR_BKW = .축동력 * _MAIN_FORM_TABLE_T_REC.POWER_FACTOR / 100
                .모터KW = HP_KW_CONVERT(MOTOR_BKW, False)
                .모터HP = HP_KW_CONVERT(MOTOR_BKW, True)
                .MAX_RPM = REC.CLASS_2_RPM
                .MAX_BKW = REC.MAX_POWER
                .X = REC.OUT_LET_X
                .Y = REC.OUT_LET_Y
                .방진갯수 = REC.ISOL_CNT
                .AMCA_성능 = REC.AMCA_NO_PERFOMANCE
                .AMCA_소음 = REC.AMCA_NO_SOUND
                .VSplineData = Graph_Calulation.VSplineData
                .STD_DWG_NAME = STD_DWG_NAME_MAKE(REC.FAN_SIZE, .모터KW)
            End With
        Next
ERR_SEARCH:
        If Err.Number <> 0 Then
            MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", "FAN_SEARCH")
        End If
        RESULT_LIST()
        If SearchData Is Nothing Then Return 0
        Return SearchData.Length
    End Function

    ''' <summary>
    ''' Finds the speed at which the model's curve meets the design pressure at the design flow
    ''' (SearchSPLINE's 0.5 mmAq) and leaves it in TempData.LAST_RPM. A catalogue curve starts from
    ''' the crossing of the fan law parabola P = A·Q² through the duty; then the speed is halved in
    ''' on SearchSPLINE's flags up to MAX_SEARCH_RPM.
    ''' </summary>
    Private Function RPM_SEARCH(ByVal REC As FAN_DEFINE_T_REC) As Boolean
        Dim LO As Double = 0
        Dim HI As Double = MAX_SEARCH_RPM
        Dim RPM As Double = MAX_SEARCH_RPM / 2
        Dim A As Double
        Dim MATCH_PT(1) As Double
        Dim N As Integer = SplineData.GetUpperBound(0)

        TempData.풍량지정 = _MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_CMM
        TempData.정압지정 = _MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_PRESS_MMAQ
        ReDim TempData.풍량구간(1)
        TempData.LAST_DIF = 9999
        TempData.LAST_RPM = 0
        TempData.LIMIT_풍량 = Nothing
        If TempData.풍량지정 <= 0 Or TempData.정압지정 <= 0 Then Return False

        If AMCA_성능_M.AMCA_NO = "" Then
            A = TempData.정압지정 / TempData.풍량지정 ^ 2
            ' GET_CURVE_POINT finds a crossing only inside the curve's range.
            If SplineData(0).정압 / SplineData(0).풍량 ^ 2 > A And SplineData(N).정압 / SplineData(N).풍량 ^ 2 < A Then
                GET_CURVE_POINT(SplineData, A, MATCH_PT)
                RPM = REC.SEARCHRPM * TempData.풍량지정 / MATCH_PT(0)
            End If
        End If
        For I As Integer = 1 To 60
            If RPM > 0 And RPM <= MAX_SEARCH_RPM Then
                If SearchSPLINE(RPM, REC.SEARCHRPM, REC.OUT_LET_X, REC.OUT_LET_Y, REC.WING_DIA) Then Return True
                If TempData._SEARCH_CMM = _SEARCH_GUBUN.풍량_우측 Or (TempData._SEARCH_CMM = _SEARCH_GUBUN.풍량_포함 And TempData._SEARCH_MMAQ = _SEARCH_GUBUN.MMAQ_상부) Then
                    LO = RPM
                Else
                    HI = RPM
                End If
            End If
            RPM = (LO + HI) / 2
        Next
        Return False
    End Function

    ''' <summary>
    ''' The model needing the least shaft power, which at one duty is the most efficient; the
    ''' smaller size on a tie.
    ''' </summary>
    Private Function BEST_MODEL_INDEX() As Integer
        Dim BEST As Integer = 0
        For I As Integer = 1 To SearchData.GetUpperBound(0)
            If SearchData(I).축동력 < SearchData(BEST).축동력 Then BEST = I
        Next
        Return BEST
    End Function

    ''' <summary>
    ''' Lists SearchData in the result grid, pressures in the design unit.
    ''' </summary>
    Private Sub RESULT_LIST()
        Dim UNIT As String = _MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_PRESS_UNIT
        Dim OLD_LOADING As Boolean = SCREEN_LOADING
        SCREEN_LOADING = True
        DGV_RESULT.Rows.Clear()
        If DGV_RESULT.ColumnCount = 0 Then
            For Each H As String In {"MODEL", "RPM", "풍량(㎥/min)", "정압", "전압", "축동력(kW)", "정압효율(%)", "전압효율(%)", "모터(kW)", "소음(dB)", "출구유속(m/s)", "표준도면"}
                DGV_RESULT.Columns.Add(H, H)
            Next
        End If
        If SearchData IsNot Nothing Then
            For Each S As 검색정보 In SearchData
                DGV_RESULT.Rows.Add(S.MODEL_NAME, S.회전수, Math.Round(S.풍량, 2), UNIT_CHANGE("MMAQ", UNIT, S.정압), UNIT_CHANGE("MMAQ", UNIT, S.전압),
                                    Math.Round(S.축동력, 2), Math.Round(S.정압효율, 1), Math.Round(S.전압효율, 1), S.모터KW, Math.Round(S.소음, 1),
                                    Math.Round(S.출구유속, 2), S.STD_DWG_NAME)
            Next
        End If
        RESULT_ROW_SELECT()
        SCREEN_LOADING = OLD_LOADING
    End Sub

    Private Sub RESULT_ROW_SELECT()
        DGV_RESULT.ClearSelection()
        If SelectedModelIndex < DGV_RESULT.RowCount Then DGV_RESULT.Rows(SelectedModelIndex).Selected = True
    End Sub

    ''' <summary>
    ''' Makes SearchData(IDX) the selected model: the AMCA masters follow it (the curve form and
    ''' GetBaseSPLINE choose their branch by them) and the model's construction data, motor and
    ''' weights go to the screen and record. MOTOR_FIX keeps the motor kW on screen.
    ''' </summary>
    Public Sub MODEL_SELECT(ByVal IDX As Integer, Optional ByVal MOTOR_FIX As Boolean = False)
        SelectedModelIndex = IDX
        With SearchData(IDX)
            AMCA_성능_M = AMCA_MASTER_READ(.AMCA_성능)
            AMCA_소음_M = AMCA_MASTER_READ(.AMCA_소음)
            CONST_FAN_MODEL_NAME.Text = .MODEL_NAME
            CONST_IMPPELLER_DIA.Text = .FAN_DEFINE_REC.WING_DIA
            CONST_IMPPELLER_TIP_SPEED.Text = Math.Round(Math.PI * .FAN_DEFINE_REC.WING_DIA / 1000 * .회전수 / 60, 2)
            CONST_SIZE_INLET.Text = .FAN_DEFINE_REC.IN_LET_DIA
            CONST_SIZE_OUTLET.Text = .FAN_DEFINE_REC.OUT_LET_X & " x " & .FAN_DEFINE_REC.OUT_LET_Y
            If MOTOR_FIX = False Then MOTOR_KW.Text = .모터KW
            LOADING_WEIGHT_FAN.Text = .FAN_DEFINE_REC.FAN_KG
            LOADING_WEIGHT_DRIVER.Text = GET_MOTORKW(Val(MOTOR_KW.Text), Val(MOTOR_POLE.Text), Val(MOTOR_FREQUENCY.Text), MOTOR_MANUFACTURE.Text)
        End With
        RESULT_ROW_SELECT()
        SAVE_DATA(False)
    End Sub

    Private Sub DGV_RESULT_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV_RESULT.CellClick
        If SCREEN_LOADING Or e.RowIndex < 0 Or SearchData Is Nothing Then Exit Sub
        MODEL_SELECT(e.RowIndex)
    End Sub

    Private Sub BT_SEARCH_Click(sender As Object, e As EventArgs) Handles BT_SEARCH.Click
        SAVE_DATA(True)
        If FAN_SEARCH() = 0 Then
            MY_MSG_BOX("설계조건에 맞는 송풍기가 없습니다.")
            Exit Sub
        End If
        MODEL_SELECT(BEST_MODEL_INDEX())
    End Sub

    ''' <summary>
    ''' The automatic selection for quotation line IDX of _ESTIMATE_AUTO_SEARCH_REC. The estimate
    ''' screen has cleared the screen and put the line's motor on it. KEY_DATA returns "검색완료"
    ''' when a model was chosen, else the reason. The line gets the model's size, initial, motor and
    ''' standard drawing back. SELECT_VIEW is the caller's flag (it passes False) and changes nothing.
    ''' </summary>
    Public Sub _ESTIMATE_AUTO_SEARCH(ByVal IDX As Integer, ByRef KEY_DATA As String, ByVal SELECT_VIEW As Boolean)
        On Error GoTo ERR_AUTO
        M_FRM_AUTO_SEARCH = True
        KEY_DATA = "검색실패"
        With _ESTIMATE_AUTO_SEARCH_REC(IDX)
            If .FAN_TYPE <> "" Then FAN_TYPE.Text = .FAN_TYPE
            If .FAN_TYPE_DETAIL <> "" Then FAN_TYPE_DETAIL.Text = .FAN_TYPE_DETAIL
            If .FAN_MOTOR <> "" Then FAN_MOTOR_CHECK(.FAN_MOTOR)
            If .FAN_DIRECTION <> "" Then FAN_DIRECTION.Text = .FAN_DIRECTION
            If .FAN_MOTOR_DIR <> "" Then FAN_MOTOR_DIR.SelectedIndex = MOTOR_DIR_INDEX(.FAN_MOTOR_DIR)
            If .MOTOR_PHASE <> "" Then MOTOR_PHASE.Text = Val(.MOTOR_PHASE)
            DESIGN_OPER_AIR_CMM_INPUT.Text = Val(.INPUT_CMH(0))
            DESIGN_OPER_AIR_CMM_UNIT.Text = UNIT_CODE(.UNIT_CMM)
            DESIGN_OPER_AIR_PRESS_INPUT.Text = Val(.INPUT_MMAQ(0))
            DESIGN_OPER_AIR_PRESS_IN_INPUT.Text = 0
            DESIGN_OPER_AIR_PRESS_UNIT.Text = UNIT_CODE(.UNIT_MMAQ)
            SAVE_DATA(False)
            If FAN_SEARCH(Val(.FAN_SIZE)) > 0 Then
                MODEL_SELECT(BEST_MODEL_INDEX(), .MOTOR_KW <> "")
                .FAN_SIZE = CStr(SearchData(SelectedModelIndex).FAN_SIZE)
                .FANINITIAL = _MAIN_FORM_TABLE_T_REC.FANINITIAL
                .FAN_TYPE = _MAIN_FORM_TABLE_T_REC.FAN_TYPE
                .FAN_TYPE_DETAIL = _MAIN_FORM_TABLE_T_REC.FAN_TYPE_DETAIL
                .FAN_MOTOR = _MAIN_FORM_TABLE_T_REC.FAN_MOTOR_DESC
                .FAN_DIRECTION = _MAIN_FORM_TABLE_T_REC.FAN_DIRECTION
                If .FAN_MOTOR_DIR = "" And _MAIN_FORM_TABLE_T_REC.FAN_MOTOR_DIR >= 0 Then .FAN_MOTOR_DIR = [Enum].GetName(GetType(DIR_MOTOR_), _MAIN_FORM_TABLE_T_REC.FAN_MOTOR_DIR)
                If .MOTOR_KW = "" Then .MOTOR_KW = CStr(_MAIN_FORM_TABLE_T_REC.MOTOR_KW)
                .STD_DWG_NAME = _MAIN_FORM_TABLE_T_REC.STD_DWG_NAME
                .STD_DWG_NAME_EXIST = If(_MAIN_FORM_TABLE_T_REC.STD_DWG_EXIST, 1, 0)
                KEY_DATA = SEARCH_OK
            End If
            .RESULT = KEY_DATA
        End With
ERR_AUTO:
        If Err.Number <> 0 Then KEY_DATA = "검색오류:" & Err.Description
        M_FRM_AUTO_SEARCH = False
    End Sub

    ''' <summary>
    ''' The unit code (UNIT_DISP column 0) of a unit display text, or the text itself.
    ''' </summary>
    Private Function UNIT_CODE(ByVal DISP As String) As String
        If UNIT_DISP IsNot Nothing Then
            For I As Integer = 0 To UNIT_DISP.GetUpperBound(0)
                If UNIT_DISP(I, 1) = DISP Then Return UNIT_DISP(I, 0)
            Next
        End If
        Return DISP
    End Function
#End Region

#Region "Project jobs"
    Private Sub BT_NEW_Click(sender As Object, e As EventArgs) Handles BT_NEW.Click
        CLEA_SCREEN()
    End Sub

    Private Sub BT_OPEN_Click(sender As Object, e As EventArgs) Handles BT_OPEN.Click
        Dim FRM As New frm_MainProject
        FRM.ShowDialog()
        If FRM.PROJECT_OPEN Then PROJECT_OPEN(FRM.PRJ_NO_OPEN)
    End Sub

    ''' <summary>
    ''' Loads a saved design on the screen with its search result; the saved model stays selected.
    ''' </summary>
    Public Sub PROJECT_OPEN(ByVal PRJ_NO As String)
        CLEA_SCREEN()
        OPEN_DESIGN_DB(PRJ_NO)
        DISP_DATA()
        If SearchData IsNot Nothing AndAlso SelectedModelIndex <= SearchData.GetUpperBound(0) Then
            AMCA_성능_M = AMCA_MASTER_READ(SearchData(SelectedModelIndex).AMCA_성능)
            AMCA_소음_M = AMCA_MASTER_READ(SearchData(SelectedModelIndex).AMCA_소음)
        End If
        SAVE_DATA(False)
    End Sub

    ''' <summary>
    ''' Opens a project for the drawing manager and the workstation, with the fan and motor
    ''' directions given there when not empty. Nothing is saved.
    ''' </summary>
    Public Sub AUTO_PROJECT_OPEN(ByVal PRJ_NO As String, ByVal DIR_FAN As String, ByVal DIR_MOTOR As String)
        If PRJ_NO = "" Then Exit Sub
        PROJECT_OPEN(PRJ_NO)
        If DIR_FAN <> "" Then FAN_DIRECTION.Text = DIR_FAN
        If DIR_MOTOR <> "" Then FAN_MOTOR_DIR.SelectedIndex = MOTOR_DIR_INDEX(DIR_MOTOR)
        SAVE_DATA(False)
        Me.Activate()
    End Sub

    Private Sub BT_SAVE_Click(sender As Object, e As EventArgs) Handles BT_SAVE.Click
        If SearchData Is Nothing Then
            MY_MSG_BOX("송풍기 검색후 저장하세요.")
            Exit Sub
        End If
        SAVE_DATA(True)
        SAVE_DESIGN_DB(False)
        PRJ_NO.Text = _MAIN_FORM_TABLE_T_REC.PRJ_NO
    End Sub

    Private Sub BT_DELETE_Click(sender As Object, e As EventArgs) Handles BT_DELETE.Click
        If _MAIN_FORM_TABLE_T_REC.PRJ_NO = "" Then Exit Sub
        If MsgBox("현재 프로젝트를 삭제하시겠습니까?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        PROJECT_DELETE()
    End Sub

    ''' <summary>
    ''' Deletes the project on screen (its design and search rows) and clears the screen.
    ''' </summary>
    Public Sub PROJECT_DELETE()
        DELETE_DESIGN_DB(_MAIN_FORM_TABLE_T_REC.PRJ_NO)
        USER_LOGIN_HST("프로젝트 DELETE", "PRJ_NO:" & _MAIN_FORM_TABLE_T_REC.PRJ_NO)
        CLEA_SCREEN()
    End Sub
#End Region

#Region "Outputs"
    Private Sub BT_CURVE_Click(sender As Object, e As EventArgs) Handles BT_CURVE.Click
        If SearchData Is Nothing Then Exit Sub
        SAVE_DATA(True)
        Dim FRM As New frm_Fan_Perfomance_Curve
        FRM.ShowDialog()
    End Sub

    Private Sub BT_ANTI_VIB_Click(sender As Object, e As EventArgs) Handles BT_ANTI_VIB.Click
        If SearchData Is Nothing Then Exit Sub
        SAVE_DATA(True)
        Dim FRM As New frm_MA_방진계산서
        FRM.ShowDialog()
        SAVE_DATA(True)
    End Sub

    Private Sub BT_DIR_SELECT_Click(sender As Object, e As EventArgs) Handles BT_DIR_SELECT.Click
        Dim FRM As New frm_Fan_Dir_Select
        FRM.FAN_Direct_No = Math.Max(Array.IndexOf(ALPHABET, FAN_DIRECTION.Text), 0)
        If FRM.ShowDialog() = DialogResult.OK And FRM.FAN_Direct_No > 0 Then
            FAN_DIRECTION.Text = ALPHABET(FRM.FAN_Direct_No)
            SAVE_DATA(True)
        End If
    End Sub

    Private Sub BT_STD_DWG_Click(sender As Object, e As EventArgs) Handles BT_STD_DWG.Click
        If SearchData Is Nothing Then Exit Sub
        SAVE_DATA(True)
        If _MAIN_FORM_TABLE_T_REC.STD_DWG_EXIST = False Then
            MY_MSG_BOX("표준도면이 없습니다: " & _MAIN_FORM_TABLE_T_REC.STD_DWG_NAME)
            Exit Sub
        End If
        MY_MSG_BOX(MAKE_STD_DWG_DIRECT())
    End Sub

    Private Sub LOADING_WEIGHT_TextChanged(sender As Object, e As EventArgs) Handles LOADING_WEIGHT_FAN.TextChanged, LOADING_WEIGHT_DRIVER.TextChanged, LOADING_WEIGHT_ETC.TextChanged
        LOADING_WEIGHT_TOTAL.Text = Val(LOADING_WEIGHT_FAN.Text) + Val(LOADING_WEIGHT_DRIVER.Text) + Val(LOADING_WEIGHT_ETC.Text)
    End Sub
#End Region

#Region "Workstation"
    Private Sub AUTO_TIMER_Tick(sender As Object, e As EventArgs) Handles AUTO_TIMER.Tick
        AUTO_TIMER.Stop()
        AUTO_WORK()
        AUTO_TIMER.Start()
    End Sub

    ''' <summary>
    ''' Works off the requests of 도면자동생성관리 (AUTO_SHEET = 1 or AUTO_DWG = 1): opens each project,
    ''' writes the data sheet through the curve form (which marks AUTO_SHEET) and the standard
    ''' drawing into the request's folder, marking AUTO_DWG 2 when made, else 3.
    ''' </summary>
    Public Sub AUTO_WORK()
        On Error GoTo ERR_WORK
        Dim SQL As String
        Dim CMD As OleDbCommand
        Dim RDR As OleDbDataReader
        Dim REC As _ESTIMATE_AUTO_SEARCH_RECORD
        Dim LST As New List(Of _ESTIMATE_AUTO_SEARCH_RECORD)
        Dim FOLDER As String
        Dim RESULT As String

        SQL = "SELECT * FROM " & TABLE_SALE_ESTIMATE_AUTO_T & " WHERE AUTO_SHEET = 1 OR AUTO_DWG = 1"
        CMD = New OleDbCommand(SQL, PJ_Cconnection())
        RDR = CMD.ExecuteReader
        Do While RDR.Read
            REC = New _ESTIMATE_AUTO_SEARCH_RECORD
            DATA_READ_DB(RDR, "PRJ_NO", REC.PRJ_NO)
            DATA_READ_DB(RDR, "EST_NO", REC.EST_NO)
            DATA_READ_DB(RDR, "EST_REV_NO", REC.EST_REV_NO)
            DATA_READ_DB(RDR, "LINE_NO", REC.LINE_NO)
            DATA_READ_DB(RDR, "FAN_DIRECTION", REC.FAN_DIRECTION)
            DATA_READ_DB(RDR, "FAN_MOTOR_DIR", REC.FAN_MOTOR_DIR)
            DATA_READ_DB(RDR, "AUTO_SHEET", REC.AUTO_SHEET)
            DATA_READ_DB(RDR, "AUTO_DWG", REC.AUTO_DWG)
            LST.Add(REC)
        Loop
        RDR.Close()
        _ESTIMATE_AUTO_SEARCH_REC = LST.ToArray()

        For NOW_NO_SEARCH_REC = 0 To _ESTIMATE_AUTO_SEARCH_REC.GetUpperBound(0)
            With _ESTIMATE_AUTO_SEARCH_REC(NOW_NO_SEARCH_REC)
                AUTO_PROJECT_OPEN(.PRJ_NO, .FAN_DIRECTION, .FAN_MOTOR_DIR)
                FOLDER = App_Path_WORK_AUTO_DWG & "\" & .EST_NO & "-" & .EST_REV_NO
                FileIO.FileSystem.CreateDirectory(FOLDER)
                If .AUTO_SHEET = 1 Then
                    If SearchData Is Nothing Then
                        AUTO_RESULT_UPDATE("AUTO_SHEET", 3, .PRJ_NO)
                    Else
                        Dim FRM As New frm_Fan_Perfomance_Curve
                        FRM.ShowDialog()
                    End If
                End If
                If .AUTO_DWG = 1 Then
                    RESULT = ""
                    If SearchData IsNot Nothing AndAlso _MAIN_FORM_TABLE_T_REC.STD_DWG_EXIST Then
                        RESULT = MAKE_STD_DWG_DIRECT(FOLDER & "\" & .EST_NO & "_" & .LINE_NO & "_" & _MAIN_FORM_TABLE_T_REC.STD_DWG_NAME & ".DWG")
                    End If
                    AUTO_RESULT_UPDATE("AUTO_DWG", If(RESULT = DWG_OK, 2, 3), .PRJ_NO)
                End If
            End With
        Next
ERR_WORK:
        If Err.Number <> 0 Then
            MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", "AUTO_WORK")
        End If
    End Sub

    Private Sub AUTO_RESULT_UPDATE(ByVal FIELD As String, ByVal VALUE As Integer, ByVal PRJ_NO As String)
        Dim CMD As New OleDbCommand("UPDATE " & TABLE_SALE_ESTIMATE_AUTO_T & " SET U_DATE = ?, " & FIELD & " = ? WHERE PRJ_NO = ?", PJ_Cconnection())
        CMD.Parameters.AddWithValue("@U_DATE", Date.Now.ToString("yyyyMMdd"))
        CMD.Parameters.AddWithValue("@VALUE", VALUE)
        CMD.Parameters.AddWithValue("@PRJ_NO", If(PRJ_NO, ""))
        CMD.ExecuteNonQuery()
    End Sub
#End Region
End Class
