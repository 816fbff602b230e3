<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_MainProject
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.BT_SEARCH = New System.Windows.Forms.Button()
        Me.SEARCH_PRJ_CUST = New System.Windows.Forms.ComboBox()
        Me.CB_AND = New System.Windows.Forms.CheckBox()
        Me.SEARCH_PRJ_CUSTOMER = New System.Windows.Forms.TextBox()
        Me.SEARCH_PRJ_CUST_PROJECT_NAME = New System.Windows.Forms.TextBox()
        Me._Label1_5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me._Label1_6 = New System.Windows.Forms.Label()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.DataGridView = New System.Windows.Forms.DataGridView()
        Me.PRJ_NO = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PRJ_PER_USER = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PRJ_QTY_STANBY = New System.Windows.Forms.TextBox()
        Me.PRJ_OWNER = New System.Windows.Forms.TextBox()
        Me.PRJ_CUSTOMER = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.PRJ_PROJECT_NAME = New System.Windows.Forms.TextBox()
        Me.PRJ_SERVICE_AREA = New System.Windows.Forms.TextBox()
        Me.PRJ_PER_CHECKED = New System.Windows.Forms.TextBox()
        Me.PRJ_PER_CUSTOMER = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me._Label1_10 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PRJ_SITE = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me._Label1_7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me._Label1_15 = New System.Windows.Forms.Label()
        Me.PRJ_PER_APPROVAL = New System.Windows.Forms.TextBox()
        Me.PRJ_PER_CREATION = New System.Windows.Forms.TextBox()
        Me._Label1_13 = New System.Windows.Forms.Label()
        Me._Label1_14 = New System.Windows.Forms.Label()
        Me._Label2_11 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PRJ_QTY_OPERRATE = New System.Windows.Forms.TextBox()
        Me.PRJ_EQUIP_NO = New System.Windows.Forms.TextBox()
        Me.PRJ_EQUIP_NAME = New System.Windows.Forms.TextBox()
        Me._Label1_11 = New System.Windows.Forms.Label()
        Me.PRJ_DATE = New System.Windows.Forms.DateTimePicker()
        Me.BT_PRJ_UPDATE = New System.Windows.Forms.Button()
        Me.BT_PRJ_DELETE = New System.Windows.Forms.Button()
        Me.BT_PRJ_OPEN = New System.Windows.Forms.Button()
        Me.SEARCH_USER_ID = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.SEARCH_USER_ID)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_SEARCH)
        Me.SplitContainer1.Panel1.Controls.Add(Me.SEARCH_PRJ_CUST)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_AND)
        Me.SplitContainer1.Panel1.Controls.Add(Me.SEARCH_PRJ_CUSTOMER)
        Me.SplitContainer1.Panel1.Controls.Add(Me.SEARCH_PRJ_CUST_PROJECT_NAME)
        Me.SplitContainer1.Panel1.Controls.Add(Me._Label1_5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel1.Controls.Add(Me._Label1_6)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(946, 537)
        Me.SplitContainer1.SplitterDistance = 70
        Me.SplitContainer1.TabIndex = 0
        '
        'BT_SEARCH
        '
        Me.BT_SEARCH.Location = New System.Drawing.Point(478, 40)
        Me.BT_SEARCH.Name = "BT_SEARCH"
        Me.BT_SEARCH.Size = New System.Drawing.Size(142, 23)
        Me.BT_SEARCH.TabIndex = 6
        Me.BT_SEARCH.Text = "검색"
        Me.BT_SEARCH.UseVisualStyleBackColor = True
        '
        'SEARCH_PRJ_CUST
        '
        Me.SEARCH_PRJ_CUST.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SEARCH_PRJ_CUST.FormattingEnabled = True
        Me.SEARCH_PRJ_CUST.Location = New System.Drawing.Point(313, 41)
        Me.SEARCH_PRJ_CUST.MaxDropDownItems = 15
        Me.SEARCH_PRJ_CUST.Name = "SEARCH_PRJ_CUST"
        Me.SEARCH_PRJ_CUST.Size = New System.Drawing.Size(143, 20)
        Me.SEARCH_PRJ_CUST.TabIndex = 3
        Me.SEARCH_PRJ_CUST.Tag = "PRJ_CUST"
        '
        'CB_AND
        '
        Me.CB_AND.AutoSize = True
        Me.CB_AND.Location = New System.Drawing.Point(478, 12)
        Me.CB_AND.Name = "CB_AND"
        Me.CB_AND.Size = New System.Drawing.Size(74, 16)
        Me.CB_AND.TabIndex = 5
        Me.CB_AND.Text = "And 검색"
        Me.CB_AND.UseVisualStyleBackColor = True
        '
        'SEARCH_PRJ_CUSTOMER
        '
        Me.SEARCH_PRJ_CUSTOMER.AcceptsReturn = True
        Me.SEARCH_PRJ_CUSTOMER.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SEARCH_PRJ_CUSTOMER.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SEARCH_PRJ_CUSTOMER.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SEARCH_PRJ_CUSTOMER.Location = New System.Drawing.Point(96, 16)
        Me.SEARCH_PRJ_CUSTOMER.MaxLength = 40
        Me.SEARCH_PRJ_CUSTOMER.Name = "SEARCH_PRJ_CUSTOMER"
        Me.SEARCH_PRJ_CUSTOMER.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SEARCH_PRJ_CUSTOMER.Size = New System.Drawing.Size(141, 21)
        Me.SEARCH_PRJ_CUSTOMER.TabIndex = 0
        Me.SEARCH_PRJ_CUSTOMER.Tag = "PRJ_EQUIP_NO"
        '
        'SEARCH_PRJ_CUST_PROJECT_NAME
        '
        Me.SEARCH_PRJ_CUST_PROJECT_NAME.AcceptsReturn = True
        Me.SEARCH_PRJ_CUST_PROJECT_NAME.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SEARCH_PRJ_CUST_PROJECT_NAME.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SEARCH_PRJ_CUST_PROJECT_NAME.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SEARCH_PRJ_CUST_PROJECT_NAME.Location = New System.Drawing.Point(96, 40)
        Me.SEARCH_PRJ_CUST_PROJECT_NAME.MaxLength = 40
        Me.SEARCH_PRJ_CUST_PROJECT_NAME.Name = "SEARCH_PRJ_CUST_PROJECT_NAME"
        Me.SEARCH_PRJ_CUST_PROJECT_NAME.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SEARCH_PRJ_CUST_PROJECT_NAME.Size = New System.Drawing.Size(143, 21)
        Me.SEARCH_PRJ_CUST_PROJECT_NAME.TabIndex = 1
        Me.SEARCH_PRJ_CUST_PROJECT_NAME.Tag = "PRJ_CUST_PROJECT_NAME"
        '
        '_Label1_5
        '
        Me._Label1_5.AutoSize = True
        Me._Label1_5.BackColor = System.Drawing.Color.Transparent
        Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_5.Location = New System.Drawing.Point(9, 44)
        Me._Label1_5.Name = "_Label1_5"
        Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_5.Size = New System.Drawing.Size(82, 12)
        Me._Label1_5.TabIndex = 179
        Me._Label1_5.Text = "Project Name"
        Me._Label1_5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(13, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(60, 12)
        Me.Label3.TabIndex = 183
        Me.Label3.Text = "Customer"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label1_6
        '
        Me._Label1_6.AutoSize = True
        Me._Label1_6.BackColor = System.Drawing.Color.Transparent
        Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_6.Location = New System.Drawing.Point(242, 45)
        Me._Label1_6.Name = "_Label1_6"
        Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_6.Size = New System.Drawing.Size(49, 12)
        Me._Label1_6.TabIndex = 180
        Me._Label1_6.Text = "OWNER"
        Me._Label1_6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.DataGridView)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.PRJ_NO)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer2.Panel2.Controls.Add(Me.PRJ_PER_USER)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label10)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label9)
        Me.SplitContainer2.Panel2.Controls.Add(Me.PRJ_QTY_STANBY)
        Me.SplitContainer2.Panel2.Controls.Add(Me.PRJ_OWNER)
        Me.SplitContainer2.Panel2.Controls.Add(Me.PRJ_CUSTOMER)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label30)
        Me.SplitContainer2.Panel2.Controls.Add(Me.PRJ_PROJECT_NAME)
        Me.SplitContainer2.Panel2.Controls.Add(Me.PRJ_SERVICE_AREA)
        Me.SplitContainer2.Panel2.Controls.Add(Me.PRJ_PER_CHECKED)
        Me.SplitContainer2.Panel2.Controls.Add(Me.PRJ_PER_CUSTOMER)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer2.Panel2.Controls.Add(Me._Label1_10)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer2.Panel2.Controls.Add(Me.PRJ_SITE)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label19)
        Me.SplitContainer2.Panel2.Controls.Add(Me._Label1_7)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer2.Panel2.Controls.Add(Me._Label1_15)
        Me.SplitContainer2.Panel2.Controls.Add(Me.PRJ_PER_APPROVAL)
        Me.SplitContainer2.Panel2.Controls.Add(Me.PRJ_PER_CREATION)
        Me.SplitContainer2.Panel2.Controls.Add(Me._Label1_13)
        Me.SplitContainer2.Panel2.Controls.Add(Me._Label1_14)
        Me.SplitContainer2.Panel2.Controls.Add(Me._Label2_11)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer2.Panel2.Controls.Add(Me.PRJ_QTY_OPERRATE)
        Me.SplitContainer2.Panel2.Controls.Add(Me.PRJ_EQUIP_NO)
        Me.SplitContainer2.Panel2.Controls.Add(Me.PRJ_EQUIP_NAME)
        Me.SplitContainer2.Panel2.Controls.Add(Me._Label1_11)
        Me.SplitContainer2.Panel2.Controls.Add(Me.PRJ_DATE)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT_PRJ_UPDATE)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT_PRJ_DELETE)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT_PRJ_OPEN)
        Me.SplitContainer2.Size = New System.Drawing.Size(946, 463)
        Me.SplitContainer2.SplitterDistance = 192
        Me.SplitContainer2.TabIndex = 0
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
        Me.DataGridView.Size = New System.Drawing.Size(946, 192)
        Me.DataGridView.TabIndex = 0
        '
        'PRJ_NO
        '
        Me.PRJ_NO.AcceptsReturn = True
        Me.PRJ_NO.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRJ_NO.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PRJ_NO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PRJ_NO.Location = New System.Drawing.Point(96, 13)
        Me.PRJ_NO.MaxLength = 0
        Me.PRJ_NO.Name = "PRJ_NO"
        Me.PRJ_NO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PRJ_NO.Size = New System.Drawing.Size(143, 21)
        Me.PRJ_NO.TabIndex = 0
        Me.PRJ_NO.Tag = ""
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(9, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(49, 12)
        Me.Label7.TabIndex = 241
        Me.Label7.Text = "PRJ NO"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PRJ_PER_USER
        '
        Me.PRJ_PER_USER.AcceptsReturn = True
        Me.PRJ_PER_USER.BackColor = System.Drawing.SystemColors.Window
        Me.PRJ_PER_USER.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PRJ_PER_USER.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PRJ_PER_USER.Location = New System.Drawing.Point(343, 220)
        Me.PRJ_PER_USER.MaxLength = 0
        Me.PRJ_PER_USER.Name = "PRJ_PER_USER"
        Me.PRJ_PER_USER.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PRJ_PER_USER.Size = New System.Drawing.Size(143, 21)
        Me.PRJ_PER_USER.TabIndex = 17
        Me.PRJ_PER_USER.Tag = ""
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(257, 224)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(31, 12)
        Me.Label10.TabIndex = 240
        Me.Label10.Text = "User"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(341, 66)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(55, 12)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Stand by"
        '
        'PRJ_QTY_STANBY
        '
        Me.PRJ_QTY_STANBY.AcceptsReturn = True
        Me.PRJ_QTY_STANBY.BackColor = System.Drawing.SystemColors.Window
        Me.PRJ_QTY_STANBY.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PRJ_QTY_STANBY.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PRJ_QTY_STANBY.Location = New System.Drawing.Point(424, 62)
        Me.PRJ_QTY_STANBY.MaxLength = 0
        Me.PRJ_QTY_STANBY.Name = "PRJ_QTY_STANBY"
        Me.PRJ_QTY_STANBY.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PRJ_QTY_STANBY.Size = New System.Drawing.Size(32, 21)
        Me.PRJ_QTY_STANBY.TabIndex = 11
        Me.PRJ_QTY_STANBY.Tag = ""
        Me.PRJ_QTY_STANBY.Text = "1"
        Me.PRJ_QTY_STANBY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PRJ_OWNER
        '
        Me.PRJ_OWNER.AcceptsReturn = True
        Me.PRJ_OWNER.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRJ_OWNER.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PRJ_OWNER.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PRJ_OWNER.Location = New System.Drawing.Point(96, 40)
        Me.PRJ_OWNER.MaxLength = 0
        Me.PRJ_OWNER.Name = "PRJ_OWNER"
        Me.PRJ_OWNER.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PRJ_OWNER.Size = New System.Drawing.Size(143, 21)
        Me.PRJ_OWNER.TabIndex = 1
        Me.PRJ_OWNER.Tag = ""
        '
        'PRJ_CUSTOMER
        '
        Me.PRJ_CUSTOMER.AcceptsReturn = True
        Me.PRJ_CUSTOMER.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRJ_CUSTOMER.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PRJ_CUSTOMER.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PRJ_CUSTOMER.Location = New System.Drawing.Point(96, 67)
        Me.PRJ_CUSTOMER.MaxLength = 0
        Me.PRJ_CUSTOMER.Name = "PRJ_CUSTOMER"
        Me.PRJ_CUSTOMER.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PRJ_CUSTOMER.Size = New System.Drawing.Size(143, 21)
        Me.PRJ_CUSTOMER.TabIndex = 2
        Me.PRJ_CUSTOMER.Tag = ""
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(9, 71)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(60, 12)
        Me.Label30.TabIndex = 235
        Me.Label30.Text = "Customer"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PRJ_PROJECT_NAME
        '
        Me.PRJ_PROJECT_NAME.AcceptsReturn = True
        Me.PRJ_PROJECT_NAME.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRJ_PROJECT_NAME.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PRJ_PROJECT_NAME.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PRJ_PROJECT_NAME.Location = New System.Drawing.Point(96, 94)
        Me.PRJ_PROJECT_NAME.MaxLength = 0
        Me.PRJ_PROJECT_NAME.Name = "PRJ_PROJECT_NAME"
        Me.PRJ_PROJECT_NAME.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PRJ_PROJECT_NAME.Size = New System.Drawing.Size(143, 21)
        Me.PRJ_PROJECT_NAME.TabIndex = 3
        Me.PRJ_PROJECT_NAME.Tag = ""
        '
        'PRJ_SERVICE_AREA
        '
        Me.PRJ_SERVICE_AREA.AcceptsReturn = True
        Me.PRJ_SERVICE_AREA.BackColor = System.Drawing.SystemColors.Window
        Me.PRJ_SERVICE_AREA.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PRJ_SERVICE_AREA.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PRJ_SERVICE_AREA.Location = New System.Drawing.Point(96, 202)
        Me.PRJ_SERVICE_AREA.MaxLength = 0
        Me.PRJ_SERVICE_AREA.Name = "PRJ_SERVICE_AREA"
        Me.PRJ_SERVICE_AREA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PRJ_SERVICE_AREA.Size = New System.Drawing.Size(143, 21)
        Me.PRJ_SERVICE_AREA.TabIndex = 7
        Me.PRJ_SERVICE_AREA.Tag = ""
        '
        'PRJ_PER_CHECKED
        '
        Me.PRJ_PER_CHECKED.AcceptsReturn = True
        Me.PRJ_PER_CHECKED.BackColor = System.Drawing.SystemColors.Window
        Me.PRJ_PER_CHECKED.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PRJ_PER_CHECKED.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PRJ_PER_CHECKED.Location = New System.Drawing.Point(343, 139)
        Me.PRJ_PER_CHECKED.MaxLength = 0
        Me.PRJ_PER_CHECKED.Name = "PRJ_PER_CHECKED"
        Me.PRJ_PER_CHECKED.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PRJ_PER_CHECKED.Size = New System.Drawing.Size(143, 21)
        Me.PRJ_PER_CHECKED.TabIndex = 14
        Me.PRJ_PER_CHECKED.Tag = ""
        '
        'PRJ_PER_CUSTOMER
        '
        Me.PRJ_PER_CUSTOMER.AcceptsReturn = True
        Me.PRJ_PER_CUSTOMER.BackColor = System.Drawing.SystemColors.Window
        Me.PRJ_PER_CUSTOMER.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PRJ_PER_CUSTOMER.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PRJ_PER_CUSTOMER.Location = New System.Drawing.Point(343, 193)
        Me.PRJ_PER_CUSTOMER.MaxLength = 0
        Me.PRJ_PER_CUSTOMER.Name = "PRJ_PER_CUSTOMER"
        Me.PRJ_PER_CUSTOMER.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PRJ_PER_CUSTOMER.Size = New System.Drawing.Size(143, 21)
        Me.PRJ_PER_CUSTOMER.TabIndex = 16
        Me.PRJ_PER_CUSTOMER.Tag = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(11, 179)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(26, 12)
        Me.Label1.TabIndex = 226
        Me.Label1.Text = "Site"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label1_10
        '
        Me._Label1_10.AutoSize = True
        Me._Label1_10.BackColor = System.Drawing.Color.Transparent
        Me._Label1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_10.Location = New System.Drawing.Point(299, 89)
        Me._Label1_10.Name = "_Label1_10"
        Me._Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_10.Size = New System.Drawing.Size(41, 12)
        Me._Label1_10.TabIndex = 228
        Me._Label1_10.Text = "등록일"
        Me._Label1_10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(9, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(49, 12)
        Me.Label2.TabIndex = 224
        Me.Label2.Text = "OWNER"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PRJ_SITE
        '
        Me.PRJ_SITE.AcceptsReturn = True
        Me.PRJ_SITE.BackColor = System.Drawing.SystemColors.Window
        Me.PRJ_SITE.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PRJ_SITE.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PRJ_SITE.Location = New System.Drawing.Point(96, 175)
        Me.PRJ_SITE.MaxLength = 0
        Me.PRJ_SITE.Name = "PRJ_SITE"
        Me.PRJ_SITE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PRJ_SITE.Size = New System.Drawing.Size(143, 21)
        Me.PRJ_SITE.TabIndex = 6
        Me.PRJ_SITE.Tag = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(9, 206)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(77, 12)
        Me.Label4.TabIndex = 227
        Me.Label4.Text = "Service Area"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(9, 125)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(61, 12)
        Me.Label19.TabIndex = 234
        Me.Label19.Text = "Equip No."
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label1_7
        '
        Me._Label1_7.AutoSize = True
        Me._Label1_7.BackColor = System.Drawing.Color.Transparent
        Me._Label1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_7.Location = New System.Drawing.Point(257, 197)
        Me._Label1_7.Name = "_Label1_7"
        Me._Label1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_7.Size = New System.Drawing.Size(60, 12)
        Me._Label1_7.TabIndex = 225
        Me._Label1_7.Text = "Customer"
        Me._Label1_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(9, 152)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(79, 12)
        Me.Label5.TabIndex = 233
        Me.Label5.Text = "Equip. Nmae"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label1_15
        '
        Me._Label1_15.AutoSize = True
        Me._Label1_15.BackColor = System.Drawing.Color.Transparent
        Me._Label1_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_15.Location = New System.Drawing.Point(257, 170)
        Me._Label1_15.Name = "_Label1_15"
        Me._Label1_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_15.Size = New System.Drawing.Size(54, 12)
        Me._Label1_15.TabIndex = 232
        Me._Label1_15.Text = "Approval"
        Me._Label1_15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PRJ_PER_APPROVAL
        '
        Me.PRJ_PER_APPROVAL.AcceptsReturn = True
        Me.PRJ_PER_APPROVAL.BackColor = System.Drawing.SystemColors.Window
        Me.PRJ_PER_APPROVAL.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PRJ_PER_APPROVAL.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PRJ_PER_APPROVAL.Location = New System.Drawing.Point(343, 166)
        Me.PRJ_PER_APPROVAL.MaxLength = 0
        Me.PRJ_PER_APPROVAL.Name = "PRJ_PER_APPROVAL"
        Me.PRJ_PER_APPROVAL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PRJ_PER_APPROVAL.Size = New System.Drawing.Size(143, 21)
        Me.PRJ_PER_APPROVAL.TabIndex = 15
        Me.PRJ_PER_APPROVAL.Tag = ""
        '
        'PRJ_PER_CREATION
        '
        Me.PRJ_PER_CREATION.AcceptsReturn = True
        Me.PRJ_PER_CREATION.BackColor = System.Drawing.SystemColors.Window
        Me.PRJ_PER_CREATION.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PRJ_PER_CREATION.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PRJ_PER_CREATION.Location = New System.Drawing.Point(343, 112)
        Me.PRJ_PER_CREATION.MaxLength = 0
        Me.PRJ_PER_CREATION.Name = "PRJ_PER_CREATION"
        Me.PRJ_PER_CREATION.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PRJ_PER_CREATION.Size = New System.Drawing.Size(143, 21)
        Me.PRJ_PER_CREATION.TabIndex = 13
        Me.PRJ_PER_CREATION.Tag = ""
        '
        '_Label1_13
        '
        Me._Label1_13.AutoSize = True
        Me._Label1_13.BackColor = System.Drawing.Color.Transparent
        Me._Label1_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_13.Location = New System.Drawing.Point(257, 116)
        Me._Label1_13.Name = "_Label1_13"
        Me._Label1_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_13.Size = New System.Drawing.Size(52, 12)
        Me._Label1_13.TabIndex = 230
        Me._Label1_13.Text = "Creation"
        Me._Label1_13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label1_14
        '
        Me._Label1_14.AutoSize = True
        Me._Label1_14.BackColor = System.Drawing.Color.Transparent
        Me._Label1_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_14.Location = New System.Drawing.Point(257, 143)
        Me._Label1_14.Name = "_Label1_14"
        Me._Label1_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_14.Size = New System.Drawing.Size(41, 12)
        Me._Label1_14.TabIndex = 231
        Me._Label1_14.Text = "Check"
        Me._Label1_14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label2_11
        '
        Me._Label2_11.AutoSize = True
        Me._Label2_11.BackColor = System.Drawing.Color.Transparent
        Me._Label2_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_11.Location = New System.Drawing.Point(341, 43)
        Me._Label2_11.Name = "_Label2_11"
        Me._Label2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_11.Size = New System.Drawing.Size(77, 12)
        Me._Label2_11.TabIndex = 8
        Me._Label2_11.Text = "Operating by"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(9, 98)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(82, 12)
        Me.Label6.TabIndex = 223
        Me.Label6.Text = "Project Name"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PRJ_QTY_OPERRATE
        '
        Me.PRJ_QTY_OPERRATE.AcceptsReturn = True
        Me.PRJ_QTY_OPERRATE.BackColor = System.Drawing.SystemColors.Window
        Me.PRJ_QTY_OPERRATE.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PRJ_QTY_OPERRATE.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PRJ_QTY_OPERRATE.Location = New System.Drawing.Point(424, 39)
        Me.PRJ_QTY_OPERRATE.MaxLength = 3
        Me.PRJ_QTY_OPERRATE.Name = "PRJ_QTY_OPERRATE"
        Me.PRJ_QTY_OPERRATE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PRJ_QTY_OPERRATE.Size = New System.Drawing.Size(32, 21)
        Me.PRJ_QTY_OPERRATE.TabIndex = 9
        Me.PRJ_QTY_OPERRATE.Tag = ""
        Me.PRJ_QTY_OPERRATE.Text = "1"
        Me.PRJ_QTY_OPERRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PRJ_EQUIP_NO
        '
        Me.PRJ_EQUIP_NO.AcceptsReturn = True
        Me.PRJ_EQUIP_NO.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PRJ_EQUIP_NO.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PRJ_EQUIP_NO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PRJ_EQUIP_NO.Location = New System.Drawing.Point(96, 121)
        Me.PRJ_EQUIP_NO.MaxLength = 0
        Me.PRJ_EQUIP_NO.Name = "PRJ_EQUIP_NO"
        Me.PRJ_EQUIP_NO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PRJ_EQUIP_NO.Size = New System.Drawing.Size(143, 21)
        Me.PRJ_EQUIP_NO.TabIndex = 4
        Me.PRJ_EQUIP_NO.Tag = ""
        '
        'PRJ_EQUIP_NAME
        '
        Me.PRJ_EQUIP_NAME.AcceptsReturn = True
        Me.PRJ_EQUIP_NAME.BackColor = System.Drawing.Color.White
        Me.PRJ_EQUIP_NAME.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PRJ_EQUIP_NAME.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PRJ_EQUIP_NAME.Location = New System.Drawing.Point(96, 148)
        Me.PRJ_EQUIP_NAME.MaxLength = 0
        Me.PRJ_EQUIP_NAME.Name = "PRJ_EQUIP_NAME"
        Me.PRJ_EQUIP_NAME.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PRJ_EQUIP_NAME.Size = New System.Drawing.Size(143, 21)
        Me.PRJ_EQUIP_NAME.TabIndex = 5
        Me.PRJ_EQUIP_NAME.Tag = ""
        '
        '_Label1_11
        '
        Me._Label1_11.AutoSize = True
        Me._Label1_11.BackColor = System.Drawing.Color.Transparent
        Me._Label1_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_11.Location = New System.Drawing.Point(257, 43)
        Me._Label1_11.Name = "_Label1_11"
        Me._Label1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_11.Size = New System.Drawing.Size(51, 12)
        Me._Label1_11.TabIndex = 229
        Me._Label1_11.Text = "Quantity"
        Me._Label1_11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PRJ_DATE
        '
        Me.PRJ_DATE.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.PRJ_DATE.Location = New System.Drawing.Point(344, 85)
        Me.PRJ_DATE.Name = "PRJ_DATE"
        Me.PRJ_DATE.Size = New System.Drawing.Size(86, 21)
        Me.PRJ_DATE.TabIndex = 12
        Me.PRJ_DATE.Tag = ""
        '
        'BT_PRJ_UPDATE
        '
        Me.BT_PRJ_UPDATE.Location = New System.Drawing.Point(509, 141)
        Me.BT_PRJ_UPDATE.Name = "BT_PRJ_UPDATE"
        Me.BT_PRJ_UPDATE.Size = New System.Drawing.Size(142, 23)
        Me.BT_PRJ_UPDATE.TabIndex = 209
        Me.BT_PRJ_UPDATE.Text = "프로젝트수정"
        Me.BT_PRJ_UPDATE.UseVisualStyleBackColor = True
        Me.BT_PRJ_UPDATE.Visible = False
        '
        'BT_PRJ_DELETE
        '
        Me.BT_PRJ_DELETE.Location = New System.Drawing.Point(509, 87)
        Me.BT_PRJ_DELETE.Name = "BT_PRJ_DELETE"
        Me.BT_PRJ_DELETE.Size = New System.Drawing.Size(142, 23)
        Me.BT_PRJ_DELETE.TabIndex = 208
        Me.BT_PRJ_DELETE.Text = "프로젝트삭제"
        Me.BT_PRJ_DELETE.UseVisualStyleBackColor = True
        '
        'BT_PRJ_OPEN
        '
        Me.BT_PRJ_OPEN.Location = New System.Drawing.Point(509, 40)
        Me.BT_PRJ_OPEN.Name = "BT_PRJ_OPEN"
        Me.BT_PRJ_OPEN.Size = New System.Drawing.Size(142, 23)
        Me.BT_PRJ_OPEN.TabIndex = 207
        Me.BT_PRJ_OPEN.Text = "프로젝트열기"
        Me.BT_PRJ_OPEN.UseVisualStyleBackColor = True
        '
        'SEARCH_USER_ID
        '
        Me.SEARCH_USER_ID.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SEARCH_USER_ID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SEARCH_USER_ID.FormattingEnabled = True
        Me.SEARCH_USER_ID.Location = New System.Drawing.Point(313, 17)
        Me.SEARCH_USER_ID.MaxDropDownItems = 15
        Me.SEARCH_USER_ID.Name = "SEARCH_USER_ID"
        Me.SEARCH_USER_ID.Size = New System.Drawing.Size(143, 20)
        Me.SEARCH_USER_ID.TabIndex = 184
        Me.SEARCH_USER_ID.Tag = "PRJ_CUST"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(242, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(31, 12)
        Me.Label8.TabIndex = 185
        Me.Label8.Text = "User"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frm_MainProject
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(946, 537)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_MainProject"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "송풍기 설계 프로젝트관리"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents BT_SEARCH As System.Windows.Forms.Button
    Friend WithEvents SEARCH_PRJ_CUST As System.Windows.Forms.ComboBox
    Friend WithEvents CB_AND As System.Windows.Forms.CheckBox
    Public WithEvents SEARCH_PRJ_CUSTOMER As System.Windows.Forms.TextBox
    Public WithEvents SEARCH_PRJ_CUST_PROJECT_NAME As System.Windows.Forms.TextBox
    Public WithEvents _Label1_5 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents _Label1_6 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents BT_PRJ_UPDATE As System.Windows.Forms.Button
    Friend WithEvents BT_PRJ_DELETE As System.Windows.Forms.Button
    Friend WithEvents BT_PRJ_OPEN As System.Windows.Forms.Button
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Public WithEvents PRJ_PER_USER As System.Windows.Forms.TextBox
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents PRJ_QTY_STANBY As System.Windows.Forms.TextBox
    Public WithEvents PRJ_OWNER As System.Windows.Forms.TextBox
    Public WithEvents PRJ_CUSTOMER As System.Windows.Forms.TextBox
    Public WithEvents Label30 As System.Windows.Forms.Label
    Public WithEvents PRJ_PROJECT_NAME As System.Windows.Forms.TextBox
    Public WithEvents PRJ_SERVICE_AREA As System.Windows.Forms.TextBox
    Public WithEvents PRJ_PER_CHECKED As System.Windows.Forms.TextBox
    Public WithEvents PRJ_PER_CUSTOMER As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents _Label1_10 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents PRJ_SITE As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents _Label1_7 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents _Label1_15 As System.Windows.Forms.Label
    Public WithEvents PRJ_PER_APPROVAL As System.Windows.Forms.TextBox
    Public WithEvents PRJ_PER_CREATION As System.Windows.Forms.TextBox
    Public WithEvents _Label1_13 As System.Windows.Forms.Label
    Public WithEvents _Label1_14 As System.Windows.Forms.Label
    Public WithEvents _Label2_11 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents PRJ_QTY_OPERRATE As System.Windows.Forms.TextBox
    Public WithEvents PRJ_EQUIP_NO As System.Windows.Forms.TextBox
    Public WithEvents PRJ_EQUIP_NAME As System.Windows.Forms.TextBox
    Public WithEvents _Label1_11 As System.Windows.Forms.Label
    Friend WithEvents PRJ_DATE As System.Windows.Forms.DateTimePicker
    Public WithEvents PRJ_NO As System.Windows.Forms.TextBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents SEARCH_USER_ID As System.Windows.Forms.ComboBox
    Public WithEvents Label8 As System.Windows.Forms.Label
End Class
