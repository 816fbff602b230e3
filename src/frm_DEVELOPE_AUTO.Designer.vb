<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_DEVELOPE_AUTO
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_DEVELOPE_AUTO))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.TB견적종료일 = New System.Windows.Forms.TextBox
        Me.TB견적시작일 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Cb고객담당자검색 = New System.Windows.Forms.ComboBox
        Me.Cb담당자검색 = New System.Windows.Forms.ComboBox
        Me.EST_PROJECT_NAME_SEARCH = New System.Windows.Forms.TextBox
        Me.TB견적서번호검색 = New System.Windows.Forms.TextBox
        Me.bt검색 = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Cb거래처_검색 = New SergeUtils.EasyCompletionComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.cbAND검색 = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.DataGridView = New System.Windows.Forms.DataGridView
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.Label10 = New System.Windows.Forms.Label
        Me.BT_SAVE = New System.Windows.Forms.Button
        Me.BT_ALL_SAVE = New System.Windows.Forms.Button
        Me.EST_USER = New System.Windows.Forms.TextBox
        Me.SHEET_CHECK = New System.Windows.Forms.CheckBox
        Me.DWG_CHECK = New System.Windows.Forms.CheckBox
        Me.EST_PROJECT_NAME = New System.Windows.Forms.TextBox
        Me.CUST_NAME = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.EST_NO = New System.Windows.Forms.TextBox
        Me.EST_REV_NO = New System.Windows.Forms.TextBox
        Me.DataGridViewList = New System.Windows.Forms.DataGridView
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.프로젝트열기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.FAN_MOTOR_DIR_Y = New System.Windows.Forms.Button
        Me.FAN_MOTOR_DIR_Z = New System.Windows.Forms.Button
        Me.FAN_MOTOR_DIR_X = New System.Windows.Forms.Button
        Me.FAN_MOTOR_DIR_W = New System.Windows.Forms.Button
        Me.FAN_DIRECTION_BTN = New System.Windows.Forms.Button
        Me.cmdCCW225 = New System.Windows.Forms.Button
        Me.cmdCW225 = New System.Windows.Forms.Button
        Me.cmdCW45 = New System.Windows.Forms.Button
        Me.cmdCCW45 = New System.Windows.Forms.Button
        Me.cmdCCW315 = New System.Windows.Forms.Button
        Me.cmdCW315 = New System.Windows.Forms.Button
        Me.cmdCW135 = New System.Windows.Forms.Button
        Me.cmdCCW135 = New System.Windows.Forms.Button
        Me.cmdCW180 = New System.Windows.Forms.Button
        Me.cmdCCW180 = New System.Windows.Forms.Button
        Me.cmdCCW360 = New System.Windows.Forms.Button
        Me.cmdCW360 = New System.Windows.Forms.Button
        Me.cmdCCW270 = New System.Windows.Forms.Button
        Me.cmdCW270 = New System.Windows.Forms.Button
        Me.cmdCW90 = New System.Windows.Forms.Button
        Me.cmdCCW90 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BT_WORK_FOLDER = New System.Windows.Forms.Button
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
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.DataGridViewList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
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
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer4)
        Me.SplitContainer1.Size = New System.Drawing.Size(1276, 910)
        Me.SplitContainer1.SplitterDistance = 254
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
        Me.SplitContainer2.Size = New System.Drawing.Size(1276, 254)
        Me.SplitContainer2.SplitterDistance = 61
        Me.SplitContainer2.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.TB견적종료일)
        Me.GroupBox1.Controls.Add(Me.TB견적시작일)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Cb고객담당자검색)
        Me.GroupBox1.Controls.Add(Me.Cb담당자검색)
        Me.GroupBox1.Controls.Add(Me.EST_PROJECT_NAME_SEARCH)
        Me.GroupBox1.Controls.Add(Me.TB견적서번호검색)
        Me.GroupBox1.Controls.Add(Me.bt검색)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Cb거래처_검색)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.cbAND검색)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1276, 61)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "견적서검색"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(603, 41)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(133, 12)
        Me.Label25.TabIndex = 128
        Me.Label25.Text = "견적일자  예 : 20071101"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB견적종료일
        '
        Me.TB견적종료일.Location = New System.Drawing.Point(690, 14)
        Me.TB견적종료일.Name = "TB견적종료일"
        Me.TB견적종료일.Size = New System.Drawing.Size(75, 21)
        Me.TB견적종료일.TabIndex = 7
        '
        'TB견적시작일
        '
        Me.TB견적시작일.Location = New System.Drawing.Point(605, 14)
        Me.TB견적시작일.Name = "TB견적시작일"
        Me.TB견적시작일.Size = New System.Drawing.Size(66, 21)
        Me.TB견적시작일.TabIndex = 6
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(547, 18)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 12)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "견적일자"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cb고객담당자검색
        '
        Me.Cb고객담당자검색.FormattingEnabled = True
        Me.Cb고객담당자검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.Cb고객담당자검색.Location = New System.Drawing.Point(454, 37)
        Me.Cb고객담당자검색.Name = "Cb고객담당자검색"
        Me.Cb고객담당자검색.Size = New System.Drawing.Size(93, 20)
        Me.Cb고객담당자검색.TabIndex = 4
        '
        'Cb담당자검색
        '
        Me.Cb담당자검색.FormattingEnabled = True
        Me.Cb담당자검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.Cb담당자검색.Location = New System.Drawing.Point(454, 14)
        Me.Cb담당자검색.Name = "Cb담당자검색"
        Me.Cb담당자검색.Size = New System.Drawing.Size(93, 20)
        Me.Cb담당자검색.TabIndex = 3
        '
        'EST_PROJECT_NAME_SEARCH
        '
        Me.EST_PROJECT_NAME_SEARCH.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.EST_PROJECT_NAME_SEARCH.Location = New System.Drawing.Point(240, 37)
        Me.EST_PROJECT_NAME_SEARCH.Name = "EST_PROJECT_NAME_SEARCH"
        Me.EST_PROJECT_NAME_SEARCH.Size = New System.Drawing.Size(139, 21)
        Me.EST_PROJECT_NAME_SEARCH.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.EST_PROJECT_NAME_SEARCH, "현장명입력시 빈칸이나 또는 콤마를 사용하시면 동시에 검색 가능합니다.")
        '
        'TB견적서번호검색
        '
        Me.TB견적서번호검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB견적서번호검색.Location = New System.Drawing.Point(88, 37)
        Me.TB견적서번호검색.Name = "TB견적서번호검색"
        Me.TB견적서번호검색.Size = New System.Drawing.Size(100, 21)
        Me.TB견적서번호검색.TabIndex = 1
        '
        'bt검색
        '
        Me.bt검색.Location = New System.Drawing.Point(928, 12)
        Me.bt검색.Name = "bt검색"
        Me.bt검색.Size = New System.Drawing.Size(88, 41)
        Me.bt검색.TabIndex = 9
        Me.bt검색.Text = "검색"
        Me.bt검색.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(382, 41)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 12)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "고객담당자"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "견적서번호"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cb거래처_검색
        '
        Me.Cb거래처_검색.FormattingEnabled = True
        Me.Cb거래처_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.Cb거래처_검색.Location = New System.Drawing.Point(88, 14)
        Me.Cb거래처_검색.Name = "Cb거래처_검색"
        Me.Cb거래처_검색.Size = New System.Drawing.Size(291, 20)
        Me.Cb거래처_검색.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(36, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "거래처"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(198, 41)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "현장명"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(666, 18)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(14, 12)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "~"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbAND검색
        '
        Me.cbAND검색.AutoSize = True
        Me.cbAND검색.Location = New System.Drawing.Point(771, 16)
        Me.cbAND검색.Name = "cbAND검색"
        Me.cbAND검색.Size = New System.Drawing.Size(73, 16)
        Me.cbAND검색.TabIndex = 126
        Me.cbAND검색.Tag = "1"
        Me.cbAND검색.Text = "and 검색"
        Me.cbAND검색.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(385, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "영업담당자"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.AllowUserToDeleteRows = False
        Me.DataGridView.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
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
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView.RowHeadersVisible = False
        Me.DataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGridView.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.RowTemplate.Height = 23
        Me.DataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView.Size = New System.Drawing.Size(1276, 189)
        Me.DataGridView.TabIndex = 0
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.SplitContainer3)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.Label8)
        Me.SplitContainer4.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer4.Panel2.Controls.Add(Me.FAN_MOTOR_DIR_Y)
        Me.SplitContainer4.Panel2.Controls.Add(Me.FAN_MOTOR_DIR_Z)
        Me.SplitContainer4.Panel2.Controls.Add(Me.FAN_MOTOR_DIR_X)
        Me.SplitContainer4.Panel2.Controls.Add(Me.FAN_MOTOR_DIR_W)
        Me.SplitContainer4.Panel2.Controls.Add(Me.FAN_DIRECTION_BTN)
        Me.SplitContainer4.Panel2.Controls.Add(Me.cmdCCW225)
        Me.SplitContainer4.Panel2.Controls.Add(Me.cmdCW225)
        Me.SplitContainer4.Panel2.Controls.Add(Me.cmdCW45)
        Me.SplitContainer4.Panel2.Controls.Add(Me.cmdCCW45)
        Me.SplitContainer4.Panel2.Controls.Add(Me.cmdCCW315)
        Me.SplitContainer4.Panel2.Controls.Add(Me.cmdCW315)
        Me.SplitContainer4.Panel2.Controls.Add(Me.cmdCW135)
        Me.SplitContainer4.Panel2.Controls.Add(Me.cmdCCW135)
        Me.SplitContainer4.Panel2.Controls.Add(Me.cmdCW180)
        Me.SplitContainer4.Panel2.Controls.Add(Me.cmdCCW180)
        Me.SplitContainer4.Panel2.Controls.Add(Me.cmdCCW360)
        Me.SplitContainer4.Panel2.Controls.Add(Me.cmdCW360)
        Me.SplitContainer4.Panel2.Controls.Add(Me.cmdCCW270)
        Me.SplitContainer4.Panel2.Controls.Add(Me.cmdCW270)
        Me.SplitContainer4.Panel2.Controls.Add(Me.cmdCW90)
        Me.SplitContainer4.Panel2.Controls.Add(Me.cmdCCW90)
        Me.SplitContainer4.Panel2.ForeColor = System.Drawing.Color.Blue
        Me.SplitContainer4.Size = New System.Drawing.Size(1276, 652)
        Me.SplitContainer4.SplitterDistance = 855
        Me.SplitContainer4.TabIndex = 167
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SplitContainer3.Panel1.Controls.Add(Me.BT_WORK_FOLDER)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label10)
        Me.SplitContainer3.Panel1.Controls.Add(Me.BT_SAVE)
        Me.SplitContainer3.Panel1.Controls.Add(Me.BT_ALL_SAVE)
        Me.SplitContainer3.Panel1.Controls.Add(Me.EST_USER)
        Me.SplitContainer3.Panel1.Controls.Add(Me.SHEET_CHECK)
        Me.SplitContainer3.Panel1.Controls.Add(Me.DWG_CHECK)
        Me.SplitContainer3.Panel1.Controls.Add(Me.EST_PROJECT_NAME)
        Me.SplitContainer3.Panel1.Controls.Add(Me.CUST_NAME)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label13)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label12)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label9)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer3.Panel1.Controls.Add(Me.EST_NO)
        Me.SplitContainer3.Panel1.Controls.Add(Me.EST_REV_NO)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.DataGridViewList)
        Me.SplitContainer3.Size = New System.Drawing.Size(855, 652)
        Me.SplitContainer3.SplitterDistance = 109
        Me.SplitContainer3.TabIndex = 166
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(554, 55)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(189, 48)
        Me.Label10.TabIndex = 184
        Me.Label10.Text = "도면작성,시트작성" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0:생성상태    1:작성요청" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2:작성완료    3:작성오류" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "노란 바탕내용만 수정 가능합니다."
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BT_SAVE
        '
        Me.BT_SAVE.Location = New System.Drawing.Point(554, 10)
        Me.BT_SAVE.Name = "BT_SAVE"
        Me.BT_SAVE.Size = New System.Drawing.Size(108, 38)
        Me.BT_SAVE.TabIndex = 183
        Me.BT_SAVE.Text = "장비별 개별저장" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.ToolTip1.SetToolTip(Me.BT_SAVE, "DWG생성, Data Sheet, Curve 생성 을 하부리스트에 개별적용 저장합니다.")
        Me.BT_SAVE.UseVisualStyleBackColor = True
        '
        'BT_ALL_SAVE
        '
        Me.BT_ALL_SAVE.Location = New System.Drawing.Point(354, 60)
        Me.BT_ALL_SAVE.Name = "BT_ALL_SAVE"
        Me.BT_ALL_SAVE.Size = New System.Drawing.Size(78, 39)
        Me.BT_ALL_SAVE.TabIndex = 182
        Me.BT_ALL_SAVE.Text = "전체저장" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.ToolTip1.SetToolTip(Me.BT_ALL_SAVE, "DWG생성, Data Sheet, Curve 생성 체크박스를 전체 하부리스트에 적용하여 저장합니다.")
        Me.BT_ALL_SAVE.UseVisualStyleBackColor = True
        '
        'EST_USER
        '
        Me.EST_USER.Enabled = False
        Me.EST_USER.Location = New System.Drawing.Point(72, 85)
        Me.EST_USER.Name = "EST_USER"
        Me.EST_USER.Size = New System.Drawing.Size(140, 21)
        Me.EST_USER.TabIndex = 181
        '
        'SHEET_CHECK
        '
        Me.SHEET_CHECK.AutoSize = True
        Me.SHEET_CHECK.ForeColor = System.Drawing.Color.Fuchsia
        Me.SHEET_CHECK.Location = New System.Drawing.Point(354, 38)
        Me.SHEET_CHECK.Name = "SHEET_CHECK"
        Me.SHEET_CHECK.Size = New System.Drawing.Size(194, 16)
        Me.SHEET_CHECK.TabIndex = 180
        Me.SHEET_CHECK.Text = "시트전체작성(데이타시트,커브)"
        Me.SHEET_CHECK.UseVisualStyleBackColor = True
        '
        'DWG_CHECK
        '
        Me.DWG_CHECK.AutoSize = True
        Me.DWG_CHECK.ForeColor = System.Drawing.Color.Fuchsia
        Me.DWG_CHECK.Location = New System.Drawing.Point(354, 14)
        Me.DWG_CHECK.Name = "DWG_CHECK"
        Me.DWG_CHECK.Size = New System.Drawing.Size(96, 16)
        Me.DWG_CHECK.TabIndex = 179
        Me.DWG_CHECK.Text = "도면전체작성"
        Me.DWG_CHECK.UseVisualStyleBackColor = True
        '
        'EST_PROJECT_NAME
        '
        Me.EST_PROJECT_NAME.Enabled = False
        Me.EST_PROJECT_NAME.Location = New System.Drawing.Point(72, 34)
        Me.EST_PROJECT_NAME.Name = "EST_PROJECT_NAME"
        Me.EST_PROJECT_NAME.Size = New System.Drawing.Size(241, 21)
        Me.EST_PROJECT_NAME.TabIndex = 178
        '
        'CUST_NAME
        '
        Me.CUST_NAME.Enabled = False
        Me.CUST_NAME.Location = New System.Drawing.Point(72, 10)
        Me.CUST_NAME.Name = "CUST_NAME"
        Me.CUST_NAME.Size = New System.Drawing.Size(241, 21)
        Me.CUST_NAME.TabIndex = 177
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(23, 38)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 12)
        Me.Label13.TabIndex = 176
        Me.Label13.Text = "현장명"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(23, 14)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 12)
        Me.Label12.TabIndex = 175
        Me.Label12.Text = "업체명"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(7, 65)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 12)
        Me.Label9.TabIndex = 173
        Me.Label9.Text = "견적서No"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(9, 87)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 16)
        Me.Label7.TabIndex = 171
        Me.Label7.Text = "영업담당"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EST_NO
        '
        Me.EST_NO.Enabled = False
        Me.EST_NO.Location = New System.Drawing.Point(72, 61)
        Me.EST_NO.Name = "EST_NO"
        Me.EST_NO.Size = New System.Drawing.Size(102, 21)
        Me.EST_NO.TabIndex = 174
        '
        'EST_REV_NO
        '
        Me.EST_REV_NO.Enabled = False
        Me.EST_REV_NO.Location = New System.Drawing.Point(180, 61)
        Me.EST_REV_NO.Name = "EST_REV_NO"
        Me.EST_REV_NO.Size = New System.Drawing.Size(32, 21)
        Me.EST_REV_NO.TabIndex = 172
        '
        'DataGridViewList
        '
        Me.DataGridViewList.AllowUserToAddRows = False
        Me.DataGridViewList.AllowUserToDeleteRows = False
        Me.DataGridViewList.AllowUserToResizeColumns = False
        Me.DataGridViewList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.DataGridViewList.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewList.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridViewList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewList.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewList.MultiSelect = False
        Me.DataGridViewList.Name = "DataGridViewList"
        Me.DataGridViewList.RowHeadersWidth = 30
        Me.DataGridViewList.RowTemplate.Height = 23
        Me.DataGridViewList.Size = New System.Drawing.Size(855, 539)
        Me.DataGridViewList.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.DataGridViewList, "모터 또는 출구방향만 수정등록가능합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "더블클릭하거나 우측버튼후 프로젝트 열기를 하시면 저장된 프로젝트가 열립니다.")
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.프로젝트열기ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(147, 26)
        '
        '프로젝트열기ToolStripMenuItem
        '
        Me.프로젝트열기ToolStripMenuItem.Name = "프로젝트열기ToolStripMenuItem"
        Me.프로젝트열기ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.프로젝트열기ToolStripMenuItem.Text = "프로젝트열기"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(10, 518)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 130
        Me.Label8.Text = "모터방향"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(9, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 129
        Me.Label3.Text = "송풍방향"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FAN_MOTOR_DIR_Y
        '
        Me.FAN_MOTOR_DIR_Y.BackColor = System.Drawing.Color.White
        Me.FAN_MOTOR_DIR_Y.BackgroundImage = CType(resources.GetObject("FAN_MOTOR_DIR_Y.BackgroundImage"), System.Drawing.Image)
        Me.FAN_MOTOR_DIR_Y.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.FAN_MOTOR_DIR_Y.FlatAppearance.BorderSize = 0
        Me.FAN_MOTOR_DIR_Y.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FAN_MOTOR_DIR_Y.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FAN_MOTOR_DIR_Y.ImageIndex = 0
        Me.FAN_MOTOR_DIR_Y.Location = New System.Drawing.Point(149, 596)
        Me.FAN_MOTOR_DIR_Y.Name = "FAN_MOTOR_DIR_Y"
        Me.FAN_MOTOR_DIR_Y.Size = New System.Drawing.Size(35, 31)
        Me.FAN_MOTOR_DIR_Y.TabIndex = 52
        Me.FAN_MOTOR_DIR_Y.Tag = ""
        Me.FAN_MOTOR_DIR_Y.Text = "Y"
        Me.ToolTip1.SetToolTip(Me.FAN_MOTOR_DIR_Y, "클릭하여 모터방향을 설정하세요.")
        Me.FAN_MOTOR_DIR_Y.UseVisualStyleBackColor = False
        '
        'FAN_MOTOR_DIR_Z
        '
        Me.FAN_MOTOR_DIR_Z.BackColor = System.Drawing.Color.White
        Me.FAN_MOTOR_DIR_Z.BackgroundImage = CType(resources.GetObject("FAN_MOTOR_DIR_Z.BackgroundImage"), System.Drawing.Image)
        Me.FAN_MOTOR_DIR_Z.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.FAN_MOTOR_DIR_Z.FlatAppearance.BorderSize = 0
        Me.FAN_MOTOR_DIR_Z.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FAN_MOTOR_DIR_Z.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FAN_MOTOR_DIR_Z.ImageIndex = 0
        Me.FAN_MOTOR_DIR_Z.Location = New System.Drawing.Point(85, 553)
        Me.FAN_MOTOR_DIR_Z.Name = "FAN_MOTOR_DIR_Z"
        Me.FAN_MOTOR_DIR_Z.Size = New System.Drawing.Size(35, 31)
        Me.FAN_MOTOR_DIR_Z.TabIndex = 51
        Me.FAN_MOTOR_DIR_Z.Tag = ""
        Me.FAN_MOTOR_DIR_Z.Text = "Z"
        Me.ToolTip1.SetToolTip(Me.FAN_MOTOR_DIR_Z, "클릭하여 모터방향을 설정하세요.")
        Me.FAN_MOTOR_DIR_Z.UseVisualStyleBackColor = False
        '
        'FAN_MOTOR_DIR_X
        '
        Me.FAN_MOTOR_DIR_X.BackColor = System.Drawing.Color.White
        Me.FAN_MOTOR_DIR_X.BackgroundImage = CType(resources.GetObject("FAN_MOTOR_DIR_X.BackgroundImage"), System.Drawing.Image)
        Me.FAN_MOTOR_DIR_X.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.FAN_MOTOR_DIR_X.FlatAppearance.BorderSize = 0
        Me.FAN_MOTOR_DIR_X.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FAN_MOTOR_DIR_X.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FAN_MOTOR_DIR_X.ImageIndex = 0
        Me.FAN_MOTOR_DIR_X.Location = New System.Drawing.Point(195, 596)
        Me.FAN_MOTOR_DIR_X.Name = "FAN_MOTOR_DIR_X"
        Me.FAN_MOTOR_DIR_X.Size = New System.Drawing.Size(35, 31)
        Me.FAN_MOTOR_DIR_X.TabIndex = 53
        Me.FAN_MOTOR_DIR_X.Tag = ""
        Me.FAN_MOTOR_DIR_X.Text = "X"
        Me.ToolTip1.SetToolTip(Me.FAN_MOTOR_DIR_X, "클릭하여 모터방향을 설정하세요.")
        Me.FAN_MOTOR_DIR_X.UseVisualStyleBackColor = False
        '
        'FAN_MOTOR_DIR_W
        '
        Me.FAN_MOTOR_DIR_W.BackColor = System.Drawing.Color.White
        Me.FAN_MOTOR_DIR_W.BackgroundImage = CType(resources.GetObject("FAN_MOTOR_DIR_W.BackgroundImage"), System.Drawing.Image)
        Me.FAN_MOTOR_DIR_W.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.FAN_MOTOR_DIR_W.FlatAppearance.BorderSize = 0
        Me.FAN_MOTOR_DIR_W.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FAN_MOTOR_DIR_W.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FAN_MOTOR_DIR_W.ImageIndex = 0
        Me.FAN_MOTOR_DIR_W.Location = New System.Drawing.Point(244, 553)
        Me.FAN_MOTOR_DIR_W.Name = "FAN_MOTOR_DIR_W"
        Me.FAN_MOTOR_DIR_W.Size = New System.Drawing.Size(35, 31)
        Me.FAN_MOTOR_DIR_W.TabIndex = 54
        Me.FAN_MOTOR_DIR_W.Tag = ""
        Me.FAN_MOTOR_DIR_W.Text = "W"
        Me.ToolTip1.SetToolTip(Me.FAN_MOTOR_DIR_W, "클릭하여 모터방향을 설정하세요.")
        Me.FAN_MOTOR_DIR_W.UseVisualStyleBackColor = False
        '
        'FAN_DIRECTION_BTN
        '
        Me.FAN_DIRECTION_BTN.BackColor = System.Drawing.Color.Transparent
        Me.FAN_DIRECTION_BTN.BackgroundImage = CType(resources.GetObject("FAN_DIRECTION_BTN.BackgroundImage"), System.Drawing.Image)
        Me.FAN_DIRECTION_BTN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.FAN_DIRECTION_BTN.FlatAppearance.BorderSize = 0
        Me.FAN_DIRECTION_BTN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FAN_DIRECTION_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FAN_DIRECTION_BTN.ImageIndex = 5
        Me.FAN_DIRECTION_BTN.Location = New System.Drawing.Point(136, 508)
        Me.FAN_DIRECTION_BTN.Margin = New System.Windows.Forms.Padding(0)
        Me.FAN_DIRECTION_BTN.Name = "FAN_DIRECTION_BTN"
        Me.FAN_DIRECTION_BTN.Size = New System.Drawing.Size(97, 85)
        Me.FAN_DIRECTION_BTN.TabIndex = 55
        Me.FAN_DIRECTION_BTN.Tag = ""
        Me.ToolTip1.SetToolTip(Me.FAN_DIRECTION_BTN, "클릭하여 송풍방향을 설정하세요.")
        Me.FAN_DIRECTION_BTN.UseVisualStyleBackColor = False
        '
        'cmdCCW225
        '
        Me.cmdCCW225.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW225.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW225.ForeColor = System.Drawing.Color.Blue
        Me.cmdCCW225.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW225.Location = New System.Drawing.Point(308, 383)
        Me.cmdCCW225.Name = "cmdCCW225"
        Me.cmdCCW225.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW225.Size = New System.Drawing.Size(100, 116)
        Me.cmdCCW225.TabIndex = 50
        Me.cmdCCW225.Tag = "16"
        Me.cmdCCW225.Text = "CCW225(P)"
        Me.cmdCCW225.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW225.UseVisualStyleBackColor = False
        '
        'cmdCW225
        '
        Me.cmdCW225.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW225.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW225.ForeColor = System.Drawing.Color.Blue
        Me.cmdCW225.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW225.Location = New System.Drawing.Point(206, 383)
        Me.cmdCW225.Name = "cmdCW225"
        Me.cmdCW225.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW225.Size = New System.Drawing.Size(100, 116)
        Me.cmdCW225.TabIndex = 49
        Me.cmdCW225.Tag = "15"
        Me.cmdCW225.Text = "CW225(O)"
        Me.cmdCW225.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW225.UseVisualStyleBackColor = False
        '
        'cmdCW45
        '
        Me.cmdCW45.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW45.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW45.ForeColor = System.Drawing.Color.Blue
        Me.cmdCW45.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW45.Location = New System.Drawing.Point(104, 383)
        Me.cmdCW45.Name = "cmdCW45"
        Me.cmdCW45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW45.Size = New System.Drawing.Size(100, 116)
        Me.cmdCW45.TabIndex = 48
        Me.cmdCW45.Tag = "14"
        Me.cmdCW45.Text = "CW45(N)"
        Me.cmdCW45.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW45.UseVisualStyleBackColor = False
        '
        'cmdCCW45
        '
        Me.cmdCCW45.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW45.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW45.ForeColor = System.Drawing.Color.Blue
        Me.cmdCCW45.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW45.Location = New System.Drawing.Point(3, 383)
        Me.cmdCCW45.Name = "cmdCCW45"
        Me.cmdCCW45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW45.Size = New System.Drawing.Size(100, 116)
        Me.cmdCCW45.TabIndex = 47
        Me.cmdCCW45.Tag = "13"
        Me.cmdCCW45.Text = "CCW45(M)"
        Me.cmdCCW45.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW45.UseVisualStyleBackColor = False
        '
        'cmdCCW315
        '
        Me.cmdCCW315.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW315.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW315.ForeColor = System.Drawing.Color.Blue
        Me.cmdCCW315.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW315.Location = New System.Drawing.Point(308, 265)
        Me.cmdCCW315.Name = "cmdCCW315"
        Me.cmdCCW315.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW315.Size = New System.Drawing.Size(100, 116)
        Me.cmdCCW315.TabIndex = 46
        Me.cmdCCW315.Tag = "12"
        Me.cmdCCW315.Text = "CCW315(L)"
        Me.cmdCCW315.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW315.UseVisualStyleBackColor = False
        '
        'cmdCW315
        '
        Me.cmdCW315.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW315.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW315.ForeColor = System.Drawing.Color.Blue
        Me.cmdCW315.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW315.Location = New System.Drawing.Point(206, 265)
        Me.cmdCW315.Name = "cmdCW315"
        Me.cmdCW315.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW315.Size = New System.Drawing.Size(100, 116)
        Me.cmdCW315.TabIndex = 45
        Me.cmdCW315.Tag = "11"
        Me.cmdCW315.Text = "CW315(K)"
        Me.cmdCW315.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW315.UseVisualStyleBackColor = False
        '
        'cmdCW135
        '
        Me.cmdCW135.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW135.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW135.ForeColor = System.Drawing.Color.Blue
        Me.cmdCW135.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW135.Location = New System.Drawing.Point(104, 265)
        Me.cmdCW135.Name = "cmdCW135"
        Me.cmdCW135.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW135.Size = New System.Drawing.Size(100, 116)
        Me.cmdCW135.TabIndex = 44
        Me.cmdCW135.Tag = "10"
        Me.cmdCW135.Text = "CW135(J)"
        Me.cmdCW135.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW135.UseVisualStyleBackColor = False
        '
        'cmdCCW135
        '
        Me.cmdCCW135.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW135.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW135.ForeColor = System.Drawing.Color.Blue
        Me.cmdCCW135.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW135.Location = New System.Drawing.Point(3, 265)
        Me.cmdCCW135.Name = "cmdCCW135"
        Me.cmdCCW135.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW135.Size = New System.Drawing.Size(100, 116)
        Me.cmdCCW135.TabIndex = 43
        Me.cmdCCW135.Tag = "9"
        Me.cmdCCW135.Text = "CCW135(I)"
        Me.cmdCCW135.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW135.UseVisualStyleBackColor = False
        '
        'cmdCW180
        '
        Me.cmdCW180.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW180.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW180.ForeColor = System.Drawing.Color.Blue
        Me.cmdCW180.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW180.Location = New System.Drawing.Point(308, 148)
        Me.cmdCW180.Name = "cmdCW180"
        Me.cmdCW180.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW180.Size = New System.Drawing.Size(100, 116)
        Me.cmdCW180.TabIndex = 42
        Me.cmdCW180.Tag = "8"
        Me.cmdCW180.Text = "CW180(H)"
        Me.cmdCW180.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW180.UseVisualStyleBackColor = False
        '
        'cmdCCW180
        '
        Me.cmdCCW180.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW180.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW180.ForeColor = System.Drawing.Color.Blue
        Me.cmdCCW180.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW180.Location = New System.Drawing.Point(206, 148)
        Me.cmdCCW180.Name = "cmdCCW180"
        Me.cmdCCW180.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW180.Size = New System.Drawing.Size(100, 116)
        Me.cmdCCW180.TabIndex = 41
        Me.cmdCCW180.Tag = "7"
        Me.cmdCCW180.Text = "CCW180(G)"
        Me.cmdCCW180.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW180.UseVisualStyleBackColor = False
        '
        'cmdCCW360
        '
        Me.cmdCCW360.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW360.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW360.ForeColor = System.Drawing.Color.Blue
        Me.cmdCCW360.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW360.Location = New System.Drawing.Point(104, 148)
        Me.cmdCCW360.Name = "cmdCCW360"
        Me.cmdCCW360.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW360.Size = New System.Drawing.Size(100, 116)
        Me.cmdCCW360.TabIndex = 40
        Me.cmdCCW360.Tag = "6"
        Me.cmdCCW360.Text = "CCW360(F)"
        Me.cmdCCW360.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW360.UseVisualStyleBackColor = False
        '
        'cmdCW360
        '
        Me.cmdCW360.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW360.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW360.ForeColor = System.Drawing.Color.Blue
        Me.cmdCW360.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW360.Location = New System.Drawing.Point(3, 148)
        Me.cmdCW360.Name = "cmdCW360"
        Me.cmdCW360.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW360.Size = New System.Drawing.Size(100, 116)
        Me.cmdCW360.TabIndex = 39
        Me.cmdCW360.Tag = "5"
        Me.cmdCW360.Text = "CW360(E)"
        Me.cmdCW360.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW360.UseVisualStyleBackColor = False
        '
        'cmdCCW270
        '
        Me.cmdCCW270.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW270.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW270.ForeColor = System.Drawing.Color.Blue
        Me.cmdCCW270.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW270.Location = New System.Drawing.Point(308, 30)
        Me.cmdCCW270.Name = "cmdCCW270"
        Me.cmdCCW270.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW270.Size = New System.Drawing.Size(100, 116)
        Me.cmdCCW270.TabIndex = 38
        Me.cmdCCW270.Tag = "4"
        Me.cmdCCW270.Text = "CCW270(D)"
        Me.cmdCCW270.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW270.UseVisualStyleBackColor = False
        '
        'cmdCW270
        '
        Me.cmdCW270.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW270.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW270.ForeColor = System.Drawing.Color.Blue
        Me.cmdCW270.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW270.Location = New System.Drawing.Point(206, 30)
        Me.cmdCW270.Name = "cmdCW270"
        Me.cmdCW270.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW270.Size = New System.Drawing.Size(100, 116)
        Me.cmdCW270.TabIndex = 37
        Me.cmdCW270.Tag = "3"
        Me.cmdCW270.Text = "CW270(C)"
        Me.cmdCW270.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW270.UseVisualStyleBackColor = False
        '
        'cmdCW90
        '
        Me.cmdCW90.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW90.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW90.ForeColor = System.Drawing.Color.Blue
        Me.cmdCW90.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW90.Location = New System.Drawing.Point(104, 30)
        Me.cmdCW90.Name = "cmdCW90"
        Me.cmdCW90.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW90.Size = New System.Drawing.Size(100, 116)
        Me.cmdCW90.TabIndex = 36
        Me.cmdCW90.Tag = "2"
        Me.cmdCW90.Text = "CW90(B)"
        Me.cmdCW90.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW90.UseVisualStyleBackColor = False
        '
        'cmdCCW90
        '
        Me.cmdCCW90.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW90.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW90.ForeColor = System.Drawing.Color.Blue
        Me.cmdCCW90.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW90.Location = New System.Drawing.Point(3, 30)
        Me.cmdCCW90.Name = "cmdCCW90"
        Me.cmdCCW90.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW90.Size = New System.Drawing.Size(100, 116)
        Me.cmdCCW90.TabIndex = 35
        Me.cmdCCW90.Tag = "1"
        Me.cmdCCW90.Text = "CCW90(A)"
        Me.cmdCCW90.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW90.UseVisualStyleBackColor = False
        '
        'BT_WORK_FOLDER
        '
        Me.BT_WORK_FOLDER.Location = New System.Drawing.Point(753, 11)
        Me.BT_WORK_FOLDER.Name = "BT_WORK_FOLDER"
        Me.BT_WORK_FOLDER.Size = New System.Drawing.Size(91, 39)
        Me.BT_WORK_FOLDER.TabIndex = 185
        Me.BT_WORK_FOLDER.Text = "작성폴더열기"
        Me.BT_WORK_FOLDER.UseVisualStyleBackColor = True
        '
        'frm_DEVELOPE_AUTO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1276, 910)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_DEVELOPE_AUTO"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "도면자동생성관리(견적서 자동검색)"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.Panel2.PerformLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.DataGridViewList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Cb거래처_검색 As SergeUtils.EasyCompletionComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents EST_PROJECT_NAME_SEARCH As System.Windows.Forms.TextBox
    Friend WithEvents TB견적서번호검색 As System.Windows.Forms.TextBox
    Friend WithEvents bt검색 As System.Windows.Forms.Button
    Friend WithEvents Cb고객담당자검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Cb담당자검색 As System.Windows.Forms.ComboBox
    Friend WithEvents TB견적종료일 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TB견적시작일 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cbAND검색 As System.Windows.Forms.CheckBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents SHEET_CHECK As System.Windows.Forms.CheckBox
    Friend WithEvents DWG_CHECK As System.Windows.Forms.CheckBox
    Friend WithEvents EST_PROJECT_NAME As System.Windows.Forms.TextBox
    Friend WithEvents CUST_NAME As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents EST_NO As System.Windows.Forms.TextBox
    Friend WithEvents EST_REV_NO As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewList As System.Windows.Forms.DataGridView
    Public WithEvents cmdCCW225 As System.Windows.Forms.Button
    Public WithEvents cmdCW225 As System.Windows.Forms.Button
    Public WithEvents cmdCW45 As System.Windows.Forms.Button
    Public WithEvents cmdCCW45 As System.Windows.Forms.Button
    Public WithEvents cmdCCW315 As System.Windows.Forms.Button
    Public WithEvents cmdCW315 As System.Windows.Forms.Button
    Public WithEvents cmdCW135 As System.Windows.Forms.Button
    Public WithEvents cmdCCW135 As System.Windows.Forms.Button
    Public WithEvents cmdCW180 As System.Windows.Forms.Button
    Public WithEvents cmdCCW180 As System.Windows.Forms.Button
    Public WithEvents cmdCCW360 As System.Windows.Forms.Button
    Public WithEvents cmdCW360 As System.Windows.Forms.Button
    Public WithEvents cmdCCW270 As System.Windows.Forms.Button
    Public WithEvents cmdCW270 As System.Windows.Forms.Button
    Public WithEvents cmdCW90 As System.Windows.Forms.Button
    Public WithEvents cmdCCW90 As System.Windows.Forms.Button
    Friend WithEvents FAN_MOTOR_DIR_Y As System.Windows.Forms.Button
    Friend WithEvents FAN_MOTOR_DIR_Z As System.Windows.Forms.Button
    Friend WithEvents FAN_MOTOR_DIR_X As System.Windows.Forms.Button
    Friend WithEvents FAN_MOTOR_DIR_W As System.Windows.Forms.Button
    Friend WithEvents FAN_DIRECTION_BTN As System.Windows.Forms.Button
    Friend WithEvents EST_USER As System.Windows.Forms.TextBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 프로젝트열기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BT_SAVE As System.Windows.Forms.Button
    Friend WithEvents BT_ALL_SAVE As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents BT_WORK_FOLDER As System.Windows.Forms.Button

End Class
