Partial Class frm_SA_ESTIMATE
    Inherits System.Windows.Forms.Form

    'NOTE: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TB견적종료일 = New System.Windows.Forms.TextBox()
        Me.TB견적시작일 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Cb고객담당자검색 = New System.Windows.Forms.ComboBox()
        Me.Cb담당자검색 = New System.Windows.Forms.ComboBox()
        Me.EST_PROJECT_NAME_SEARCH = New System.Windows.Forms.TextBox()
        Me.TB견적서번호검색 = New System.Windows.Forms.TextBox()
        Me.bt검색 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.BT엑셀로 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Cb거래처_검색 = New SergeUtils.EasyCompletionComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cbAND검색 = New System.Windows.Forms.CheckBox()
        Me.CB중요견적검색 = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TB발주예정일_C = New System.Windows.Forms.MonthCalendar()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.DataGridView = New System.Windows.Forms.DataGridView()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.BTN_자동생성_견적서 = New System.Windows.Forms.Button()
        Me.BTN_DELETE = New System.Windows.Forms.Button()
        Me.BT신규등록 = New System.Windows.Forms.Button()
        Me.화면정리 = New System.Windows.Forms.Button()
        Me.견적금액가져오기 = New System.Windows.Forms.Button()
        Me.DB등록 = New System.Windows.Forms.Button()
        Me.BT견적서열기 = New System.Windows.Forms.Button()
        Me.BT수정등록 = New System.Windows.Forms.Button()
        Me.복사생성 = New System.Windows.Forms.Button()
        Me.모터사양 = New System.Windows.Forms.Label()
        Me.견적상담_ = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.BT_CUST_SEARCH = New System.Windows.Forms.Button()
        Me.EST_DELIVERY_PLACE = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.EST_DELIVERY = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.CUST_PRODUCT = New System.Windows.Forms.TextBox()
        Me.EST_NO = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.EST_TRIAL_RUN_AMT = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.CUST_GROUP = New System.Windows.Forms.ComboBox()
        Me.EST_INSURE_AFTER_PAY = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.EST_INSURE_AFTER_PAY_PERCENT = New System.Windows.Forms.ComboBox()
        Me.EST_CONT_EXPECT = New System.Windows.Forms.ComboBox()
        Me.EST_INSURE_CONT = New System.Windows.Forms.ComboBox()
        Me.EST_PAYMENT_DEADLINE = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.EST_INSURE_PRE_PAY = New System.Windows.Forms.ComboBox()
        Me.EST_COMPUTER = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.EST_PRICE_PERCENT = New System.Windows.Forms.TextBox()
        Me.EST_PAYMENT_TYPE = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TB영업직급 = New System.Windows.Forms.Label()
        Me.EST_PAYMENT = New System.Windows.Forms.ComboBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.EST_DELIVERY_TYPE = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.EST_TRIAL_RUN = New System.Windows.Forms.CheckBox()
        Me.EST_PRICE_TYPE = New System.Windows.Forms.ComboBox()
        Me.CBRevision = New System.Windows.Forms.CheckBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.EST_REV_NO = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CUST_NAME = New SergeUtils.EasyCompletionComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.EST_IMPOTANT = New System.Windows.Forms.CheckBox()
        Me.EST_PROJECT_NAME = New System.Windows.Forms.TextBox()
        Me.TBHP = New System.Windows.Forms.Label()
        Me.TB견적일_C = New System.Windows.Forms.MonthCalendar()
        Me.TBFAX = New System.Windows.Forms.Label()
        Me.TBTEL = New System.Windows.Forms.Label()
        Me.EST_USER = New System.Windows.Forms.ComboBox()
        Me.TB고객부서 = New System.Windows.Forms.Label()
        Me.CUST_USER_NAME = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.EST_AMT = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.EST_VAT = New System.Windows.Forms.CheckBox()
        Me.EST_AMT_NEGO = New System.Windows.Forms.TextBox()
        Me.EST_CONFIRM = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.EST_PRODUCT = New System.Windows.Forms.TextBox()
        Me.EST_QTY = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.EST_FILE_NAME = New System.Windows.Forms.Label()
        Me.EST_DATE_UPDATE = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TB직급 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TB메일 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.UploadPannel = New System.Windows.Forms.Panel()
        Me.EST_MOTOR_PROTECTION_3 = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.EST_MOTOR_MAKER_3 = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.SPECIAL_MOTOR_PRICE_UP = New System.Windows.Forms.TextBox()
        Me.SPECIAL_MOTOR = New System.Windows.Forms.CheckBox()
        Me.EST_MOTOR_PROTECTION_1 = New System.Windows.Forms.ComboBox()
        Me.EST_VOLT_3 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.EST_MOTOR_MAKER_1 = New System.Windows.Forms.ComboBox()
        Me.EST_VOLT_1 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.EST_MOTOR_PURCHAGE = New System.Windows.Forms.ComboBox()
        Me.EST_MOTOR_HZ = New System.Windows.Forms.ComboBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.EST_REMARK = New System.Windows.Forms.TextBox()
        Me.EST_REMARK_1 = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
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
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.SuspendLayout()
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
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer1.Size = New System.Drawing.Size(1303, 627)
        Me.SplitContainer1.SplitterDistance = 227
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
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB발주예정일_C)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label16)
        Me.SplitContainer2.Panel2.Controls.Add(Me.DataGridView)
        Me.SplitContainer2.Size = New System.Drawing.Size(1303, 227)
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
        Me.GroupBox1.Controls.Add(Me.BT엑셀로)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Cb거래처_검색)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.cbAND검색)
        Me.GroupBox1.Controls.Add(Me.CB중요견적검색)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1303, 61)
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
        'BT엑셀로
        '
        Me.BT엑셀로.ForeColor = System.Drawing.Color.Blue
        Me.BT엑셀로.Location = New System.Drawing.Point(1022, 12)
        Me.BT엑셀로.Name = "BT엑셀로"
        Me.BT엑셀로.Size = New System.Drawing.Size(95, 41)
        Me.BT엑셀로.TabIndex = 8
        Me.BT엑셀로.Text = "견적서대장"
        Me.BT엑셀로.UseVisualStyleBackColor = True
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
        'CB중요견적검색
        '
        Me.CB중요견적검색.AutoSize = True
        Me.CB중요견적검색.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CB중요견적검색.Location = New System.Drawing.Point(850, 16)
        Me.CB중요견적검색.Name = "CB중요견적검색"
        Me.CB중요견적검색.Size = New System.Drawing.Size(72, 16)
        Me.CB중요견적검색.TabIndex = 129
        Me.CB중요견적검색.Text = "중요견적"
        Me.CB중요견적검색.UseVisualStyleBackColor = False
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
        'TB발주예정일_C
        '
        Me.TB발주예정일_C.Location = New System.Drawing.Point(1076, 67)
        Me.TB발주예정일_C.Name = "TB발주예정일_C"
        Me.TB발주예정일_C.TabIndex = 2
        Me.TB발주예정일_C.Visible = False
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(1075, 52)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(70, 16)
        Me.Label16.TabIndex = 36
        Me.Label16.Text = "발주예정일"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label16.Visible = False
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.AllowUserToDeleteRows = False
        Me.DataGridView.AllowUserToOrderColumns = True
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView.MultiSelect = False
        Me.DataGridView.Name = "DataGridView"
        Me.DataGridView.ReadOnly = True
        Me.DataGridView.RightToLeft = System.Windows.Forms.RightToLeft.No
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridView.RowHeadersVisible = False
        Me.DataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGridView.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.RowTemplate.Height = 23
        Me.DataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView.Size = New System.Drawing.Size(1303, 162)
        Me.DataGridView.TabIndex = 0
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
        Me.SplitContainer3.Panel1.Controls.Add(Me.BTN_자동생성_견적서)
        Me.SplitContainer3.Panel1.Controls.Add(Me.BTN_DELETE)
        Me.SplitContainer3.Panel1.Controls.Add(Me.BT신규등록)
        Me.SplitContainer3.Panel1.Controls.Add(Me.화면정리)
        Me.SplitContainer3.Panel1.Controls.Add(Me.견적금액가져오기)
        Me.SplitContainer3.Panel1.Controls.Add(Me.DB등록)
        Me.SplitContainer3.Panel1.Controls.Add(Me.BT견적서열기)
        Me.SplitContainer3.Panel1.Controls.Add(Me.BT수정등록)
        Me.SplitContainer3.Panel1.Controls.Add(Me.복사생성)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.모터사양)
        Me.SplitContainer3.Panel2.Controls.Add(Me.견적상담_)
        Me.SplitContainer3.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer3.Size = New System.Drawing.Size(1303, 396)
        Me.SplitContainer3.SplitterDistance = 49
        Me.SplitContainer3.TabIndex = 166
        '
        'BTN_자동생성_견적서
        '
        Me.BTN_자동생성_견적서.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BTN_자동생성_견적서.ForeColor = System.Drawing.Color.Red
        Me.BTN_자동생성_견적서.Location = New System.Drawing.Point(834, 5)
        Me.BTN_자동생성_견적서.Name = "BTN_자동생성_견적서"
        Me.BTN_자동생성_견적서.Size = New System.Drawing.Size(132, 30)
        Me.BTN_자동생성_견적서.TabIndex = 156
        Me.BTN_자동생성_견적서.TabStop = False
        Me.BTN_자동생성_견적서.Text = "자동검색"
        Me.ToolTip1.SetToolTip(Me.BTN_자동생성_견적서, vbCrLf)
        Me.BTN_자동생성_견적서.UseVisualStyleBackColor = False
        '
        'BTN_DELETE
        '
        Me.BTN_DELETE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BTN_DELETE.ForeColor = System.Drawing.Color.Red
        Me.BTN_DELETE.Location = New System.Drawing.Point(731, 5)
        Me.BTN_DELETE.Name = "BTN_DELETE"
        Me.BTN_DELETE.Size = New System.Drawing.Size(97, 30)
        Me.BTN_DELETE.TabIndex = 61
        Me.BTN_DELETE.Text = "견적삭제"
        Me.BTN_DELETE.UseVisualStyleBackColor = False
        '
        'BT신규등록
        '
        Me.BT신규등록.ForeColor = System.Drawing.Color.Blue
        Me.BT신규등록.Location = New System.Drawing.Point(10, 5)
        Me.BT신규등록.Name = "BT신규등록"
        Me.BT신규등록.Size = New System.Drawing.Size(97, 30)
        Me.BT신규등록.TabIndex = 16
        Me.BT신규등록.TabStop = False
        Me.BT신규등록.Text = "신규등록"
        Me.BT신규등록.UseVisualStyleBackColor = True
        '
        '화면정리
        '
        Me.화면정리.ForeColor = System.Drawing.Color.Blue
        Me.화면정리.Location = New System.Drawing.Point(628, 5)
        Me.화면정리.Name = "화면정리"
        Me.화면정리.Size = New System.Drawing.Size(97, 30)
        Me.화면정리.TabIndex = 56
        Me.화면정리.TabStop = False
        Me.화면정리.Text = "화면정리"
        Me.화면정리.UseVisualStyleBackColor = True
        '
        '견적금액가져오기
        '
        Me.견적금액가져오기.ForeColor = System.Drawing.Color.Blue
        Me.견적금액가져오기.Location = New System.Drawing.Point(422, 5)
        Me.견적금액가져오기.Name = "견적금액가져오기"
        Me.견적금액가져오기.Size = New System.Drawing.Size(97, 30)
        Me.견적금액가져오기.TabIndex = 63
        Me.견적금액가져오기.TabStop = False
        Me.견적금액가져오기.Text = "금액가져오기"
        Me.ToolTip1.SetToolTip(Me.견적금액가져오기, "수량및 금액을 엑셀에서 자동으로 가져옵니다.")
        Me.견적금액가져오기.UseVisualStyleBackColor = True
        '
        'DB등록
        '
        Me.DB등록.ForeColor = System.Drawing.Color.Blue
        Me.DB등록.Location = New System.Drawing.Point(525, 5)
        Me.DB등록.Name = "DB등록"
        Me.DB등록.Size = New System.Drawing.Size(97, 30)
        Me.DB등록.TabIndex = 59
        Me.DB등록.TabStop = False
        Me.DB등록.Text = "DB수정"
        Me.DB등록.UseVisualStyleBackColor = True
        '
        'BT견적서열기
        '
        Me.BT견적서열기.ForeColor = System.Drawing.Color.Blue
        Me.BT견적서열기.Location = New System.Drawing.Point(319, 5)
        Me.BT견적서열기.Name = "BT견적서열기"
        Me.BT견적서열기.Size = New System.Drawing.Size(97, 30)
        Me.BT견적서열기.TabIndex = 15
        Me.BT견적서열기.TabStop = False
        Me.BT견적서열기.Text = "견적서열기"
        Me.BT견적서열기.UseVisualStyleBackColor = True
        '
        'BT수정등록
        '
        Me.BT수정등록.ForeColor = System.Drawing.Color.Blue
        Me.BT수정등록.Location = New System.Drawing.Point(113, 5)
        Me.BT수정등록.Name = "BT수정등록"
        Me.BT수정등록.Size = New System.Drawing.Size(97, 30)
        Me.BT수정등록.TabIndex = 17
        Me.BT수정등록.TabStop = False
        Me.BT수정등록.Text = "REVISION등록"
        Me.BT수정등록.UseVisualStyleBackColor = True
        '
        '복사생성
        '
        Me.복사생성.ForeColor = System.Drawing.Color.Blue
        Me.복사생성.Location = New System.Drawing.Point(216, 5)
        Me.복사생성.Name = "복사생성"
        Me.복사생성.Size = New System.Drawing.Size(97, 30)
        Me.복사생성.TabIndex = 60
        Me.복사생성.TabStop = False
        Me.복사생성.Text = "복사생성"
        Me.복사생성.UseVisualStyleBackColor = True
        '
        '모터사양
        '
        Me.모터사양.AutoSize = True
        Me.모터사양.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.모터사양.Location = New System.Drawing.Point(96, 2)
        Me.모터사양.Name = "모터사양"
        Me.모터사양.Size = New System.Drawing.Size(143, 13)
        Me.모터사양.TabIndex = 167
        Me.모터사양.Text = "모터사양/자료첨부화일"
        Me.모터사양.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '견적상담_
        '
        Me.견적상담_.AutoSize = True
        Me.견적상담_.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.견적상담_.Location = New System.Drawing.Point(323, 3)
        Me.견적상담_.Name = "견적상담_"
        Me.견적상담_.Size = New System.Drawing.Size(89, 13)
        Me.견적상담_.TabIndex = 166
        Me.견적상담_.Text = "견적 이력관리"
        Me.견적상담_.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1303, 343)
        Me.TabControl1.TabIndex = 165
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.BT_CUST_SEARCH)
        Me.TabPage1.Controls.Add(Me.EST_DELIVERY_PLACE)
        Me.TabPage1.Controls.Add(Me.Label43)
        Me.TabPage1.Controls.Add(Me.EST_DELIVERY)
        Me.TabPage1.Controls.Add(Me.Label42)
        Me.TabPage1.Controls.Add(Me.Label38)
        Me.TabPage1.Controls.Add(Me.CUST_PRODUCT)
        Me.TabPage1.Controls.Add(Me.EST_NO)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.Label33)
        Me.TabPage1.Controls.Add(Me.EST_TRIAL_RUN_AMT)
        Me.TabPage1.Controls.Add(Me.Label34)
        Me.TabPage1.Controls.Add(Me.CUST_GROUP)
        Me.TabPage1.Controls.Add(Me.EST_INSURE_AFTER_PAY)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.EST_INSURE_AFTER_PAY_PERCENT)
        Me.TabPage1.Controls.Add(Me.EST_CONT_EXPECT)
        Me.TabPage1.Controls.Add(Me.EST_INSURE_CONT)
        Me.TabPage1.Controls.Add(Me.EST_PAYMENT_DEADLINE)
        Me.TabPage1.Controls.Add(Me.Label35)
        Me.TabPage1.Controls.Add(Me.EST_INSURE_PRE_PAY)
        Me.TabPage1.Controls.Add(Me.EST_COMPUTER)
        Me.TabPage1.Controls.Add(Me.Label32)
        Me.TabPage1.Controls.Add(Me.EST_PRICE_PERCENT)
        Me.TabPage1.Controls.Add(Me.EST_PAYMENT_TYPE)
        Me.TabPage1.Controls.Add(Me.Label29)
        Me.TabPage1.Controls.Add(Me.TB영업직급)
        Me.TabPage1.Controls.Add(Me.EST_PAYMENT)
        Me.TabPage1.Controls.Add(Me.TextBox1)
        Me.TabPage1.Controls.Add(Me.EST_DELIVERY_TYPE)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.EST_TRIAL_RUN)
        Me.TabPage1.Controls.Add(Me.EST_PRICE_TYPE)
        Me.TabPage1.Controls.Add(Me.CBRevision)
        Me.TabPage1.Controls.Add(Me.Label31)
        Me.TabPage1.Controls.Add(Me.EST_REV_NO)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.CUST_NAME)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.EST_IMPOTANT)
        Me.TabPage1.Controls.Add(Me.EST_PROJECT_NAME)
        Me.TabPage1.Controls.Add(Me.TBHP)
        Me.TabPage1.Controls.Add(Me.TB견적일_C)
        Me.TabPage1.Controls.Add(Me.TBFAX)
        Me.TabPage1.Controls.Add(Me.TBTEL)
        Me.TabPage1.Controls.Add(Me.EST_USER)
        Me.TabPage1.Controls.Add(Me.TB고객부서)
        Me.TabPage1.Controls.Add(Me.CUST_USER_NAME)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.EST_AMT)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.EST_VAT)
        Me.TabPage1.Controls.Add(Me.EST_AMT_NEGO)
        Me.TabPage1.Controls.Add(Me.EST_CONFIRM)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.EST_PRODUCT)
        Me.TabPage1.Controls.Add(Me.EST_QTY)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.EST_FILE_NAME)
        Me.TabPage1.Controls.Add(Me.EST_DATE_UPDATE)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.TB직급)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.TB메일)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1295, 317)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "견적기본사항"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(449, 56)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(201, 12)
        Me.Label15.TabIndex = 168
        Me.Label15.Text = "ERP에서 거래처 생성후 실행하세요."
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BT_CUST_SEARCH
        '
        Me.BT_CUST_SEARCH.ForeColor = System.Drawing.Color.Blue
        Me.BT_CUST_SEARCH.Location = New System.Drawing.Point(346, 51)
        Me.BT_CUST_SEARCH.Name = "BT_CUST_SEARCH"
        Me.BT_CUST_SEARCH.Size = New System.Drawing.Size(97, 21)
        Me.BT_CUST_SEARCH.TabIndex = 167
        Me.BT_CUST_SEARCH.TabStop = False
        Me.BT_CUST_SEARCH.Text = "거래처재검색"
        Me.BT_CUST_SEARCH.UseVisualStyleBackColor = True
        '
        'EST_DELIVERY_PLACE
        '
        Me.EST_DELIVERY_PLACE.Location = New System.Drawing.Point(1053, 69)
        Me.EST_DELIVERY_PLACE.Name = "EST_DELIVERY_PLACE"
        Me.EST_DELIVERY_PLACE.Size = New System.Drawing.Size(162, 21)
        Me.EST_DELIVERY_PLACE.TabIndex = 166
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(995, 74)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(53, 12)
        Me.Label43.TabIndex = 165
        Me.Label43.Text = "납품장소"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EST_DELIVERY
        '
        Me.EST_DELIVERY.Location = New System.Drawing.Point(1053, 42)
        Me.EST_DELIVERY.Name = "EST_DELIVERY"
        Me.EST_DELIVERY.Size = New System.Drawing.Size(162, 21)
        Me.EST_DELIVERY.TabIndex = 164
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(995, 47)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(29, 12)
        Me.Label42.TabIndex = 163
        Me.Label42.Text = "납기"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.Color.Red
        Me.Label38.Location = New System.Drawing.Point(346, 275)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(569, 12)
        Me.Label38.TabIndex = 162
        Me.Label38.Text = "벨트검색후 => 모터직결로 변경시   검색결과,검증 ==>  ""벨트검색"" 추가 => 적용시 1, 아니면 빈칸 또" & _
            "는 0"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CUST_PRODUCT
        '
        Me.CUST_PRODUCT.Location = New System.Drawing.Point(267, 101)
        Me.CUST_PRODUCT.Name = "CUST_PRODUCT"
        Me.CUST_PRODUCT.Size = New System.Drawing.Size(100, 21)
        Me.CUST_PRODUCT.TabIndex = 160
        Me.CUST_PRODUCT.Text = "대표제품"
        '
        'EST_NO
        '
        Me.EST_NO.Enabled = False
        Me.EST_NO.Location = New System.Drawing.Point(81, 27)
        Me.EST_NO.Name = "EST_NO"
        Me.EST_NO.Size = New System.Drawing.Size(88, 21)
        Me.EST_NO.TabIndex = 23
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(994, 24)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(53, 12)
        Me.Label28.TabIndex = 132
        Me.Label28.Text = "납품방법"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(995, 223)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(77, 12)
        Me.Label33.TabIndex = 148
        Me.Label33.Text = "선급이행증권"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EST_TRIAL_RUN_AMT
        '
        Me.EST_TRIAL_RUN_AMT.FormattingEnabled = True
        Me.EST_TRIAL_RUN_AMT.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.EST_TRIAL_RUN_AMT.Items.AddRange(New Object() {"시운전유보금 없음", "시운전유보금 10%", "시운전유보금 30%"})
        Me.EST_TRIAL_RUN_AMT.Location = New System.Drawing.Point(1062, 124)
        Me.EST_TRIAL_RUN_AMT.Name = "EST_TRIAL_RUN_AMT"
        Me.EST_TRIAL_RUN_AMT.Size = New System.Drawing.Size(154, 20)
        Me.EST_TRIAL_RUN_AMT.TabIndex = 138
        Me.ToolTip1.SetToolTip(Me.EST_TRIAL_RUN_AMT, "시운전유보금 없음" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "시운전유보금 10%" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "시운전유보금 30" & _
                "%")
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(995, 244)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(77, 12)
        Me.Label34.TabIndex = 149
        Me.Label34.Text = "하자이행증권"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CUST_GROUP
        '
        Me.CUST_GROUP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CUST_GROUP.FormattingEnabled = True
        Me.CUST_GROUP.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CUST_GROUP.Items.AddRange(New Object() {"산업", "공조", "건설", "급배기", "기타"})
        Me.CUST_GROUP.Location = New System.Drawing.Point(267, 77)
        Me.CUST_GROUP.Name = "CUST_GROUP"
        Me.CUST_GROUP.Size = New System.Drawing.Size(73, 20)
        Me.CUST_GROUP.TabIndex = 157
        '
        'EST_INSURE_AFTER_PAY
        '
        Me.EST_INSURE_AFTER_PAY.FormattingEnabled = True
        Me.EST_INSURE_AFTER_PAY.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.EST_INSURE_AFTER_PAY.Items.AddRange(New Object() {"없음", "5%", "10%", "15%"})
        Me.EST_INSURE_AFTER_PAY.Location = New System.Drawing.Point(1088, 239)
        Me.EST_INSURE_AFTER_PAY.Name = "EST_INSURE_AFTER_PAY"
        Me.EST_INSURE_AFTER_PAY.Size = New System.Drawing.Size(128, 20)
        Me.EST_INSURE_AFTER_PAY.TabIndex = 147
        Me.ToolTip1.SetToolTip(Me.EST_INSURE_AFTER_PAY, "하자이행증권 발행율을 확인하세요.")
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(6, 31)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 16)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "견적서번호"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EST_INSURE_AFTER_PAY_PERCENT
        '
        Me.EST_INSURE_AFTER_PAY_PERCENT.FormattingEnabled = True
        Me.EST_INSURE_AFTER_PAY_PERCENT.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.EST_INSURE_AFTER_PAY_PERCENT.Items.AddRange(New Object() {"없음", "납품후 (   ) 개월", "시운전후 (   ) 개월"})
        Me.EST_INSURE_AFTER_PAY_PERCENT.Location = New System.Drawing.Point(1089, 265)
        Me.EST_INSURE_AFTER_PAY_PERCENT.Name = "EST_INSURE_AFTER_PAY_PERCENT"
        Me.EST_INSURE_AFTER_PAY_PERCENT.Size = New System.Drawing.Size(128, 20)
        Me.EST_INSURE_AFTER_PAY_PERCENT.TabIndex = 150
        Me.ToolTip1.SetToolTip(Me.EST_INSURE_AFTER_PAY_PERCENT, "하자이행 기간을 입력하세요.")
        '
        'EST_CONT_EXPECT
        '
        Me.EST_CONT_EXPECT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EST_CONT_EXPECT.FormattingEnabled = True
        Me.EST_CONT_EXPECT.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.EST_CONT_EXPECT.Items.AddRange(New Object() {"개월내예상", "수주가능", "수주미정", "수주확정"})
        Me.EST_CONT_EXPECT.Location = New System.Drawing.Point(404, 29)
        Me.EST_CONT_EXPECT.Name = "EST_CONT_EXPECT"
        Me.EST_CONT_EXPECT.Size = New System.Drawing.Size(110, 20)
        Me.EST_CONT_EXPECT.TabIndex = 156
        Me.EST_CONT_EXPECT.Text = "수주미정"
        '
        'EST_INSURE_CONT
        '
        Me.EST_INSURE_CONT.FormattingEnabled = True
        Me.EST_INSURE_CONT.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.EST_INSURE_CONT.Items.AddRange(New Object() {"없음", "5%", "10%", "15%"})
        Me.EST_INSURE_CONT.Location = New System.Drawing.Point(1088, 195)
        Me.EST_INSURE_CONT.Name = "EST_INSURE_CONT"
        Me.EST_INSURE_CONT.Size = New System.Drawing.Size(128, 20)
        Me.EST_INSURE_CONT.TabIndex = 146
        Me.ToolTip1.SetToolTip(Me.EST_INSURE_CONT, "계약이행증권 발행율을 확인하세요.")
        '
        'EST_PAYMENT_DEADLINE
        '
        Me.EST_PAYMENT_DEADLINE.Location = New System.Drawing.Point(997, 171)
        Me.EST_PAYMENT_DEADLINE.Name = "EST_PAYMENT_DEADLINE"
        Me.EST_PAYMENT_DEADLINE.Size = New System.Drawing.Size(219, 21)
        Me.EST_PAYMENT_DEADLINE.TabIndex = 151
        Me.ToolTip1.SetToolTip(Me.EST_PAYMENT_DEADLINE, "계산서 마감후 결재조건")
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(249, 248)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(51, 12)
        Me.Label35.TabIndex = 155
        Me.Label35.Text = "X (비율)"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EST_INSURE_PRE_PAY
        '
        Me.EST_INSURE_PRE_PAY.FormattingEnabled = True
        Me.EST_INSURE_PRE_PAY.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.EST_INSURE_PRE_PAY.Items.AddRange(New Object() {"없음", "5%", "10%", "15%"})
        Me.EST_INSURE_PRE_PAY.Location = New System.Drawing.Point(1088, 217)
        Me.EST_INSURE_PRE_PAY.Name = "EST_INSURE_PRE_PAY"
        Me.EST_INSURE_PRE_PAY.Size = New System.Drawing.Size(128, 20)
        Me.EST_INSURE_PRE_PAY.TabIndex = 145
        Me.ToolTip1.SetToolTip(Me.EST_INSURE_PRE_PAY, "선급이행증권 발행율을 확인하세요.")
        '
        'EST_COMPUTER
        '
        Me.EST_COMPUTER.AutoSize = True
        Me.EST_COMPUTER.ForeColor = System.Drawing.Color.Blue
        Me.EST_COMPUTER.Location = New System.Drawing.Point(10, 5)
        Me.EST_COMPUTER.Name = "EST_COMPUTER"
        Me.EST_COMPUTER.Size = New System.Drawing.Size(13, 12)
        Me.EST_COMPUTER.TabIndex = 51
        Me.EST_COMPUTER.Text = ".."
        Me.EST_COMPUTER.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(995, 198)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(77, 12)
        Me.Label32.TabIndex = 144
        Me.Label32.Text = "계약이행증권"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EST_PRICE_PERCENT
        '
        Me.EST_PRICE_PERCENT.Location = New System.Drawing.Point(306, 244)
        Me.EST_PRICE_PERCENT.Name = "EST_PRICE_PERCENT"
        Me.EST_PRICE_PERCENT.Size = New System.Drawing.Size(34, 21)
        Me.EST_PRICE_PERCENT.TabIndex = 154
        Me.ToolTip1.SetToolTip(Me.EST_PRICE_PERCENT, "금액가져오기시 자동으로 작성됩니다.")
        '
        'EST_PAYMENT_TYPE
        '
        Me.EST_PAYMENT_TYPE.FormattingEnabled = True
        Me.EST_PAYMENT_TYPE.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.EST_PAYMENT_TYPE.Items.AddRange(New Object() {"현금", "어음", "기타"})
        Me.EST_PAYMENT_TYPE.Location = New System.Drawing.Point(1099, 147)
        Me.EST_PAYMENT_TYPE.Name = "EST_PAYMENT_TYPE"
        Me.EST_PAYMENT_TYPE.Size = New System.Drawing.Size(117, 20)
        Me.EST_PAYMENT_TYPE.TabIndex = 136
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(995, 125)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(73, 16)
        Me.Label29.TabIndex = 135
        Me.Label29.Text = "결재조건"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB영업직급
        '
        Me.TB영업직급.AutoSize = True
        Me.TB영업직급.BackColor = System.Drawing.Color.Transparent
        Me.TB영업직급.ForeColor = System.Drawing.Color.Blue
        Me.TB영업직급.Location = New System.Drawing.Point(268, 130)
        Me.TB영업직급.Name = "TB영업직급"
        Me.TB영업직급.Size = New System.Drawing.Size(29, 12)
        Me.TB영업직급.TabIndex = 106
        Me.TB영업직급.Text = "직급"
        '
        'EST_PAYMENT
        '
        Me.EST_PAYMENT.FormattingEnabled = True
        Me.EST_PAYMENT.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.EST_PAYMENT.Items.AddRange(New Object() {"납품시", "귀사정기"})
        Me.EST_PAYMENT.Location = New System.Drawing.Point(997, 147)
        Me.EST_PAYMENT.Name = "EST_PAYMENT"
        Me.EST_PAYMENT.Size = New System.Drawing.Size(96, 20)
        Me.EST_PAYMENT.TabIndex = 134
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(282, 269)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(58, 21)
        Me.TextBox1.TabIndex = 143
        Me.TextBox1.Visible = False
        '
        'EST_DELIVERY_TYPE
        '
        Me.EST_DELIVERY_TYPE.FormattingEnabled = True
        Me.EST_DELIVERY_TYPE.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.EST_DELIVERY_TYPE.Items.AddRange(New Object() {"상차(현불)", "상차(착불)", "지정장소", "설치", "택배(현불)", "택배(착불)"})
        Me.EST_DELIVERY_TYPE.Location = New System.Drawing.Point(997, 98)
        Me.EST_DELIVERY_TYPE.Name = "EST_DELIVERY_TYPE"
        Me.EST_DELIVERY_TYPE.Size = New System.Drawing.Size(219, 20)
        Me.EST_DELIVERY_TYPE.TabIndex = 128
        Me.ToolTip1.SetToolTip(Me.EST_DELIVERY_TYPE, "상차도" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "하차도" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "지정장소하차도" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "설치도")
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(164, 33)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(44, 16)
        Me.Label22.TabIndex = 54
        Me.Label22.Text = "REV"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EST_TRIAL_RUN
        '
        Me.EST_TRIAL_RUN.AutoSize = True
        Me.EST_TRIAL_RUN.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EST_TRIAL_RUN.Location = New System.Drawing.Point(1053, 20)
        Me.EST_TRIAL_RUN.Name = "EST_TRIAL_RUN"
        Me.EST_TRIAL_RUN.Size = New System.Drawing.Size(88, 16)
        Me.EST_TRIAL_RUN.TabIndex = 133
        Me.EST_TRIAL_RUN.Text = "시운전 포함"
        Me.EST_TRIAL_RUN.UseVisualStyleBackColor = False
        '
        'EST_PRICE_TYPE
        '
        Me.EST_PRICE_TYPE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EST_PRICE_TYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EST_PRICE_TYPE.FormattingEnabled = True
        Me.EST_PRICE_TYPE.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.EST_PRICE_TYPE.Items.AddRange(New Object() {"공조표준단가", "건설표준단가", "플랜트표준단가"})
        Me.EST_PRICE_TYPE.Location = New System.Drawing.Point(81, 244)
        Me.EST_PRICE_TYPE.Name = "EST_PRICE_TYPE"
        Me.EST_PRICE_TYPE.Size = New System.Drawing.Size(162, 20)
        Me.EST_PRICE_TYPE.TabIndex = 142
        '
        'CBRevision
        '
        Me.CBRevision.AutoSize = True
        Me.CBRevision.Location = New System.Drawing.Point(249, 33)
        Me.CBRevision.Name = "CBRevision"
        Me.CBRevision.Size = New System.Drawing.Size(72, 16)
        Me.CBRevision.TabIndex = 27
        Me.CBRevision.Text = "Revision"
        Me.CBRevision.UseVisualStyleBackColor = True
        Me.CBRevision.Visible = False
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(2, 246)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(73, 16)
        Me.Label31.TabIndex = 141
        Me.Label31.Text = "견적적용"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EST_REV_NO
        '
        Me.EST_REV_NO.Enabled = False
        Me.EST_REV_NO.Location = New System.Drawing.Point(211, 28)
        Me.EST_REV_NO.Name = "EST_REV_NO"
        Me.EST_REV_NO.Size = New System.Drawing.Size(32, 21)
        Me.EST_REV_NO.TabIndex = 2
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(215, 271)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(73, 16)
        Me.Label30.TabIndex = 139
        Me.Label30.Text = "네고율(%)"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label30.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(373, 154)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(21, 12)
        Me.Label20.TabIndex = 48
        Me.Label20.Text = "HP"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(6, 56)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 16)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "거래처"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CUST_NAME
        '
        Me.CUST_NAME.FormattingEnabled = True
        Me.CUST_NAME.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CUST_NAME.Location = New System.Drawing.Point(81, 51)
        Me.CUST_NAME.Name = "CUST_NAME"
        Me.CUST_NAME.Size = New System.Drawing.Size(259, 20)
        Me.CUST_NAME.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(21, 80)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 16)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "현장명"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(5, 128)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 16)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "영업담당자"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(3, 150)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 16)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "고객담당자"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EST_IMPOTANT
        '
        Me.EST_IMPOTANT.AutoSize = True
        Me.EST_IMPOTANT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EST_IMPOTANT.Location = New System.Drawing.Point(327, 30)
        Me.EST_IMPOTANT.Name = "EST_IMPOTANT"
        Me.EST_IMPOTANT.Size = New System.Drawing.Size(72, 16)
        Me.EST_IMPOTANT.TabIndex = 113
        Me.EST_IMPOTANT.Text = "중요견적"
        Me.EST_IMPOTANT.UseVisualStyleBackColor = False
        '
        'EST_PROJECT_NAME
        '
        Me.EST_PROJECT_NAME.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.EST_PROJECT_NAME.Location = New System.Drawing.Point(81, 75)
        Me.EST_PROJECT_NAME.Multiline = True
        Me.EST_PROJECT_NAME.Name = "EST_PROJECT_NAME"
        Me.EST_PROJECT_NAME.Size = New System.Drawing.Size(180, 40)
        Me.EST_PROJECT_NAME.TabIndex = 3
        '
        'TBHP
        '
        Me.TBHP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TBHP.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TBHP.ForeColor = System.Drawing.Color.Blue
        Me.TBHP.Location = New System.Drawing.Point(404, 150)
        Me.TBHP.Name = "TBHP"
        Me.TBHP.Size = New System.Drawing.Size(347, 17)
        Me.TBHP.TabIndex = 111
        Me.TBHP.Text = "HP"
        Me.TBHP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB견적일_C
        '
        Me.TB견적일_C.Location = New System.Drawing.Point(763, 39)
        Me.TB견적일_C.Name = "TB견적일_C"
        Me.TB견적일_C.TabIndex = 1
        '
        'TBFAX
        '
        Me.TBFAX.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TBFAX.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TBFAX.ForeColor = System.Drawing.Color.Blue
        Me.TBFAX.Location = New System.Drawing.Point(404, 126)
        Me.TBFAX.Name = "TBFAX"
        Me.TBFAX.Size = New System.Drawing.Size(347, 17)
        Me.TBFAX.TabIndex = 110
        Me.TBFAX.Text = "FAX"
        Me.TBFAX.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TBTEL
        '
        Me.TBTEL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TBTEL.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TBTEL.ForeColor = System.Drawing.Color.Blue
        Me.TBTEL.Location = New System.Drawing.Point(404, 101)
        Me.TBTEL.Name = "TBTEL"
        Me.TBTEL.Size = New System.Drawing.Size(347, 17)
        Me.TBTEL.TabIndex = 109
        Me.TBTEL.Text = "TEL"
        Me.TBTEL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EST_USER
        '
        Me.EST_USER.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EST_USER.FormattingEnabled = True
        Me.EST_USER.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EST_USER.Location = New System.Drawing.Point(81, 124)
        Me.EST_USER.Name = "EST_USER"
        Me.EST_USER.Size = New System.Drawing.Size(180, 20)
        Me.EST_USER.TabIndex = 4
        '
        'TB고객부서
        '
        Me.TB고객부서.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB고객부서.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB고객부서.ForeColor = System.Drawing.Color.Blue
        Me.TB고객부서.Location = New System.Drawing.Point(404, 78)
        Me.TB고객부서.Name = "TB고객부서"
        Me.TB고객부서.Size = New System.Drawing.Size(347, 17)
        Me.TB고객부서.TabIndex = 108
        Me.TB고객부서.Text = "고객부서"
        Me.TB고객부서.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CUST_USER_NAME
        '
        Me.CUST_USER_NAME.FormattingEnabled = True
        Me.CUST_USER_NAME.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CUST_USER_NAME.Location = New System.Drawing.Point(81, 146)
        Me.CUST_USER_NAME.Name = "CUST_USER_NAME"
        Me.CUST_USER_NAME.Size = New System.Drawing.Size(180, 20)
        Me.CUST_USER_NAME.TabIndex = 5
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(373, 83)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(29, 12)
        Me.Label26.TabIndex = 104
        Me.Label26.Text = "부서"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EST_AMT
        '
        Me.EST_AMT.Location = New System.Drawing.Point(184, 195)
        Me.EST_AMT.Name = "EST_AMT"
        Me.EST_AMT.Size = New System.Drawing.Size(155, 21)
        Me.EST_AMT.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.EST_AMT, "금액가져오기시 자동으로 작성됩니다.")
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(-8, 269)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(82, 16)
        Me.Label14.TabIndex = 30
        Me.Label14.Text = "네고금액"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label14.Visible = False
        '
        'EST_VAT
        '
        Me.EST_VAT.AutoSize = True
        Me.EST_VAT.Location = New System.Drawing.Point(256, 222)
        Me.EST_VAT.Name = "EST_VAT"
        Me.EST_VAT.Size = New System.Drawing.Size(84, 16)
        Me.EST_VAT.TabIndex = 16
        Me.EST_VAT.Text = "부가세포함"
        Me.EST_VAT.UseVisualStyleBackColor = True
        '
        'EST_AMT_NEGO
        '
        Me.EST_AMT_NEGO.Location = New System.Drawing.Point(81, 266)
        Me.EST_AMT_NEGO.Name = "EST_AMT_NEGO"
        Me.EST_AMT_NEGO.Size = New System.Drawing.Size(128, 21)
        Me.EST_AMT_NEGO.TabIndex = 14
        Me.EST_AMT_NEGO.Visible = False
        '
        'EST_CONFIRM
        '
        Me.EST_CONFIRM.AutoSize = True
        Me.EST_CONFIRM.Location = New System.Drawing.Point(520, 32)
        Me.EST_CONFIRM.Name = "EST_CONFIRM"
        Me.EST_CONFIRM.Size = New System.Drawing.Size(72, 16)
        Me.EST_CONFIRM.TabIndex = 15
        Me.EST_CONFIRM.Text = "수주여부"
        Me.EST_CONFIRM.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(373, 177)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(29, 12)
        Me.Label24.TabIndex = 58
        Me.Label24.Text = "메일"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(-7, 175)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(82, 16)
        Me.Label17.TabIndex = 37
        Me.Label17.Text = "품명및규격"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EST_PRODUCT
        '
        Me.EST_PRODUCT.Location = New System.Drawing.Point(81, 170)
        Me.EST_PRODUCT.Name = "EST_PRODUCT"
        Me.EST_PRODUCT.Size = New System.Drawing.Size(258, 21)
        Me.EST_PRODUCT.TabIndex = 11
        '
        'EST_QTY
        '
        Me.EST_QTY.Location = New System.Drawing.Point(81, 195)
        Me.EST_QTY.Name = "EST_QTY"
        Me.EST_QTY.Size = New System.Drawing.Size(33, 21)
        Me.EST_QTY.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.EST_QTY, "금액가져오기시 자동으로 작성됩니다.")
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(-7, 200)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(82, 16)
        Me.Label23.TabIndex = 55
        Me.Label23.Text = "수량"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EST_FILE_NAME
        '
        Me.EST_FILE_NAME.AutoSize = True
        Me.EST_FILE_NAME.ForeColor = System.Drawing.Color.Blue
        Me.EST_FILE_NAME.Location = New System.Drawing.Point(167, 5)
        Me.EST_FILE_NAME.Name = "EST_FILE_NAME"
        Me.EST_FILE_NAME.Size = New System.Drawing.Size(13, 12)
        Me.EST_FILE_NAME.TabIndex = 53
        Me.EST_FILE_NAME.Text = ".."
        Me.EST_FILE_NAME.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EST_DATE_UPDATE
        '
        Me.EST_DATE_UPDATE.AutoSize = True
        Me.EST_DATE_UPDATE.Location = New System.Drawing.Point(822, 24)
        Me.EST_DATE_UPDATE.Name = "EST_DATE_UPDATE"
        Me.EST_DATE_UPDATE.Size = New System.Drawing.Size(13, 12)
        Me.EST_DATE_UPDATE.TabIndex = 52
        Me.EST_DATE_UPDATE.Text = ".."
        Me.EST_DATE_UPDATE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(373, 104)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(28, 12)
        Me.Label12.TabIndex = 46
        Me.Label12.Text = "TEL"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(373, 129)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(28, 12)
        Me.Label21.TabIndex = 50
        Me.Label21.Text = "FAX"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB직급
        '
        Me.TB직급.AutoSize = True
        Me.TB직급.BackColor = System.Drawing.Color.Transparent
        Me.TB직급.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB직급.ForeColor = System.Drawing.Color.Blue
        Me.TB직급.Location = New System.Drawing.Point(267, 148)
        Me.TB직급.Name = "TB직급"
        Me.TB직급.Size = New System.Drawing.Size(33, 13)
        Me.TB직급.TabIndex = 107
        Me.TB직급.Text = "직급"
        Me.TB직급.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(125, 202)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 12)
        Me.Label13.TabIndex = 28
        Me.Label13.Text = "견적금액"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB메일
        '
        Me.TB메일.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB메일.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB메일.ForeColor = System.Drawing.Color.Blue
        Me.TB메일.Location = New System.Drawing.Point(408, 175)
        Me.TB메일.Name = "TB메일"
        Me.TB메일.Size = New System.Drawing.Size(347, 31)
        Me.TB메일.TabIndex = 112
        Me.TB메일.Text = "메일"
        Me.TB메일.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.TB메일, "더블클릭하시면 메일주소가 복사됩니다.")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(761, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 12)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "견적서일"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.UploadPannel)
        Me.TabPage2.Controls.Add(Me.EST_MOTOR_PROTECTION_3)
        Me.TabPage2.Controls.Add(Me.Label45)
        Me.TabPage2.Controls.Add(Me.EST_MOTOR_MAKER_3)
        Me.TabPage2.Controls.Add(Me.Label44)
        Me.TabPage2.Controls.Add(Me.Label40)
        Me.TabPage2.Controls.Add(Me.SPECIAL_MOTOR_PRICE_UP)
        Me.TabPage2.Controls.Add(Me.SPECIAL_MOTOR)
        Me.TabPage2.Controls.Add(Me.EST_MOTOR_PROTECTION_1)
        Me.TabPage2.Controls.Add(Me.EST_VOLT_3)
        Me.TabPage2.Controls.Add(Me.Label41)
        Me.TabPage2.Controls.Add(Me.Label37)
        Me.TabPage2.Controls.Add(Me.EST_MOTOR_MAKER_1)
        Me.TabPage2.Controls.Add(Me.EST_VOLT_1)
        Me.TabPage2.Controls.Add(Me.Label39)
        Me.TabPage2.Controls.Add(Me.Label27)
        Me.TabPage2.Controls.Add(Me.EST_MOTOR_PURCHAGE)
        Me.TabPage2.Controls.Add(Me.EST_MOTOR_HZ)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1295, 317)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "                                                    "
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'UploadPannel
        '
        Me.UploadPannel.Location = New System.Drawing.Point(371, 3)
        Me.UploadPannel.Name = "UploadPannel"
        Me.UploadPannel.Size = New System.Drawing.Size(630, 307)
        Me.UploadPannel.TabIndex = 255
        '
        'EST_MOTOR_PROTECTION_3
        '
        Me.EST_MOTOR_PROTECTION_3.BackColor = System.Drawing.SystemColors.Window
        Me.EST_MOTOR_PROTECTION_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.EST_MOTOR_PROTECTION_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EST_MOTOR_PROTECTION_3.Items.AddRange(New Object() {"IP44", "IP54", "IP55", "IP56"})
        Me.EST_MOTOR_PROTECTION_3.Location = New System.Drawing.Point(256, 74)
        Me.EST_MOTOR_PROTECTION_3.Name = "EST_MOTOR_PROTECTION_3"
        Me.EST_MOTOR_PROTECTION_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EST_MOTOR_PROTECTION_3.Size = New System.Drawing.Size(81, 20)
        Me.EST_MOTOR_PROTECTION_3.TabIndex = 184
        Me.EST_MOTOR_PROTECTION_3.Text = "IP54"
        Me.ToolTip1.SetToolTip(Me.EST_MOTOR_PROTECTION_3, "IP44, IP54, IP55")
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(224, 78)
        Me.Label45.Name = "Label45"
        Me.Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label45.Size = New System.Drawing.Size(26, 12)
        Me.Label45.TabIndex = 183
        Me.Label45.Text = "Volt"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EST_MOTOR_MAKER_3
        '
        Me.EST_MOTOR_MAKER_3.BackColor = System.Drawing.SystemColors.Window
        Me.EST_MOTOR_MAKER_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.EST_MOTOR_MAKER_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EST_MOTOR_MAKER_3.Items.AddRange(New Object() {"HYOSUNG", "HYUNDAI", "SIEMENS"})
        Me.EST_MOTOR_MAKER_3.Location = New System.Drawing.Point(73, 75)
        Me.EST_MOTOR_MAKER_3.Name = "EST_MOTOR_MAKER_3"
        Me.EST_MOTOR_MAKER_3.Size = New System.Drawing.Size(96, 20)
        Me.EST_MOTOR_MAKER_3.TabIndex = 182
        Me.EST_MOTOR_MAKER_3.Text = "HYOSUNG"
        Me.ToolTip1.SetToolTip(Me.EST_MOTOR_MAKER_3, "현대,하이젠,효성,지멘스중 선택하거나 입력하세요")
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(6, 78)
        Me.Label44.Name = "Label44"
        Me.Label44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label44.Size = New System.Drawing.Size(47, 12)
        Me.Label44.TabIndex = 181
        Me.Label44.Text = "3상모터"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(287, 149)
        Me.Label40.Name = "Label40"
        Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label40.Size = New System.Drawing.Size(63, 12)
        Me.Label40.TabIndex = 180
        Me.Label40.Text = "% 단가 UP"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SPECIAL_MOTOR_PRICE_UP
        '
        Me.SPECIAL_MOTOR_PRICE_UP.AcceptsReturn = True
        Me.SPECIAL_MOTOR_PRICE_UP.BackColor = System.Drawing.SystemColors.Window
        Me.SPECIAL_MOTOR_PRICE_UP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SPECIAL_MOTOR_PRICE_UP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SPECIAL_MOTOR_PRICE_UP.Location = New System.Drawing.Point(245, 144)
        Me.SPECIAL_MOTOR_PRICE_UP.MaxLength = 0
        Me.SPECIAL_MOTOR_PRICE_UP.Name = "SPECIAL_MOTOR_PRICE_UP"
        Me.SPECIAL_MOTOR_PRICE_UP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SPECIAL_MOTOR_PRICE_UP.Size = New System.Drawing.Size(30, 21)
        Me.SPECIAL_MOTOR_PRICE_UP.TabIndex = 179
        Me.SPECIAL_MOTOR_PRICE_UP.Text = "10"
        Me.SPECIAL_MOTOR_PRICE_UP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SPECIAL_MOTOR
        '
        Me.SPECIAL_MOTOR.AutoSize = True
        Me.SPECIAL_MOTOR.Location = New System.Drawing.Point(73, 146)
        Me.SPECIAL_MOTOR.Name = "SPECIAL_MOTOR"
        Me.SPECIAL_MOTOR.Size = New System.Drawing.Size(166, 16)
        Me.SPECIAL_MOTOR.TabIndex = 178
        Me.SPECIAL_MOTOR.Text = "모터특수사양(한전계열등)"
        Me.SPECIAL_MOTOR.UseVisualStyleBackColor = True
        '
        'EST_MOTOR_PROTECTION_1
        '
        Me.EST_MOTOR_PROTECTION_1.BackColor = System.Drawing.SystemColors.Window
        Me.EST_MOTOR_PROTECTION_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.EST_MOTOR_PROTECTION_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EST_MOTOR_PROTECTION_1.Items.AddRange(New Object() {"IP22", "IP44", "IP54"})
        Me.EST_MOTOR_PROTECTION_1.Location = New System.Drawing.Point(256, 50)
        Me.EST_MOTOR_PROTECTION_1.Name = "EST_MOTOR_PROTECTION_1"
        Me.EST_MOTOR_PROTECTION_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EST_MOTOR_PROTECTION_1.Size = New System.Drawing.Size(81, 20)
        Me.EST_MOTOR_PROTECTION_1.TabIndex = 176
        Me.EST_MOTOR_PROTECTION_1.Text = "IP54"
        Me.ToolTip1.SetToolTip(Me.EST_MOTOR_PROTECTION_1, "IP44, IP54, IP55")
        '
        'EST_VOLT_3
        '
        Me.EST_VOLT_3.AcceptsReturn = True
        Me.EST_VOLT_3.BackColor = System.Drawing.SystemColors.Window
        Me.EST_VOLT_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EST_VOLT_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EST_VOLT_3.Location = New System.Drawing.Point(188, 74)
        Me.EST_VOLT_3.MaxLength = 0
        Me.EST_VOLT_3.Name = "EST_VOLT_3"
        Me.EST_VOLT_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EST_VOLT_3.Size = New System.Drawing.Size(30, 21)
        Me.EST_VOLT_3.TabIndex = 175
        Me.EST_VOLT_3.Text = "380"
        Me.EST_VOLT_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(8, 110)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(20, 12)
        Me.Label41.TabIndex = 173
        Me.Label41.Text = "Hz"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(224, 53)
        Me.Label37.Name = "Label37"
        Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label37.Size = New System.Drawing.Size(26, 12)
        Me.Label37.TabIndex = 172
        Me.Label37.Text = "Volt"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EST_MOTOR_MAKER_1
        '
        Me.EST_MOTOR_MAKER_1.BackColor = System.Drawing.SystemColors.Window
        Me.EST_MOTOR_MAKER_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.EST_MOTOR_MAKER_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EST_MOTOR_MAKER_1.Items.AddRange(New Object() {"HIGEN", "삼화엠테크", "정우전기"})
        Me.EST_MOTOR_MAKER_1.Location = New System.Drawing.Point(73, 47)
        Me.EST_MOTOR_MAKER_1.Name = "EST_MOTOR_MAKER_1"
        Me.EST_MOTOR_MAKER_1.Size = New System.Drawing.Size(96, 20)
        Me.EST_MOTOR_MAKER_1.TabIndex = 170
        Me.EST_MOTOR_MAKER_1.Text = "정우전기"
        Me.ToolTip1.SetToolTip(Me.EST_MOTOR_MAKER_1, "현대,하이젠,효성,지멘스중 선택하거나 입력하세요")
        '
        'EST_VOLT_1
        '
        Me.EST_VOLT_1.AcceptsReturn = True
        Me.EST_VOLT_1.BackColor = System.Drawing.SystemColors.Window
        Me.EST_VOLT_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EST_VOLT_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EST_VOLT_1.Location = New System.Drawing.Point(188, 47)
        Me.EST_VOLT_1.MaxLength = 0
        Me.EST_VOLT_1.Name = "EST_VOLT_1"
        Me.EST_VOLT_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EST_VOLT_1.Size = New System.Drawing.Size(30, 21)
        Me.EST_VOLT_1.TabIndex = 167
        Me.EST_VOLT_1.Text = "220"
        Me.EST_VOLT_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(6, 50)
        Me.Label39.Name = "Label39"
        Me.Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label39.Size = New System.Drawing.Size(53, 12)
        Me.Label39.TabIndex = 168
        Me.Label39.Text = "단상모터"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(8, 19)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(29, 12)
        Me.Label27.TabIndex = 131
        Me.Label27.Text = "모터"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EST_MOTOR_PURCHAGE
        '
        Me.EST_MOTOR_PURCHAGE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EST_MOTOR_PURCHAGE.FormattingEnabled = True
        Me.EST_MOTOR_PURCHAGE.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.EST_MOTOR_PURCHAGE.Items.AddRange(New Object() {"구매", "사급"})
        Me.EST_MOTOR_PURCHAGE.Location = New System.Drawing.Point(73, 15)
        Me.EST_MOTOR_PURCHAGE.Name = "EST_MOTOR_PURCHAGE"
        Me.EST_MOTOR_PURCHAGE.Size = New System.Drawing.Size(96, 20)
        Me.EST_MOTOR_PURCHAGE.TabIndex = 126
        Me.ToolTip1.SetToolTip(Me.EST_MOTOR_PURCHAGE, "모터구입방법")
        '
        'EST_MOTOR_HZ
        '
        Me.EST_MOTOR_HZ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EST_MOTOR_HZ.FormattingEnabled = True
        Me.EST_MOTOR_HZ.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.EST_MOTOR_HZ.Items.AddRange(New Object() {"60 Hz", "50 Hz", "커플링직결"})
        Me.EST_MOTOR_HZ.Location = New System.Drawing.Point(73, 106)
        Me.EST_MOTOR_HZ.Name = "EST_MOTOR_HZ"
        Me.EST_MOTOR_HZ.Size = New System.Drawing.Size(96, 20)
        Me.EST_MOTOR_HZ.TabIndex = 127
        Me.ToolTip1.SetToolTip(Me.EST_MOTOR_HZ, "Hz")
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.SplitContainer4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1295, 317)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "                             "
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.EST_REMARK)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.EST_REMARK_1)
        Me.SplitContainer4.Size = New System.Drawing.Size(1295, 317)
        Me.SplitContainer4.SplitterDistance = 601
        Me.SplitContainer4.TabIndex = 18
        '
        'EST_REMARK
        '
        Me.EST_REMARK.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EST_REMARK.Location = New System.Drawing.Point(0, 0)
        Me.EST_REMARK.Multiline = True
        Me.EST_REMARK.Name = "EST_REMARK"
        Me.EST_REMARK.Size = New System.Drawing.Size(601, 317)
        Me.EST_REMARK.TabIndex = 17
        '
        'EST_REMARK_1
        '
        Me.EST_REMARK_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EST_REMARK_1.Location = New System.Drawing.Point(0, 0)
        Me.EST_REMARK_1.Multiline = True
        Me.EST_REMARK_1.Name = "EST_REMARK_1"
        Me.EST_REMARK_1.Size = New System.Drawing.Size(690, 317)
        Me.EST_REMARK_1.TabIndex = 18
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frm_SA_ESTIMATE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1303, 627)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_SA_ESTIMATE"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "견적서관리"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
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
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.Panel2.PerformLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel1.PerformLayout()
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.Panel2.PerformLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
