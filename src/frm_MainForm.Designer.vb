<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_MainForm
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_MainForm))
        Me.PN_TOP = New System.Windows.Forms.Panel()
        Me.PB_LOGO = New System.Windows.Forms.PictureBox()
        Me.TAB_MAIN = New System.Windows.Forms.TabControl()
        Me.BT_NEW = New System.Windows.Forms.Button()
        Me.BT_OPEN = New System.Windows.Forms.Button()
        Me.BT_SAVE = New System.Windows.Forms.Button()
        Me.BT_DELETE = New System.Windows.Forms.Button()
        Me.BT_SEARCH = New System.Windows.Forms.Button()
        Me.BT_CURVE = New System.Windows.Forms.Button()
        Me.BT_ANTI_VIB = New System.Windows.Forms.Button()
        Me.BT_DIR_SELECT = New System.Windows.Forms.Button()
        Me.BT_STD_DWG = New System.Windows.Forms.Button()
        Me.TP_PROJECT = New System.Windows.Forms.TabPage()
        Me.PRJ_NO = New System.Windows.Forms.TextBox()
        Me.LB_PRJ_NO = New System.Windows.Forms.Label()
        Me.PRJ_OWNER = New System.Windows.Forms.TextBox()
        Me.LB_PRJ_OWNER = New System.Windows.Forms.Label()
        Me.PRJ_CUSTOMER = New System.Windows.Forms.TextBox()
        Me.LB_PRJ_CUSTOMER = New System.Windows.Forms.Label()
        Me.PRJ_PROJECT_NAME = New System.Windows.Forms.TextBox()
        Me.LB_PRJ_PROJECT_NAME = New System.Windows.Forms.Label()
        Me.PRJ_EQUIP_NAME = New System.Windows.Forms.TextBox()
        Me.LB_PRJ_EQUIP_NAME = New System.Windows.Forms.Label()
        Me.PRJ_EQUIP_NO = New System.Windows.Forms.TextBox()
        Me.LB_PRJ_EQUIP_NO = New System.Windows.Forms.Label()
        Me.PRJ_SITE = New System.Windows.Forms.TextBox()
        Me.LB_PRJ_SITE = New System.Windows.Forms.Label()
        Me.PRJ_SERVICE_AREA = New System.Windows.Forms.TextBox()
        Me.LB_PRJ_SERVICE_AREA = New System.Windows.Forms.Label()
        Me.PRJ_QTY_OPERRATE = New System.Windows.Forms.TextBox()
        Me.LB_PRJ_QTY_OPERRATE = New System.Windows.Forms.Label()
        Me.PRJ_QTY_STANBY = New System.Windows.Forms.TextBox()
        Me.LB_PRJ_QTY_STANBY = New System.Windows.Forms.Label()
        Me.PRJ_DATE = New System.Windows.Forms.TextBox()
        Me.LB_PRJ_DATE = New System.Windows.Forms.Label()
        Me.PRJ_REFERENCE = New System.Windows.Forms.TextBox()
        Me.LB_PRJ_REFERENCE = New System.Windows.Forms.Label()
        Me.PRJ_PER_CREATION = New System.Windows.Forms.TextBox()
        Me.LB_PRJ_PER_CREATION = New System.Windows.Forms.Label()
        Me.PRJ_PER_CHECKED = New System.Windows.Forms.TextBox()
        Me.LB_PRJ_PER_CHECKED = New System.Windows.Forms.Label()
        Me.PRJ_PER_APPROVAL = New System.Windows.Forms.TextBox()
        Me.LB_PRJ_PER_APPROVAL = New System.Windows.Forms.Label()
        Me.PRJ_PER_CUSTOMER = New System.Windows.Forms.TextBox()
        Me.LB_PRJ_PER_CUSTOMER = New System.Windows.Forms.Label()
        Me.PRJ_PER_USER = New System.Windows.Forms.TextBox()
        Me.LB_PRJ_PER_USER = New System.Windows.Forms.Label()
        Me.APPROVAL_LINE_PRINT = New System.Windows.Forms.CheckBox()
        Me.PRJ_REMARK = New System.Windows.Forms.TextBox()
        Me.LB_PRJ_REMARK = New System.Windows.Forms.Label()
        Me.TP_DESIGN = New System.Windows.Forms.TabPage()
        Me.FAN_TYPE = New System.Windows.Forms.ComboBox()
        Me.LB_FAN_TYPE = New System.Windows.Forms.Label()
        Me.FAN_TYPE_DETAIL = New System.Windows.Forms.ComboBox()
        Me.LB_FAN_TYPE_DETAIL = New System.Windows.Forms.Label()
        Me.FAN_DIRECTION = New System.Windows.Forms.TextBox()
        Me.LB_FAN_DIRECTION = New System.Windows.Forms.Label()
        Me.FAN_MOTOR_DIR = New System.Windows.Forms.ComboBox()
        Me.LB_FAN_MOTOR_DIR = New System.Windows.Forms.Label()
        Me.DESIGN_OPER_PURPOSE = New System.Windows.Forms.ComboBox()
        Me.LB_DESIGN_OPER_PURPOSE = New System.Windows.Forms.Label()
        Me.DESIGN_OPER_INSTALL = New System.Windows.Forms.ComboBox()
        Me.LB_DESIGN_OPER_INSTALL = New System.Windows.Forms.Label()
        Me.DESIGN_OPER_TEMP = New System.Windows.Forms.TextBox()
        Me.LB_DESIGN_OPER_TEMP = New System.Windows.Forms.Label()
        Me.DESIGN_OPER_TEMP_OPERATION = New System.Windows.Forms.TextBox()
        Me.LB_DESIGN_OPER_TEMP_OPERATION = New System.Windows.Forms.Label()
        Me.DESIGN_OPER_REL_HUMIDYTY = New System.Windows.Forms.TextBox()
        Me.LB_DESIGN_OPER_REL_HUMIDYTY = New System.Windows.Forms.Label()
        Me.DESIGN_OPER_SPEC_WEIGHT = New System.Windows.Forms.TextBox()
        Me.LB_DESIGN_OPER_SPEC_WEIGHT = New System.Windows.Forms.Label()
        Me.DESIGN_OPER_AIR_CMM_INPUT = New System.Windows.Forms.TextBox()
        Me.LB_DESIGN_OPER_AIR_CMM_INPUT = New System.Windows.Forms.Label()
        Me.DESIGN_OPER_AIR_CMM_UNIT = New System.Windows.Forms.ComboBox()
        Me.LB_DESIGN_OPER_AIR_CMM_UNIT = New System.Windows.Forms.Label()
        Me.DESIGN_OPER_AIR_PRESS_INPUT = New System.Windows.Forms.TextBox()
        Me.LB_DESIGN_OPER_AIR_PRESS_INPUT = New System.Windows.Forms.Label()
        Me.DESIGN_OPER_AIR_PRESS_IN_INPUT = New System.Windows.Forms.TextBox()
        Me.LB_DESIGN_OPER_AIR_PRESS_IN_INPUT = New System.Windows.Forms.Label()
        Me.DESIGN_OPER_AIR_PRESS_UNIT = New System.Windows.Forms.ComboBox()
        Me.LB_DESIGN_OPER_AIR_PRESS_UNIT = New System.Windows.Forms.Label()
        Me.DESIGN_OPER_AIR_TOT_PRESS = New System.Windows.Forms.ComboBox()
        Me.LB_DESIGN_OPER_AIR_TOT_PRESS = New System.Windows.Forms.Label()
        Me.POWER_FACTOR = New System.Windows.Forms.TextBox()
        Me.LB_POWER_FACTOR = New System.Windows.Forms.Label()
        Me.STD_DWG_NAME = New System.Windows.Forms.TextBox()
        Me.LB_STD_DWG_NAME = New System.Windows.Forms.Label()
        Me.DESIGN_OPER_TEMP_AT_MAX = New System.Windows.Forms.CheckBox()
        Me.DESIGN_OPER_AIR_VANE = New System.Windows.Forms.CheckBox()
        Me.DESIGN_OPER_AIR_FLOW_RATE_IGNORE = New System.Windows.Forms.CheckBox()
        Me.TP_MOTOR = New System.Windows.Forms.TabPage()
        Me.MOTOR_KW = New System.Windows.Forms.ComboBox()
        Me.LB_MOTOR_KW = New System.Windows.Forms.Label()
        Me.MOTOR_HP = New System.Windows.Forms.TextBox()
        Me.LB_MOTOR_HP = New System.Windows.Forms.Label()
        Me.MOTOR_POLE = New System.Windows.Forms.ComboBox()
        Me.LB_MOTOR_POLE = New System.Windows.Forms.Label()
        Me.MOTOR_PHASE = New System.Windows.Forms.ComboBox()
        Me.LB_MOTOR_PHASE = New System.Windows.Forms.Label()
        Me.MOTOR_FREQUENCY = New System.Windows.Forms.ComboBox()
        Me.LB_MOTOR_FREQUENCY = New System.Windows.Forms.Label()
        Me.MOTOR_VOLT = New System.Windows.Forms.ComboBox()
        Me.LB_MOTOR_VOLT = New System.Windows.Forms.Label()
        Me.MOTOR_VOLT1 = New System.Windows.Forms.TextBox()
        Me.LB_MOTOR_VOLT1 = New System.Windows.Forms.Label()
        Me.MOTOR_LOCATION = New System.Windows.Forms.ComboBox()
        Me.LB_MOTOR_LOCATION = New System.Windows.Forms.Label()
        Me.MOTOR_ENCLOSURE_COOLING = New System.Windows.Forms.ComboBox()
        Me.LB_MOTOR_ENCLOSURE_COOLING = New System.Windows.Forms.Label()
        Me.MOTOR_PROTECTION_GRADE = New System.Windows.Forms.ComboBox()
        Me.LB_MOTOR_PROTECTION_GRADE = New System.Windows.Forms.Label()
        Me.MOTOR_SERVICE_FACTOR = New System.Windows.Forms.TextBox()
        Me.LB_MOTOR_SERVICE_FACTOR = New System.Windows.Forms.Label()
        Me.MOTOR_STARTING = New System.Windows.Forms.ComboBox()
        Me.LB_MOTOR_STARTING = New System.Windows.Forms.Label()
        Me.MOTOR_ROTOR_TYPE = New System.Windows.Forms.TextBox()
        Me.LB_MOTOR_ROTOR_TYPE = New System.Windows.Forms.Label()
        Me.MOTOR_AMBIENT_TEMP = New System.Windows.Forms.TextBox()
        Me.LB_MOTOR_AMBIENT_TEMP = New System.Windows.Forms.Label()
        Me.MOTOR_ALTITUDE = New System.Windows.Forms.TextBox()
        Me.LB_MOTOR_ALTITUDE = New System.Windows.Forms.Label()
        Me.MOTOR_AREA_CLASS = New System.Windows.Forms.TextBox()
        Me.LB_MOTOR_AREA_CLASS = New System.Windows.Forms.Label()
        Me.MOTOR_STARTING_CURRENT = New System.Windows.Forms.TextBox()
        Me.LB_MOTOR_STARTING_CURRENT = New System.Windows.Forms.Label()
        Me.MOTOR_MANUFACTURE = New System.Windows.Forms.ComboBox()
        Me.LB_MOTOR_MANUFACTURE = New System.Windows.Forms.Label()
        Me.MOTOR_PERMI_COLD = New System.Windows.Forms.TextBox()
        Me.LB_MOTOR_PERMI_COLD = New System.Windows.Forms.Label()
        Me.MOTOR_PERMI_HOT = New System.Windows.Forms.TextBox()
        Me.LB_MOTOR_PERMI_HOT = New System.Windows.Forms.Label()
        Me.MOTOR_PAINT = New System.Windows.Forms.TextBox()
        Me.LB_MOTOR_PAINT = New System.Windows.Forms.Label()
        Me.MOTOR_EFFICIENCY_GRADE = New System.Windows.Forms.ComboBox()
        Me.LB_MOTOR_EFFICIENCY_GRADE = New System.Windows.Forms.Label()
        Me.MOTOR_APPLICATION_STD = New System.Windows.Forms.TextBox()
        Me.LB_MOTOR_APPLICATION_STD = New System.Windows.Forms.Label()
        Me.POWER_FACTOR_CHECK = New System.Windows.Forms.CheckBox()
        Me.TP_CONST = New System.Windows.Forms.TabPage()
        Me.CONST_INLET_TYPE = New System.Windows.Forms.ComboBox()
        Me.LB_CONST_INLET_TYPE = New System.Windows.Forms.Label()
        Me.CONST_FAN_MODEL_NAME = New System.Windows.Forms.TextBox()
        Me.LB_CONST_FAN_MODEL_NAME = New System.Windows.Forms.Label()
        Me.CONST_IMPPELLER_TYPE = New System.Windows.Forms.TextBox()
        Me.LB_CONST_IMPPELLER_TYPE = New System.Windows.Forms.Label()
        Me.CONST_IMPPELLER_DIA = New System.Windows.Forms.TextBox()
        Me.LB_CONST_IMPPELLER_DIA = New System.Windows.Forms.Label()
        Me.CONST_IMPPELLER_TIP_SPEED = New System.Windows.Forms.TextBox()
        Me.LB_CONST_IMPPELLER_TIP_SPEED = New System.Windows.Forms.Label()
        Me.CONST_SIZE_INLET = New System.Windows.Forms.TextBox()
        Me.LB_CONST_SIZE_INLET = New System.Windows.Forms.Label()
        Me.CONST_SIZE_OUTLET = New System.Windows.Forms.TextBox()
        Me.LB_CONST_SIZE_OUTLET = New System.Windows.Forms.Label()
        Me.CONST_CASING_SPLIT = New System.Windows.Forms.ComboBox()
        Me.LB_CONST_CASING_SPLIT = New System.Windows.Forms.Label()
        Me.CONST_NO_OF_STAGE = New System.Windows.Forms.TextBox()
        Me.LB_CONST_NO_OF_STAGE = New System.Windows.Forms.Label()
        Me.CONST_BEARING_POWER_SIDE = New System.Windows.Forms.ComboBox()
        Me.LB_CONST_BEARING_POWER_SIDE = New System.Windows.Forms.Label()
        Me.CONST_BEARING_POWER_SIDE_UN = New System.Windows.Forms.ComboBox()
        Me.LB_CONST_BEARING_POWER_SIDE_UN = New System.Windows.Forms.Label()
        Me.CONST_COOLING_METHOD = New System.Windows.Forms.ComboBox()
        Me.LB_CONST_COOLING_METHOD = New System.Windows.Forms.Label()
        Me.CONST_COOLING_WATER_LPM = New System.Windows.Forms.TextBox()
        Me.LB_CONST_COOLING_WATER_LPM = New System.Windows.Forms.Label()
        Me.CONST_LUBRICANT_TYPE = New System.Windows.Forms.ComboBox()
        Me.LB_CONST_LUBRICANT_TYPE = New System.Windows.Forms.Label()
        Me.CONST_SHAFT_SEAL = New System.Windows.Forms.ComboBox()
        Me.LB_CONST_SHAFT_SEAL = New System.Windows.Forms.Label()
        Me.ACCESSORY_VIVRATION_TYPE = New System.Windows.Forms.ComboBox()
        Me.LB_ACCESSORY_VIVRATION_TYPE = New System.Windows.Forms.Label()
        Me.ACCESSORY_SILENCER = New System.Windows.Forms.ComboBox()
        Me.LB_ACCESSORY_SILENCER = New System.Windows.Forms.Label()
        Me.ACCESSORY_FILTER = New System.Windows.Forms.ComboBox()
        Me.LB_ACCESSORY_FILTER = New System.Windows.Forms.Label()
        Me.ACCESSORY_BIRD_SCREEN = New System.Windows.Forms.ComboBox()
        Me.LB_ACCESSORY_BIRD_SCREEN = New System.Windows.Forms.Label()
        Me.ACCESSORY_JOINT_POSITION = New System.Windows.Forms.ComboBox()
        Me.LB_ACCESSORY_JOINT_POSITION = New System.Windows.Forms.Label()
        Me.ACCESSORY_JOINT_TYPE = New System.Windows.Forms.ComboBox()
        Me.LB_ACCESSORY_JOINT_TYPE = New System.Windows.Forms.Label()
        Me.ACCESSORY_DAMPER_INLET_TYPE = New System.Windows.Forms.ComboBox()
        Me.LB_ACCESSORY_DAMPER_INLET_TYPE = New System.Windows.Forms.Label()
        Me.ACCESSORY_DAMPER_OUTLET_TYPE = New System.Windows.Forms.ComboBox()
        Me.LB_ACCESSORY_DAMPER_OUTLET_TYPE = New System.Windows.Forms.Label()
        Me.ACCESSORY_VIVRATION_YESNO = New System.Windows.Forms.CheckBox()
        Me.ACCESSORY_VIVRATION_BASE_YESNO = New System.Windows.Forms.CheckBox()
        Me.ACCESSORY_ACCESS_DOOR = New System.Windows.Forms.CheckBox()
        Me.ACCESSORY_DAMPER_INLET_YESNO = New System.Windows.Forms.CheckBox()
        Me.ACCESSORY_DAMPER_OUTLET_YESNO = New System.Windows.Forms.CheckBox()
        Me.ACCESSORY_DISCONNECTION_YESNO = New System.Windows.Forms.CheckBox()
        Me.ACCESSORY_LOCAL_OPERATING_YESNO = New System.Windows.Forms.CheckBox()
        Me.ACCESSORY_SET_ANCHOR_BOLTNUT_YESNO = New System.Windows.Forms.CheckBox()
        Me.ACCESSORY_LOUVER_YESNO = New System.Windows.Forms.CheckBox()
        Me.ACCESSORY_COUNTER_FLANGE_YESNO = New System.Windows.Forms.CheckBox()
        Me.ACCESSORY_FAN_CASING_DRAIN_YESNO = New System.Windows.Forms.CheckBox()
        Me.ACCESSORY_SPARE_PART_YESNO = New System.Windows.Forms.CheckBox()
        Me.ACCESSORY_BELTCOVER_YESNO = New System.Windows.Forms.CheckBox()
        Me.TP_MATERIAL = New System.Windows.Forms.TabPage()
        Me.MATERIAL_CASING = New System.Windows.Forms.ComboBox()
        Me.LB_MATERIAL_CASING = New System.Windows.Forms.Label()
        Me.MATERIAL_BOSS = New System.Windows.Forms.ComboBox()
        Me.LB_MATERIAL_BOSS = New System.Windows.Forms.Label()
        Me.MATERIAL_DAMPER = New System.Windows.Forms.ComboBox()
        Me.LB_MATERIAL_DAMPER = New System.Windows.Forms.Label()
        Me.MATERIAL_FANBASE = New System.Windows.Forms.ComboBox()
        Me.LB_MATERIAL_FANBASE = New System.Windows.Forms.Label()
        Me.MATERIAL_IMPELLER = New System.Windows.Forms.ComboBox()
        Me.LB_MATERIAL_IMPELLER = New System.Windows.Forms.Label()
        Me.MATERIAL_SHAFT = New System.Windows.Forms.ComboBox()
        Me.LB_MATERIAL_SHAFT = New System.Windows.Forms.Label()
        Me.MATERIAL_JOINT = New System.Windows.Forms.ComboBox()
        Me.LB_MATERIAL_JOINT = New System.Windows.Forms.Label()
        Me.MATERIAL_ISOLATOR_BASE = New System.Windows.Forms.ComboBox()
        Me.LB_MATERIAL_ISOLATOR_BASE = New System.Windows.Forms.Label()
        Me.LOADING_WEIGHT_FAN = New System.Windows.Forms.TextBox()
        Me.LB_LOADING_WEIGHT_FAN = New System.Windows.Forms.Label()
        Me.LOADING_WEIGHT_DRIVER = New System.Windows.Forms.TextBox()
        Me.LB_LOADING_WEIGHT_DRIVER = New System.Windows.Forms.Label()
        Me.LOADING_WEIGHT_ETC = New System.Windows.Forms.TextBox()
        Me.LB_LOADING_WEIGHT_ETC = New System.Windows.Forms.Label()
        Me.LOADING_WEIGHT_TOTAL = New System.Windows.Forms.TextBox()
        Me.LB_LOADING_WEIGHT_TOTAL = New System.Windows.Forms.Label()
        Me.PAINTING_PRIMER = New System.Windows.Forms.ComboBox()
        Me.LB_PAINTING_PRIMER = New System.Windows.Forms.Label()
        Me.PAINTING_PRIMER_1ST = New System.Windows.Forms.ComboBox()
        Me.LB_PAINTING_PRIMER_1ST = New System.Windows.Forms.Label()
        Me.PAINTING_PRIMER_2ND = New System.Windows.Forms.ComboBox()
        Me.LB_PAINTING_PRIMER_2ND = New System.Windows.Forms.Label()
        Me.PAINTING_PRIMER_FINAL = New System.Windows.Forms.ComboBox()
        Me.LB_PAINTING_PRIMER_FINAL = New System.Windows.Forms.Label()
        Me.PAINTING_TYPE = New System.Windows.Forms.ComboBox()
        Me.LB_PAINTING_TYPE = New System.Windows.Forms.Label()
        Me.GB_FAN_MOTOR = New System.Windows.Forms.GroupBox()
        Me.DGV_RESULT = New System.Windows.Forms.DataGridView()
        Me.PN_TOP.SuspendLayout()
        Me.TAB_MAIN.SuspendLayout()
        Me.TP_PROJECT.SuspendLayout()
        Me.TP_DESIGN.SuspendLayout()
        Me.TP_MOTOR.SuspendLayout()
        Me.TP_CONST.SuspendLayout()
        Me.TP_MATERIAL.SuspendLayout()
        CType(Me.PB_LOGO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV_RESULT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BT_NEW
        '
        Me.BT_NEW.Location = New System.Drawing.Point(4, 4)
        Me.BT_NEW.Name = "BT_NEW"
        Me.BT_NEW.Size = New System.Drawing.Size(90, 26)
        Me.BT_NEW.TabIndex = 0
        Me.BT_NEW.Text = "신규"
        Me.BT_NEW.UseVisualStyleBackColor = True
        '
        'BT_OPEN
        '
        Me.BT_OPEN.Location = New System.Drawing.Point(98, 4)
        Me.BT_OPEN.Name = "BT_OPEN"
        Me.BT_OPEN.Size = New System.Drawing.Size(90, 26)
        Me.BT_OPEN.TabIndex = 1
        Me.BT_OPEN.Text = "열기"
        Me.BT_OPEN.UseVisualStyleBackColor = True
        '
        'BT_SAVE
        '
        Me.BT_SAVE.Location = New System.Drawing.Point(192, 4)
        Me.BT_SAVE.Name = "BT_SAVE"
        Me.BT_SAVE.Size = New System.Drawing.Size(90, 26)
        Me.BT_SAVE.TabIndex = 2
        Me.BT_SAVE.Text = "저장"
        Me.BT_SAVE.UseVisualStyleBackColor = True
        '
        'BT_DELETE
        '
        Me.BT_DELETE.Location = New System.Drawing.Point(286, 4)
        Me.BT_DELETE.Name = "BT_DELETE"
        Me.BT_DELETE.Size = New System.Drawing.Size(90, 26)
        Me.BT_DELETE.TabIndex = 3
        Me.BT_DELETE.Text = "삭제"
        Me.BT_DELETE.UseVisualStyleBackColor = True
        '
        'BT_SEARCH
        '
        Me.BT_SEARCH.Location = New System.Drawing.Point(380, 4)
        Me.BT_SEARCH.Name = "BT_SEARCH"
        Me.BT_SEARCH.Size = New System.Drawing.Size(90, 26)
        Me.BT_SEARCH.TabIndex = 4
        Me.BT_SEARCH.Text = "검색"
        Me.BT_SEARCH.UseVisualStyleBackColor = True
        '
        'BT_CURVE
        '
        Me.BT_CURVE.Location = New System.Drawing.Point(474, 4)
        Me.BT_CURVE.Name = "BT_CURVE"
        Me.BT_CURVE.Size = New System.Drawing.Size(90, 26)
        Me.BT_CURVE.TabIndex = 5
        Me.BT_CURVE.Text = "성능곡선"
        Me.BT_CURVE.UseVisualStyleBackColor = True
        '
        'BT_ANTI_VIB
        '
        Me.BT_ANTI_VIB.Location = New System.Drawing.Point(568, 4)
        Me.BT_ANTI_VIB.Name = "BT_ANTI_VIB"
        Me.BT_ANTI_VIB.Size = New System.Drawing.Size(90, 26)
        Me.BT_ANTI_VIB.TabIndex = 6
        Me.BT_ANTI_VIB.Text = "방진계산서"
        Me.BT_ANTI_VIB.UseVisualStyleBackColor = True
        '
        'BT_DIR_SELECT
        '
        Me.BT_DIR_SELECT.Location = New System.Drawing.Point(662, 4)
        Me.BT_DIR_SELECT.Name = "BT_DIR_SELECT"
        Me.BT_DIR_SELECT.Size = New System.Drawing.Size(90, 26)
        Me.BT_DIR_SELECT.TabIndex = 7
        Me.BT_DIR_SELECT.Text = "방향선택"
        Me.BT_DIR_SELECT.UseVisualStyleBackColor = True
        '
        'BT_STD_DWG
        '
        Me.BT_STD_DWG.Location = New System.Drawing.Point(756, 4)
        Me.BT_STD_DWG.Name = "BT_STD_DWG"
        Me.BT_STD_DWG.Size = New System.Drawing.Size(90, 26)
        Me.BT_STD_DWG.TabIndex = 8
        Me.BT_STD_DWG.Text = "도면작성"
        Me.BT_STD_DWG.UseVisualStyleBackColor = True
        '
        'PB_LOGO
        '
        Me.PB_LOGO.Image = CType(resources.GetObject("PB_LOGO.Image"), System.Drawing.Image)
        Me.PB_LOGO.Location = New System.Drawing.Point(900, 4)
        Me.PB_LOGO.Name = "PB_LOGO"
        Me.PB_LOGO.Size = New System.Drawing.Size(64, 26)
        Me.PB_LOGO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB_LOGO.TabIndex = 20
        Me.PB_LOGO.TabStop = False
        '
        'PN_TOP
        '
        Me.PN_TOP.Controls.Add(Me.BT_NEW)
        Me.PN_TOP.Controls.Add(Me.BT_OPEN)
        Me.PN_TOP.Controls.Add(Me.BT_SAVE)
        Me.PN_TOP.Controls.Add(Me.BT_DELETE)
        Me.PN_TOP.Controls.Add(Me.BT_SEARCH)
        Me.PN_TOP.Controls.Add(Me.BT_CURVE)
        Me.PN_TOP.Controls.Add(Me.BT_ANTI_VIB)
        Me.PN_TOP.Controls.Add(Me.BT_DIR_SELECT)
        Me.PN_TOP.Controls.Add(Me.BT_STD_DWG)
        Me.PN_TOP.Controls.Add(Me.PB_LOGO)
        Me.PN_TOP.Dock = System.Windows.Forms.DockStyle.Top
        Me.PN_TOP.Location = New System.Drawing.Point(0, 0)
        Me.PN_TOP.Name = "PN_TOP"
        Me.PN_TOP.Size = New System.Drawing.Size(1184, 34)
        Me.PN_TOP.TabIndex = 0
        '
        'TAB_MAIN
        '
        Me.TAB_MAIN.Controls.Add(Me.TP_PROJECT)
        Me.TAB_MAIN.Controls.Add(Me.TP_DESIGN)
        Me.TAB_MAIN.Controls.Add(Me.TP_MOTOR)
        Me.TAB_MAIN.Controls.Add(Me.TP_CONST)
        Me.TAB_MAIN.Controls.Add(Me.TP_MATERIAL)
        Me.TAB_MAIN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TAB_MAIN.Location = New System.Drawing.Point(0, 34)
        Me.TAB_MAIN.Name = "TAB_MAIN"
        Me.TAB_MAIN.SelectedIndex = 0
        Me.TAB_MAIN.Size = New System.Drawing.Size(1184, 727)
        Me.TAB_MAIN.TabIndex = 1
        '
        'LB_PRJ_NO
        '
        Me.LB_PRJ_NO.Location = New System.Drawing.Point(8, 13)
        Me.LB_PRJ_NO.Name = "LB_PRJ_NO"
        Me.LB_PRJ_NO.Size = New System.Drawing.Size(136, 18)
        Me.LB_PRJ_NO.TabIndex = 0
        Me.LB_PRJ_NO.Text = "Project No"
        '
        'PRJ_NO
        '
        Me.PRJ_NO.Location = New System.Drawing.Point(148, 10)
        Me.PRJ_NO.Name = "PRJ_NO"
        Me.PRJ_NO.ReadOnly = True
        Me.PRJ_NO.Size = New System.Drawing.Size(220, 22)
        Me.PRJ_NO.TabIndex = 1
        '
        'LB_PRJ_OWNER
        '
        Me.LB_PRJ_OWNER.Location = New System.Drawing.Point(8, 41)
        Me.LB_PRJ_OWNER.Name = "LB_PRJ_OWNER"
        Me.LB_PRJ_OWNER.Size = New System.Drawing.Size(136, 18)
        Me.LB_PRJ_OWNER.TabIndex = 2
        Me.LB_PRJ_OWNER.Text = "Owner"
        '
        'PRJ_OWNER
        '
        Me.PRJ_OWNER.Location = New System.Drawing.Point(148, 38)
        Me.PRJ_OWNER.Name = "PRJ_OWNER"
        Me.PRJ_OWNER.Size = New System.Drawing.Size(220, 22)
        Me.PRJ_OWNER.TabIndex = 3
        '
        'LB_PRJ_CUSTOMER
        '
        Me.LB_PRJ_CUSTOMER.Location = New System.Drawing.Point(8, 69)
        Me.LB_PRJ_CUSTOMER.Name = "LB_PRJ_CUSTOMER"
        Me.LB_PRJ_CUSTOMER.Size = New System.Drawing.Size(136, 18)
        Me.LB_PRJ_CUSTOMER.TabIndex = 4
        Me.LB_PRJ_CUSTOMER.Text = "Customer"
        '
        'PRJ_CUSTOMER
        '
        Me.PRJ_CUSTOMER.Location = New System.Drawing.Point(148, 66)
        Me.PRJ_CUSTOMER.Name = "PRJ_CUSTOMER"
        Me.PRJ_CUSTOMER.Size = New System.Drawing.Size(220, 22)
        Me.PRJ_CUSTOMER.TabIndex = 5
        '
        'LB_PRJ_PROJECT_NAME
        '
        Me.LB_PRJ_PROJECT_NAME.Location = New System.Drawing.Point(8, 97)
        Me.LB_PRJ_PROJECT_NAME.Name = "LB_PRJ_PROJECT_NAME"
        Me.LB_PRJ_PROJECT_NAME.Size = New System.Drawing.Size(136, 18)
        Me.LB_PRJ_PROJECT_NAME.TabIndex = 6
        Me.LB_PRJ_PROJECT_NAME.Text = "Project Name"
        '
        'PRJ_PROJECT_NAME
        '
        Me.PRJ_PROJECT_NAME.Location = New System.Drawing.Point(148, 94)
        Me.PRJ_PROJECT_NAME.Name = "PRJ_PROJECT_NAME"
        Me.PRJ_PROJECT_NAME.Size = New System.Drawing.Size(220, 22)
        Me.PRJ_PROJECT_NAME.TabIndex = 7
        '
        'LB_PRJ_EQUIP_NAME
        '
        Me.LB_PRJ_EQUIP_NAME.Location = New System.Drawing.Point(8, 125)
        Me.LB_PRJ_EQUIP_NAME.Name = "LB_PRJ_EQUIP_NAME"
        Me.LB_PRJ_EQUIP_NAME.Size = New System.Drawing.Size(136, 18)
        Me.LB_PRJ_EQUIP_NAME.TabIndex = 8
        Me.LB_PRJ_EQUIP_NAME.Text = "Equip Name"
        '
        'PRJ_EQUIP_NAME
        '
        Me.PRJ_EQUIP_NAME.Location = New System.Drawing.Point(148, 122)
        Me.PRJ_EQUIP_NAME.Name = "PRJ_EQUIP_NAME"
        Me.PRJ_EQUIP_NAME.Size = New System.Drawing.Size(220, 22)
        Me.PRJ_EQUIP_NAME.TabIndex = 9
        '
        'LB_PRJ_EQUIP_NO
        '
        Me.LB_PRJ_EQUIP_NO.Location = New System.Drawing.Point(8, 153)
        Me.LB_PRJ_EQUIP_NO.Name = "LB_PRJ_EQUIP_NO"
        Me.LB_PRJ_EQUIP_NO.Size = New System.Drawing.Size(136, 18)
        Me.LB_PRJ_EQUIP_NO.TabIndex = 10
        Me.LB_PRJ_EQUIP_NO.Text = "Equip No"
        '
        'PRJ_EQUIP_NO
        '
        Me.PRJ_EQUIP_NO.Location = New System.Drawing.Point(148, 150)
        Me.PRJ_EQUIP_NO.Name = "PRJ_EQUIP_NO"
        Me.PRJ_EQUIP_NO.Size = New System.Drawing.Size(220, 22)
        Me.PRJ_EQUIP_NO.TabIndex = 11
        '
        'LB_PRJ_SITE
        '
        Me.LB_PRJ_SITE.Location = New System.Drawing.Point(8, 181)
        Me.LB_PRJ_SITE.Name = "LB_PRJ_SITE"
        Me.LB_PRJ_SITE.Size = New System.Drawing.Size(136, 18)
        Me.LB_PRJ_SITE.TabIndex = 12
        Me.LB_PRJ_SITE.Text = "Site"
        '
        'PRJ_SITE
        '
        Me.PRJ_SITE.Location = New System.Drawing.Point(148, 178)
        Me.PRJ_SITE.Name = "PRJ_SITE"
        Me.PRJ_SITE.Size = New System.Drawing.Size(220, 22)
        Me.PRJ_SITE.TabIndex = 13
        '
        'LB_PRJ_SERVICE_AREA
        '
        Me.LB_PRJ_SERVICE_AREA.Location = New System.Drawing.Point(8, 209)
        Me.LB_PRJ_SERVICE_AREA.Name = "LB_PRJ_SERVICE_AREA"
        Me.LB_PRJ_SERVICE_AREA.Size = New System.Drawing.Size(136, 18)
        Me.LB_PRJ_SERVICE_AREA.TabIndex = 14
        Me.LB_PRJ_SERVICE_AREA.Text = "Service Area"
        '
        'PRJ_SERVICE_AREA
        '
        Me.PRJ_SERVICE_AREA.Location = New System.Drawing.Point(148, 206)
        Me.PRJ_SERVICE_AREA.Name = "PRJ_SERVICE_AREA"
        Me.PRJ_SERVICE_AREA.Size = New System.Drawing.Size(220, 22)
        Me.PRJ_SERVICE_AREA.TabIndex = 15
        '
        'LB_PRJ_QTY_OPERRATE
        '
        Me.LB_PRJ_QTY_OPERRATE.Location = New System.Drawing.Point(8, 237)
        Me.LB_PRJ_QTY_OPERRATE.Name = "LB_PRJ_QTY_OPERRATE"
        Me.LB_PRJ_QTY_OPERRATE.Size = New System.Drawing.Size(136, 18)
        Me.LB_PRJ_QTY_OPERRATE.TabIndex = 16
        Me.LB_PRJ_QTY_OPERRATE.Text = "Q'ty Operating"
        '
        'PRJ_QTY_OPERRATE
        '
        Me.PRJ_QTY_OPERRATE.Location = New System.Drawing.Point(148, 234)
        Me.PRJ_QTY_OPERRATE.Name = "PRJ_QTY_OPERRATE"
        Me.PRJ_QTY_OPERRATE.Size = New System.Drawing.Size(220, 22)
        Me.PRJ_QTY_OPERRATE.TabIndex = 17
        '
        'LB_PRJ_QTY_STANBY
        '
        Me.LB_PRJ_QTY_STANBY.Location = New System.Drawing.Point(8, 265)
        Me.LB_PRJ_QTY_STANBY.Name = "LB_PRJ_QTY_STANBY"
        Me.LB_PRJ_QTY_STANBY.Size = New System.Drawing.Size(136, 18)
        Me.LB_PRJ_QTY_STANBY.TabIndex = 18
        Me.LB_PRJ_QTY_STANBY.Text = "Q'ty Stand-by"
        '
        'PRJ_QTY_STANBY
        '
        Me.PRJ_QTY_STANBY.Location = New System.Drawing.Point(148, 262)
        Me.PRJ_QTY_STANBY.Name = "PRJ_QTY_STANBY"
        Me.PRJ_QTY_STANBY.Size = New System.Drawing.Size(220, 22)
        Me.PRJ_QTY_STANBY.TabIndex = 19
        '
        'LB_PRJ_DATE
        '
        Me.LB_PRJ_DATE.Location = New System.Drawing.Point(8, 293)
        Me.LB_PRJ_DATE.Name = "LB_PRJ_DATE"
        Me.LB_PRJ_DATE.Size = New System.Drawing.Size(136, 18)
        Me.LB_PRJ_DATE.TabIndex = 20
        Me.LB_PRJ_DATE.Text = "Date"
        '
        'PRJ_DATE
        '
        Me.PRJ_DATE.Location = New System.Drawing.Point(148, 290)
        Me.PRJ_DATE.Name = "PRJ_DATE"
        Me.PRJ_DATE.Size = New System.Drawing.Size(220, 22)
        Me.PRJ_DATE.TabIndex = 21
        '
        'LB_PRJ_REFERENCE
        '
        Me.LB_PRJ_REFERENCE.Location = New System.Drawing.Point(8, 321)
        Me.LB_PRJ_REFERENCE.Name = "LB_PRJ_REFERENCE"
        Me.LB_PRJ_REFERENCE.Size = New System.Drawing.Size(136, 18)
        Me.LB_PRJ_REFERENCE.TabIndex = 22
        Me.LB_PRJ_REFERENCE.Text = "Reference"
        '
        'PRJ_REFERENCE
        '
        Me.PRJ_REFERENCE.Location = New System.Drawing.Point(148, 318)
        Me.PRJ_REFERENCE.Name = "PRJ_REFERENCE"
        Me.PRJ_REFERENCE.Size = New System.Drawing.Size(220, 22)
        Me.PRJ_REFERENCE.TabIndex = 23
        '
        'LB_PRJ_PER_CREATION
        '
        Me.LB_PRJ_PER_CREATION.Location = New System.Drawing.Point(8, 349)
        Me.LB_PRJ_PER_CREATION.Name = "LB_PRJ_PER_CREATION"
        Me.LB_PRJ_PER_CREATION.Size = New System.Drawing.Size(136, 18)
        Me.LB_PRJ_PER_CREATION.TabIndex = 24
        Me.LB_PRJ_PER_CREATION.Text = "작성"
        '
        'PRJ_PER_CREATION
        '
        Me.PRJ_PER_CREATION.Location = New System.Drawing.Point(148, 346)
        Me.PRJ_PER_CREATION.Name = "PRJ_PER_CREATION"
        Me.PRJ_PER_CREATION.Size = New System.Drawing.Size(220, 22)
        Me.PRJ_PER_CREATION.TabIndex = 25
        '
        'LB_PRJ_PER_CHECKED
        '
        Me.LB_PRJ_PER_CHECKED.Location = New System.Drawing.Point(8, 377)
        Me.LB_PRJ_PER_CHECKED.Name = "LB_PRJ_PER_CHECKED"
        Me.LB_PRJ_PER_CHECKED.Size = New System.Drawing.Size(136, 18)
        Me.LB_PRJ_PER_CHECKED.TabIndex = 26
        Me.LB_PRJ_PER_CHECKED.Text = "검토"
        '
        'PRJ_PER_CHECKED
        '
        Me.PRJ_PER_CHECKED.Location = New System.Drawing.Point(148, 374)
        Me.PRJ_PER_CHECKED.Name = "PRJ_PER_CHECKED"
        Me.PRJ_PER_CHECKED.Size = New System.Drawing.Size(220, 22)
        Me.PRJ_PER_CHECKED.TabIndex = 27
        '
        'LB_PRJ_PER_APPROVAL
        '
        Me.LB_PRJ_PER_APPROVAL.Location = New System.Drawing.Point(8, 405)
        Me.LB_PRJ_PER_APPROVAL.Name = "LB_PRJ_PER_APPROVAL"
        Me.LB_PRJ_PER_APPROVAL.Size = New System.Drawing.Size(136, 18)
        Me.LB_PRJ_PER_APPROVAL.TabIndex = 28
        Me.LB_PRJ_PER_APPROVAL.Text = "승인"
        '
        'PRJ_PER_APPROVAL
        '
        Me.PRJ_PER_APPROVAL.Location = New System.Drawing.Point(148, 402)
        Me.PRJ_PER_APPROVAL.Name = "PRJ_PER_APPROVAL"
        Me.PRJ_PER_APPROVAL.Size = New System.Drawing.Size(220, 22)
        Me.PRJ_PER_APPROVAL.TabIndex = 29
        '
        'LB_PRJ_PER_CUSTOMER
        '
        Me.LB_PRJ_PER_CUSTOMER.Location = New System.Drawing.Point(8, 433)
        Me.LB_PRJ_PER_CUSTOMER.Name = "LB_PRJ_PER_CUSTOMER"
        Me.LB_PRJ_PER_CUSTOMER.Size = New System.Drawing.Size(136, 18)
        Me.LB_PRJ_PER_CUSTOMER.TabIndex = 30
        Me.LB_PRJ_PER_CUSTOMER.Text = "고객담당"
        '
        'PRJ_PER_CUSTOMER
        '
        Me.PRJ_PER_CUSTOMER.Location = New System.Drawing.Point(148, 430)
        Me.PRJ_PER_CUSTOMER.Name = "PRJ_PER_CUSTOMER"
        Me.PRJ_PER_CUSTOMER.Size = New System.Drawing.Size(220, 22)
        Me.PRJ_PER_CUSTOMER.TabIndex = 31
        '
        'LB_PRJ_PER_USER
        '
        Me.LB_PRJ_PER_USER.Location = New System.Drawing.Point(388, 13)
        Me.LB_PRJ_PER_USER.Name = "LB_PRJ_PER_USER"
        Me.LB_PRJ_PER_USER.Size = New System.Drawing.Size(136, 18)
        Me.LB_PRJ_PER_USER.TabIndex = 32
        Me.LB_PRJ_PER_USER.Text = "사용자"
        '
        'PRJ_PER_USER
        '
        Me.PRJ_PER_USER.Location = New System.Drawing.Point(528, 10)
        Me.PRJ_PER_USER.Name = "PRJ_PER_USER"
        Me.PRJ_PER_USER.Size = New System.Drawing.Size(220, 22)
        Me.PRJ_PER_USER.TabIndex = 33
        '
        'APPROVAL_LINE_PRINT
        '
        Me.APPROVAL_LINE_PRINT.AutoSize = True
        Me.APPROVAL_LINE_PRINT.Location = New System.Drawing.Point(528, 40)
        Me.APPROVAL_LINE_PRINT.Name = "APPROVAL_LINE_PRINT"
        Me.APPROVAL_LINE_PRINT.TabIndex = 34
        Me.APPROVAL_LINE_PRINT.Text = "결재란 출력"
        Me.APPROVAL_LINE_PRINT.UseVisualStyleBackColor = True
        '
        'LB_PRJ_REMARK
        '
        Me.LB_PRJ_REMARK.Location = New System.Drawing.Point(388, 69)
        Me.LB_PRJ_REMARK.Name = "LB_PRJ_REMARK"
        Me.LB_PRJ_REMARK.Size = New System.Drawing.Size(136, 18)
        Me.LB_PRJ_REMARK.TabIndex = 35
        Me.LB_PRJ_REMARK.Text = "Remark"
        '
        'PRJ_REMARK
        '
        Me.PRJ_REMARK.Location = New System.Drawing.Point(528, 66)
        Me.PRJ_REMARK.Name = "PRJ_REMARK"
        Me.PRJ_REMARK.Multiline = True
        Me.PRJ_REMARK.Size = New System.Drawing.Size(220, 80)
        Me.PRJ_REMARK.TabIndex = 36
        '
        'TP_PROJECT
        '
        Me.TP_PROJECT.Controls.Add(Me.LB_PRJ_NO)
        Me.TP_PROJECT.Controls.Add(Me.PRJ_NO)
        Me.TP_PROJECT.Controls.Add(Me.LB_PRJ_OWNER)
        Me.TP_PROJECT.Controls.Add(Me.PRJ_OWNER)
        Me.TP_PROJECT.Controls.Add(Me.LB_PRJ_CUSTOMER)
        Me.TP_PROJECT.Controls.Add(Me.PRJ_CUSTOMER)
        Me.TP_PROJECT.Controls.Add(Me.LB_PRJ_PROJECT_NAME)
        Me.TP_PROJECT.Controls.Add(Me.PRJ_PROJECT_NAME)
        Me.TP_PROJECT.Controls.Add(Me.LB_PRJ_EQUIP_NAME)
        Me.TP_PROJECT.Controls.Add(Me.PRJ_EQUIP_NAME)
        Me.TP_PROJECT.Controls.Add(Me.LB_PRJ_EQUIP_NO)
        Me.TP_PROJECT.Controls.Add(Me.PRJ_EQUIP_NO)
        Me.TP_PROJECT.Controls.Add(Me.LB_PRJ_SITE)
        Me.TP_PROJECT.Controls.Add(Me.PRJ_SITE)
        Me.TP_PROJECT.Controls.Add(Me.LB_PRJ_SERVICE_AREA)
        Me.TP_PROJECT.Controls.Add(Me.PRJ_SERVICE_AREA)
        Me.TP_PROJECT.Controls.Add(Me.LB_PRJ_QTY_OPERRATE)
        Me.TP_PROJECT.Controls.Add(Me.PRJ_QTY_OPERRATE)
        Me.TP_PROJECT.Controls.Add(Me.LB_PRJ_QTY_STANBY)
        Me.TP_PROJECT.Controls.Add(Me.PRJ_QTY_STANBY)
        Me.TP_PROJECT.Controls.Add(Me.LB_PRJ_DATE)
        Me.TP_PROJECT.Controls.Add(Me.PRJ_DATE)
        Me.TP_PROJECT.Controls.Add(Me.LB_PRJ_REFERENCE)
        Me.TP_PROJECT.Controls.Add(Me.PRJ_REFERENCE)
        Me.TP_PROJECT.Controls.Add(Me.LB_PRJ_PER_CREATION)
        Me.TP_PROJECT.Controls.Add(Me.PRJ_PER_CREATION)
        Me.TP_PROJECT.Controls.Add(Me.LB_PRJ_PER_CHECKED)
        Me.TP_PROJECT.Controls.Add(Me.PRJ_PER_CHECKED)
        Me.TP_PROJECT.Controls.Add(Me.LB_PRJ_PER_APPROVAL)
        Me.TP_PROJECT.Controls.Add(Me.PRJ_PER_APPROVAL)
        Me.TP_PROJECT.Controls.Add(Me.LB_PRJ_PER_CUSTOMER)
        Me.TP_PROJECT.Controls.Add(Me.PRJ_PER_CUSTOMER)
        Me.TP_PROJECT.Controls.Add(Me.LB_PRJ_PER_USER)
        Me.TP_PROJECT.Controls.Add(Me.PRJ_PER_USER)
        Me.TP_PROJECT.Controls.Add(Me.APPROVAL_LINE_PRINT)
        Me.TP_PROJECT.Controls.Add(Me.LB_PRJ_REMARK)
        Me.TP_PROJECT.Controls.Add(Me.PRJ_REMARK)
        Me.TP_PROJECT.Location = New System.Drawing.Point(4, 22)
        Me.TP_PROJECT.Name = "TP_PROJECT"
        Me.TP_PROJECT.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_PROJECT.Size = New System.Drawing.Size(1176, 701)
        Me.TP_PROJECT.TabIndex = 0
        Me.TP_PROJECT.Text = "프로젝트"
        Me.TP_PROJECT.UseVisualStyleBackColor = True
        '
        'LB_FAN_TYPE
        '
        Me.LB_FAN_TYPE.Location = New System.Drawing.Point(8, 13)
        Me.LB_FAN_TYPE.Name = "LB_FAN_TYPE"
        Me.LB_FAN_TYPE.Size = New System.Drawing.Size(136, 18)
        Me.LB_FAN_TYPE.TabIndex = 0
        Me.LB_FAN_TYPE.Text = "Fan Type"
        '
        'FAN_TYPE
        '
        Me.FAN_TYPE.Location = New System.Drawing.Point(148, 10)
        Me.FAN_TYPE.Name = "FAN_TYPE"
        Me.FAN_TYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FAN_TYPE.Size = New System.Drawing.Size(220, 22)
        Me.FAN_TYPE.TabIndex = 1
        '
        'LB_FAN_TYPE_DETAIL
        '
        Me.LB_FAN_TYPE_DETAIL.Location = New System.Drawing.Point(8, 41)
        Me.LB_FAN_TYPE_DETAIL.Name = "LB_FAN_TYPE_DETAIL"
        Me.LB_FAN_TYPE_DETAIL.Size = New System.Drawing.Size(136, 18)
        Me.LB_FAN_TYPE_DETAIL.TabIndex = 2
        Me.LB_FAN_TYPE_DETAIL.Text = "Type Detail"
        '
        'FAN_TYPE_DETAIL
        '
        Me.FAN_TYPE_DETAIL.Location = New System.Drawing.Point(148, 38)
        Me.FAN_TYPE_DETAIL.Name = "FAN_TYPE_DETAIL"
        Me.FAN_TYPE_DETAIL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FAN_TYPE_DETAIL.Size = New System.Drawing.Size(220, 22)
        Me.FAN_TYPE_DETAIL.TabIndex = 3
        '
        'LB_FAN_DIRECTION
        '
        Me.LB_FAN_DIRECTION.Location = New System.Drawing.Point(8, 69)
        Me.LB_FAN_DIRECTION.Name = "LB_FAN_DIRECTION"
        Me.LB_FAN_DIRECTION.Size = New System.Drawing.Size(136, 18)
        Me.LB_FAN_DIRECTION.TabIndex = 4
        Me.LB_FAN_DIRECTION.Text = "Fan Direction"
        '
        'FAN_DIRECTION
        '
        Me.FAN_DIRECTION.Location = New System.Drawing.Point(148, 66)
        Me.FAN_DIRECTION.Name = "FAN_DIRECTION"
        Me.FAN_DIRECTION.ReadOnly = True
        Me.FAN_DIRECTION.Size = New System.Drawing.Size(130, 22)
        Me.FAN_DIRECTION.TabIndex = 5
        '
        'LB_FAN_MOTOR_DIR
        '
        Me.LB_FAN_MOTOR_DIR.Location = New System.Drawing.Point(8, 97)
        Me.LB_FAN_MOTOR_DIR.Name = "LB_FAN_MOTOR_DIR"
        Me.LB_FAN_MOTOR_DIR.Size = New System.Drawing.Size(136, 18)
        Me.LB_FAN_MOTOR_DIR.TabIndex = 6
        Me.LB_FAN_MOTOR_DIR.Text = "Motor Direction"
        '
        'FAN_MOTOR_DIR
        '
        Me.FAN_MOTOR_DIR.Location = New System.Drawing.Point(148, 94)
        Me.FAN_MOTOR_DIR.Name = "FAN_MOTOR_DIR"
        Me.FAN_MOTOR_DIR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FAN_MOTOR_DIR.FormattingEnabled = True
        Me.FAN_MOTOR_DIR.Items.AddRange(New Object() {"W", "X", "Y", "Z"})
        Me.FAN_MOTOR_DIR.Size = New System.Drawing.Size(220, 22)
        Me.FAN_MOTOR_DIR.TabIndex = 7
        '
        'LB_DESIGN_OPER_PURPOSE
        '
        Me.LB_DESIGN_OPER_PURPOSE.Location = New System.Drawing.Point(8, 125)
        Me.LB_DESIGN_OPER_PURPOSE.Name = "LB_DESIGN_OPER_PURPOSE"
        Me.LB_DESIGN_OPER_PURPOSE.Size = New System.Drawing.Size(136, 18)
        Me.LB_DESIGN_OPER_PURPOSE.TabIndex = 8
        Me.LB_DESIGN_OPER_PURPOSE.Text = "Purpose"
        '
        'DESIGN_OPER_PURPOSE
        '
        Me.DESIGN_OPER_PURPOSE.Location = New System.Drawing.Point(148, 122)
        Me.DESIGN_OPER_PURPOSE.Name = "DESIGN_OPER_PURPOSE"
        Me.DESIGN_OPER_PURPOSE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DESIGN_OPER_PURPOSE.FormattingEnabled = True
        Me.DESIGN_OPER_PURPOSE.Items.AddRange(New Object() {"Supply Air", "Return Air", "Exhaust Air"})
        Me.DESIGN_OPER_PURPOSE.Size = New System.Drawing.Size(220, 22)
        Me.DESIGN_OPER_PURPOSE.TabIndex = 9
        '
        'LB_DESIGN_OPER_INSTALL
        '
        Me.LB_DESIGN_OPER_INSTALL.Location = New System.Drawing.Point(8, 153)
        Me.LB_DESIGN_OPER_INSTALL.Name = "LB_DESIGN_OPER_INSTALL"
        Me.LB_DESIGN_OPER_INSTALL.Size = New System.Drawing.Size(136, 18)
        Me.LB_DESIGN_OPER_INSTALL.TabIndex = 10
        Me.LB_DESIGN_OPER_INSTALL.Text = "Installation"
        '
        'DESIGN_OPER_INSTALL
        '
        Me.DESIGN_OPER_INSTALL.Location = New System.Drawing.Point(148, 150)
        Me.DESIGN_OPER_INSTALL.Name = "DESIGN_OPER_INSTALL"
        Me.DESIGN_OPER_INSTALL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DESIGN_OPER_INSTALL.FormattingEnabled = True
        Me.DESIGN_OPER_INSTALL.Items.AddRange(New Object() {"OUTDOOR", "INDOOR"})
        Me.DESIGN_OPER_INSTALL.Size = New System.Drawing.Size(220, 22)
        Me.DESIGN_OPER_INSTALL.TabIndex = 11
        '
        'LB_DESIGN_OPER_TEMP
        '
        Me.LB_DESIGN_OPER_TEMP.Location = New System.Drawing.Point(8, 181)
        Me.LB_DESIGN_OPER_TEMP.Name = "LB_DESIGN_OPER_TEMP"
        Me.LB_DESIGN_OPER_TEMP.Size = New System.Drawing.Size(136, 18)
        Me.LB_DESIGN_OPER_TEMP.TabIndex = 12
        Me.LB_DESIGN_OPER_TEMP.Text = "Temperature ℃"
        '
        'DESIGN_OPER_TEMP
        '
        Me.DESIGN_OPER_TEMP.Location = New System.Drawing.Point(148, 178)
        Me.DESIGN_OPER_TEMP.Name = "DESIGN_OPER_TEMP"
        Me.DESIGN_OPER_TEMP.Size = New System.Drawing.Size(220, 22)
        Me.DESIGN_OPER_TEMP.TabIndex = 13
        '
        'LB_DESIGN_OPER_TEMP_OPERATION
        '
        Me.LB_DESIGN_OPER_TEMP_OPERATION.Location = New System.Drawing.Point(8, 209)
        Me.LB_DESIGN_OPER_TEMP_OPERATION.Name = "LB_DESIGN_OPER_TEMP_OPERATION"
        Me.LB_DESIGN_OPER_TEMP_OPERATION.Size = New System.Drawing.Size(136, 18)
        Me.LB_DESIGN_OPER_TEMP_OPERATION.TabIndex = 14
        Me.LB_DESIGN_OPER_TEMP_OPERATION.Text = "Operating Temp. ℃"
        '
        'DESIGN_OPER_TEMP_OPERATION
        '
        Me.DESIGN_OPER_TEMP_OPERATION.Location = New System.Drawing.Point(148, 206)
        Me.DESIGN_OPER_TEMP_OPERATION.Name = "DESIGN_OPER_TEMP_OPERATION"
        Me.DESIGN_OPER_TEMP_OPERATION.Size = New System.Drawing.Size(220, 22)
        Me.DESIGN_OPER_TEMP_OPERATION.TabIndex = 15
        '
        'LB_DESIGN_OPER_REL_HUMIDYTY
        '
        Me.LB_DESIGN_OPER_REL_HUMIDYTY.Location = New System.Drawing.Point(8, 237)
        Me.LB_DESIGN_OPER_REL_HUMIDYTY.Name = "LB_DESIGN_OPER_REL_HUMIDYTY"
        Me.LB_DESIGN_OPER_REL_HUMIDYTY.Size = New System.Drawing.Size(136, 18)
        Me.LB_DESIGN_OPER_REL_HUMIDYTY.TabIndex = 16
        Me.LB_DESIGN_OPER_REL_HUMIDYTY.Text = "Rel. Humidity %"
        '
        'DESIGN_OPER_REL_HUMIDYTY
        '
        Me.DESIGN_OPER_REL_HUMIDYTY.Location = New System.Drawing.Point(148, 234)
        Me.DESIGN_OPER_REL_HUMIDYTY.Name = "DESIGN_OPER_REL_HUMIDYTY"
        Me.DESIGN_OPER_REL_HUMIDYTY.Size = New System.Drawing.Size(220, 22)
        Me.DESIGN_OPER_REL_HUMIDYTY.TabIndex = 17
        '
        'LB_DESIGN_OPER_SPEC_WEIGHT
        '
        Me.LB_DESIGN_OPER_SPEC_WEIGHT.Location = New System.Drawing.Point(388, 13)
        Me.LB_DESIGN_OPER_SPEC_WEIGHT.Name = "LB_DESIGN_OPER_SPEC_WEIGHT"
        Me.LB_DESIGN_OPER_SPEC_WEIGHT.Size = New System.Drawing.Size(136, 18)
        Me.LB_DESIGN_OPER_SPEC_WEIGHT.TabIndex = 18
        Me.LB_DESIGN_OPER_SPEC_WEIGHT.Text = "Spec. Weight kgf/m³"
        '
        'DESIGN_OPER_SPEC_WEIGHT
        '
        Me.DESIGN_OPER_SPEC_WEIGHT.Location = New System.Drawing.Point(528, 10)
        Me.DESIGN_OPER_SPEC_WEIGHT.Name = "DESIGN_OPER_SPEC_WEIGHT"
        Me.DESIGN_OPER_SPEC_WEIGHT.Size = New System.Drawing.Size(220, 22)
        Me.DESIGN_OPER_SPEC_WEIGHT.TabIndex = 19
        '
        'LB_DESIGN_OPER_AIR_CMM_INPUT
        '
        Me.LB_DESIGN_OPER_AIR_CMM_INPUT.Location = New System.Drawing.Point(388, 41)
        Me.LB_DESIGN_OPER_AIR_CMM_INPUT.Name = "LB_DESIGN_OPER_AIR_CMM_INPUT"
        Me.LB_DESIGN_OPER_AIR_CMM_INPUT.Size = New System.Drawing.Size(136, 18)
        Me.LB_DESIGN_OPER_AIR_CMM_INPUT.TabIndex = 20
        Me.LB_DESIGN_OPER_AIR_CMM_INPUT.Text = "Air Volume"
        '
        'DESIGN_OPER_AIR_CMM_INPUT
        '
        Me.DESIGN_OPER_AIR_CMM_INPUT.Location = New System.Drawing.Point(528, 38)
        Me.DESIGN_OPER_AIR_CMM_INPUT.Name = "DESIGN_OPER_AIR_CMM_INPUT"
        Me.DESIGN_OPER_AIR_CMM_INPUT.Size = New System.Drawing.Size(220, 22)
        Me.DESIGN_OPER_AIR_CMM_INPUT.TabIndex = 21
        '
        'LB_DESIGN_OPER_AIR_CMM_UNIT
        '
        Me.LB_DESIGN_OPER_AIR_CMM_UNIT.Location = New System.Drawing.Point(388, 69)
        Me.LB_DESIGN_OPER_AIR_CMM_UNIT.Name = "LB_DESIGN_OPER_AIR_CMM_UNIT"
        Me.LB_DESIGN_OPER_AIR_CMM_UNIT.Size = New System.Drawing.Size(136, 18)
        Me.LB_DESIGN_OPER_AIR_CMM_UNIT.TabIndex = 22
        Me.LB_DESIGN_OPER_AIR_CMM_UNIT.Text = "Air Volume Unit"
        '
        'DESIGN_OPER_AIR_CMM_UNIT
        '
        Me.DESIGN_OPER_AIR_CMM_UNIT.Location = New System.Drawing.Point(528, 66)
        Me.DESIGN_OPER_AIR_CMM_UNIT.Name = "DESIGN_OPER_AIR_CMM_UNIT"
        Me.DESIGN_OPER_AIR_CMM_UNIT.Size = New System.Drawing.Size(220, 22)
        Me.DESIGN_OPER_AIR_CMM_UNIT.TabIndex = 23
        '
        'LB_DESIGN_OPER_AIR_PRESS_INPUT
        '
        Me.LB_DESIGN_OPER_AIR_PRESS_INPUT.Location = New System.Drawing.Point(388, 97)
        Me.LB_DESIGN_OPER_AIR_PRESS_INPUT.Name = "LB_DESIGN_OPER_AIR_PRESS_INPUT"
        Me.LB_DESIGN_OPER_AIR_PRESS_INPUT.Size = New System.Drawing.Size(136, 18)
        Me.LB_DESIGN_OPER_AIR_PRESS_INPUT.TabIndex = 24
        Me.LB_DESIGN_OPER_AIR_PRESS_INPUT.Text = "Pressure"
        '
        'DESIGN_OPER_AIR_PRESS_INPUT
        '
        Me.DESIGN_OPER_AIR_PRESS_INPUT.Location = New System.Drawing.Point(528, 94)
        Me.DESIGN_OPER_AIR_PRESS_INPUT.Name = "DESIGN_OPER_AIR_PRESS_INPUT"
        Me.DESIGN_OPER_AIR_PRESS_INPUT.Size = New System.Drawing.Size(220, 22)
        Me.DESIGN_OPER_AIR_PRESS_INPUT.TabIndex = 25
        '
        'LB_DESIGN_OPER_AIR_PRESS_IN_INPUT
        '
        Me.LB_DESIGN_OPER_AIR_PRESS_IN_INPUT.Location = New System.Drawing.Point(388, 125)
        Me.LB_DESIGN_OPER_AIR_PRESS_IN_INPUT.Name = "LB_DESIGN_OPER_AIR_PRESS_IN_INPUT"
        Me.LB_DESIGN_OPER_AIR_PRESS_IN_INPUT.Size = New System.Drawing.Size(136, 18)
        Me.LB_DESIGN_OPER_AIR_PRESS_IN_INPUT.TabIndex = 26
        Me.LB_DESIGN_OPER_AIR_PRESS_IN_INPUT.Text = "2nd Pressure"
        '
        'DESIGN_OPER_AIR_PRESS_IN_INPUT
        '
        Me.DESIGN_OPER_AIR_PRESS_IN_INPUT.Location = New System.Drawing.Point(528, 122)
        Me.DESIGN_OPER_AIR_PRESS_IN_INPUT.Name = "DESIGN_OPER_AIR_PRESS_IN_INPUT"
        Me.DESIGN_OPER_AIR_PRESS_IN_INPUT.Size = New System.Drawing.Size(220, 22)
        Me.DESIGN_OPER_AIR_PRESS_IN_INPUT.TabIndex = 27
        '
        'LB_DESIGN_OPER_AIR_PRESS_UNIT
        '
        Me.LB_DESIGN_OPER_AIR_PRESS_UNIT.Location = New System.Drawing.Point(388, 153)
        Me.LB_DESIGN_OPER_AIR_PRESS_UNIT.Name = "LB_DESIGN_OPER_AIR_PRESS_UNIT"
        Me.LB_DESIGN_OPER_AIR_PRESS_UNIT.Size = New System.Drawing.Size(136, 18)
        Me.LB_DESIGN_OPER_AIR_PRESS_UNIT.TabIndex = 28
        Me.LB_DESIGN_OPER_AIR_PRESS_UNIT.Text = "Pressure Unit"
        '
        'DESIGN_OPER_AIR_PRESS_UNIT
        '
        Me.DESIGN_OPER_AIR_PRESS_UNIT.Location = New System.Drawing.Point(528, 150)
        Me.DESIGN_OPER_AIR_PRESS_UNIT.Name = "DESIGN_OPER_AIR_PRESS_UNIT"
        Me.DESIGN_OPER_AIR_PRESS_UNIT.Size = New System.Drawing.Size(220, 22)
        Me.DESIGN_OPER_AIR_PRESS_UNIT.TabIndex = 29
        '
        'LB_DESIGN_OPER_AIR_TOT_PRESS
        '
        Me.LB_DESIGN_OPER_AIR_TOT_PRESS.Location = New System.Drawing.Point(388, 181)
        Me.LB_DESIGN_OPER_AIR_TOT_PRESS.Name = "LB_DESIGN_OPER_AIR_TOT_PRESS"
        Me.LB_DESIGN_OPER_AIR_TOT_PRESS.Size = New System.Drawing.Size(136, 18)
        Me.LB_DESIGN_OPER_AIR_TOT_PRESS.TabIndex = 30
        Me.LB_DESIGN_OPER_AIR_TOT_PRESS.Text = "Ps / Pt"
        '
        'DESIGN_OPER_AIR_TOT_PRESS
        '
        Me.DESIGN_OPER_AIR_TOT_PRESS.Location = New System.Drawing.Point(528, 178)
        Me.DESIGN_OPER_AIR_TOT_PRESS.Name = "DESIGN_OPER_AIR_TOT_PRESS"
        Me.DESIGN_OPER_AIR_TOT_PRESS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DESIGN_OPER_AIR_TOT_PRESS.FormattingEnabled = True
        Me.DESIGN_OPER_AIR_TOT_PRESS.Items.AddRange(New Object() {"Ps", "Pt"})
        Me.DESIGN_OPER_AIR_TOT_PRESS.Size = New System.Drawing.Size(220, 22)
        Me.DESIGN_OPER_AIR_TOT_PRESS.TabIndex = 31
        '
        'LB_POWER_FACTOR
        '
        Me.LB_POWER_FACTOR.Location = New System.Drawing.Point(388, 209)
        Me.LB_POWER_FACTOR.Name = "LB_POWER_FACTOR"
        Me.LB_POWER_FACTOR.Size = New System.Drawing.Size(136, 18)
        Me.LB_POWER_FACTOR.TabIndex = 32
        Me.LB_POWER_FACTOR.Text = "Motor Margin %"
        '
        'POWER_FACTOR
        '
        Me.POWER_FACTOR.Location = New System.Drawing.Point(528, 206)
        Me.POWER_FACTOR.Name = "POWER_FACTOR"
        Me.POWER_FACTOR.Size = New System.Drawing.Size(220, 22)
        Me.POWER_FACTOR.TabIndex = 33
        '
        'LB_STD_DWG_NAME
        '
        Me.LB_STD_DWG_NAME.Location = New System.Drawing.Point(388, 237)
        Me.LB_STD_DWG_NAME.Name = "LB_STD_DWG_NAME"
        Me.LB_STD_DWG_NAME.Size = New System.Drawing.Size(136, 18)
        Me.LB_STD_DWG_NAME.TabIndex = 34
        Me.LB_STD_DWG_NAME.Text = "Std. Drawing"
        '
        'STD_DWG_NAME
        '
        Me.STD_DWG_NAME.Location = New System.Drawing.Point(528, 234)
        Me.STD_DWG_NAME.Name = "STD_DWG_NAME"
        Me.STD_DWG_NAME.ReadOnly = True
        Me.STD_DWG_NAME.Size = New System.Drawing.Size(220, 22)
        Me.STD_DWG_NAME.TabIndex = 35
        '
        'DESIGN_OPER_TEMP_AT_MAX
        '
        Me.DESIGN_OPER_TEMP_AT_MAX.AutoSize = True
        Me.DESIGN_OPER_TEMP_AT_MAX.Location = New System.Drawing.Point(908, 12)
        Me.DESIGN_OPER_TEMP_AT_MAX.Name = "DESIGN_OPER_TEMP_AT_MAX"
        Me.DESIGN_OPER_TEMP_AT_MAX.TabIndex = 36
        Me.DESIGN_OPER_TEMP_AT_MAX.Text = "Temp. at Max"
        Me.DESIGN_OPER_TEMP_AT_MAX.UseVisualStyleBackColor = True
        '
        'DESIGN_OPER_AIR_VANE
        '
        Me.DESIGN_OPER_AIR_VANE.AutoSize = True
        Me.DESIGN_OPER_AIR_VANE.Location = New System.Drawing.Point(908, 40)
        Me.DESIGN_OPER_AIR_VANE.Name = "DESIGN_OPER_AIR_VANE"
        Me.DESIGN_OPER_AIR_VANE.TabIndex = 37
        Me.DESIGN_OPER_AIR_VANE.Text = "Vane"
        Me.DESIGN_OPER_AIR_VANE.UseVisualStyleBackColor = True
        '
        'DESIGN_OPER_AIR_FLOW_RATE_IGNORE
        '
        Me.DESIGN_OPER_AIR_FLOW_RATE_IGNORE.AutoSize = True
        Me.DESIGN_OPER_AIR_FLOW_RATE_IGNORE.Location = New System.Drawing.Point(908, 68)
        Me.DESIGN_OPER_AIR_FLOW_RATE_IGNORE.Name = "DESIGN_OPER_AIR_FLOW_RATE_IGNORE"
        Me.DESIGN_OPER_AIR_FLOW_RATE_IGNORE.TabIndex = 38
        Me.DESIGN_OPER_AIR_FLOW_RATE_IGNORE.Text = "Flow Rate Ignore"
        Me.DESIGN_OPER_AIR_FLOW_RATE_IGNORE.UseVisualStyleBackColor = True
        '
        'GB_FAN_MOTOR
        '
        Me.GB_FAN_MOTOR.Location = New System.Drawing.Point(768, 96)
        Me.GB_FAN_MOTOR.Name = "GB_FAN_MOTOR"
        Me.GB_FAN_MOTOR.Size = New System.Drawing.Size(360, 160)
        Me.GB_FAN_MOTOR.TabIndex = 90
        Me.GB_FAN_MOTOR.TabStop = False
        Me.GB_FAN_MOTOR.Text = "Power Trans"
        '
        'DGV_RESULT
        '
        Me.DGV_RESULT.AllowUserToAddRows = False
        Me.DGV_RESULT.AllowUserToDeleteRows = False
        Me.DGV_RESULT.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_RESULT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_RESULT.Location = New System.Drawing.Point(8, 268)
        Me.DGV_RESULT.MultiSelect = False
        Me.DGV_RESULT.Name = "DGV_RESULT"
        Me.DGV_RESULT.ReadOnly = True
        Me.DGV_RESULT.RowHeadersVisible = False
        Me.DGV_RESULT.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_RESULT.Size = New System.Drawing.Size(1160, 425)
        Me.DGV_RESULT.TabIndex = 91
        '
        'TP_DESIGN
        '
        Me.TP_DESIGN.Controls.Add(Me.LB_FAN_TYPE)
        Me.TP_DESIGN.Controls.Add(Me.FAN_TYPE)
        Me.TP_DESIGN.Controls.Add(Me.LB_FAN_TYPE_DETAIL)
        Me.TP_DESIGN.Controls.Add(Me.FAN_TYPE_DETAIL)
        Me.TP_DESIGN.Controls.Add(Me.LB_FAN_DIRECTION)
        Me.TP_DESIGN.Controls.Add(Me.FAN_DIRECTION)
        Me.TP_DESIGN.Controls.Add(Me.LB_FAN_MOTOR_DIR)
        Me.TP_DESIGN.Controls.Add(Me.FAN_MOTOR_DIR)
        Me.TP_DESIGN.Controls.Add(Me.LB_DESIGN_OPER_PURPOSE)
        Me.TP_DESIGN.Controls.Add(Me.DESIGN_OPER_PURPOSE)
        Me.TP_DESIGN.Controls.Add(Me.LB_DESIGN_OPER_INSTALL)
        Me.TP_DESIGN.Controls.Add(Me.DESIGN_OPER_INSTALL)
        Me.TP_DESIGN.Controls.Add(Me.LB_DESIGN_OPER_TEMP)
        Me.TP_DESIGN.Controls.Add(Me.DESIGN_OPER_TEMP)
        Me.TP_DESIGN.Controls.Add(Me.LB_DESIGN_OPER_TEMP_OPERATION)
        Me.TP_DESIGN.Controls.Add(Me.DESIGN_OPER_TEMP_OPERATION)
        Me.TP_DESIGN.Controls.Add(Me.LB_DESIGN_OPER_REL_HUMIDYTY)
        Me.TP_DESIGN.Controls.Add(Me.DESIGN_OPER_REL_HUMIDYTY)
        Me.TP_DESIGN.Controls.Add(Me.LB_DESIGN_OPER_SPEC_WEIGHT)
        Me.TP_DESIGN.Controls.Add(Me.DESIGN_OPER_SPEC_WEIGHT)
        Me.TP_DESIGN.Controls.Add(Me.LB_DESIGN_OPER_AIR_CMM_INPUT)
        Me.TP_DESIGN.Controls.Add(Me.DESIGN_OPER_AIR_CMM_INPUT)
        Me.TP_DESIGN.Controls.Add(Me.LB_DESIGN_OPER_AIR_CMM_UNIT)
        Me.TP_DESIGN.Controls.Add(Me.DESIGN_OPER_AIR_CMM_UNIT)
        Me.TP_DESIGN.Controls.Add(Me.LB_DESIGN_OPER_AIR_PRESS_INPUT)
        Me.TP_DESIGN.Controls.Add(Me.DESIGN_OPER_AIR_PRESS_INPUT)
        Me.TP_DESIGN.Controls.Add(Me.LB_DESIGN_OPER_AIR_PRESS_IN_INPUT)
        Me.TP_DESIGN.Controls.Add(Me.DESIGN_OPER_AIR_PRESS_IN_INPUT)
        Me.TP_DESIGN.Controls.Add(Me.LB_DESIGN_OPER_AIR_PRESS_UNIT)
        Me.TP_DESIGN.Controls.Add(Me.DESIGN_OPER_AIR_PRESS_UNIT)
        Me.TP_DESIGN.Controls.Add(Me.LB_DESIGN_OPER_AIR_TOT_PRESS)
        Me.TP_DESIGN.Controls.Add(Me.DESIGN_OPER_AIR_TOT_PRESS)
        Me.TP_DESIGN.Controls.Add(Me.LB_POWER_FACTOR)
        Me.TP_DESIGN.Controls.Add(Me.POWER_FACTOR)
        Me.TP_DESIGN.Controls.Add(Me.LB_STD_DWG_NAME)
        Me.TP_DESIGN.Controls.Add(Me.STD_DWG_NAME)
        Me.TP_DESIGN.Controls.Add(Me.DESIGN_OPER_TEMP_AT_MAX)
        Me.TP_DESIGN.Controls.Add(Me.DESIGN_OPER_AIR_VANE)
        Me.TP_DESIGN.Controls.Add(Me.DESIGN_OPER_AIR_FLOW_RATE_IGNORE)
        Me.TP_DESIGN.Controls.Add(Me.GB_FAN_MOTOR)
        Me.TP_DESIGN.Controls.Add(Me.DGV_RESULT)
        Me.TP_DESIGN.Location = New System.Drawing.Point(4, 22)
        Me.TP_DESIGN.Name = "TP_DESIGN"
        Me.TP_DESIGN.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_DESIGN.Size = New System.Drawing.Size(1176, 701)
        Me.TP_DESIGN.TabIndex = 1
        Me.TP_DESIGN.Text = "설계조건/검색"
        Me.TP_DESIGN.UseVisualStyleBackColor = True
        '
        'LB_MOTOR_KW
        '
        Me.LB_MOTOR_KW.Location = New System.Drawing.Point(8, 13)
        Me.LB_MOTOR_KW.Name = "LB_MOTOR_KW"
        Me.LB_MOTOR_KW.Size = New System.Drawing.Size(136, 18)
        Me.LB_MOTOR_KW.TabIndex = 0
        Me.LB_MOTOR_KW.Text = "Motor kW"
        '
        'MOTOR_KW
        '
        Me.MOTOR_KW.Location = New System.Drawing.Point(148, 10)
        Me.MOTOR_KW.Name = "MOTOR_KW"
        Me.MOTOR_KW.Size = New System.Drawing.Size(220, 22)
        Me.MOTOR_KW.TabIndex = 1
        '
        'LB_MOTOR_HP
        '
        Me.LB_MOTOR_HP.Location = New System.Drawing.Point(8, 41)
        Me.LB_MOTOR_HP.Name = "LB_MOTOR_HP"
        Me.LB_MOTOR_HP.Size = New System.Drawing.Size(136, 18)
        Me.LB_MOTOR_HP.TabIndex = 2
        Me.LB_MOTOR_HP.Text = "Motor HP"
        '
        'MOTOR_HP
        '
        Me.MOTOR_HP.Location = New System.Drawing.Point(148, 38)
        Me.MOTOR_HP.Name = "MOTOR_HP"
        Me.MOTOR_HP.ReadOnly = True
        Me.MOTOR_HP.Size = New System.Drawing.Size(220, 22)
        Me.MOTOR_HP.TabIndex = 3
        '
        'LB_MOTOR_POLE
        '
        Me.LB_MOTOR_POLE.Location = New System.Drawing.Point(8, 69)
        Me.LB_MOTOR_POLE.Name = "LB_MOTOR_POLE"
        Me.LB_MOTOR_POLE.Size = New System.Drawing.Size(136, 18)
        Me.LB_MOTOR_POLE.TabIndex = 4
        Me.LB_MOTOR_POLE.Text = "Pole"
        '
        'MOTOR_POLE
        '
        Me.MOTOR_POLE.Location = New System.Drawing.Point(148, 66)
        Me.MOTOR_POLE.Name = "MOTOR_POLE"
        Me.MOTOR_POLE.FormattingEnabled = True
        Me.MOTOR_POLE.Items.AddRange(New Object() {"2", "4", "6", "8"})
        Me.MOTOR_POLE.Size = New System.Drawing.Size(220, 22)
        Me.MOTOR_POLE.TabIndex = 5
        '
        'LB_MOTOR_PHASE
        '
        Me.LB_MOTOR_PHASE.Location = New System.Drawing.Point(8, 97)
        Me.LB_MOTOR_PHASE.Name = "LB_MOTOR_PHASE"
        Me.LB_MOTOR_PHASE.Size = New System.Drawing.Size(136, 18)
        Me.LB_MOTOR_PHASE.TabIndex = 6
        Me.LB_MOTOR_PHASE.Text = "Phase"
        '
        'MOTOR_PHASE
        '
        Me.MOTOR_PHASE.Location = New System.Drawing.Point(148, 94)
        Me.MOTOR_PHASE.Name = "MOTOR_PHASE"
        Me.MOTOR_PHASE.FormattingEnabled = True
        Me.MOTOR_PHASE.Items.AddRange(New Object() {"3", "1"})
        Me.MOTOR_PHASE.Size = New System.Drawing.Size(220, 22)
        Me.MOTOR_PHASE.TabIndex = 7
        '
        'LB_MOTOR_FREQUENCY
        '
        Me.LB_MOTOR_FREQUENCY.Location = New System.Drawing.Point(8, 125)
        Me.LB_MOTOR_FREQUENCY.Name = "LB_MOTOR_FREQUENCY"
        Me.LB_MOTOR_FREQUENCY.Size = New System.Drawing.Size(136, 18)
        Me.LB_MOTOR_FREQUENCY.TabIndex = 8
        Me.LB_MOTOR_FREQUENCY.Text = "Frequency Hz"
        '
        'MOTOR_FREQUENCY
        '
        Me.MOTOR_FREQUENCY.Location = New System.Drawing.Point(148, 122)
        Me.MOTOR_FREQUENCY.Name = "MOTOR_FREQUENCY"
        Me.MOTOR_FREQUENCY.FormattingEnabled = True
        Me.MOTOR_FREQUENCY.Items.AddRange(New Object() {"60", "50"})
        Me.MOTOR_FREQUENCY.Size = New System.Drawing.Size(220, 22)
        Me.MOTOR_FREQUENCY.TabIndex = 9
        '
        'LB_MOTOR_VOLT
        '
        Me.LB_MOTOR_VOLT.Location = New System.Drawing.Point(8, 153)
        Me.LB_MOTOR_VOLT.Name = "LB_MOTOR_VOLT"
        Me.LB_MOTOR_VOLT.Size = New System.Drawing.Size(136, 18)
        Me.LB_MOTOR_VOLT.TabIndex = 10
        Me.LB_MOTOR_VOLT.Text = "Volt"
        '
        'MOTOR_VOLT
        '
        Me.MOTOR_VOLT.Location = New System.Drawing.Point(148, 150)
        Me.MOTOR_VOLT.Name = "MOTOR_VOLT"
        Me.MOTOR_VOLT.FormattingEnabled = True
        Me.MOTOR_VOLT.Items.AddRange(New Object() {"220", "380", "440", "3300", "6600"})
        Me.MOTOR_VOLT.Size = New System.Drawing.Size(220, 22)
        Me.MOTOR_VOLT.TabIndex = 11
        '
        'LB_MOTOR_VOLT1
        '
        Me.LB_MOTOR_VOLT1.Location = New System.Drawing.Point(8, 181)
        Me.LB_MOTOR_VOLT1.Name = "LB_MOTOR_VOLT1"
        Me.LB_MOTOR_VOLT1.Size = New System.Drawing.Size(136, 18)
        Me.LB_MOTOR_VOLT1.TabIndex = 12
        Me.LB_MOTOR_VOLT1.Text = "Volt (2)"
        '
        'MOTOR_VOLT1
        '
        Me.MOTOR_VOLT1.Location = New System.Drawing.Point(148, 178)
        Me.MOTOR_VOLT1.Name = "MOTOR_VOLT1"
        Me.MOTOR_VOLT1.Size = New System.Drawing.Size(220, 22)
        Me.MOTOR_VOLT1.TabIndex = 13
        '
        'LB_MOTOR_LOCATION
        '
        Me.LB_MOTOR_LOCATION.Location = New System.Drawing.Point(8, 209)
        Me.LB_MOTOR_LOCATION.Name = "LB_MOTOR_LOCATION"
        Me.LB_MOTOR_LOCATION.Size = New System.Drawing.Size(136, 18)
        Me.LB_MOTOR_LOCATION.TabIndex = 14
        Me.LB_MOTOR_LOCATION.Text = "Location"
        '
        'MOTOR_LOCATION
        '
        Me.MOTOR_LOCATION.Location = New System.Drawing.Point(148, 206)
        Me.MOTOR_LOCATION.Name = "MOTOR_LOCATION"
        Me.MOTOR_LOCATION.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MOTOR_LOCATION.FormattingEnabled = True
        Me.MOTOR_LOCATION.Items.AddRange(New Object() {"OUT", "IN"})
        Me.MOTOR_LOCATION.Size = New System.Drawing.Size(220, 22)
        Me.MOTOR_LOCATION.TabIndex = 15
        '
        'LB_MOTOR_ENCLOSURE_COOLING
        '
        Me.LB_MOTOR_ENCLOSURE_COOLING.Location = New System.Drawing.Point(8, 237)
        Me.LB_MOTOR_ENCLOSURE_COOLING.Name = "LB_MOTOR_ENCLOSURE_COOLING"
        Me.LB_MOTOR_ENCLOSURE_COOLING.Size = New System.Drawing.Size(136, 18)
        Me.LB_MOTOR_ENCLOSURE_COOLING.TabIndex = 16
        Me.LB_MOTOR_ENCLOSURE_COOLING.Text = "Enclosure/Cooling"
        '
        'MOTOR_ENCLOSURE_COOLING
        '
        Me.MOTOR_ENCLOSURE_COOLING.Location = New System.Drawing.Point(148, 234)
        Me.MOTOR_ENCLOSURE_COOLING.Name = "MOTOR_ENCLOSURE_COOLING"
        Me.MOTOR_ENCLOSURE_COOLING.Size = New System.Drawing.Size(220, 22)
        Me.MOTOR_ENCLOSURE_COOLING.TabIndex = 17
        '
        'LB_MOTOR_PROTECTION_GRADE
        '
        Me.LB_MOTOR_PROTECTION_GRADE.Location = New System.Drawing.Point(8, 265)
        Me.LB_MOTOR_PROTECTION_GRADE.Name = "LB_MOTOR_PROTECTION_GRADE"
        Me.LB_MOTOR_PROTECTION_GRADE.Size = New System.Drawing.Size(136, 18)
        Me.LB_MOTOR_PROTECTION_GRADE.TabIndex = 18
        Me.LB_MOTOR_PROTECTION_GRADE.Text = "Protection"
        '
        'MOTOR_PROTECTION_GRADE
        '
        Me.MOTOR_PROTECTION_GRADE.Location = New System.Drawing.Point(148, 262)
        Me.MOTOR_PROTECTION_GRADE.Name = "MOTOR_PROTECTION_GRADE"
        Me.MOTOR_PROTECTION_GRADE.Size = New System.Drawing.Size(220, 22)
        Me.MOTOR_PROTECTION_GRADE.TabIndex = 19
        '
        'LB_MOTOR_SERVICE_FACTOR
        '
        Me.LB_MOTOR_SERVICE_FACTOR.Location = New System.Drawing.Point(8, 293)
        Me.LB_MOTOR_SERVICE_FACTOR.Name = "LB_MOTOR_SERVICE_FACTOR"
        Me.LB_MOTOR_SERVICE_FACTOR.Size = New System.Drawing.Size(136, 18)
        Me.LB_MOTOR_SERVICE_FACTOR.TabIndex = 20
        Me.LB_MOTOR_SERVICE_FACTOR.Text = "Service Factor"
        '
        'MOTOR_SERVICE_FACTOR
        '
        Me.MOTOR_SERVICE_FACTOR.Location = New System.Drawing.Point(148, 290)
        Me.MOTOR_SERVICE_FACTOR.Name = "MOTOR_SERVICE_FACTOR"
        Me.MOTOR_SERVICE_FACTOR.Size = New System.Drawing.Size(220, 22)
        Me.MOTOR_SERVICE_FACTOR.TabIndex = 21
        '
        'LB_MOTOR_STARTING
        '
        Me.LB_MOTOR_STARTING.Location = New System.Drawing.Point(8, 321)
        Me.LB_MOTOR_STARTING.Name = "LB_MOTOR_STARTING"
        Me.LB_MOTOR_STARTING.Size = New System.Drawing.Size(136, 18)
        Me.LB_MOTOR_STARTING.TabIndex = 22
        Me.LB_MOTOR_STARTING.Text = "Starting"
        '
        'MOTOR_STARTING
        '
        Me.MOTOR_STARTING.Location = New System.Drawing.Point(148, 318)
        Me.MOTOR_STARTING.Name = "MOTOR_STARTING"
        Me.MOTOR_STARTING.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MOTOR_STARTING.FormattingEnabled = True
        Me.MOTOR_STARTING.Items.AddRange(New Object() {"Direct", "Y-△"})
        Me.MOTOR_STARTING.Size = New System.Drawing.Size(220, 22)
        Me.MOTOR_STARTING.TabIndex = 23
        '
        'LB_MOTOR_ROTOR_TYPE
        '
        Me.LB_MOTOR_ROTOR_TYPE.Location = New System.Drawing.Point(8, 349)
        Me.LB_MOTOR_ROTOR_TYPE.Name = "LB_MOTOR_ROTOR_TYPE"
        Me.LB_MOTOR_ROTOR_TYPE.Size = New System.Drawing.Size(136, 18)
        Me.LB_MOTOR_ROTOR_TYPE.TabIndex = 24
        Me.LB_MOTOR_ROTOR_TYPE.Text = "Rotor Type"
        '
        'MOTOR_ROTOR_TYPE
        '
        Me.MOTOR_ROTOR_TYPE.Location = New System.Drawing.Point(148, 346)
        Me.MOTOR_ROTOR_TYPE.Name = "MOTOR_ROTOR_TYPE"
        Me.MOTOR_ROTOR_TYPE.Size = New System.Drawing.Size(220, 22)
        Me.MOTOR_ROTOR_TYPE.TabIndex = 25
        '
        'LB_MOTOR_AMBIENT_TEMP
        '
        Me.LB_MOTOR_AMBIENT_TEMP.Location = New System.Drawing.Point(8, 377)
        Me.LB_MOTOR_AMBIENT_TEMP.Name = "LB_MOTOR_AMBIENT_TEMP"
        Me.LB_MOTOR_AMBIENT_TEMP.Size = New System.Drawing.Size(136, 18)
        Me.LB_MOTOR_AMBIENT_TEMP.TabIndex = 26
        Me.LB_MOTOR_AMBIENT_TEMP.Text = "Ambient Temp."
        '
        'MOTOR_AMBIENT_TEMP
        '
        Me.MOTOR_AMBIENT_TEMP.Location = New System.Drawing.Point(148, 374)
        Me.MOTOR_AMBIENT_TEMP.Name = "MOTOR_AMBIENT_TEMP"
        Me.MOTOR_AMBIENT_TEMP.Size = New System.Drawing.Size(220, 22)
        Me.MOTOR_AMBIENT_TEMP.TabIndex = 27
        '
        'LB_MOTOR_ALTITUDE
        '
        Me.LB_MOTOR_ALTITUDE.Location = New System.Drawing.Point(8, 405)
        Me.LB_MOTOR_ALTITUDE.Name = "LB_MOTOR_ALTITUDE"
        Me.LB_MOTOR_ALTITUDE.Size = New System.Drawing.Size(136, 18)
        Me.LB_MOTOR_ALTITUDE.TabIndex = 28
        Me.LB_MOTOR_ALTITUDE.Text = "Altitude"
        '
        'MOTOR_ALTITUDE
        '
        Me.MOTOR_ALTITUDE.Location = New System.Drawing.Point(148, 402)
        Me.MOTOR_ALTITUDE.Name = "MOTOR_ALTITUDE"
        Me.MOTOR_ALTITUDE.Size = New System.Drawing.Size(220, 22)
        Me.MOTOR_ALTITUDE.TabIndex = 29
        '
        'LB_MOTOR_AREA_CLASS
        '
        Me.LB_MOTOR_AREA_CLASS.Location = New System.Drawing.Point(8, 433)
        Me.LB_MOTOR_AREA_CLASS.Name = "LB_MOTOR_AREA_CLASS"
        Me.LB_MOTOR_AREA_CLASS.Size = New System.Drawing.Size(136, 18)
        Me.LB_MOTOR_AREA_CLASS.TabIndex = 30
        Me.LB_MOTOR_AREA_CLASS.Text = "Area Class"
        '
        'MOTOR_AREA_CLASS
        '
        Me.MOTOR_AREA_CLASS.Location = New System.Drawing.Point(148, 430)
        Me.MOTOR_AREA_CLASS.Name = "MOTOR_AREA_CLASS"
        Me.MOTOR_AREA_CLASS.Size = New System.Drawing.Size(220, 22)
        Me.MOTOR_AREA_CLASS.TabIndex = 31
        '
        'LB_MOTOR_STARTING_CURRENT
        '
        Me.LB_MOTOR_STARTING_CURRENT.Location = New System.Drawing.Point(388, 13)
        Me.LB_MOTOR_STARTING_CURRENT.Name = "LB_MOTOR_STARTING_CURRENT"
        Me.LB_MOTOR_STARTING_CURRENT.Size = New System.Drawing.Size(136, 18)
        Me.LB_MOTOR_STARTING_CURRENT.TabIndex = 32
        Me.LB_MOTOR_STARTING_CURRENT.Text = "Starting Current"
        '
        'MOTOR_STARTING_CURRENT
        '
        Me.MOTOR_STARTING_CURRENT.Location = New System.Drawing.Point(528, 10)
        Me.MOTOR_STARTING_CURRENT.Name = "MOTOR_STARTING_CURRENT"
        Me.MOTOR_STARTING_CURRENT.Size = New System.Drawing.Size(220, 22)
        Me.MOTOR_STARTING_CURRENT.TabIndex = 33
        '
        'LB_MOTOR_MANUFACTURE
        '
        Me.LB_MOTOR_MANUFACTURE.Location = New System.Drawing.Point(388, 41)
        Me.LB_MOTOR_MANUFACTURE.Name = "LB_MOTOR_MANUFACTURE"
        Me.LB_MOTOR_MANUFACTURE.Size = New System.Drawing.Size(136, 18)
        Me.LB_MOTOR_MANUFACTURE.TabIndex = 34
        Me.LB_MOTOR_MANUFACTURE.Text = "Manufacturer"
        '
        'MOTOR_MANUFACTURE
        '
        Me.MOTOR_MANUFACTURE.Location = New System.Drawing.Point(528, 38)
        Me.MOTOR_MANUFACTURE.Name = "MOTOR_MANUFACTURE"
        Me.MOTOR_MANUFACTURE.Size = New System.Drawing.Size(220, 22)
        Me.MOTOR_MANUFACTURE.TabIndex = 35
        '
        'LB_MOTOR_PERMI_COLD
        '
        Me.LB_MOTOR_PERMI_COLD.Location = New System.Drawing.Point(388, 69)
        Me.LB_MOTOR_PERMI_COLD.Name = "LB_MOTOR_PERMI_COLD"
        Me.LB_MOTOR_PERMI_COLD.Size = New System.Drawing.Size(136, 18)
        Me.LB_MOTOR_PERMI_COLD.TabIndex = 36
        Me.LB_MOTOR_PERMI_COLD.Text = "Permissible (Cold)"
        '
        'MOTOR_PERMI_COLD
        '
        Me.MOTOR_PERMI_COLD.Location = New System.Drawing.Point(528, 66)
        Me.MOTOR_PERMI_COLD.Name = "MOTOR_PERMI_COLD"
        Me.MOTOR_PERMI_COLD.Size = New System.Drawing.Size(220, 22)
        Me.MOTOR_PERMI_COLD.TabIndex = 37
        '
        'LB_MOTOR_PERMI_HOT
        '
        Me.LB_MOTOR_PERMI_HOT.Location = New System.Drawing.Point(388, 97)
        Me.LB_MOTOR_PERMI_HOT.Name = "LB_MOTOR_PERMI_HOT"
        Me.LB_MOTOR_PERMI_HOT.Size = New System.Drawing.Size(136, 18)
        Me.LB_MOTOR_PERMI_HOT.TabIndex = 38
        Me.LB_MOTOR_PERMI_HOT.Text = "Permissible (Hot)"
        '
        'MOTOR_PERMI_HOT
        '
        Me.MOTOR_PERMI_HOT.Location = New System.Drawing.Point(528, 94)
        Me.MOTOR_PERMI_HOT.Name = "MOTOR_PERMI_HOT"
        Me.MOTOR_PERMI_HOT.Size = New System.Drawing.Size(220, 22)
        Me.MOTOR_PERMI_HOT.TabIndex = 39
        '
        'LB_MOTOR_PAINT
        '
        Me.LB_MOTOR_PAINT.Location = New System.Drawing.Point(388, 125)
        Me.LB_MOTOR_PAINT.Name = "LB_MOTOR_PAINT"
        Me.LB_MOTOR_PAINT.Size = New System.Drawing.Size(136, 18)
        Me.LB_MOTOR_PAINT.TabIndex = 40
        Me.LB_MOTOR_PAINT.Text = "Paint"
        '
        'MOTOR_PAINT
        '
        Me.MOTOR_PAINT.Location = New System.Drawing.Point(528, 122)
        Me.MOTOR_PAINT.Name = "MOTOR_PAINT"
        Me.MOTOR_PAINT.Size = New System.Drawing.Size(220, 22)
        Me.MOTOR_PAINT.TabIndex = 41
        '
        'LB_MOTOR_EFFICIENCY_GRADE
        '
        Me.LB_MOTOR_EFFICIENCY_GRADE.Location = New System.Drawing.Point(388, 153)
        Me.LB_MOTOR_EFFICIENCY_GRADE.Name = "LB_MOTOR_EFFICIENCY_GRADE"
        Me.LB_MOTOR_EFFICIENCY_GRADE.Size = New System.Drawing.Size(136, 18)
        Me.LB_MOTOR_EFFICIENCY_GRADE.TabIndex = 42
        Me.LB_MOTOR_EFFICIENCY_GRADE.Text = "Efficiency Grade"
        '
        'MOTOR_EFFICIENCY_GRADE
        '
        Me.MOTOR_EFFICIENCY_GRADE.Location = New System.Drawing.Point(528, 150)
        Me.MOTOR_EFFICIENCY_GRADE.Name = "MOTOR_EFFICIENCY_GRADE"
        Me.MOTOR_EFFICIENCY_GRADE.Size = New System.Drawing.Size(220, 22)
        Me.MOTOR_EFFICIENCY_GRADE.TabIndex = 43
        '
        'LB_MOTOR_APPLICATION_STD
        '
        Me.LB_MOTOR_APPLICATION_STD.Location = New System.Drawing.Point(388, 181)
        Me.LB_MOTOR_APPLICATION_STD.Name = "LB_MOTOR_APPLICATION_STD"
        Me.LB_MOTOR_APPLICATION_STD.Size = New System.Drawing.Size(136, 18)
        Me.LB_MOTOR_APPLICATION_STD.TabIndex = 44
        Me.LB_MOTOR_APPLICATION_STD.Text = "Application Std."
        '
        'MOTOR_APPLICATION_STD
        '
        Me.MOTOR_APPLICATION_STD.Location = New System.Drawing.Point(528, 178)
        Me.MOTOR_APPLICATION_STD.Name = "MOTOR_APPLICATION_STD"
        Me.MOTOR_APPLICATION_STD.Size = New System.Drawing.Size(220, 22)
        Me.MOTOR_APPLICATION_STD.TabIndex = 45
        '
        'POWER_FACTOR_CHECK
        '
        Me.POWER_FACTOR_CHECK.AutoSize = True
        Me.POWER_FACTOR_CHECK.Location = New System.Drawing.Point(528, 208)
        Me.POWER_FACTOR_CHECK.Name = "POWER_FACTOR_CHECK"
        Me.POWER_FACTOR_CHECK.TabIndex = 46
        Me.POWER_FACTOR_CHECK.Text = "Power Factor Check"
        Me.POWER_FACTOR_CHECK.UseVisualStyleBackColor = True
        '
        'TP_MOTOR
        '
        Me.TP_MOTOR.Controls.Add(Me.LB_MOTOR_KW)
        Me.TP_MOTOR.Controls.Add(Me.MOTOR_KW)
        Me.TP_MOTOR.Controls.Add(Me.LB_MOTOR_HP)
        Me.TP_MOTOR.Controls.Add(Me.MOTOR_HP)
        Me.TP_MOTOR.Controls.Add(Me.LB_MOTOR_POLE)
        Me.TP_MOTOR.Controls.Add(Me.MOTOR_POLE)
        Me.TP_MOTOR.Controls.Add(Me.LB_MOTOR_PHASE)
        Me.TP_MOTOR.Controls.Add(Me.MOTOR_PHASE)
        Me.TP_MOTOR.Controls.Add(Me.LB_MOTOR_FREQUENCY)
        Me.TP_MOTOR.Controls.Add(Me.MOTOR_FREQUENCY)
        Me.TP_MOTOR.Controls.Add(Me.LB_MOTOR_VOLT)
        Me.TP_MOTOR.Controls.Add(Me.MOTOR_VOLT)
        Me.TP_MOTOR.Controls.Add(Me.LB_MOTOR_VOLT1)
        Me.TP_MOTOR.Controls.Add(Me.MOTOR_VOLT1)
        Me.TP_MOTOR.Controls.Add(Me.LB_MOTOR_LOCATION)
        Me.TP_MOTOR.Controls.Add(Me.MOTOR_LOCATION)
        Me.TP_MOTOR.Controls.Add(Me.LB_MOTOR_ENCLOSURE_COOLING)
        Me.TP_MOTOR.Controls.Add(Me.MOTOR_ENCLOSURE_COOLING)
        Me.TP_MOTOR.Controls.Add(Me.LB_MOTOR_PROTECTION_GRADE)
        Me.TP_MOTOR.Controls.Add(Me.MOTOR_PROTECTION_GRADE)
        Me.TP_MOTOR.Controls.Add(Me.LB_MOTOR_SERVICE_FACTOR)
        Me.TP_MOTOR.Controls.Add(Me.MOTOR_SERVICE_FACTOR)
        Me.TP_MOTOR.Controls.Add(Me.LB_MOTOR_STARTING)
        Me.TP_MOTOR.Controls.Add(Me.MOTOR_STARTING)
        Me.TP_MOTOR.Controls.Add(Me.LB_MOTOR_ROTOR_TYPE)
        Me.TP_MOTOR.Controls.Add(Me.MOTOR_ROTOR_TYPE)
        Me.TP_MOTOR.Controls.Add(Me.LB_MOTOR_AMBIENT_TEMP)
        Me.TP_MOTOR.Controls.Add(Me.MOTOR_AMBIENT_TEMP)
        Me.TP_MOTOR.Controls.Add(Me.LB_MOTOR_ALTITUDE)
        Me.TP_MOTOR.Controls.Add(Me.MOTOR_ALTITUDE)
        Me.TP_MOTOR.Controls.Add(Me.LB_MOTOR_AREA_CLASS)
        Me.TP_MOTOR.Controls.Add(Me.MOTOR_AREA_CLASS)
        Me.TP_MOTOR.Controls.Add(Me.LB_MOTOR_STARTING_CURRENT)
        Me.TP_MOTOR.Controls.Add(Me.MOTOR_STARTING_CURRENT)
        Me.TP_MOTOR.Controls.Add(Me.LB_MOTOR_MANUFACTURE)
        Me.TP_MOTOR.Controls.Add(Me.MOTOR_MANUFACTURE)
        Me.TP_MOTOR.Controls.Add(Me.LB_MOTOR_PERMI_COLD)
        Me.TP_MOTOR.Controls.Add(Me.MOTOR_PERMI_COLD)
        Me.TP_MOTOR.Controls.Add(Me.LB_MOTOR_PERMI_HOT)
        Me.TP_MOTOR.Controls.Add(Me.MOTOR_PERMI_HOT)
        Me.TP_MOTOR.Controls.Add(Me.LB_MOTOR_PAINT)
        Me.TP_MOTOR.Controls.Add(Me.MOTOR_PAINT)
        Me.TP_MOTOR.Controls.Add(Me.LB_MOTOR_EFFICIENCY_GRADE)
        Me.TP_MOTOR.Controls.Add(Me.MOTOR_EFFICIENCY_GRADE)
        Me.TP_MOTOR.Controls.Add(Me.LB_MOTOR_APPLICATION_STD)
        Me.TP_MOTOR.Controls.Add(Me.MOTOR_APPLICATION_STD)
        Me.TP_MOTOR.Controls.Add(Me.POWER_FACTOR_CHECK)
        Me.TP_MOTOR.Location = New System.Drawing.Point(4, 22)
        Me.TP_MOTOR.Name = "TP_MOTOR"
        Me.TP_MOTOR.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_MOTOR.Size = New System.Drawing.Size(1176, 701)
        Me.TP_MOTOR.TabIndex = 2
        Me.TP_MOTOR.Text = "모터"
        Me.TP_MOTOR.UseVisualStyleBackColor = True
        '
        'LB_CONST_INLET_TYPE
        '
        Me.LB_CONST_INLET_TYPE.Location = New System.Drawing.Point(8, 13)
        Me.LB_CONST_INLET_TYPE.Name = "LB_CONST_INLET_TYPE"
        Me.LB_CONST_INLET_TYPE.Size = New System.Drawing.Size(136, 18)
        Me.LB_CONST_INLET_TYPE.TabIndex = 0
        Me.LB_CONST_INLET_TYPE.Text = "Inlet Type"
        '
        'CONST_INLET_TYPE
        '
        Me.CONST_INLET_TYPE.Location = New System.Drawing.Point(148, 10)
        Me.CONST_INLET_TYPE.Name = "CONST_INLET_TYPE"
        Me.CONST_INLET_TYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CONST_INLET_TYPE.FormattingEnabled = True
        Me.CONST_INLET_TYPE.Items.AddRange(New Object() {"SINGLE SUCTION", "DOUBLE SUCTION"})
        Me.CONST_INLET_TYPE.Size = New System.Drawing.Size(220, 22)
        Me.CONST_INLET_TYPE.TabIndex = 1
        '
        'LB_CONST_FAN_MODEL_NAME
        '
        Me.LB_CONST_FAN_MODEL_NAME.Location = New System.Drawing.Point(8, 41)
        Me.LB_CONST_FAN_MODEL_NAME.Name = "LB_CONST_FAN_MODEL_NAME"
        Me.LB_CONST_FAN_MODEL_NAME.Size = New System.Drawing.Size(136, 18)
        Me.LB_CONST_FAN_MODEL_NAME.TabIndex = 2
        Me.LB_CONST_FAN_MODEL_NAME.Text = "Fan Model"
        '
        'CONST_FAN_MODEL_NAME
        '
        Me.CONST_FAN_MODEL_NAME.Location = New System.Drawing.Point(148, 38)
        Me.CONST_FAN_MODEL_NAME.Name = "CONST_FAN_MODEL_NAME"
        Me.CONST_FAN_MODEL_NAME.ReadOnly = True
        Me.CONST_FAN_MODEL_NAME.Size = New System.Drawing.Size(220, 22)
        Me.CONST_FAN_MODEL_NAME.TabIndex = 3
        '
        'LB_CONST_IMPPELLER_TYPE
        '
        Me.LB_CONST_IMPPELLER_TYPE.Location = New System.Drawing.Point(8, 69)
        Me.LB_CONST_IMPPELLER_TYPE.Name = "LB_CONST_IMPPELLER_TYPE"
        Me.LB_CONST_IMPPELLER_TYPE.Size = New System.Drawing.Size(136, 18)
        Me.LB_CONST_IMPPELLER_TYPE.TabIndex = 4
        Me.LB_CONST_IMPPELLER_TYPE.Text = "Impeller Type"
        '
        'CONST_IMPPELLER_TYPE
        '
        Me.CONST_IMPPELLER_TYPE.Location = New System.Drawing.Point(148, 66)
        Me.CONST_IMPPELLER_TYPE.Name = "CONST_IMPPELLER_TYPE"
        Me.CONST_IMPPELLER_TYPE.ReadOnly = True
        Me.CONST_IMPPELLER_TYPE.Size = New System.Drawing.Size(220, 22)
        Me.CONST_IMPPELLER_TYPE.TabIndex = 5
        '
        'LB_CONST_IMPPELLER_DIA
        '
        Me.LB_CONST_IMPPELLER_DIA.Location = New System.Drawing.Point(8, 97)
        Me.LB_CONST_IMPPELLER_DIA.Name = "LB_CONST_IMPPELLER_DIA"
        Me.LB_CONST_IMPPELLER_DIA.Size = New System.Drawing.Size(136, 18)
        Me.LB_CONST_IMPPELLER_DIA.TabIndex = 6
        Me.LB_CONST_IMPPELLER_DIA.Text = "Impeller Dia. mm"
        '
        'CONST_IMPPELLER_DIA
        '
        Me.CONST_IMPPELLER_DIA.Location = New System.Drawing.Point(148, 94)
        Me.CONST_IMPPELLER_DIA.Name = "CONST_IMPPELLER_DIA"
        Me.CONST_IMPPELLER_DIA.Size = New System.Drawing.Size(220, 22)
        Me.CONST_IMPPELLER_DIA.TabIndex = 7
        '
        'LB_CONST_IMPPELLER_TIP_SPEED
        '
        Me.LB_CONST_IMPPELLER_TIP_SPEED.Location = New System.Drawing.Point(8, 125)
        Me.LB_CONST_IMPPELLER_TIP_SPEED.Name = "LB_CONST_IMPPELLER_TIP_SPEED"
        Me.LB_CONST_IMPPELLER_TIP_SPEED.Size = New System.Drawing.Size(136, 18)
        Me.LB_CONST_IMPPELLER_TIP_SPEED.TabIndex = 8
        Me.LB_CONST_IMPPELLER_TIP_SPEED.Text = "Tip Speed m/s"
        '
        'CONST_IMPPELLER_TIP_SPEED
        '
        Me.CONST_IMPPELLER_TIP_SPEED.Location = New System.Drawing.Point(148, 122)
        Me.CONST_IMPPELLER_TIP_SPEED.Name = "CONST_IMPPELLER_TIP_SPEED"
        Me.CONST_IMPPELLER_TIP_SPEED.Size = New System.Drawing.Size(220, 22)
        Me.CONST_IMPPELLER_TIP_SPEED.TabIndex = 9
        '
        'LB_CONST_SIZE_INLET
        '
        Me.LB_CONST_SIZE_INLET.Location = New System.Drawing.Point(8, 153)
        Me.LB_CONST_SIZE_INLET.Name = "LB_CONST_SIZE_INLET"
        Me.LB_CONST_SIZE_INLET.Size = New System.Drawing.Size(136, 18)
        Me.LB_CONST_SIZE_INLET.TabIndex = 10
        Me.LB_CONST_SIZE_INLET.Text = "Inlet Size"
        '
        'CONST_SIZE_INLET
        '
        Me.CONST_SIZE_INLET.Location = New System.Drawing.Point(148, 150)
        Me.CONST_SIZE_INLET.Name = "CONST_SIZE_INLET"
        Me.CONST_SIZE_INLET.Size = New System.Drawing.Size(220, 22)
        Me.CONST_SIZE_INLET.TabIndex = 11
        '
        'LB_CONST_SIZE_OUTLET
        '
        Me.LB_CONST_SIZE_OUTLET.Location = New System.Drawing.Point(8, 181)
        Me.LB_CONST_SIZE_OUTLET.Name = "LB_CONST_SIZE_OUTLET"
        Me.LB_CONST_SIZE_OUTLET.Size = New System.Drawing.Size(136, 18)
        Me.LB_CONST_SIZE_OUTLET.TabIndex = 12
        Me.LB_CONST_SIZE_OUTLET.Text = "Outlet Size"
        '
        'CONST_SIZE_OUTLET
        '
        Me.CONST_SIZE_OUTLET.Location = New System.Drawing.Point(148, 178)
        Me.CONST_SIZE_OUTLET.Name = "CONST_SIZE_OUTLET"
        Me.CONST_SIZE_OUTLET.Size = New System.Drawing.Size(220, 22)
        Me.CONST_SIZE_OUTLET.TabIndex = 13
        '
        'LB_CONST_CASING_SPLIT
        '
        Me.LB_CONST_CASING_SPLIT.Location = New System.Drawing.Point(8, 209)
        Me.LB_CONST_CASING_SPLIT.Name = "LB_CONST_CASING_SPLIT"
        Me.LB_CONST_CASING_SPLIT.Size = New System.Drawing.Size(136, 18)
        Me.LB_CONST_CASING_SPLIT.TabIndex = 14
        Me.LB_CONST_CASING_SPLIT.Text = "Casing Split"
        '
        'CONST_CASING_SPLIT
        '
        Me.CONST_CASING_SPLIT.Location = New System.Drawing.Point(148, 206)
        Me.CONST_CASING_SPLIT.Name = "CONST_CASING_SPLIT"
        Me.CONST_CASING_SPLIT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CONST_CASING_SPLIT.FormattingEnabled = True
        Me.CONST_CASING_SPLIT.Items.AddRange(New Object() {"No", "Horizontal", "Vertical"})
        Me.CONST_CASING_SPLIT.Size = New System.Drawing.Size(220, 22)
        Me.CONST_CASING_SPLIT.TabIndex = 15
        '
        'LB_CONST_NO_OF_STAGE
        '
        Me.LB_CONST_NO_OF_STAGE.Location = New System.Drawing.Point(8, 237)
        Me.LB_CONST_NO_OF_STAGE.Name = "LB_CONST_NO_OF_STAGE"
        Me.LB_CONST_NO_OF_STAGE.Size = New System.Drawing.Size(136, 18)
        Me.LB_CONST_NO_OF_STAGE.TabIndex = 16
        Me.LB_CONST_NO_OF_STAGE.Text = "No. of Stage"
        '
        'CONST_NO_OF_STAGE
        '
        Me.CONST_NO_OF_STAGE.Location = New System.Drawing.Point(148, 234)
        Me.CONST_NO_OF_STAGE.Name = "CONST_NO_OF_STAGE"
        Me.CONST_NO_OF_STAGE.Size = New System.Drawing.Size(220, 22)
        Me.CONST_NO_OF_STAGE.TabIndex = 17
        '
        'LB_CONST_BEARING_POWER_SIDE
        '
        Me.LB_CONST_BEARING_POWER_SIDE.Location = New System.Drawing.Point(8, 265)
        Me.LB_CONST_BEARING_POWER_SIDE.Name = "LB_CONST_BEARING_POWER_SIDE"
        Me.LB_CONST_BEARING_POWER_SIDE.Size = New System.Drawing.Size(136, 18)
        Me.LB_CONST_BEARING_POWER_SIDE.TabIndex = 18
        Me.LB_CONST_BEARING_POWER_SIDE.Text = "Bearing (Drive)"
        '
        'CONST_BEARING_POWER_SIDE
        '
        Me.CONST_BEARING_POWER_SIDE.Location = New System.Drawing.Point(148, 262)
        Me.CONST_BEARING_POWER_SIDE.Name = "CONST_BEARING_POWER_SIDE"
        Me.CONST_BEARING_POWER_SIDE.Size = New System.Drawing.Size(220, 22)
        Me.CONST_BEARING_POWER_SIDE.TabIndex = 19
        '
        'LB_CONST_BEARING_POWER_SIDE_UN
        '
        Me.LB_CONST_BEARING_POWER_SIDE_UN.Location = New System.Drawing.Point(8, 293)
        Me.LB_CONST_BEARING_POWER_SIDE_UN.Name = "LB_CONST_BEARING_POWER_SIDE_UN"
        Me.LB_CONST_BEARING_POWER_SIDE_UN.Size = New System.Drawing.Size(136, 18)
        Me.LB_CONST_BEARING_POWER_SIDE_UN.TabIndex = 20
        Me.LB_CONST_BEARING_POWER_SIDE_UN.Text = "Bearing (Opp.)"
        '
        'CONST_BEARING_POWER_SIDE_UN
        '
        Me.CONST_BEARING_POWER_SIDE_UN.Location = New System.Drawing.Point(148, 290)
        Me.CONST_BEARING_POWER_SIDE_UN.Name = "CONST_BEARING_POWER_SIDE_UN"
        Me.CONST_BEARING_POWER_SIDE_UN.Size = New System.Drawing.Size(220, 22)
        Me.CONST_BEARING_POWER_SIDE_UN.TabIndex = 21
        '
        'LB_CONST_COOLING_METHOD
        '
        Me.LB_CONST_COOLING_METHOD.Location = New System.Drawing.Point(8, 321)
        Me.LB_CONST_COOLING_METHOD.Name = "LB_CONST_COOLING_METHOD"
        Me.LB_CONST_COOLING_METHOD.Size = New System.Drawing.Size(136, 18)
        Me.LB_CONST_COOLING_METHOD.TabIndex = 22
        Me.LB_CONST_COOLING_METHOD.Text = "Cooling"
        '
        'CONST_COOLING_METHOD
        '
        Me.CONST_COOLING_METHOD.Location = New System.Drawing.Point(148, 318)
        Me.CONST_COOLING_METHOD.Name = "CONST_COOLING_METHOD"
        Me.CONST_COOLING_METHOD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CONST_COOLING_METHOD.FormattingEnabled = True
        Me.CONST_COOLING_METHOD.Items.AddRange(New Object() {"Air", "Water"})
        Me.CONST_COOLING_METHOD.Size = New System.Drawing.Size(220, 22)
        Me.CONST_COOLING_METHOD.TabIndex = 23
        '
        'LB_CONST_COOLING_WATER_LPM
        '
        Me.LB_CONST_COOLING_WATER_LPM.Location = New System.Drawing.Point(8, 349)
        Me.LB_CONST_COOLING_WATER_LPM.Name = "LB_CONST_COOLING_WATER_LPM"
        Me.LB_CONST_COOLING_WATER_LPM.Size = New System.Drawing.Size(136, 18)
        Me.LB_CONST_COOLING_WATER_LPM.TabIndex = 24
        Me.LB_CONST_COOLING_WATER_LPM.Text = "Cooling Water LPM"
        '
        'CONST_COOLING_WATER_LPM
        '
        Me.CONST_COOLING_WATER_LPM.Location = New System.Drawing.Point(148, 346)
        Me.CONST_COOLING_WATER_LPM.Name = "CONST_COOLING_WATER_LPM"
        Me.CONST_COOLING_WATER_LPM.Size = New System.Drawing.Size(220, 22)
        Me.CONST_COOLING_WATER_LPM.TabIndex = 25
        '
        'LB_CONST_LUBRICANT_TYPE
        '
        Me.LB_CONST_LUBRICANT_TYPE.Location = New System.Drawing.Point(8, 377)
        Me.LB_CONST_LUBRICANT_TYPE.Name = "LB_CONST_LUBRICANT_TYPE"
        Me.LB_CONST_LUBRICANT_TYPE.Size = New System.Drawing.Size(136, 18)
        Me.LB_CONST_LUBRICANT_TYPE.TabIndex = 26
        Me.LB_CONST_LUBRICANT_TYPE.Text = "Lubricant"
        '
        'CONST_LUBRICANT_TYPE
        '
        Me.CONST_LUBRICANT_TYPE.Location = New System.Drawing.Point(148, 374)
        Me.CONST_LUBRICANT_TYPE.Name = "CONST_LUBRICANT_TYPE"
        Me.CONST_LUBRICANT_TYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CONST_LUBRICANT_TYPE.FormattingEnabled = True
        Me.CONST_LUBRICANT_TYPE.Items.AddRange(New Object() {"Grease", "Oil", "No"})
        Me.CONST_LUBRICANT_TYPE.Size = New System.Drawing.Size(220, 22)
        Me.CONST_LUBRICANT_TYPE.TabIndex = 27
        '
        'LB_CONST_SHAFT_SEAL
        '
        Me.LB_CONST_SHAFT_SEAL.Location = New System.Drawing.Point(8, 405)
        Me.LB_CONST_SHAFT_SEAL.Name = "LB_CONST_SHAFT_SEAL"
        Me.LB_CONST_SHAFT_SEAL.Size = New System.Drawing.Size(136, 18)
        Me.LB_CONST_SHAFT_SEAL.TabIndex = 28
        Me.LB_CONST_SHAFT_SEAL.Text = "Shaft Seal"
        '
        'CONST_SHAFT_SEAL
        '
        Me.CONST_SHAFT_SEAL.Location = New System.Drawing.Point(148, 402)
        Me.CONST_SHAFT_SEAL.Name = "CONST_SHAFT_SEAL"
        Me.CONST_SHAFT_SEAL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CONST_SHAFT_SEAL.FormattingEnabled = True
        Me.CONST_SHAFT_SEAL.Items.AddRange(New Object() {"Felt", "Laby' Air Seal", "Mechanical", "No"})
        Me.CONST_SHAFT_SEAL.Size = New System.Drawing.Size(220, 22)
        Me.CONST_SHAFT_SEAL.TabIndex = 29
        '
        'LB_ACCESSORY_VIVRATION_TYPE
        '
        Me.LB_ACCESSORY_VIVRATION_TYPE.Location = New System.Drawing.Point(8, 433)
        Me.LB_ACCESSORY_VIVRATION_TYPE.Name = "LB_ACCESSORY_VIVRATION_TYPE"
        Me.LB_ACCESSORY_VIVRATION_TYPE.Size = New System.Drawing.Size(136, 18)
        Me.LB_ACCESSORY_VIVRATION_TYPE.TabIndex = 30
        Me.LB_ACCESSORY_VIVRATION_TYPE.Text = "Vibration Isolator"
        '
        'ACCESSORY_VIVRATION_TYPE
        '
        Me.ACCESSORY_VIVRATION_TYPE.Location = New System.Drawing.Point(148, 430)
        Me.ACCESSORY_VIVRATION_TYPE.Name = "ACCESSORY_VIVRATION_TYPE"
        Me.ACCESSORY_VIVRATION_TYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ACCESSORY_VIVRATION_TYPE.FormattingEnabled = True
        Me.ACCESSORY_VIVRATION_TYPE.Items.AddRange(New Object() {"Rubber", "Spring mount", "Hanger Spring"})
        Me.ACCESSORY_VIVRATION_TYPE.Size = New System.Drawing.Size(220, 22)
        Me.ACCESSORY_VIVRATION_TYPE.TabIndex = 31
        '
        'LB_ACCESSORY_SILENCER
        '
        Me.LB_ACCESSORY_SILENCER.Location = New System.Drawing.Point(388, 13)
        Me.LB_ACCESSORY_SILENCER.Name = "LB_ACCESSORY_SILENCER"
        Me.LB_ACCESSORY_SILENCER.Size = New System.Drawing.Size(136, 18)
        Me.LB_ACCESSORY_SILENCER.TabIndex = 32
        Me.LB_ACCESSORY_SILENCER.Text = "Silencer"
        '
        'ACCESSORY_SILENCER
        '
        Me.ACCESSORY_SILENCER.Location = New System.Drawing.Point(528, 10)
        Me.ACCESSORY_SILENCER.Name = "ACCESSORY_SILENCER"
        Me.ACCESSORY_SILENCER.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ACCESSORY_SILENCER.FormattingEnabled = True
        Me.ACCESSORY_SILENCER.Items.AddRange(New Object() {"No", "In", "Out"})
        Me.ACCESSORY_SILENCER.Size = New System.Drawing.Size(220, 22)
        Me.ACCESSORY_SILENCER.TabIndex = 33
        '
        'LB_ACCESSORY_FILTER
        '
        Me.LB_ACCESSORY_FILTER.Location = New System.Drawing.Point(388, 41)
        Me.LB_ACCESSORY_FILTER.Name = "LB_ACCESSORY_FILTER"
        Me.LB_ACCESSORY_FILTER.Size = New System.Drawing.Size(136, 18)
        Me.LB_ACCESSORY_FILTER.TabIndex = 34
        Me.LB_ACCESSORY_FILTER.Text = "Filter"
        '
        'ACCESSORY_FILTER
        '
        Me.ACCESSORY_FILTER.Location = New System.Drawing.Point(528, 38)
        Me.ACCESSORY_FILTER.Name = "ACCESSORY_FILTER"
        Me.ACCESSORY_FILTER.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ACCESSORY_FILTER.FormattingEnabled = True
        Me.ACCESSORY_FILTER.Items.AddRange(New Object() {"No", "In", "Out"})
        Me.ACCESSORY_FILTER.Size = New System.Drawing.Size(220, 22)
        Me.ACCESSORY_FILTER.TabIndex = 35
        '
        'LB_ACCESSORY_BIRD_SCREEN
        '
        Me.LB_ACCESSORY_BIRD_SCREEN.Location = New System.Drawing.Point(388, 69)
        Me.LB_ACCESSORY_BIRD_SCREEN.Name = "LB_ACCESSORY_BIRD_SCREEN"
        Me.LB_ACCESSORY_BIRD_SCREEN.Size = New System.Drawing.Size(136, 18)
        Me.LB_ACCESSORY_BIRD_SCREEN.TabIndex = 36
        Me.LB_ACCESSORY_BIRD_SCREEN.Text = "Bird Screen"
        '
        'ACCESSORY_BIRD_SCREEN
        '
        Me.ACCESSORY_BIRD_SCREEN.Location = New System.Drawing.Point(528, 66)
        Me.ACCESSORY_BIRD_SCREEN.Name = "ACCESSORY_BIRD_SCREEN"
        Me.ACCESSORY_BIRD_SCREEN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ACCESSORY_BIRD_SCREEN.FormattingEnabled = True
        Me.ACCESSORY_BIRD_SCREEN.Items.AddRange(New Object() {"No", "In", "Out"})
        Me.ACCESSORY_BIRD_SCREEN.Size = New System.Drawing.Size(220, 22)
        Me.ACCESSORY_BIRD_SCREEN.TabIndex = 37
        '
        'LB_ACCESSORY_JOINT_POSITION
        '
        Me.LB_ACCESSORY_JOINT_POSITION.Location = New System.Drawing.Point(388, 97)
        Me.LB_ACCESSORY_JOINT_POSITION.Name = "LB_ACCESSORY_JOINT_POSITION"
        Me.LB_ACCESSORY_JOINT_POSITION.Size = New System.Drawing.Size(136, 18)
        Me.LB_ACCESSORY_JOINT_POSITION.TabIndex = 38
        Me.LB_ACCESSORY_JOINT_POSITION.Text = "Joint Position"
        '
        'ACCESSORY_JOINT_POSITION
        '
        Me.ACCESSORY_JOINT_POSITION.Location = New System.Drawing.Point(528, 94)
        Me.ACCESSORY_JOINT_POSITION.Name = "ACCESSORY_JOINT_POSITION"
        Me.ACCESSORY_JOINT_POSITION.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ACCESSORY_JOINT_POSITION.FormattingEnabled = True
        Me.ACCESSORY_JOINT_POSITION.Items.AddRange(New Object() {"No", "In", "Out"})
        Me.ACCESSORY_JOINT_POSITION.Size = New System.Drawing.Size(220, 22)
        Me.ACCESSORY_JOINT_POSITION.TabIndex = 39
        '
        'LB_ACCESSORY_JOINT_TYPE
        '
        Me.LB_ACCESSORY_JOINT_TYPE.Location = New System.Drawing.Point(388, 125)
        Me.LB_ACCESSORY_JOINT_TYPE.Name = "LB_ACCESSORY_JOINT_TYPE"
        Me.LB_ACCESSORY_JOINT_TYPE.Size = New System.Drawing.Size(136, 18)
        Me.LB_ACCESSORY_JOINT_TYPE.TabIndex = 40
        Me.LB_ACCESSORY_JOINT_TYPE.Text = "Joint Type"
        '
        'ACCESSORY_JOINT_TYPE
        '
        Me.ACCESSORY_JOINT_TYPE.Location = New System.Drawing.Point(528, 122)
        Me.ACCESSORY_JOINT_TYPE.Name = "ACCESSORY_JOINT_TYPE"
        Me.ACCESSORY_JOINT_TYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ACCESSORY_JOINT_TYPE.FormattingEnabled = True
        Me.ACCESSORY_JOINT_TYPE.Items.AddRange(New Object() {"Flexble", "Expansion", "Canvas"})
        Me.ACCESSORY_JOINT_TYPE.Size = New System.Drawing.Size(220, 22)
        Me.ACCESSORY_JOINT_TYPE.TabIndex = 41
        '
        'LB_ACCESSORY_DAMPER_INLET_TYPE
        '
        Me.LB_ACCESSORY_DAMPER_INLET_TYPE.Location = New System.Drawing.Point(388, 153)
        Me.LB_ACCESSORY_DAMPER_INLET_TYPE.Name = "LB_ACCESSORY_DAMPER_INLET_TYPE"
        Me.LB_ACCESSORY_DAMPER_INLET_TYPE.Size = New System.Drawing.Size(136, 18)
        Me.LB_ACCESSORY_DAMPER_INLET_TYPE.TabIndex = 42
        Me.LB_ACCESSORY_DAMPER_INLET_TYPE.Text = "Inlet Damper"
        '
        'ACCESSORY_DAMPER_INLET_TYPE
        '
        Me.ACCESSORY_DAMPER_INLET_TYPE.Location = New System.Drawing.Point(528, 150)
        Me.ACCESSORY_DAMPER_INLET_TYPE.Name = "ACCESSORY_DAMPER_INLET_TYPE"
        Me.ACCESSORY_DAMPER_INLET_TYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ACCESSORY_DAMPER_INLET_TYPE.FormattingEnabled = True
        Me.ACCESSORY_DAMPER_INLET_TYPE.Items.AddRange(New Object() {"Butter Fly", "Louver", "BackDraft", "Vane"})
        Me.ACCESSORY_DAMPER_INLET_TYPE.Size = New System.Drawing.Size(220, 22)
        Me.ACCESSORY_DAMPER_INLET_TYPE.TabIndex = 43
        '
        'LB_ACCESSORY_DAMPER_OUTLET_TYPE
        '
        Me.LB_ACCESSORY_DAMPER_OUTLET_TYPE.Location = New System.Drawing.Point(388, 181)
        Me.LB_ACCESSORY_DAMPER_OUTLET_TYPE.Name = "LB_ACCESSORY_DAMPER_OUTLET_TYPE"
        Me.LB_ACCESSORY_DAMPER_OUTLET_TYPE.Size = New System.Drawing.Size(136, 18)
        Me.LB_ACCESSORY_DAMPER_OUTLET_TYPE.TabIndex = 44
        Me.LB_ACCESSORY_DAMPER_OUTLET_TYPE.Text = "Outlet Damper"
        '
        'ACCESSORY_DAMPER_OUTLET_TYPE
        '
        Me.ACCESSORY_DAMPER_OUTLET_TYPE.Location = New System.Drawing.Point(528, 178)
        Me.ACCESSORY_DAMPER_OUTLET_TYPE.Name = "ACCESSORY_DAMPER_OUTLET_TYPE"
        Me.ACCESSORY_DAMPER_OUTLET_TYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ACCESSORY_DAMPER_OUTLET_TYPE.FormattingEnabled = True
        Me.ACCESSORY_DAMPER_OUTLET_TYPE.Items.AddRange(New Object() {"Butter Fly", "Louver", "BackDraft"})
        Me.ACCESSORY_DAMPER_OUTLET_TYPE.Size = New System.Drawing.Size(220, 22)
        Me.ACCESSORY_DAMPER_OUTLET_TYPE.TabIndex = 45
        '
        'ACCESSORY_VIVRATION_YESNO
        '
        Me.ACCESSORY_VIVRATION_YESNO.AutoSize = True
        Me.ACCESSORY_VIVRATION_YESNO.Location = New System.Drawing.Point(528, 208)
        Me.ACCESSORY_VIVRATION_YESNO.Name = "ACCESSORY_VIVRATION_YESNO"
        Me.ACCESSORY_VIVRATION_YESNO.TabIndex = 46
        Me.ACCESSORY_VIVRATION_YESNO.Text = "Vibration Isolator"
        Me.ACCESSORY_VIVRATION_YESNO.UseVisualStyleBackColor = True
        '
        'ACCESSORY_VIVRATION_BASE_YESNO
        '
        Me.ACCESSORY_VIVRATION_BASE_YESNO.AutoSize = True
        Me.ACCESSORY_VIVRATION_BASE_YESNO.Location = New System.Drawing.Point(528, 236)
        Me.ACCESSORY_VIVRATION_BASE_YESNO.Name = "ACCESSORY_VIVRATION_BASE_YESNO"
        Me.ACCESSORY_VIVRATION_BASE_YESNO.TabIndex = 47
        Me.ACCESSORY_VIVRATION_BASE_YESNO.Text = "Common Base"
        Me.ACCESSORY_VIVRATION_BASE_YESNO.UseVisualStyleBackColor = True
        '
        'ACCESSORY_ACCESS_DOOR
        '
        Me.ACCESSORY_ACCESS_DOOR.AutoSize = True
        Me.ACCESSORY_ACCESS_DOOR.Location = New System.Drawing.Point(528, 264)
        Me.ACCESSORY_ACCESS_DOOR.Name = "ACCESSORY_ACCESS_DOOR"
        Me.ACCESSORY_ACCESS_DOOR.TabIndex = 48
        Me.ACCESSORY_ACCESS_DOOR.Text = "Access Door"
        Me.ACCESSORY_ACCESS_DOOR.UseVisualStyleBackColor = True
        '
        'ACCESSORY_DAMPER_INLET_YESNO
        '
        Me.ACCESSORY_DAMPER_INLET_YESNO.AutoSize = True
        Me.ACCESSORY_DAMPER_INLET_YESNO.Location = New System.Drawing.Point(528, 292)
        Me.ACCESSORY_DAMPER_INLET_YESNO.Name = "ACCESSORY_DAMPER_INLET_YESNO"
        Me.ACCESSORY_DAMPER_INLET_YESNO.TabIndex = 49
        Me.ACCESSORY_DAMPER_INLET_YESNO.Text = "Inlet Damper"
        Me.ACCESSORY_DAMPER_INLET_YESNO.UseVisualStyleBackColor = True
        '
        'ACCESSORY_DAMPER_OUTLET_YESNO
        '
        Me.ACCESSORY_DAMPER_OUTLET_YESNO.AutoSize = True
        Me.ACCESSORY_DAMPER_OUTLET_YESNO.Location = New System.Drawing.Point(528, 320)
        Me.ACCESSORY_DAMPER_OUTLET_YESNO.Name = "ACCESSORY_DAMPER_OUTLET_YESNO"
        Me.ACCESSORY_DAMPER_OUTLET_YESNO.TabIndex = 50
        Me.ACCESSORY_DAMPER_OUTLET_YESNO.Text = "Outlet Damper"
        Me.ACCESSORY_DAMPER_OUTLET_YESNO.UseVisualStyleBackColor = True
        '
        'ACCESSORY_DISCONNECTION_YESNO
        '
        Me.ACCESSORY_DISCONNECTION_YESNO.AutoSize = True
        Me.ACCESSORY_DISCONNECTION_YESNO.Location = New System.Drawing.Point(528, 348)
        Me.ACCESSORY_DISCONNECTION_YESNO.Name = "ACCESSORY_DISCONNECTION_YESNO"
        Me.ACCESSORY_DISCONNECTION_YESNO.TabIndex = 51
        Me.ACCESSORY_DISCONNECTION_YESNO.Text = "Disconnection S/W"
        Me.ACCESSORY_DISCONNECTION_YESNO.UseVisualStyleBackColor = True
        '
        'ACCESSORY_LOCAL_OPERATING_YESNO
        '
        Me.ACCESSORY_LOCAL_OPERATING_YESNO.AutoSize = True
        Me.ACCESSORY_LOCAL_OPERATING_YESNO.Location = New System.Drawing.Point(528, 376)
        Me.ACCESSORY_LOCAL_OPERATING_YESNO.Name = "ACCESSORY_LOCAL_OPERATING_YESNO"
        Me.ACCESSORY_LOCAL_OPERATING_YESNO.TabIndex = 52
        Me.ACCESSORY_LOCAL_OPERATING_YESNO.Text = "Local Operating"
        Me.ACCESSORY_LOCAL_OPERATING_YESNO.UseVisualStyleBackColor = True
        '
        'ACCESSORY_SET_ANCHOR_BOLTNUT_YESNO
        '
        Me.ACCESSORY_SET_ANCHOR_BOLTNUT_YESNO.AutoSize = True
        Me.ACCESSORY_SET_ANCHOR_BOLTNUT_YESNO.Location = New System.Drawing.Point(528, 404)
        Me.ACCESSORY_SET_ANCHOR_BOLTNUT_YESNO.Name = "ACCESSORY_SET_ANCHOR_BOLTNUT_YESNO"
        Me.ACCESSORY_SET_ANCHOR_BOLTNUT_YESNO.TabIndex = 53
        Me.ACCESSORY_SET_ANCHOR_BOLTNUT_YESNO.Text = "Anchor Bolt/Nut"
        Me.ACCESSORY_SET_ANCHOR_BOLTNUT_YESNO.UseVisualStyleBackColor = True
        '
        'ACCESSORY_LOUVER_YESNO
        '
        Me.ACCESSORY_LOUVER_YESNO.AutoSize = True
        Me.ACCESSORY_LOUVER_YESNO.Location = New System.Drawing.Point(528, 432)
        Me.ACCESSORY_LOUVER_YESNO.Name = "ACCESSORY_LOUVER_YESNO"
        Me.ACCESSORY_LOUVER_YESNO.TabIndex = 54
        Me.ACCESSORY_LOUVER_YESNO.Text = "Louver"
        Me.ACCESSORY_LOUVER_YESNO.UseVisualStyleBackColor = True
        '
        'ACCESSORY_COUNTER_FLANGE_YESNO
        '
        Me.ACCESSORY_COUNTER_FLANGE_YESNO.AutoSize = True
        Me.ACCESSORY_COUNTER_FLANGE_YESNO.Location = New System.Drawing.Point(908, 12)
        Me.ACCESSORY_COUNTER_FLANGE_YESNO.Name = "ACCESSORY_COUNTER_FLANGE_YESNO"
        Me.ACCESSORY_COUNTER_FLANGE_YESNO.TabIndex = 55
        Me.ACCESSORY_COUNTER_FLANGE_YESNO.Text = "Counter Flange"
        Me.ACCESSORY_COUNTER_FLANGE_YESNO.UseVisualStyleBackColor = True
        '
        'ACCESSORY_FAN_CASING_DRAIN_YESNO
        '
        Me.ACCESSORY_FAN_CASING_DRAIN_YESNO.AutoSize = True
        Me.ACCESSORY_FAN_CASING_DRAIN_YESNO.Location = New System.Drawing.Point(908, 40)
        Me.ACCESSORY_FAN_CASING_DRAIN_YESNO.Name = "ACCESSORY_FAN_CASING_DRAIN_YESNO"
        Me.ACCESSORY_FAN_CASING_DRAIN_YESNO.TabIndex = 56
        Me.ACCESSORY_FAN_CASING_DRAIN_YESNO.Text = "Casing Drain"
        Me.ACCESSORY_FAN_CASING_DRAIN_YESNO.UseVisualStyleBackColor = True
        '
        'ACCESSORY_SPARE_PART_YESNO
        '
        Me.ACCESSORY_SPARE_PART_YESNO.AutoSize = True
        Me.ACCESSORY_SPARE_PART_YESNO.Location = New System.Drawing.Point(908, 68)
        Me.ACCESSORY_SPARE_PART_YESNO.Name = "ACCESSORY_SPARE_PART_YESNO"
        Me.ACCESSORY_SPARE_PART_YESNO.TabIndex = 57
        Me.ACCESSORY_SPARE_PART_YESNO.Text = "Spare Part"
        Me.ACCESSORY_SPARE_PART_YESNO.UseVisualStyleBackColor = True
        '
        'ACCESSORY_BELTCOVER_YESNO
        '
        Me.ACCESSORY_BELTCOVER_YESNO.AutoSize = True
        Me.ACCESSORY_BELTCOVER_YESNO.Location = New System.Drawing.Point(908, 96)
        Me.ACCESSORY_BELTCOVER_YESNO.Name = "ACCESSORY_BELTCOVER_YESNO"
        Me.ACCESSORY_BELTCOVER_YESNO.TabIndex = 58
        Me.ACCESSORY_BELTCOVER_YESNO.Text = "Belt Cover"
        Me.ACCESSORY_BELTCOVER_YESNO.UseVisualStyleBackColor = True
        '
        'TP_CONST
        '
        Me.TP_CONST.Controls.Add(Me.LB_CONST_INLET_TYPE)
        Me.TP_CONST.Controls.Add(Me.CONST_INLET_TYPE)
        Me.TP_CONST.Controls.Add(Me.LB_CONST_FAN_MODEL_NAME)
        Me.TP_CONST.Controls.Add(Me.CONST_FAN_MODEL_NAME)
        Me.TP_CONST.Controls.Add(Me.LB_CONST_IMPPELLER_TYPE)
        Me.TP_CONST.Controls.Add(Me.CONST_IMPPELLER_TYPE)
        Me.TP_CONST.Controls.Add(Me.LB_CONST_IMPPELLER_DIA)
        Me.TP_CONST.Controls.Add(Me.CONST_IMPPELLER_DIA)
        Me.TP_CONST.Controls.Add(Me.LB_CONST_IMPPELLER_TIP_SPEED)
        Me.TP_CONST.Controls.Add(Me.CONST_IMPPELLER_TIP_SPEED)
        Me.TP_CONST.Controls.Add(Me.LB_CONST_SIZE_INLET)
        Me.TP_CONST.Controls.Add(Me.CONST_SIZE_INLET)
        Me.TP_CONST.Controls.Add(Me.LB_CONST_SIZE_OUTLET)
        Me.TP_CONST.Controls.Add(Me.CONST_SIZE_OUTLET)
        Me.TP_CONST.Controls.Add(Me.LB_CONST_CASING_SPLIT)
        Me.TP_CONST.Controls.Add(Me.CONST_CASING_SPLIT)
        Me.TP_CONST.Controls.Add(Me.LB_CONST_NO_OF_STAGE)
        Me.TP_CONST.Controls.Add(Me.CONST_NO_OF_STAGE)
        Me.TP_CONST.Controls.Add(Me.LB_CONST_BEARING_POWER_SIDE)
        Me.TP_CONST.Controls.Add(Me.CONST_BEARING_POWER_SIDE)
        Me.TP_CONST.Controls.Add(Me.LB_CONST_BEARING_POWER_SIDE_UN)
        Me.TP_CONST.Controls.Add(Me.CONST_BEARING_POWER_SIDE_UN)
        Me.TP_CONST.Controls.Add(Me.LB_CONST_COOLING_METHOD)
        Me.TP_CONST.Controls.Add(Me.CONST_COOLING_METHOD)
        Me.TP_CONST.Controls.Add(Me.LB_CONST_COOLING_WATER_LPM)
        Me.TP_CONST.Controls.Add(Me.CONST_COOLING_WATER_LPM)
        Me.TP_CONST.Controls.Add(Me.LB_CONST_LUBRICANT_TYPE)
        Me.TP_CONST.Controls.Add(Me.CONST_LUBRICANT_TYPE)
        Me.TP_CONST.Controls.Add(Me.LB_CONST_SHAFT_SEAL)
        Me.TP_CONST.Controls.Add(Me.CONST_SHAFT_SEAL)
        Me.TP_CONST.Controls.Add(Me.LB_ACCESSORY_VIVRATION_TYPE)
        Me.TP_CONST.Controls.Add(Me.ACCESSORY_VIVRATION_TYPE)
        Me.TP_CONST.Controls.Add(Me.LB_ACCESSORY_SILENCER)
        Me.TP_CONST.Controls.Add(Me.ACCESSORY_SILENCER)
        Me.TP_CONST.Controls.Add(Me.LB_ACCESSORY_FILTER)
        Me.TP_CONST.Controls.Add(Me.ACCESSORY_FILTER)
        Me.TP_CONST.Controls.Add(Me.LB_ACCESSORY_BIRD_SCREEN)
        Me.TP_CONST.Controls.Add(Me.ACCESSORY_BIRD_SCREEN)
        Me.TP_CONST.Controls.Add(Me.LB_ACCESSORY_JOINT_POSITION)
        Me.TP_CONST.Controls.Add(Me.ACCESSORY_JOINT_POSITION)
        Me.TP_CONST.Controls.Add(Me.LB_ACCESSORY_JOINT_TYPE)
        Me.TP_CONST.Controls.Add(Me.ACCESSORY_JOINT_TYPE)
        Me.TP_CONST.Controls.Add(Me.LB_ACCESSORY_DAMPER_INLET_TYPE)
        Me.TP_CONST.Controls.Add(Me.ACCESSORY_DAMPER_INLET_TYPE)
        Me.TP_CONST.Controls.Add(Me.LB_ACCESSORY_DAMPER_OUTLET_TYPE)
        Me.TP_CONST.Controls.Add(Me.ACCESSORY_DAMPER_OUTLET_TYPE)
        Me.TP_CONST.Controls.Add(Me.ACCESSORY_VIVRATION_YESNO)
        Me.TP_CONST.Controls.Add(Me.ACCESSORY_VIVRATION_BASE_YESNO)
        Me.TP_CONST.Controls.Add(Me.ACCESSORY_ACCESS_DOOR)
        Me.TP_CONST.Controls.Add(Me.ACCESSORY_DAMPER_INLET_YESNO)
        Me.TP_CONST.Controls.Add(Me.ACCESSORY_DAMPER_OUTLET_YESNO)
        Me.TP_CONST.Controls.Add(Me.ACCESSORY_DISCONNECTION_YESNO)
        Me.TP_CONST.Controls.Add(Me.ACCESSORY_LOCAL_OPERATING_YESNO)
        Me.TP_CONST.Controls.Add(Me.ACCESSORY_SET_ANCHOR_BOLTNUT_YESNO)
        Me.TP_CONST.Controls.Add(Me.ACCESSORY_LOUVER_YESNO)
        Me.TP_CONST.Controls.Add(Me.ACCESSORY_COUNTER_FLANGE_YESNO)
        Me.TP_CONST.Controls.Add(Me.ACCESSORY_FAN_CASING_DRAIN_YESNO)
        Me.TP_CONST.Controls.Add(Me.ACCESSORY_SPARE_PART_YESNO)
        Me.TP_CONST.Controls.Add(Me.ACCESSORY_BELTCOVER_YESNO)
        Me.TP_CONST.Location = New System.Drawing.Point(4, 22)
        Me.TP_CONST.Name = "TP_CONST"
        Me.TP_CONST.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_CONST.Size = New System.Drawing.Size(1176, 701)
        Me.TP_CONST.TabIndex = 3
        Me.TP_CONST.Text = "구조/부속"
        Me.TP_CONST.UseVisualStyleBackColor = True
        '
        'LB_MATERIAL_CASING
        '
        Me.LB_MATERIAL_CASING.Location = New System.Drawing.Point(8, 13)
        Me.LB_MATERIAL_CASING.Name = "LB_MATERIAL_CASING"
        Me.LB_MATERIAL_CASING.Size = New System.Drawing.Size(136, 18)
        Me.LB_MATERIAL_CASING.TabIndex = 0
        Me.LB_MATERIAL_CASING.Text = "Casing"
        '
        'MATERIAL_CASING
        '
        Me.MATERIAL_CASING.Location = New System.Drawing.Point(148, 10)
        Me.MATERIAL_CASING.Name = "MATERIAL_CASING"
        Me.MATERIAL_CASING.Size = New System.Drawing.Size(220, 22)
        Me.MATERIAL_CASING.TabIndex = 1
        '
        'LB_MATERIAL_BOSS
        '
        Me.LB_MATERIAL_BOSS.Location = New System.Drawing.Point(8, 41)
        Me.LB_MATERIAL_BOSS.Name = "LB_MATERIAL_BOSS"
        Me.LB_MATERIAL_BOSS.Size = New System.Drawing.Size(136, 18)
        Me.LB_MATERIAL_BOSS.TabIndex = 2
        Me.LB_MATERIAL_BOSS.Text = "Boss"
        '
        'MATERIAL_BOSS
        '
        Me.MATERIAL_BOSS.Location = New System.Drawing.Point(148, 38)
        Me.MATERIAL_BOSS.Name = "MATERIAL_BOSS"
        Me.MATERIAL_BOSS.Size = New System.Drawing.Size(220, 22)
        Me.MATERIAL_BOSS.TabIndex = 3
        '
        'LB_MATERIAL_DAMPER
        '
        Me.LB_MATERIAL_DAMPER.Location = New System.Drawing.Point(8, 69)
        Me.LB_MATERIAL_DAMPER.Name = "LB_MATERIAL_DAMPER"
        Me.LB_MATERIAL_DAMPER.Size = New System.Drawing.Size(136, 18)
        Me.LB_MATERIAL_DAMPER.TabIndex = 4
        Me.LB_MATERIAL_DAMPER.Text = "Damper"
        '
        'MATERIAL_DAMPER
        '
        Me.MATERIAL_DAMPER.Location = New System.Drawing.Point(148, 66)
        Me.MATERIAL_DAMPER.Name = "MATERIAL_DAMPER"
        Me.MATERIAL_DAMPER.Size = New System.Drawing.Size(220, 22)
        Me.MATERIAL_DAMPER.TabIndex = 5
        '
        'LB_MATERIAL_FANBASE
        '
        Me.LB_MATERIAL_FANBASE.Location = New System.Drawing.Point(8, 97)
        Me.LB_MATERIAL_FANBASE.Name = "LB_MATERIAL_FANBASE"
        Me.LB_MATERIAL_FANBASE.Size = New System.Drawing.Size(136, 18)
        Me.LB_MATERIAL_FANBASE.TabIndex = 6
        Me.LB_MATERIAL_FANBASE.Text = "Fan Base"
        '
        'MATERIAL_FANBASE
        '
        Me.MATERIAL_FANBASE.Location = New System.Drawing.Point(148, 94)
        Me.MATERIAL_FANBASE.Name = "MATERIAL_FANBASE"
        Me.MATERIAL_FANBASE.Size = New System.Drawing.Size(220, 22)
        Me.MATERIAL_FANBASE.TabIndex = 7
        '
        'LB_MATERIAL_IMPELLER
        '
        Me.LB_MATERIAL_IMPELLER.Location = New System.Drawing.Point(8, 125)
        Me.LB_MATERIAL_IMPELLER.Name = "LB_MATERIAL_IMPELLER"
        Me.LB_MATERIAL_IMPELLER.Size = New System.Drawing.Size(136, 18)
        Me.LB_MATERIAL_IMPELLER.TabIndex = 8
        Me.LB_MATERIAL_IMPELLER.Text = "Impeller"
        '
        'MATERIAL_IMPELLER
        '
        Me.MATERIAL_IMPELLER.Location = New System.Drawing.Point(148, 122)
        Me.MATERIAL_IMPELLER.Name = "MATERIAL_IMPELLER"
        Me.MATERIAL_IMPELLER.Size = New System.Drawing.Size(220, 22)
        Me.MATERIAL_IMPELLER.TabIndex = 9
        '
        'LB_MATERIAL_SHAFT
        '
        Me.LB_MATERIAL_SHAFT.Location = New System.Drawing.Point(8, 153)
        Me.LB_MATERIAL_SHAFT.Name = "LB_MATERIAL_SHAFT"
        Me.LB_MATERIAL_SHAFT.Size = New System.Drawing.Size(136, 18)
        Me.LB_MATERIAL_SHAFT.TabIndex = 10
        Me.LB_MATERIAL_SHAFT.Text = "Shaft"
        '
        'MATERIAL_SHAFT
        '
        Me.MATERIAL_SHAFT.Location = New System.Drawing.Point(148, 150)
        Me.MATERIAL_SHAFT.Name = "MATERIAL_SHAFT"
        Me.MATERIAL_SHAFT.Size = New System.Drawing.Size(220, 22)
        Me.MATERIAL_SHAFT.TabIndex = 11
        '
        'LB_MATERIAL_JOINT
        '
        Me.LB_MATERIAL_JOINT.Location = New System.Drawing.Point(8, 181)
        Me.LB_MATERIAL_JOINT.Name = "LB_MATERIAL_JOINT"
        Me.LB_MATERIAL_JOINT.Size = New System.Drawing.Size(136, 18)
        Me.LB_MATERIAL_JOINT.TabIndex = 12
        Me.LB_MATERIAL_JOINT.Text = "Joint"
        '
        'MATERIAL_JOINT
        '
        Me.MATERIAL_JOINT.Location = New System.Drawing.Point(148, 178)
        Me.MATERIAL_JOINT.Name = "MATERIAL_JOINT"
        Me.MATERIAL_JOINT.Size = New System.Drawing.Size(220, 22)
        Me.MATERIAL_JOINT.TabIndex = 13
        '
        'LB_MATERIAL_ISOLATOR_BASE
        '
        Me.LB_MATERIAL_ISOLATOR_BASE.Location = New System.Drawing.Point(8, 209)
        Me.LB_MATERIAL_ISOLATOR_BASE.Name = "LB_MATERIAL_ISOLATOR_BASE"
        Me.LB_MATERIAL_ISOLATOR_BASE.Size = New System.Drawing.Size(136, 18)
        Me.LB_MATERIAL_ISOLATOR_BASE.TabIndex = 14
        Me.LB_MATERIAL_ISOLATOR_BASE.Text = "Isolator Base"
        '
        'MATERIAL_ISOLATOR_BASE
        '
        Me.MATERIAL_ISOLATOR_BASE.Location = New System.Drawing.Point(148, 206)
        Me.MATERIAL_ISOLATOR_BASE.Name = "MATERIAL_ISOLATOR_BASE"
        Me.MATERIAL_ISOLATOR_BASE.Size = New System.Drawing.Size(220, 22)
        Me.MATERIAL_ISOLATOR_BASE.TabIndex = 15
        '
        'LB_LOADING_WEIGHT_FAN
        '
        Me.LB_LOADING_WEIGHT_FAN.Location = New System.Drawing.Point(8, 237)
        Me.LB_LOADING_WEIGHT_FAN.Name = "LB_LOADING_WEIGHT_FAN"
        Me.LB_LOADING_WEIGHT_FAN.Size = New System.Drawing.Size(136, 18)
        Me.LB_LOADING_WEIGHT_FAN.TabIndex = 16
        Me.LB_LOADING_WEIGHT_FAN.Text = "Weight Fan kg"
        '
        'LOADING_WEIGHT_FAN
        '
        Me.LOADING_WEIGHT_FAN.Location = New System.Drawing.Point(148, 234)
        Me.LOADING_WEIGHT_FAN.Name = "LOADING_WEIGHT_FAN"
        Me.LOADING_WEIGHT_FAN.Size = New System.Drawing.Size(220, 22)
        Me.LOADING_WEIGHT_FAN.TabIndex = 17
        '
        'LB_LOADING_WEIGHT_DRIVER
        '
        Me.LB_LOADING_WEIGHT_DRIVER.Location = New System.Drawing.Point(8, 265)
        Me.LB_LOADING_WEIGHT_DRIVER.Name = "LB_LOADING_WEIGHT_DRIVER"
        Me.LB_LOADING_WEIGHT_DRIVER.Size = New System.Drawing.Size(136, 18)
        Me.LB_LOADING_WEIGHT_DRIVER.TabIndex = 18
        Me.LB_LOADING_WEIGHT_DRIVER.Text = "Weight Driver kg"
        '
        'LOADING_WEIGHT_DRIVER
        '
        Me.LOADING_WEIGHT_DRIVER.Location = New System.Drawing.Point(148, 262)
        Me.LOADING_WEIGHT_DRIVER.Name = "LOADING_WEIGHT_DRIVER"
        Me.LOADING_WEIGHT_DRIVER.Size = New System.Drawing.Size(220, 22)
        Me.LOADING_WEIGHT_DRIVER.TabIndex = 19
        '
        'LB_LOADING_WEIGHT_ETC
        '
        Me.LB_LOADING_WEIGHT_ETC.Location = New System.Drawing.Point(8, 293)
        Me.LB_LOADING_WEIGHT_ETC.Name = "LB_LOADING_WEIGHT_ETC"
        Me.LB_LOADING_WEIGHT_ETC.Size = New System.Drawing.Size(136, 18)
        Me.LB_LOADING_WEIGHT_ETC.TabIndex = 20
        Me.LB_LOADING_WEIGHT_ETC.Text = "Weight Etc. kg"
        '
        'LOADING_WEIGHT_ETC
        '
        Me.LOADING_WEIGHT_ETC.Location = New System.Drawing.Point(148, 290)
        Me.LOADING_WEIGHT_ETC.Name = "LOADING_WEIGHT_ETC"
        Me.LOADING_WEIGHT_ETC.Size = New System.Drawing.Size(220, 22)
        Me.LOADING_WEIGHT_ETC.TabIndex = 21
        '
        'LB_LOADING_WEIGHT_TOTAL
        '
        Me.LB_LOADING_WEIGHT_TOTAL.Location = New System.Drawing.Point(8, 321)
        Me.LB_LOADING_WEIGHT_TOTAL.Name = "LB_LOADING_WEIGHT_TOTAL"
        Me.LB_LOADING_WEIGHT_TOTAL.Size = New System.Drawing.Size(136, 18)
        Me.LB_LOADING_WEIGHT_TOTAL.TabIndex = 22
        Me.LB_LOADING_WEIGHT_TOTAL.Text = "Weight Total kg"
        '
        'LOADING_WEIGHT_TOTAL
        '
        Me.LOADING_WEIGHT_TOTAL.Location = New System.Drawing.Point(148, 318)
        Me.LOADING_WEIGHT_TOTAL.Name = "LOADING_WEIGHT_TOTAL"
        Me.LOADING_WEIGHT_TOTAL.ReadOnly = True
        Me.LOADING_WEIGHT_TOTAL.Size = New System.Drawing.Size(220, 22)
        Me.LOADING_WEIGHT_TOTAL.TabIndex = 23
        '
        'LB_PAINTING_PRIMER
        '
        Me.LB_PAINTING_PRIMER.Location = New System.Drawing.Point(8, 349)
        Me.LB_PAINTING_PRIMER.Name = "LB_PAINTING_PRIMER"
        Me.LB_PAINTING_PRIMER.Size = New System.Drawing.Size(136, 18)
        Me.LB_PAINTING_PRIMER.TabIndex = 24
        Me.LB_PAINTING_PRIMER.Text = "Primer"
        '
        'PAINTING_PRIMER
        '
        Me.PAINTING_PRIMER.Location = New System.Drawing.Point(148, 346)
        Me.PAINTING_PRIMER.Name = "PAINTING_PRIMER"
        Me.PAINTING_PRIMER.Size = New System.Drawing.Size(220, 22)
        Me.PAINTING_PRIMER.TabIndex = 25
        '
        'LB_PAINTING_PRIMER_1ST
        '
        Me.LB_PAINTING_PRIMER_1ST.Location = New System.Drawing.Point(8, 377)
        Me.LB_PAINTING_PRIMER_1ST.Name = "LB_PAINTING_PRIMER_1ST"
        Me.LB_PAINTING_PRIMER_1ST.Size = New System.Drawing.Size(136, 18)
        Me.LB_PAINTING_PRIMER_1ST.TabIndex = 26
        Me.LB_PAINTING_PRIMER_1ST.Text = "1st Coat"
        '
        'PAINTING_PRIMER_1ST
        '
        Me.PAINTING_PRIMER_1ST.Location = New System.Drawing.Point(148, 374)
        Me.PAINTING_PRIMER_1ST.Name = "PAINTING_PRIMER_1ST"
        Me.PAINTING_PRIMER_1ST.Size = New System.Drawing.Size(220, 22)
        Me.PAINTING_PRIMER_1ST.TabIndex = 27
        '
        'LB_PAINTING_PRIMER_2ND
        '
        Me.LB_PAINTING_PRIMER_2ND.Location = New System.Drawing.Point(8, 405)
        Me.LB_PAINTING_PRIMER_2ND.Name = "LB_PAINTING_PRIMER_2ND"
        Me.LB_PAINTING_PRIMER_2ND.Size = New System.Drawing.Size(136, 18)
        Me.LB_PAINTING_PRIMER_2ND.TabIndex = 28
        Me.LB_PAINTING_PRIMER_2ND.Text = "2nd Coat"
        '
        'PAINTING_PRIMER_2ND
        '
        Me.PAINTING_PRIMER_2ND.Location = New System.Drawing.Point(148, 402)
        Me.PAINTING_PRIMER_2ND.Name = "PAINTING_PRIMER_2ND"
        Me.PAINTING_PRIMER_2ND.Size = New System.Drawing.Size(220, 22)
        Me.PAINTING_PRIMER_2ND.TabIndex = 29
        '
        'LB_PAINTING_PRIMER_FINAL
        '
        Me.LB_PAINTING_PRIMER_FINAL.Location = New System.Drawing.Point(8, 433)
        Me.LB_PAINTING_PRIMER_FINAL.Name = "LB_PAINTING_PRIMER_FINAL"
        Me.LB_PAINTING_PRIMER_FINAL.Size = New System.Drawing.Size(136, 18)
        Me.LB_PAINTING_PRIMER_FINAL.TabIndex = 30
        Me.LB_PAINTING_PRIMER_FINAL.Text = "Final Coat"
        '
        'PAINTING_PRIMER_FINAL
        '
        Me.PAINTING_PRIMER_FINAL.Location = New System.Drawing.Point(148, 430)
        Me.PAINTING_PRIMER_FINAL.Name = "PAINTING_PRIMER_FINAL"
        Me.PAINTING_PRIMER_FINAL.Size = New System.Drawing.Size(220, 22)
        Me.PAINTING_PRIMER_FINAL.TabIndex = 31
        '
        'LB_PAINTING_TYPE
        '
        Me.LB_PAINTING_TYPE.Location = New System.Drawing.Point(388, 13)
        Me.LB_PAINTING_TYPE.Name = "LB_PAINTING_TYPE"
        Me.LB_PAINTING_TYPE.Size = New System.Drawing.Size(136, 18)
        Me.LB_PAINTING_TYPE.TabIndex = 32
        Me.LB_PAINTING_TYPE.Text = "Painting Type"
        '
        'PAINTING_TYPE
        '
        Me.PAINTING_TYPE.Location = New System.Drawing.Point(528, 10)
        Me.PAINTING_TYPE.Name = "PAINTING_TYPE"
        Me.PAINTING_TYPE.Size = New System.Drawing.Size(220, 22)
        Me.PAINTING_TYPE.TabIndex = 33
        '
        'TP_MATERIAL
        '
        Me.TP_MATERIAL.Controls.Add(Me.LB_MATERIAL_CASING)
        Me.TP_MATERIAL.Controls.Add(Me.MATERIAL_CASING)
        Me.TP_MATERIAL.Controls.Add(Me.LB_MATERIAL_BOSS)
        Me.TP_MATERIAL.Controls.Add(Me.MATERIAL_BOSS)
        Me.TP_MATERIAL.Controls.Add(Me.LB_MATERIAL_DAMPER)
        Me.TP_MATERIAL.Controls.Add(Me.MATERIAL_DAMPER)
        Me.TP_MATERIAL.Controls.Add(Me.LB_MATERIAL_FANBASE)
        Me.TP_MATERIAL.Controls.Add(Me.MATERIAL_FANBASE)
        Me.TP_MATERIAL.Controls.Add(Me.LB_MATERIAL_IMPELLER)
        Me.TP_MATERIAL.Controls.Add(Me.MATERIAL_IMPELLER)
        Me.TP_MATERIAL.Controls.Add(Me.LB_MATERIAL_SHAFT)
        Me.TP_MATERIAL.Controls.Add(Me.MATERIAL_SHAFT)
        Me.TP_MATERIAL.Controls.Add(Me.LB_MATERIAL_JOINT)
        Me.TP_MATERIAL.Controls.Add(Me.MATERIAL_JOINT)
        Me.TP_MATERIAL.Controls.Add(Me.LB_MATERIAL_ISOLATOR_BASE)
        Me.TP_MATERIAL.Controls.Add(Me.MATERIAL_ISOLATOR_BASE)
        Me.TP_MATERIAL.Controls.Add(Me.LB_LOADING_WEIGHT_FAN)
        Me.TP_MATERIAL.Controls.Add(Me.LOADING_WEIGHT_FAN)
        Me.TP_MATERIAL.Controls.Add(Me.LB_LOADING_WEIGHT_DRIVER)
        Me.TP_MATERIAL.Controls.Add(Me.LOADING_WEIGHT_DRIVER)
        Me.TP_MATERIAL.Controls.Add(Me.LB_LOADING_WEIGHT_ETC)
        Me.TP_MATERIAL.Controls.Add(Me.LOADING_WEIGHT_ETC)
        Me.TP_MATERIAL.Controls.Add(Me.LB_LOADING_WEIGHT_TOTAL)
        Me.TP_MATERIAL.Controls.Add(Me.LOADING_WEIGHT_TOTAL)
        Me.TP_MATERIAL.Controls.Add(Me.LB_PAINTING_PRIMER)
        Me.TP_MATERIAL.Controls.Add(Me.PAINTING_PRIMER)
        Me.TP_MATERIAL.Controls.Add(Me.LB_PAINTING_PRIMER_1ST)
        Me.TP_MATERIAL.Controls.Add(Me.PAINTING_PRIMER_1ST)
        Me.TP_MATERIAL.Controls.Add(Me.LB_PAINTING_PRIMER_2ND)
        Me.TP_MATERIAL.Controls.Add(Me.PAINTING_PRIMER_2ND)
        Me.TP_MATERIAL.Controls.Add(Me.LB_PAINTING_PRIMER_FINAL)
        Me.TP_MATERIAL.Controls.Add(Me.PAINTING_PRIMER_FINAL)
        Me.TP_MATERIAL.Controls.Add(Me.LB_PAINTING_TYPE)
        Me.TP_MATERIAL.Controls.Add(Me.PAINTING_TYPE)
        Me.TP_MATERIAL.Location = New System.Drawing.Point(4, 22)
        Me.TP_MATERIAL.Name = "TP_MATERIAL"
        Me.TP_MATERIAL.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_MATERIAL.Size = New System.Drawing.Size(1176, 701)
        Me.TP_MATERIAL.TabIndex = 4
        Me.TP_MATERIAL.Text = "재질/중량/도장"
        Me.TP_MATERIAL.UseVisualStyleBackColor = True
        '
        'frm_MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1184, 761)
        Me.Controls.Add(Me.TAB_MAIN)
        Me.Controls.Add(Me.PN_TOP)
        Me.Name = "frm_MainForm"
        Me.Text = "송풍기 설계"
        Me.PN_TOP.ResumeLayout(False)
        Me.TAB_MAIN.ResumeLayout(False)
        Me.TP_PROJECT.ResumeLayout(False)
        Me.TP_PROJECT.PerformLayout()
        Me.TP_DESIGN.ResumeLayout(False)
        Me.TP_DESIGN.PerformLayout()
        Me.TP_MOTOR.ResumeLayout(False)
        Me.TP_MOTOR.PerformLayout()
        Me.TP_CONST.ResumeLayout(False)
        Me.TP_CONST.PerformLayout()
        Me.TP_MATERIAL.ResumeLayout(False)
        Me.TP_MATERIAL.PerformLayout()
        CType(Me.PB_LOGO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV_RESULT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PN_TOP As System.Windows.Forms.Panel
    Friend WithEvents PB_LOGO As System.Windows.Forms.PictureBox
    Friend WithEvents TAB_MAIN As System.Windows.Forms.TabControl
    Friend WithEvents BT_NEW As System.Windows.Forms.Button
    Friend WithEvents BT_OPEN As System.Windows.Forms.Button
    Friend WithEvents BT_SAVE As System.Windows.Forms.Button
    Friend WithEvents BT_DELETE As System.Windows.Forms.Button
    Friend WithEvents BT_SEARCH As System.Windows.Forms.Button
    Friend WithEvents BT_CURVE As System.Windows.Forms.Button
    Friend WithEvents BT_ANTI_VIB As System.Windows.Forms.Button
    Friend WithEvents BT_DIR_SELECT As System.Windows.Forms.Button
    Friend WithEvents BT_STD_DWG As System.Windows.Forms.Button
    Friend WithEvents TP_PROJECT As System.Windows.Forms.TabPage
    Friend WithEvents PRJ_NO As System.Windows.Forms.TextBox
    Friend WithEvents LB_PRJ_NO As System.Windows.Forms.Label
    Friend WithEvents PRJ_OWNER As System.Windows.Forms.TextBox
    Friend WithEvents LB_PRJ_OWNER As System.Windows.Forms.Label
    Friend WithEvents PRJ_CUSTOMER As System.Windows.Forms.TextBox
    Friend WithEvents LB_PRJ_CUSTOMER As System.Windows.Forms.Label
    Friend WithEvents PRJ_PROJECT_NAME As System.Windows.Forms.TextBox
    Friend WithEvents LB_PRJ_PROJECT_NAME As System.Windows.Forms.Label
    Friend WithEvents PRJ_EQUIP_NAME As System.Windows.Forms.TextBox
    Friend WithEvents LB_PRJ_EQUIP_NAME As System.Windows.Forms.Label
    Friend WithEvents PRJ_EQUIP_NO As System.Windows.Forms.TextBox
    Friend WithEvents LB_PRJ_EQUIP_NO As System.Windows.Forms.Label
    Friend WithEvents PRJ_SITE As System.Windows.Forms.TextBox
    Friend WithEvents LB_PRJ_SITE As System.Windows.Forms.Label
    Friend WithEvents PRJ_SERVICE_AREA As System.Windows.Forms.TextBox
    Friend WithEvents LB_PRJ_SERVICE_AREA As System.Windows.Forms.Label
    Friend WithEvents PRJ_QTY_OPERRATE As System.Windows.Forms.TextBox
    Friend WithEvents LB_PRJ_QTY_OPERRATE As System.Windows.Forms.Label
    Friend WithEvents PRJ_QTY_STANBY As System.Windows.Forms.TextBox
    Friend WithEvents LB_PRJ_QTY_STANBY As System.Windows.Forms.Label
    Friend WithEvents PRJ_DATE As System.Windows.Forms.TextBox
    Friend WithEvents LB_PRJ_DATE As System.Windows.Forms.Label
    Friend WithEvents PRJ_REFERENCE As System.Windows.Forms.TextBox
    Friend WithEvents LB_PRJ_REFERENCE As System.Windows.Forms.Label
    Friend WithEvents PRJ_PER_CREATION As System.Windows.Forms.TextBox
    Friend WithEvents LB_PRJ_PER_CREATION As System.Windows.Forms.Label
    Friend WithEvents PRJ_PER_CHECKED As System.Windows.Forms.TextBox
    Friend WithEvents LB_PRJ_PER_CHECKED As System.Windows.Forms.Label
    Friend WithEvents PRJ_PER_APPROVAL As System.Windows.Forms.TextBox
    Friend WithEvents LB_PRJ_PER_APPROVAL As System.Windows.Forms.Label
    Friend WithEvents PRJ_PER_CUSTOMER As System.Windows.Forms.TextBox
    Friend WithEvents LB_PRJ_PER_CUSTOMER As System.Windows.Forms.Label
    Friend WithEvents PRJ_PER_USER As System.Windows.Forms.TextBox
    Friend WithEvents LB_PRJ_PER_USER As System.Windows.Forms.Label
    Friend WithEvents APPROVAL_LINE_PRINT As System.Windows.Forms.CheckBox
    Friend WithEvents PRJ_REMARK As System.Windows.Forms.TextBox
    Friend WithEvents LB_PRJ_REMARK As System.Windows.Forms.Label
    Friend WithEvents TP_DESIGN As System.Windows.Forms.TabPage
    Friend WithEvents FAN_TYPE As System.Windows.Forms.ComboBox
    Friend WithEvents LB_FAN_TYPE As System.Windows.Forms.Label
    Friend WithEvents FAN_TYPE_DETAIL As System.Windows.Forms.ComboBox
    Friend WithEvents LB_FAN_TYPE_DETAIL As System.Windows.Forms.Label
    Friend WithEvents FAN_DIRECTION As System.Windows.Forms.TextBox
    Friend WithEvents LB_FAN_DIRECTION As System.Windows.Forms.Label
    Friend WithEvents FAN_MOTOR_DIR As System.Windows.Forms.ComboBox
    Friend WithEvents LB_FAN_MOTOR_DIR As System.Windows.Forms.Label
    Friend WithEvents DESIGN_OPER_PURPOSE As System.Windows.Forms.ComboBox
    Friend WithEvents LB_DESIGN_OPER_PURPOSE As System.Windows.Forms.Label
    Friend WithEvents DESIGN_OPER_INSTALL As System.Windows.Forms.ComboBox
    Friend WithEvents LB_DESIGN_OPER_INSTALL As System.Windows.Forms.Label
    Friend WithEvents DESIGN_OPER_TEMP As System.Windows.Forms.TextBox
    Friend WithEvents LB_DESIGN_OPER_TEMP As System.Windows.Forms.Label
    Friend WithEvents DESIGN_OPER_TEMP_OPERATION As System.Windows.Forms.TextBox
    Friend WithEvents LB_DESIGN_OPER_TEMP_OPERATION As System.Windows.Forms.Label
    Friend WithEvents DESIGN_OPER_REL_HUMIDYTY As System.Windows.Forms.TextBox
    Friend WithEvents LB_DESIGN_OPER_REL_HUMIDYTY As System.Windows.Forms.Label
    Friend WithEvents DESIGN_OPER_SPEC_WEIGHT As System.Windows.Forms.TextBox
    Friend WithEvents LB_DESIGN_OPER_SPEC_WEIGHT As System.Windows.Forms.Label
    Friend WithEvents DESIGN_OPER_AIR_CMM_INPUT As System.Windows.Forms.TextBox
    Friend WithEvents LB_DESIGN_OPER_AIR_CMM_INPUT As System.Windows.Forms.Label
    Friend WithEvents DESIGN_OPER_AIR_CMM_UNIT As System.Windows.Forms.ComboBox
    Friend WithEvents LB_DESIGN_OPER_AIR_CMM_UNIT As System.Windows.Forms.Label
    Friend WithEvents DESIGN_OPER_AIR_PRESS_INPUT As System.Windows.Forms.TextBox
    Friend WithEvents LB_DESIGN_OPER_AIR_PRESS_INPUT As System.Windows.Forms.Label
    Friend WithEvents DESIGN_OPER_AIR_PRESS_IN_INPUT As System.Windows.Forms.TextBox
    Friend WithEvents LB_DESIGN_OPER_AIR_PRESS_IN_INPUT As System.Windows.Forms.Label
    Friend WithEvents DESIGN_OPER_AIR_PRESS_UNIT As System.Windows.Forms.ComboBox
    Friend WithEvents LB_DESIGN_OPER_AIR_PRESS_UNIT As System.Windows.Forms.Label
    Friend WithEvents DESIGN_OPER_AIR_TOT_PRESS As System.Windows.Forms.ComboBox
    Friend WithEvents LB_DESIGN_OPER_AIR_TOT_PRESS As System.Windows.Forms.Label
    Friend WithEvents POWER_FACTOR As System.Windows.Forms.TextBox
    Friend WithEvents LB_POWER_FACTOR As System.Windows.Forms.Label
    Friend WithEvents STD_DWG_NAME As System.Windows.Forms.TextBox
    Friend WithEvents LB_STD_DWG_NAME As System.Windows.Forms.Label
    Friend WithEvents DESIGN_OPER_TEMP_AT_MAX As System.Windows.Forms.CheckBox
    Friend WithEvents DESIGN_OPER_AIR_VANE As System.Windows.Forms.CheckBox
    Friend WithEvents DESIGN_OPER_AIR_FLOW_RATE_IGNORE As System.Windows.Forms.CheckBox
    Friend WithEvents TP_MOTOR As System.Windows.Forms.TabPage
    Friend WithEvents MOTOR_KW As System.Windows.Forms.ComboBox
    Friend WithEvents LB_MOTOR_KW As System.Windows.Forms.Label
    Friend WithEvents MOTOR_HP As System.Windows.Forms.TextBox
    Friend WithEvents LB_MOTOR_HP As System.Windows.Forms.Label
    Friend WithEvents MOTOR_POLE As System.Windows.Forms.ComboBox
    Friend WithEvents LB_MOTOR_POLE As System.Windows.Forms.Label
    Friend WithEvents MOTOR_PHASE As System.Windows.Forms.ComboBox
    Friend WithEvents LB_MOTOR_PHASE As System.Windows.Forms.Label
    Friend WithEvents MOTOR_FREQUENCY As System.Windows.Forms.ComboBox
    Friend WithEvents LB_MOTOR_FREQUENCY As System.Windows.Forms.Label
    Friend WithEvents MOTOR_VOLT As System.Windows.Forms.ComboBox
    Friend WithEvents LB_MOTOR_VOLT As System.Windows.Forms.Label
    Friend WithEvents MOTOR_VOLT1 As System.Windows.Forms.TextBox
    Friend WithEvents LB_MOTOR_VOLT1 As System.Windows.Forms.Label
    Friend WithEvents MOTOR_LOCATION As System.Windows.Forms.ComboBox
    Friend WithEvents LB_MOTOR_LOCATION As System.Windows.Forms.Label
    Friend WithEvents MOTOR_ENCLOSURE_COOLING As System.Windows.Forms.ComboBox
    Friend WithEvents LB_MOTOR_ENCLOSURE_COOLING As System.Windows.Forms.Label
    Friend WithEvents MOTOR_PROTECTION_GRADE As System.Windows.Forms.ComboBox
    Friend WithEvents LB_MOTOR_PROTECTION_GRADE As System.Windows.Forms.Label
    Friend WithEvents MOTOR_SERVICE_FACTOR As System.Windows.Forms.TextBox
    Friend WithEvents LB_MOTOR_SERVICE_FACTOR As System.Windows.Forms.Label
    Friend WithEvents MOTOR_STARTING As System.Windows.Forms.ComboBox
    Friend WithEvents LB_MOTOR_STARTING As System.Windows.Forms.Label
    Friend WithEvents MOTOR_ROTOR_TYPE As System.Windows.Forms.TextBox
    Friend WithEvents LB_MOTOR_ROTOR_TYPE As System.Windows.Forms.Label
    Friend WithEvents MOTOR_AMBIENT_TEMP As System.Windows.Forms.TextBox
    Friend WithEvents LB_MOTOR_AMBIENT_TEMP As System.Windows.Forms.Label
    Friend WithEvents MOTOR_ALTITUDE As System.Windows.Forms.TextBox
    Friend WithEvents LB_MOTOR_ALTITUDE As System.Windows.Forms.Label
    Friend WithEvents MOTOR_AREA_CLASS As System.Windows.Forms.TextBox
    Friend WithEvents LB_MOTOR_AREA_CLASS As System.Windows.Forms.Label
    Friend WithEvents MOTOR_STARTING_CURRENT As System.Windows.Forms.TextBox
    Friend WithEvents LB_MOTOR_STARTING_CURRENT As System.Windows.Forms.Label
    Friend WithEvents MOTOR_MANUFACTURE As System.Windows.Forms.ComboBox
    Friend WithEvents LB_MOTOR_MANUFACTURE As System.Windows.Forms.Label
    Friend WithEvents MOTOR_PERMI_COLD As System.Windows.Forms.TextBox
    Friend WithEvents LB_MOTOR_PERMI_COLD As System.Windows.Forms.Label
    Friend WithEvents MOTOR_PERMI_HOT As System.Windows.Forms.TextBox
    Friend WithEvents LB_MOTOR_PERMI_HOT As System.Windows.Forms.Label
    Friend WithEvents MOTOR_PAINT As System.Windows.Forms.TextBox
    Friend WithEvents LB_MOTOR_PAINT As System.Windows.Forms.Label
    Friend WithEvents MOTOR_EFFICIENCY_GRADE As System.Windows.Forms.ComboBox
    Friend WithEvents LB_MOTOR_EFFICIENCY_GRADE As System.Windows.Forms.Label
    Friend WithEvents MOTOR_APPLICATION_STD As System.Windows.Forms.TextBox
    Friend WithEvents LB_MOTOR_APPLICATION_STD As System.Windows.Forms.Label
    Friend WithEvents POWER_FACTOR_CHECK As System.Windows.Forms.CheckBox
    Friend WithEvents TP_CONST As System.Windows.Forms.TabPage
    Friend WithEvents CONST_INLET_TYPE As System.Windows.Forms.ComboBox
    Friend WithEvents LB_CONST_INLET_TYPE As System.Windows.Forms.Label
    Friend WithEvents CONST_FAN_MODEL_NAME As System.Windows.Forms.TextBox
    Friend WithEvents LB_CONST_FAN_MODEL_NAME As System.Windows.Forms.Label
    Friend WithEvents CONST_IMPPELLER_TYPE As System.Windows.Forms.TextBox
    Friend WithEvents LB_CONST_IMPPELLER_TYPE As System.Windows.Forms.Label
    Friend WithEvents CONST_IMPPELLER_DIA As System.Windows.Forms.TextBox
    Friend WithEvents LB_CONST_IMPPELLER_DIA As System.Windows.Forms.Label
    Friend WithEvents CONST_IMPPELLER_TIP_SPEED As System.Windows.Forms.TextBox
    Friend WithEvents LB_CONST_IMPPELLER_TIP_SPEED As System.Windows.Forms.Label
    Friend WithEvents CONST_SIZE_INLET As System.Windows.Forms.TextBox
    Friend WithEvents LB_CONST_SIZE_INLET As System.Windows.Forms.Label
    Friend WithEvents CONST_SIZE_OUTLET As System.Windows.Forms.TextBox
    Friend WithEvents LB_CONST_SIZE_OUTLET As System.Windows.Forms.Label
    Friend WithEvents CONST_CASING_SPLIT As System.Windows.Forms.ComboBox
    Friend WithEvents LB_CONST_CASING_SPLIT As System.Windows.Forms.Label
    Friend WithEvents CONST_NO_OF_STAGE As System.Windows.Forms.TextBox
    Friend WithEvents LB_CONST_NO_OF_STAGE As System.Windows.Forms.Label
    Friend WithEvents CONST_BEARING_POWER_SIDE As System.Windows.Forms.ComboBox
    Friend WithEvents LB_CONST_BEARING_POWER_SIDE As System.Windows.Forms.Label
    Friend WithEvents CONST_BEARING_POWER_SIDE_UN As System.Windows.Forms.ComboBox
    Friend WithEvents LB_CONST_BEARING_POWER_SIDE_UN As System.Windows.Forms.Label
    Friend WithEvents CONST_COOLING_METHOD As System.Windows.Forms.ComboBox
    Friend WithEvents LB_CONST_COOLING_METHOD As System.Windows.Forms.Label
    Friend WithEvents CONST_COOLING_WATER_LPM As System.Windows.Forms.TextBox
    Friend WithEvents LB_CONST_COOLING_WATER_LPM As System.Windows.Forms.Label
    Friend WithEvents CONST_LUBRICANT_TYPE As System.Windows.Forms.ComboBox
    Friend WithEvents LB_CONST_LUBRICANT_TYPE As System.Windows.Forms.Label
    Friend WithEvents CONST_SHAFT_SEAL As System.Windows.Forms.ComboBox
    Friend WithEvents LB_CONST_SHAFT_SEAL As System.Windows.Forms.Label
    Friend WithEvents ACCESSORY_VIVRATION_TYPE As System.Windows.Forms.ComboBox
    Friend WithEvents LB_ACCESSORY_VIVRATION_TYPE As System.Windows.Forms.Label
    Friend WithEvents ACCESSORY_SILENCER As System.Windows.Forms.ComboBox
    Friend WithEvents LB_ACCESSORY_SILENCER As System.Windows.Forms.Label
    Friend WithEvents ACCESSORY_FILTER As System.Windows.Forms.ComboBox
    Friend WithEvents LB_ACCESSORY_FILTER As System.Windows.Forms.Label
    Friend WithEvents ACCESSORY_BIRD_SCREEN As System.Windows.Forms.ComboBox
    Friend WithEvents LB_ACCESSORY_BIRD_SCREEN As System.Windows.Forms.Label
    Friend WithEvents ACCESSORY_JOINT_POSITION As System.Windows.Forms.ComboBox
    Friend WithEvents LB_ACCESSORY_JOINT_POSITION As System.Windows.Forms.Label
    Friend WithEvents ACCESSORY_JOINT_TYPE As System.Windows.Forms.ComboBox
    Friend WithEvents LB_ACCESSORY_JOINT_TYPE As System.Windows.Forms.Label
    Friend WithEvents ACCESSORY_DAMPER_INLET_TYPE As System.Windows.Forms.ComboBox
    Friend WithEvents LB_ACCESSORY_DAMPER_INLET_TYPE As System.Windows.Forms.Label
    Friend WithEvents ACCESSORY_DAMPER_OUTLET_TYPE As System.Windows.Forms.ComboBox
    Friend WithEvents LB_ACCESSORY_DAMPER_OUTLET_TYPE As System.Windows.Forms.Label
    Friend WithEvents ACCESSORY_VIVRATION_YESNO As System.Windows.Forms.CheckBox
    Friend WithEvents ACCESSORY_VIVRATION_BASE_YESNO As System.Windows.Forms.CheckBox
    Friend WithEvents ACCESSORY_ACCESS_DOOR As System.Windows.Forms.CheckBox
    Friend WithEvents ACCESSORY_DAMPER_INLET_YESNO As System.Windows.Forms.CheckBox
    Friend WithEvents ACCESSORY_DAMPER_OUTLET_YESNO As System.Windows.Forms.CheckBox
    Friend WithEvents ACCESSORY_DISCONNECTION_YESNO As System.Windows.Forms.CheckBox
    Friend WithEvents ACCESSORY_LOCAL_OPERATING_YESNO As System.Windows.Forms.CheckBox
    Friend WithEvents ACCESSORY_SET_ANCHOR_BOLTNUT_YESNO As System.Windows.Forms.CheckBox
    Friend WithEvents ACCESSORY_LOUVER_YESNO As System.Windows.Forms.CheckBox
    Friend WithEvents ACCESSORY_COUNTER_FLANGE_YESNO As System.Windows.Forms.CheckBox
    Friend WithEvents ACCESSORY_FAN_CASING_DRAIN_YESNO As System.Windows.Forms.CheckBox
    Friend WithEvents ACCESSORY_SPARE_PART_YESNO As System.Windows.Forms.CheckBox
    Friend WithEvents ACCESSORY_BELTCOVER_YESNO As System.Windows.Forms.CheckBox
    Friend WithEvents TP_MATERIAL As System.Windows.Forms.TabPage
    Friend WithEvents MATERIAL_CASING As System.Windows.Forms.ComboBox
    Friend WithEvents LB_MATERIAL_CASING As System.Windows.Forms.Label
    Friend WithEvents MATERIAL_BOSS As System.Windows.Forms.ComboBox
    Friend WithEvents LB_MATERIAL_BOSS As System.Windows.Forms.Label
    Friend WithEvents MATERIAL_DAMPER As System.Windows.Forms.ComboBox
    Friend WithEvents LB_MATERIAL_DAMPER As System.Windows.Forms.Label
    Friend WithEvents MATERIAL_FANBASE As System.Windows.Forms.ComboBox
    Friend WithEvents LB_MATERIAL_FANBASE As System.Windows.Forms.Label
    Friend WithEvents MATERIAL_IMPELLER As System.Windows.Forms.ComboBox
    Friend WithEvents LB_MATERIAL_IMPELLER As System.Windows.Forms.Label
    Friend WithEvents MATERIAL_SHAFT As System.Windows.Forms.ComboBox
    Friend WithEvents LB_MATERIAL_SHAFT As System.Windows.Forms.Label
    Friend WithEvents MATERIAL_JOINT As System.Windows.Forms.ComboBox
    Friend WithEvents LB_MATERIAL_JOINT As System.Windows.Forms.Label
    Friend WithEvents MATERIAL_ISOLATOR_BASE As System.Windows.Forms.ComboBox
    Friend WithEvents LB_MATERIAL_ISOLATOR_BASE As System.Windows.Forms.Label
    Friend WithEvents LOADING_WEIGHT_FAN As System.Windows.Forms.TextBox
    Friend WithEvents LB_LOADING_WEIGHT_FAN As System.Windows.Forms.Label
    Friend WithEvents LOADING_WEIGHT_DRIVER As System.Windows.Forms.TextBox
    Friend WithEvents LB_LOADING_WEIGHT_DRIVER As System.Windows.Forms.Label
    Friend WithEvents LOADING_WEIGHT_ETC As System.Windows.Forms.TextBox
    Friend WithEvents LB_LOADING_WEIGHT_ETC As System.Windows.Forms.Label
    Friend WithEvents LOADING_WEIGHT_TOTAL As System.Windows.Forms.TextBox
    Friend WithEvents LB_LOADING_WEIGHT_TOTAL As System.Windows.Forms.Label
    Friend WithEvents PAINTING_PRIMER As System.Windows.Forms.ComboBox
    Friend WithEvents LB_PAINTING_PRIMER As System.Windows.Forms.Label
    Friend WithEvents PAINTING_PRIMER_1ST As System.Windows.Forms.ComboBox
    Friend WithEvents LB_PAINTING_PRIMER_1ST As System.Windows.Forms.Label
    Friend WithEvents PAINTING_PRIMER_2ND As System.Windows.Forms.ComboBox
    Friend WithEvents LB_PAINTING_PRIMER_2ND As System.Windows.Forms.Label
    Friend WithEvents PAINTING_PRIMER_FINAL As System.Windows.Forms.ComboBox
    Friend WithEvents LB_PAINTING_PRIMER_FINAL As System.Windows.Forms.Label
    Friend WithEvents PAINTING_TYPE As System.Windows.Forms.ComboBox
    Friend WithEvents LB_PAINTING_TYPE As System.Windows.Forms.Label
    Friend WithEvents GB_FAN_MOTOR As System.Windows.Forms.GroupBox
    Friend WithEvents DGV_RESULT As System.Windows.Forms.DataGridView
End Class
