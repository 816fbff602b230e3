<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_DWG_WORKING
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오. 
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TB_DWG_NO_검색 = New System.Windows.Forms.TextBox()
        Me.bt검색 = New System.Windows.Forms.Button()
        Me.BT엑셀로 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TB_CUST_NAME_검색 = New System.Windows.Forms.ComboBox()
        Me.BT도면열기 = New System.Windows.Forms.Button()
        Me.BT수정등록 = New System.Windows.Forms.Button()
        Me.BT신규등록 = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.EQUIP_NAME_검색 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.OWNER_검색 = New System.Windows.Forms.TextBox()
        Me.PROJECT_NAME_검색 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.EQUIP_NO_검색 = New System.Windows.Forms.TextBox()
        Me.TB_DWG_NAME = New System.Windows.Forms.ComboBox()
        Me.TB_USER_ID_검색 = New System.Windows.Forms.ComboBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TB작성종료일 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TB작성시작일 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TB_JEPOOM_NO_검색 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TB_DWG_SPEC_검색 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cbAND검색 = New System.Windows.Forms.CheckBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.DataGridView = New System.Windows.Forms.DataGridView()
        Me.EQUIP_NAME = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.OWNER_ = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.PROJECT_NAME = New System.Windows.Forms.TextBox()
        Me._Label1_6 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me._Label1_5 = New System.Windows.Forms.Label()
        Me.EQUIP_NO = New System.Windows.Forms.TextBox()
        Me.EST_NO = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.DWG_TYPE = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.DWG_FILE_NAME = New System.Windows.Forms.Label()
        Me.C_DATE = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.DWG_MATERIAL = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.DWG_NAME = New System.Windows.Forms.ComboBox()
        Me.RE_3 = New System.Windows.Forms.TextBox()
        Me.RE_2 = New System.Windows.Forms.TextBox()
        Me.RE_1 = New System.Windows.Forms.TextBox()
        Me.RE_0 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.QTY_3 = New System.Windows.Forms.TextBox()
        Me.QTY_2 = New System.Windows.Forms.TextBox()
        Me.QTY_1 = New System.Windows.Forms.TextBox()
        Me.QTY_0 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.CHUL_3 = New System.Windows.Forms.TextBox()
        Me.CHUL_2 = New System.Windows.Forms.TextBox()
        Me.CHUL_1 = New System.Windows.Forms.TextBox()
        Me.CHUL_0 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TB_USER_ID = New System.Windows.Forms.ComboBox()
        Me.BT_DWG_SAVE = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DWG_SIZE = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.JEPOOM_NO = New System.Windows.Forms.TextBox()
        Me.DWG_NO = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CUST_NAME = New System.Windows.Forms.ComboBox()
        Me.DWG_SPEC = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.BT도면삭제 = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me._첨부화일_OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TB_DWG_NO_검색
        '
        Me.TB_DWG_NO_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_DWG_NO_검색.Location = New System.Drawing.Point(371, 40)
        Me.TB_DWG_NO_검색.Name = "TB_DWG_NO_검색"
        Me.TB_DWG_NO_검색.Size = New System.Drawing.Size(183, 21)
        Me.TB_DWG_NO_검색.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.TB_DWG_NO_검색, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
        '
        'bt검색
        '
        Me.bt검색.Location = New System.Drawing.Point(842, 89)
        Me.bt검색.Name = "bt검색"
        Me.bt검색.Size = New System.Drawing.Size(85, 23)
        Me.bt검색.TabIndex = 7
        Me.bt검색.TabStop = False
        Me.bt검색.Text = "검색"
        Me.bt검색.UseVisualStyleBackColor = True
        '
        'BT엑셀로
        '
        Me.BT엑셀로.ForeColor = System.Drawing.Color.Blue
        Me.BT엑셀로.Location = New System.Drawing.Point(947, 88)
        Me.BT엑셀로.Name = "BT엑셀로"
        Me.BT엑셀로.Size = New System.Drawing.Size(85, 23)
        Me.BT엑셀로.TabIndex = 41
        Me.BT엑셀로.TabStop = False
        Me.BT엑셀로.Text = "도면대장"
        Me.BT엑셀로.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(312, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "도면번호"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_CUST_NAME_검색
        '
        Me.TB_CUST_NAME_검색.FormattingEnabled = True
        Me.TB_CUST_NAME_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_CUST_NAME_검색.Location = New System.Drawing.Point(371, 12)
        Me.TB_CUST_NAME_검색.Name = "TB_CUST_NAME_검색"
        Me.TB_CUST_NAME_검색.Size = New System.Drawing.Size(183, 20)
        Me.TB_CUST_NAME_검색.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.TB_CUST_NAME_검색, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
        '
        'BT도면열기
        '
        Me.BT도면열기.ForeColor = System.Drawing.Color.Blue
        Me.BT도면열기.Location = New System.Drawing.Point(892, 174)
        Me.BT도면열기.Name = "BT도면열기"
        Me.BT도면열기.Size = New System.Drawing.Size(77, 38)
        Me.BT도면열기.TabIndex = 71
        Me.BT도면열기.TabStop = False
        Me.BT도면열기.Text = "도면열기"
        Me.ToolTip1.SetToolTip(Me.BT도면열기, "등록된 도면을 확인합니다.")
        Me.BT도면열기.UseVisualStyleBackColor = True
        '
        'BT수정등록
        '
        Me.BT수정등록.ForeColor = System.Drawing.Color.Blue
        Me.BT수정등록.Location = New System.Drawing.Point(678, 176)
        Me.BT수정등록.Name = "BT수정등록"
        Me.BT수정등록.Size = New System.Drawing.Size(77, 34)
        Me.BT수정등록.TabIndex = 73
        Me.BT수정등록.TabStop = False
        Me.BT수정등록.Text = "DB수정"
        Me.ToolTip1.SetToolTip(Me.BT수정등록, "등록된 도면의 내용만 등록합니다.")
        Me.BT수정등록.UseVisualStyleBackColor = True
        '
        'BT신규등록
        '
        Me.BT신규등록.ForeColor = System.Drawing.Color.Blue
        Me.BT신규등록.Location = New System.Drawing.Point(570, 175)
        Me.BT신규등록.Name = "BT신규등록"
        Me.BT신규등록.Size = New System.Drawing.Size(79, 36)
        Me.BT신규등록.TabIndex = 72
        Me.BT신규등록.TabStop = False
        Me.BT신규등록.Text = "신규등록"
        Me.ToolTip1.SetToolTip(Me.BT신규등록, "도면번호를 신규등록합니다.")
        Me.BT신규등록.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.EQUIP_NAME)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label34)
        Me.SplitContainer1.Panel2.Controls.Add(Me.OWNER_)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label35)
        Me.SplitContainer1.Panel2.Controls.Add(Me.PROJECT_NAME)
        Me.SplitContainer1.Panel2.Controls.Add(Me._Label1_6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label39)
        Me.SplitContainer1.Panel2.Controls.Add(Me._Label1_5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.EQUIP_NO)
        Me.SplitContainer1.Panel2.Controls.Add(Me.EST_NO)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label32)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DWG_TYPE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label31)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label30)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DWG_FILE_NAME)
        Me.SplitContainer1.Panel2.Controls.Add(Me.C_DATE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label29)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label28)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DWG_MATERIAL)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label27)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DWG_NAME)
        Me.SplitContainer1.Panel2.Controls.Add(Me.RE_3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.RE_2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.RE_1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.RE_0)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label22)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label23)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label24)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label25)
        Me.SplitContainer1.Panel2.Controls.Add(Me.QTY_3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.QTY_2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.QTY_1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.QTY_0)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label18)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label19)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label20)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label21)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CHUL_3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CHUL_2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CHUL_1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CHUL_0)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label17)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label16)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label15)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label14)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label10)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_USER_ID)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_DWG_SAVE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label9)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DWG_SIZE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.JEPOOM_NO)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DWG_NO)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CUST_NAME)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DWG_SPEC)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT신규등록)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT수정등록)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT도면열기)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT도면삭제)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label26)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label13)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label12)
        Me.SplitContainer1.Size = New System.Drawing.Size(1449, 729)
        Me.SplitContainer1.SplitterDistance = 486
        Me.SplitContainer1.TabIndex = 0
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Margin = New System.Windows.Forms.Padding(10)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.GroupBox1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.DataGridView)
        Me.SplitContainer2.Size = New System.Drawing.Size(1449, 486)
        Me.SplitContainer2.SplitterDistance = 116
        Me.SplitContainer2.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.EQUIP_NAME_검색)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.OWNER_검색)
        Me.GroupBox1.Controls.Add(Me.PROJECT_NAME_검색)
        Me.GroupBox1.Controls.Add(Me.Label41)
        Me.GroupBox1.Controls.Add(Me.Label42)
        Me.GroupBox1.Controls.Add(Me.Label44)
        Me.GroupBox1.Controls.Add(Me.EQUIP_NO_검색)
        Me.GroupBox1.Controls.Add(Me.TB_DWG_NAME)
        Me.GroupBox1.Controls.Add(Me.TB_USER_ID_검색)
        Me.GroupBox1.Controls.Add(Me.Label52)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.TB작성종료일)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.TB작성시작일)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.TB_JEPOOM_NO_검색)
        Me.GroupBox1.Controls.Add(Me.TB_DWG_NO_검색)
        Me.GroupBox1.Controls.Add(Me.bt검색)
        Me.GroupBox1.Controls.Add(Me.BT엑셀로)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TB_CUST_NAME_검색)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TB_DWG_SPEC_검색)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.cbAND검색)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1449, 116)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "도면대장검색"
        '
        'EQUIP_NAME_검색
        '
        Me.EQUIP_NAME_검색.AcceptsReturn = True
        Me.EQUIP_NAME_검색.BackColor = System.Drawing.SystemColors.Window
        Me.EQUIP_NAME_검색.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EQUIP_NAME_검색.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EQUIP_NAME_검색.Location = New System.Drawing.Point(109, 91)
        Me.EQUIP_NAME_검색.MaxLength = 0
        Me.EQUIP_NAME_검색.Name = "EQUIP_NAME_검색"
        Me.EQUIP_NAME_검색.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EQUIP_NAME_검색.Size = New System.Drawing.Size(188, 21)
        Me.EQUIP_NAME_검색.TabIndex = 3
        Me.EQUIP_NAME_검색.Tag = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(22, 95)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(79, 12)
        Me.Label6.TabIndex = 263
        Me.Label6.Tag = ""
        Me.Label6.Text = "Equip. Name"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OWNER_검색
        '
        Me.OWNER_검색.AcceptsReturn = True
        Me.OWNER_검색.BackColor = System.Drawing.SystemColors.Window
        Me.OWNER_검색.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.OWNER_검색.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OWNER_검색.Location = New System.Drawing.Point(111, 12)
        Me.OWNER_검색.MaxLength = 0
        Me.OWNER_검색.Name = "OWNER_검색"
        Me.OWNER_검색.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OWNER_검색.Size = New System.Drawing.Size(188, 21)
        Me.OWNER_검색.TabIndex = 0
        Me.OWNER_검색.Tag = ""
        '
        'PROJECT_NAME_검색
        '
        Me.PROJECT_NAME_검색.AcceptsReturn = True
        Me.PROJECT_NAME_검색.BackColor = System.Drawing.SystemColors.Window
        Me.PROJECT_NAME_검색.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PROJECT_NAME_검색.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PROJECT_NAME_검색.Location = New System.Drawing.Point(111, 39)
        Me.PROJECT_NAME_검색.MaxLength = 0
        Me.PROJECT_NAME_검색.Name = "PROJECT_NAME_검색"
        Me.PROJECT_NAME_검색.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PROJECT_NAME_검색.Size = New System.Drawing.Size(188, 21)
        Me.PROJECT_NAME_검색.TabIndex = 1
        Me.PROJECT_NAME_검색.Tag = ""
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label41.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Location = New System.Drawing.Point(59, 16)
        Me.Label41.Name = "Label41"
        Me.Label41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label41.Size = New System.Drawing.Size(42, 12)
        Me.Label41.TabIndex = 262
        Me.Label41.Tag = ""
        Me.Label41.Text = "Owner"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label42.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(40, 69)
        Me.Label42.Name = "Label42"
        Me.Label42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label42.Size = New System.Drawing.Size(61, 12)
        Me.Label42.TabIndex = 264
        Me.Label42.Tag = ""
        Me.Label42.Text = "Equip No."
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label44.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(19, 43)
        Me.Label44.Name = "Label44"
        Me.Label44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label44.Size = New System.Drawing.Size(82, 12)
        Me.Label44.TabIndex = 261
        Me.Label44.Tag = ""
        Me.Label44.Text = "Project Name"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EQUIP_NO_검색
        '
        Me.EQUIP_NO_검색.AcceptsReturn = True
        Me.EQUIP_NO_검색.BackColor = System.Drawing.SystemColors.Window
        Me.EQUIP_NO_검색.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EQUIP_NO_검색.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EQUIP_NO_검색.Location = New System.Drawing.Point(109, 65)
        Me.EQUIP_NO_검색.MaxLength = 0
        Me.EQUIP_NO_검색.Name = "EQUIP_NO_검색"
        Me.EQUIP_NO_검색.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EQUIP_NO_검색.Size = New System.Drawing.Size(188, 21)
        Me.EQUIP_NO_검색.TabIndex = 2
        Me.EQUIP_NO_검색.Tag = ""
        '
        'TB_DWG_NAME
        '
        Me.TB_DWG_NAME.FormattingEnabled = True
        Me.TB_DWG_NAME.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_DWG_NAME.Items.AddRange(New Object() {"ACTUATOR BED", "ASSEMBLY DRAWING OF FAN", "ASSY", "AUX FAN", "BASE BRACKET", "BEARING HOUSING", "BED", "BELT COVER", "BELT COVER & BRACKET", "BLADE", "BLOCK COVER", "BOSS", "BOSS 막음판", "BRACKET", "BRACKET POIT", "CANVAS", "CASING", "COMMON BED", "COOLING FAN   ", "COOLING FAN COVER", "COOLING PIPE", "COOLING WATER PIPE", "COUNTER FLANGE", "COUPLING", "COUPLING COVER", "D.P.I.T", "DAMPER", "DAMPER FOR FAN SUCTION", "DETAIL OF LIFTING LUG", "DISC COUPLING", "DPIT", "DUCT", "EARTH CABLE TRAY", "ELBOW", "FAN", "FAN BASE", "FAN BED", "FAN SEAT", "FILTER", "FOUNDATION", "GASKET", "GLAND SEAL", "HOUSING 가공도", "hub", "hub cover", "IGS 132kW ASSY", "IMPEELER", "IMPELLER", "IMPELLER ", "IMPELLER BED", "impeller조립도", "INLET CONE", "inlet cone ", "inlet cone safety net", "INLET FILTER", "INLET REDUCER", "INLET SILENCER", "INLETCONE", "INLET단관", "INSTRUMENT DRAWING OF FAN", "joint", "JOINT DRAWING", "LABYRINTH SEAL", "LINE SILENCER", "LIP SEAL", "MAIN FAN", "MOTOR", "MOTOR ", "MOTOR BASE", "MOTOR LIFTING", "MOTOR PLATE", "MOTOR SLIDE BASE", "MOTOR-155", "MOTOR-65", "NAME PLATE", "No.1 CASING", "No.2 CASING", "No-1 IMPELLER", "No-2 IMPELLER", "OIL BATH STUFFING BOX", "PACKING", "PACKING BUSH", "RAIN COVER", "RAIN COVER TOOL", "REDUCER", "ROOF", "SAFETY COVER", "SCETIONAL", "SEAL", "SEALING PANAL", "SEALING PIPE", "SECTION", "SECTIONAL", "SECTIONAL DRAWING", "SHAFT", "SHAFT ", "SHAFT COVER", "SHAFT SEAL", "SHAFT-1", "SHAFT-2", "SHIM", "SILENCER", "SILENCER ", "SILENCER & FILTER", "SILENCER&FILTER", "SJAFT", "STAY PIRE", "SUPPORT", "TEST (SEAT)", "VENT. PIPE", "VIBRATION BED", "VIBRATION BED", "VIBRATION PADS", "WALL FAN WELDING MAP", "water nozzle", "WELDING MAP", "각구마루", "감시창 GASKET", "강림 IGS 232kW ASSY", "단관", "레인 커버", "모터측 장착부 상세도", "방진베이스", "배관 및 전체조립도", "배관조립도", "벨트카바", "벨트카바브라켓", "벨트커버", "보온 브라켓트", "분할 FLANGE", "비 막이망", "사이렌스", "안전커버", "커플링", "쿨랭 팬", "흡입 덕트", "흡입REDUCER"})
        Me.TB_DWG_NAME.Location = New System.Drawing.Point(371, 65)
        Me.TB_DWG_NAME.Name = "TB_DWG_NAME"
        Me.TB_DWG_NAME.Size = New System.Drawing.Size(183, 20)
        Me.TB_DWG_NAME.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.TB_DWG_NAME, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
        '
        'TB_USER_ID_검색
        '
        Me.TB_USER_ID_검색.FormattingEnabled = True
        Me.TB_USER_ID_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_USER_ID_검색.Location = New System.Drawing.Point(631, 39)
        Me.TB_USER_ID_검색.Name = "TB_USER_ID_검색"
        Me.TB_USER_ID_검색.Size = New System.Drawing.Size(133, 20)
        Me.TB_USER_ID_검색.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.TB_USER_ID_검색, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(572, 43)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(41, 12)
        Me.Label52.TabIndex = 137
        Me.Label52.Text = "작성자"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(324, 71)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(41, 12)
        Me.Label43.TabIndex = 134
        Me.Label43.Text = "도면명"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB작성종료일
        '
        Me.TB작성종료일.Location = New System.Drawing.Point(719, 69)
        Me.TB작성종료일.Name = "TB작성종료일"
        Me.TB작성종료일.Size = New System.Drawing.Size(67, 21)
        Me.TB작성종료일.TabIndex = 11
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(698, 73)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(14, 12)
        Me.Label36.TabIndex = 132
        Me.Label36.Text = "~"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB작성시작일
        '
        Me.TB작성시작일.Location = New System.Drawing.Point(628, 69)
        Me.TB작성시작일.Name = "TB작성시작일"
        Me.TB작성시작일.Size = New System.Drawing.Size(67, 21)
        Me.TB작성시작일.TabIndex = 10
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(560, 73)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(53, 12)
        Me.Label37.TabIndex = 131
        Me.Label37.Text = "작성일자"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(570, 97)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(227, 12)
        Me.Label38.TabIndex = 133
        Me.Label38.Text = "작성일자  예 : 180101 (두자리연도,월,일)"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_JEPOOM_NO_검색
        '
        Me.TB_JEPOOM_NO_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_JEPOOM_NO_검색.Location = New System.Drawing.Point(371, 91)
        Me.TB_JEPOOM_NO_검색.Name = "TB_JEPOOM_NO_검색"
        Me.TB_JEPOOM_NO_검색.Size = New System.Drawing.Size(183, 21)
        Me.TB_JEPOOM_NO_검색.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.TB_JEPOOM_NO_검색, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(305, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Customer"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_DWG_SPEC_검색
        '
        Me.TB_DWG_SPEC_검색.Location = New System.Drawing.Point(631, 15)
        Me.TB_DWG_SPEC_검색.Name = "TB_DWG_SPEC_검색"
        Me.TB_DWG_SPEC_검색.Size = New System.Drawing.Size(133, 21)
        Me.TB_DWG_SPEC_검색.TabIndex = 8
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(560, 19)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 12)
        Me.Label11.TabIndex = 121
        Me.Label11.Text = "부품규격"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbAND검색
        '
        Me.cbAND검색.AutoSize = True
        Me.cbAND검색.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cbAND검색.ForeColor = System.Drawing.Color.Red
        Me.cbAND검색.Location = New System.Drawing.Point(842, 68)
        Me.cbAND검색.Name = "cbAND검색"
        Me.cbAND검색.Size = New System.Drawing.Size(79, 16)
        Me.cbAND검색.TabIndex = 125
        Me.cbAND검색.TabStop = False
        Me.cbAND검색.Tag = "1"
        Me.cbAND검색.Text = "and 검색"
        Me.cbAND검색.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(336, 95)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(29, 12)
        Me.Label33.TabIndex = 127
        Me.Label33.Text = "제번"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.AllowUserToDeleteRows = False
        Me.DataGridView.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.DataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView.MultiSelect = False
        Me.DataGridView.Name = "DataGridView"
        Me.DataGridView.ReadOnly = True
        Me.DataGridView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridView.RowHeadersVisible = False
        Me.DataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGridView.RowTemplate.Height = 23
        Me.DataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView.Size = New System.Drawing.Size(1449, 366)
        Me.DataGridView.TabIndex = 0
        Me.DataGridView.TabStop = False
        '
        'EQUIP_NAME
        '
        Me.EQUIP_NAME.AcceptsReturn = True
        Me.EQUIP_NAME.BackColor = System.Drawing.SystemColors.Window
        Me.EQUIP_NAME.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EQUIP_NAME.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EQUIP_NAME.Location = New System.Drawing.Point(100, 129)
        Me.EQUIP_NAME.MaxLength = 0
        Me.EQUIP_NAME.Name = "EQUIP_NAME"
        Me.EQUIP_NAME.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EQUIP_NAME.Size = New System.Drawing.Size(188, 21)
        Me.EQUIP_NAME.TabIndex = 4
        Me.EQUIP_NAME.Tag = ""
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label34.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(13, 133)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label34.Size = New System.Drawing.Size(79, 12)
        Me.Label34.TabIndex = 253
        Me.Label34.Tag = ""
        Me.Label34.Text = "Equip. Name"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OWNER_
        '
        Me.OWNER_.AcceptsReturn = True
        Me.OWNER_.BackColor = System.Drawing.SystemColors.Window
        Me.OWNER_.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.OWNER_.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OWNER_.Location = New System.Drawing.Point(102, 23)
        Me.OWNER_.MaxLength = 0
        Me.OWNER_.Name = "OWNER_"
        Me.OWNER_.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OWNER_.Size = New System.Drawing.Size(188, 21)
        Me.OWNER_.TabIndex = 0
        Me.OWNER_.Tag = ""
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label35.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(32, 54)
        Me.Label35.Name = "Label35"
        Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label35.Size = New System.Drawing.Size(60, 12)
        Me.Label35.TabIndex = 255
        Me.Label35.Tag = ""
        Me.Label35.Text = "Customer"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PROJECT_NAME
        '
        Me.PROJECT_NAME.AcceptsReturn = True
        Me.PROJECT_NAME.BackColor = System.Drawing.SystemColors.Window
        Me.PROJECT_NAME.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PROJECT_NAME.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PROJECT_NAME.Location = New System.Drawing.Point(102, 77)
        Me.PROJECT_NAME.MaxLength = 0
        Me.PROJECT_NAME.Name = "PROJECT_NAME"
        Me.PROJECT_NAME.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PROJECT_NAME.Size = New System.Drawing.Size(188, 21)
        Me.PROJECT_NAME.TabIndex = 2
        Me.PROJECT_NAME.Tag = ""
        '
        '_Label1_6
        '
        Me._Label1_6.AutoSize = True
        Me._Label1_6.BackColor = System.Drawing.Color.Transparent
        Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_6.Location = New System.Drawing.Point(50, 27)
        Me._Label1_6.Name = "_Label1_6"
        Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_6.Size = New System.Drawing.Size(42, 12)
        Me._Label1_6.TabIndex = 252
        Me._Label1_6.Tag = ""
        Me._Label1_6.Text = "Owner"
        Me._Label1_6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label39.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(31, 107)
        Me.Label39.Name = "Label39"
        Me.Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label39.Size = New System.Drawing.Size(61, 12)
        Me.Label39.TabIndex = 254
        Me.Label39.Tag = ""
        Me.Label39.Text = "Equip No."
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label1_5
        '
        Me._Label1_5.AutoSize = True
        Me._Label1_5.BackColor = System.Drawing.Color.Transparent
        Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_5.Location = New System.Drawing.Point(10, 81)
        Me._Label1_5.Name = "_Label1_5"
        Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_5.Size = New System.Drawing.Size(82, 12)
        Me._Label1_5.TabIndex = 251
        Me._Label1_5.Tag = ""
        Me._Label1_5.Text = "Project Name"
        Me._Label1_5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EQUIP_NO
        '
        Me.EQUIP_NO.AcceptsReturn = True
        Me.EQUIP_NO.BackColor = System.Drawing.SystemColors.Window
        Me.EQUIP_NO.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EQUIP_NO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EQUIP_NO.Location = New System.Drawing.Point(100, 103)
        Me.EQUIP_NO.MaxLength = 0
        Me.EQUIP_NO.Name = "EQUIP_NO"
        Me.EQUIP_NO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EQUIP_NO.Size = New System.Drawing.Size(188, 21)
        Me.EQUIP_NO.TabIndex = 3
        Me.EQUIP_NO.Tag = ""
        '
        'EST_NO
        '
        Me.EST_NO.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.EST_NO.Location = New System.Drawing.Point(371, 129)
        Me.EST_NO.Name = "EST_NO"
        Me.EST_NO.Size = New System.Drawing.Size(183, 21)
        Me.EST_NO.TabIndex = 11
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(332, 107)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(29, 12)
        Me.Label32.TabIndex = 246
        Me.Label32.Text = "제번"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DWG_TYPE
        '
        Me.DWG_TYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DWG_TYPE.FormattingEnabled = True
        Me.DWG_TYPE.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.DWG_TYPE.Items.AddRange(New Object() {"제작용", "견적용", "참고용"})
        Me.DWG_TYPE.Location = New System.Drawing.Point(371, 78)
        Me.DWG_TYPE.Name = "DWG_TYPE"
        Me.DWG_TYPE.Size = New System.Drawing.Size(183, 20)
        Me.DWG_TYPE.TabIndex = 9
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(308, 82)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(53, 12)
        Me.Label31.TabIndex = 244
        Me.Label31.Text = "도면구분"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.Blue
        Me.Label30.Location = New System.Drawing.Point(976, 179)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(271, 36)
        Me.Label30.TabIndex = 242
        Me.Label30.Text = "작업순서" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " 1. 신규등록 : 도면번호를 신규등록합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " 2. 작성된 도면을 도면등록 버튼으로 등록합니다."
        '
        'DWG_FILE_NAME
        '
        Me.DWG_FILE_NAME.AutoSize = True
        Me.DWG_FILE_NAME.Location = New System.Drawing.Point(571, 138)
        Me.DWG_FILE_NAME.Name = "DWG_FILE_NAME"
        Me.DWG_FILE_NAME.Size = New System.Drawing.Size(17, 12)
        Me.DWG_FILE_NAME.TabIndex = 241
        Me.DWG_FILE_NAME.Text = "..."
        Me.DWG_FILE_NAME.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'C_DATE
        '
        Me.C_DATE.BackColor = System.Drawing.SystemColors.Window
        Me.C_DATE.Enabled = False
        Me.C_DATE.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.C_DATE.Location = New System.Drawing.Point(100, 176)
        Me.C_DATE.Name = "C_DATE"
        Me.C_DATE.Size = New System.Drawing.Size(188, 21)
        Me.C_DATE.TabIndex = 6
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(51, 180)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(41, 12)
        Me.Label29.TabIndex = 240
        Me.Label29.Text = "작성일"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.Red
        Me.Label28.Location = New System.Drawing.Point(460, 23)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(157, 24)
        Me.Label28.TabIndex = 238
        Me.Label28.Text = "신규등록시에는 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "도면번호는 자동생성합니다."
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DWG_MATERIAL
        '
        Me.DWG_MATERIAL.Location = New System.Drawing.Point(371, 205)
        Me.DWG_MATERIAL.Name = "DWG_MATERIAL"
        Me.DWG_MATERIAL.Size = New System.Drawing.Size(183, 21)
        Me.DWG_MATERIAL.TabIndex = 14
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(311, 209)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(53, 12)
        Me.Label27.TabIndex = 236
        Me.Label27.Text = "부품재질"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DWG_NAME
        '
        Me.DWG_NAME.FormattingEnabled = True
        Me.DWG_NAME.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.DWG_NAME.Items.AddRange(New Object() {"ACTUATOR BED", "ASSEMBLY DRAWING OF FAN", "ASSY", "AUX FAN", "BASE BRACKET", "BEARING HOUSING", "BED", "BELT COVER", "BELT COVER & BRACKET", "BLADE", "BLOCK COVER", "BOSS", "BOSS 막음판", "BRACKET", "BRACKET POIT", "CANVAS", "CASING", "COMMON BED", "COOLING FAN   ", "COOLING FAN COVER", "COOLING PIPE", "COOLING WATER PIPE", "COUNTER FLANGE", "COUPLING", "COUPLING COVER", "D.P.I.T", "DAMPER", "DAMPER FOR FAN SUCTION", "DETAIL OF LIFTING LUG", "DISC COUPLING", "DPIT", "DUCT", "EARTH CABLE TRAY", "ELBOW", "FAN", "FAN BASE", "FAN BED", "FAN SEAT", "FILTER", "FOUNDATION", "GASKET", "GLAND SEAL", "HOUSING 가공도", "hub", "hub cover", "IGS 132kW ASSY", "IMPEELER", "IMPELLER", "IMPELLER ", "IMPELLER BED", "impeller조립도", "INLET CONE", "inlet cone ", "inlet cone safety net", "INLET FILTER", "INLET REDUCER", "INLET SILENCER", "INLETCONE", "INLET단관", "INSTRUMENT DRAWING OF FAN", "joint", "JOINT DRAWING", "LABYRINTH SEAL", "LINE SILENCER", "LIP SEAL", "MAIN FAN", "MOTOR", "MOTOR ", "MOTOR BASE", "MOTOR LIFTING", "MOTOR PLATE", "MOTOR SLIDE BASE", "MOTOR-155", "MOTOR-65", "NAME PLATE", "No.1 CASING", "No.2 CASING", "No-1 IMPELLER", "No-2 IMPELLER", "OIL BATH STUFFING BOX", "PACKING", "PACKING BUSH", "RAIN COVER", "RAIN COVER TOOL", "REDUCER", "ROOF", "SAFETY COVER", "SCETIONAL", "SEAL", "SEALING PANAL", "SEALING PIPE", "SECTION", "SECTIONAL", "SECTIONAL DRAWING", "SHAFT", "SHAFT ", "SHAFT COVER", "SHAFT SEAL", "SHAFT-1", "SHAFT-2", "SHIM", "SILENCER", "SILENCER ", "SILENCER & FILTER", "SILENCER&FILTER", "SJAFT", "STAY PIRE", "SUPPORT", "TEST (SEAT)", "VENT. PIPE", "VIBRATION BED", "VIBRATION BED", "VIBRATION PADS", "WALL FAN WELDING MAP", "water nozzle", "WELDING MAP", "각구마루", "감시창 GASKET", "강림 IGS 232kW ASSY", "단관", "레인 커버", "모터측 장착부 상세도", "방진베이스", "배관 및 전체조립도", "배관조립도", "벨트카바", "벨트카바브라켓", "벨트커버", "보온 브라켓트", "분할 FLANGE", "비 막이망", "사이렌스", "안전커버", "커플링", "쿨랭 팬", "흡입 덕트", "흡입REDUCER"})
        Me.DWG_NAME.Location = New System.Drawing.Point(371, 154)
        Me.DWG_NAME.Name = "DWG_NAME"
        Me.DWG_NAME.Size = New System.Drawing.Size(183, 20)
        Me.DWG_NAME.TabIndex = 12
        '
        'RE_3
        '
        Me.RE_3.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.RE_3.Location = New System.Drawing.Point(1376, 103)
        Me.RE_3.Name = "RE_3"
        Me.RE_3.Size = New System.Drawing.Size(62, 21)
        Me.RE_3.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.RE_3, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
        '
        'RE_2
        '
        Me.RE_2.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.RE_2.Location = New System.Drawing.Point(1303, 103)
        Me.RE_2.Name = "RE_2"
        Me.RE_2.Size = New System.Drawing.Size(62, 21)
        Me.RE_2.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.RE_2, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
        '
        'RE_1
        '
        Me.RE_1.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.RE_1.Location = New System.Drawing.Point(1230, 103)
        Me.RE_1.Name = "RE_1"
        Me.RE_1.Size = New System.Drawing.Size(62, 21)
        Me.RE_1.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.RE_1, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
        '
        'RE_0
        '
        Me.RE_0.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.RE_0.Location = New System.Drawing.Point(1157, 103)
        Me.RE_0.Name = "RE_0"
        Me.RE_0.Size = New System.Drawing.Size(62, 21)
        Me.RE_0.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.RE_0, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(1374, 79)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(19, 12)
        Me.Label22.TabIndex = 230
        Me.Label22.Text = "R3"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(1301, 79)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(19, 12)
        Me.Label23.TabIndex = 229
        Me.Label23.Text = "R2"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(1228, 79)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(19, 12)
        Me.Label24.TabIndex = 228
        Me.Label24.Text = "R1"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(1155, 79)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(19, 12)
        Me.Label25.TabIndex = 227
        Me.Label25.Text = "R0"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'QTY_3
        '
        Me.QTY_3.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.QTY_3.Location = New System.Drawing.Point(1084, 103)
        Me.QTY_3.Name = "QTY_3"
        Me.QTY_3.Size = New System.Drawing.Size(62, 21)
        Me.QTY_3.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.QTY_3, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
        '
        'QTY_2
        '
        Me.QTY_2.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.QTY_2.Location = New System.Drawing.Point(1011, 103)
        Me.QTY_2.Name = "QTY_2"
        Me.QTY_2.Size = New System.Drawing.Size(62, 21)
        Me.QTY_2.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.QTY_2, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
        '
        'QTY_1
        '
        Me.QTY_1.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.QTY_1.Location = New System.Drawing.Point(938, 103)
        Me.QTY_1.Name = "QTY_1"
        Me.QTY_1.Size = New System.Drawing.Size(62, 21)
        Me.QTY_1.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.QTY_1, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
        '
        'QTY_0
        '
        Me.QTY_0.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.QTY_0.Location = New System.Drawing.Point(865, 103)
        Me.QTY_0.Name = "QTY_0"
        Me.QTY_0.Size = New System.Drawing.Size(62, 21)
        Me.QTY_0.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.QTY_0, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(1082, 79)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(19, 12)
        Me.Label18.TabIndex = 221
        Me.Label18.Text = "R3"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(1009, 79)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(19, 12)
        Me.Label19.TabIndex = 220
        Me.Label19.Text = "R2"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(936, 79)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(19, 12)
        Me.Label20.TabIndex = 219
        Me.Label20.Text = "R1"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(866, 79)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(19, 12)
        Me.Label21.TabIndex = 218
        Me.Label21.Text = "R0"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CHUL_3
        '
        Me.CHUL_3.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CHUL_3.Location = New System.Drawing.Point(792, 103)
        Me.CHUL_3.Name = "CHUL_3"
        Me.CHUL_3.Size = New System.Drawing.Size(62, 21)
        Me.CHUL_3.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.CHUL_3, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
        '
        'CHUL_2
        '
        Me.CHUL_2.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CHUL_2.Location = New System.Drawing.Point(719, 103)
        Me.CHUL_2.Name = "CHUL_2"
        Me.CHUL_2.Size = New System.Drawing.Size(62, 21)
        Me.CHUL_2.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.CHUL_2, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
        '
        'CHUL_1
        '
        Me.CHUL_1.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CHUL_1.Location = New System.Drawing.Point(646, 103)
        Me.CHUL_1.Name = "CHUL_1"
        Me.CHUL_1.Size = New System.Drawing.Size(62, 21)
        Me.CHUL_1.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.CHUL_1, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
        '
        'CHUL_0
        '
        Me.CHUL_0.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CHUL_0.Location = New System.Drawing.Point(573, 103)
        Me.CHUL_0.Name = "CHUL_0"
        Me.CHUL_0.Size = New System.Drawing.Size(62, 21)
        Me.CHUL_0.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.CHUL_0, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(790, 79)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(19, 12)
        Me.Label17.TabIndex = 209
        Me.Label17.Text = "R3"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(717, 79)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(19, 12)
        Me.Label16.TabIndex = 208
        Me.Label16.Text = "R2"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(644, 79)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(19, 12)
        Me.Label15.TabIndex = 207
        Me.Label15.Text = "R1"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(571, 79)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(19, 12)
        Me.Label14.TabIndex = 206
        Me.Label14.Text = "R0"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(571, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(580, 22)
        Me.Label10.TabIndex = 203
        Me.Label10.Text = "출도"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB_USER_ID
        '
        Me.TB_USER_ID.BackColor = System.Drawing.SystemColors.Window
        Me.TB_USER_ID.FormattingEnabled = True
        Me.TB_USER_ID.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_USER_ID.Location = New System.Drawing.Point(100, 152)
        Me.TB_USER_ID.Name = "TB_USER_ID"
        Me.TB_USER_ID.Size = New System.Drawing.Size(188, 20)
        Me.TB_USER_ID.TabIndex = 5
        '
        'BT_DWG_SAVE
        '
        Me.BT_DWG_SAVE.ForeColor = System.Drawing.Color.Blue
        Me.BT_DWG_SAVE.Location = New System.Drawing.Point(784, 175)
        Me.BT_DWG_SAVE.Name = "BT_DWG_SAVE"
        Me.BT_DWG_SAVE.Size = New System.Drawing.Size(79, 36)
        Me.BT_DWG_SAVE.TabIndex = 201
        Me.BT_DWG_SAVE.TabStop = False
        Me.BT_DWG_SAVE.Text = "도면등록"
        Me.ToolTip1.SetToolTip(Me.BT_DWG_SAVE, "등록된 도면번호에 도면을 등록합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "기존도면을 수정할경우는 도면열기로 도면을 열어서 수정한후 저장하시면 됩니다.")
        Me.BT_DWG_SAVE.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(299, 27)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 12)
        Me.Label9.TabIndex = 200
        Me.Label9.Text = "도면사이즈"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DWG_SIZE
        '
        Me.DWG_SIZE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DWG_SIZE.FormattingEnabled = True
        Me.DWG_SIZE.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.DWG_SIZE.Items.AddRange(New Object() {"A", "B"})
        Me.DWG_SIZE.Location = New System.Drawing.Point(371, 24)
        Me.DWG_SIZE.Name = "DWG_SIZE"
        Me.DWG_SIZE.Size = New System.Drawing.Size(72, 20)
        Me.DWG_SIZE.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.DWG_SIZE, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(51, 156)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 198
        Me.Label3.Text = "작성자"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(323, 158)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 195
        Me.Label4.Text = "도면명"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'JEPOOM_NO
        '
        Me.JEPOOM_NO.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.JEPOOM_NO.Location = New System.Drawing.Point(371, 104)
        Me.JEPOOM_NO.Name = "JEPOOM_NO"
        Me.JEPOOM_NO.Size = New System.Drawing.Size(183, 21)
        Me.JEPOOM_NO.TabIndex = 10
        '
        'DWG_NO
        '
        Me.DWG_NO.Enabled = False
        Me.DWG_NO.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.DWG_NO.Location = New System.Drawing.Point(371, 50)
        Me.DWG_NO.Name = "DWG_NO"
        Me.DWG_NO.Size = New System.Drawing.Size(183, 21)
        Me.DWG_NO.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(311, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 189
        Me.Label5.Text = "도면번호"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CUST_NAME
        '
        Me.CUST_NAME.BackColor = System.Drawing.SystemColors.Window
        Me.CUST_NAME.FormattingEnabled = True
        Me.CUST_NAME.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CUST_NAME.Location = New System.Drawing.Point(100, 49)
        Me.CUST_NAME.Name = "CUST_NAME"
        Me.CUST_NAME.Size = New System.Drawing.Size(188, 20)
        Me.CUST_NAME.TabIndex = 1
        '
        'DWG_SPEC
        '
        Me.DWG_SPEC.Location = New System.Drawing.Point(371, 179)
        Me.DWG_SPEC.Name = "DWG_SPEC"
        Me.DWG_SPEC.Size = New System.Drawing.Size(183, 21)
        Me.DWG_SPEC.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(311, 183)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 191
        Me.Label7.Text = "부품규격"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(308, 133)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 194
        Me.Label8.Text = "견적번호"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BT도면삭제
        '
        Me.BT도면삭제.Location = New System.Drawing.Point(1184, 9)
        Me.BT도면삭제.Name = "BT도면삭제"
        Me.BT도면삭제.Size = New System.Drawing.Size(108, 35)
        Me.BT도면삭제.TabIndex = 177
        Me.BT도면삭제.TabStop = False
        Me.BT도면삭제.Text = "마지막 도면 삭제"
        Me.BT도면삭제.UseVisualStyleBackColor = True
        Me.BT도면삭제.Visible = False
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(1152, 48)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(286, 82)
        Me.Label26.TabIndex = 26
        Me.Label26.Text = "회수"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(860, 49)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(291, 82)
        Me.Label13.TabIndex = 205
        Me.Label13.Text = "매수"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(571, 49)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(288, 82)
        Me.Label12.TabIndex = 204
        Me.Label12.Text = "개정"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TextBox2
        '
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TextBox2.Location = New System.Drawing.Point(331, 53)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(144, 21)
        Me.TextBox2.TabIndex = 196
        Me.TextBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.TextBox2, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
        '
        '_첨부화일_OpenFileDialog
        '
        Me._첨부화일_OpenFileDialog.FileName = "_첨부화일"
        '
        'frm_DWG_WORKING
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1449, 729)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_DWG_WORKING"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "도면대장관리"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TB_DWG_NO_검색 As System.Windows.Forms.TextBox
    Friend WithEvents bt검색 As System.Windows.Forms.Button
    Friend WithEvents BT엑셀로 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TB_CUST_NAME_검색 As System.Windows.Forms.ComboBox
    Friend WithEvents BT도면열기 As System.Windows.Forms.Button
    Friend WithEvents BT수정등록 As System.Windows.Forms.Button
    Friend WithEvents BT신규등록 As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents TB_DWG_SPEC_검색 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cbAND검색 As System.Windows.Forms.CheckBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TB_JEPOOM_NO_검색 As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TB작성종료일 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TB작성시작일 As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents _첨부화일_OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents BT도면삭제 As System.Windows.Forms.Button
    Friend WithEvents TB_USER_ID_검색 As System.Windows.Forms.ComboBox
    Friend WithEvents BT_DWG_SAVE As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DWG_SIZE As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents JEPOOM_NO As System.Windows.Forms.TextBox
    Friend WithEvents DWG_NO As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CUST_NAME As System.Windows.Forms.ComboBox
    Friend WithEvents DWG_SPEC As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TB_USER_ID As System.Windows.Forms.ComboBox
    Friend WithEvents RE_3 As System.Windows.Forms.TextBox
    Friend WithEvents RE_2 As System.Windows.Forms.TextBox
    Friend WithEvents RE_1 As System.Windows.Forms.TextBox
    Friend WithEvents RE_0 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents QTY_3 As System.Windows.Forms.TextBox
    Friend WithEvents QTY_2 As System.Windows.Forms.TextBox
    Friend WithEvents QTY_1 As System.Windows.Forms.TextBox
    Friend WithEvents QTY_0 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents CHUL_3 As System.Windows.Forms.TextBox
    Friend WithEvents CHUL_2 As System.Windows.Forms.TextBox
    Friend WithEvents CHUL_1 As System.Windows.Forms.TextBox
    Friend WithEvents CHUL_0 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TB_DWG_NAME As System.Windows.Forms.ComboBox
    Friend WithEvents DWG_MATERIAL As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents DWG_NAME As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents C_DATE As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents DWG_FILE_NAME As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents EST_NO As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents DWG_TYPE As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Public WithEvents EQUIP_NAME As System.Windows.Forms.TextBox
    Public WithEvents Label34 As System.Windows.Forms.Label
    Public WithEvents OWNER_ As System.Windows.Forms.TextBox
    Public WithEvents Label35 As System.Windows.Forms.Label
    Public WithEvents PROJECT_NAME As System.Windows.Forms.TextBox
    Public WithEvents _Label1_6 As System.Windows.Forms.Label
    Public WithEvents Label39 As System.Windows.Forms.Label
    Public WithEvents _Label1_5 As System.Windows.Forms.Label
    Public WithEvents EQUIP_NO As System.Windows.Forms.TextBox
    Public WithEvents EQUIP_NAME_검색 As System.Windows.Forms.TextBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents OWNER_검색 As System.Windows.Forms.TextBox
    Public WithEvents PROJECT_NAME_검색 As System.Windows.Forms.TextBox
    Public WithEvents Label41 As System.Windows.Forms.Label
    Public WithEvents Label42 As System.Windows.Forms.Label
    Public WithEvents Label44 As System.Windows.Forms.Label
    Public WithEvents EQUIP_NO_검색 As System.Windows.Forms.TextBox
End Class
