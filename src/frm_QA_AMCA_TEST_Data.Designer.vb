Partial Class frm_QA_AMCA_TEST_Data
    Inherits System.Windows.Forms.Form

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.pbGraph_Total = New System.Windows.Forms.PictureBox()
        Me.AMCA_TEST_MASTER_T = New System.Windows.Forms.DataGridView()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TBPb_Kpa = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TBrho_kg = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.암카단위기준 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TBRPM_SOUND = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TBblade = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TBInletArea_dia_mm = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TBInletArea_dia_inch = New System.Windows.Forms.TextBox()
        Me.TBSHR = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TBrho = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TBPb = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TBRPM = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TBAMCA_NO = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TB검사업체 = New System.Windows.Forms.TextBox()
        Me.TBMODEL = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TBFAN모델 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TB시험규격_성능 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TB설치형식_소음 = New System.Windows.Forms.TextBox()
        Me.TB검사일 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TB시험형식_성능 = New System.Windows.Forms.TextBox()
        Me.TBTESTNO_성능 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TB시험규격_소음 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TBTESTNO_소음 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TB검사담당 = New System.Windows.Forms.TextBox()
        Me.BT_clear = New System.Windows.Forms.Button()
        Me.btDelete = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btADD = New System.Windows.Forms.Button()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TB풍량사용구간시작 = New System.Windows.Forms.TextBox()
        Me.TB풍량사용구간종료 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.BT_AUTO_CAL = New System.Windows.Forms.Button()
        Me.TB효율표시_PT = New System.Windows.Forms.TextBox()
        Me.TB풍량시작_PT = New System.Windows.Forms.TextBox()
        Me.TB효율표시포인트 = New System.Windows.Forms.TextBox()
        Me.TB풍량종료_PT = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TB풍량시작_CMS = New System.Windows.Forms.TextBox()
        Me.TB풍량종료_CMS = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.BT_CURVE확인 = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TB최고효율 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.LB전압효율 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.LB전압 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.LB정압효율 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.LB정압 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.LB축동력 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.LB풍량 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TB정압단위 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TB풍량단위 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TB축동력단위 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TB정압눈금갯수 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TB풍량눈금갯수 = New System.Windows.Forms.TextBox()
        Me.TB축동력눈금갯수 = New System.Windows.Forms.TextBox()
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer()
        Me.AMCA_TEST_PERFORMANCE_T = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AMCA_TEST_SOUND_T = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LBL_MAX_PT = New System.Windows.Forms.Label()
        Me.LBL_XY_POS = New System.Windows.Forms.Label()
        Me.pbGraph = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.pbGraph_Total, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AMCA_TEST_MASTER_T, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.SplitContainer6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.Panel2.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        CType(Me.AMCA_TEST_PERFORMANCE_T, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.AMCA_TEST_SOUND_T, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        CType(Me.pbGraph, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.pbGraph_Total)
        Me.SplitContainer1.Panel1.Controls.Add(Me.AMCA_TEST_MASTER_T)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1357, 833)
        Me.SplitContainer1.SplitterDistance = 146
        Me.SplitContainer1.TabIndex = 0
        '
        'pbGraph_Total
        '
        Me.pbGraph_Total.AccessibleName = "Picture"
        Me.pbGraph_Total.BackColor = System.Drawing.Color.Transparent
        Me.pbGraph_Total.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbGraph_Total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbGraph_Total.Location = New System.Drawing.Point(1234, 106)
        Me.pbGraph_Total.Name = "pbGraph_Total"
        Me.pbGraph_Total.Size = New System.Drawing.Size(50, 50)
        Me.pbGraph_Total.TabIndex = 83
        Me.pbGraph_Total.TabStop = False
        Me.pbGraph_Total.Visible = False
        '
        'AMCA_TEST_MASTER_T
        '
        Me.AMCA_TEST_MASTER_T.AllowUserToAddRows = False
        Me.AMCA_TEST_MASTER_T.AllowUserToDeleteRows = False
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.AMCA_TEST_MASTER_T.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle10
        Me.AMCA_TEST_MASTER_T.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.AMCA_TEST_MASTER_T.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AMCA_TEST_MASTER_T.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.AMCA_TEST_MASTER_T.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AMCA_TEST_MASTER_T.DefaultCellStyle = DataGridViewCellStyle12
        Me.AMCA_TEST_MASTER_T.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AMCA_TEST_MASTER_T.Location = New System.Drawing.Point(0, 0)
        Me.AMCA_TEST_MASTER_T.Name = "AMCA_TEST_MASTER_T"
        Me.AMCA_TEST_MASTER_T.ReadOnly = True
        Me.AMCA_TEST_MASTER_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AMCA_TEST_MASTER_T.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.AMCA_TEST_MASTER_T.RowHeadersVisible = False
        Me.AMCA_TEST_MASTER_T.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        Me.AMCA_TEST_MASTER_T.RowTemplate.Height = 23
        Me.AMCA_TEST_MASTER_T.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.AMCA_TEST_MASTER_T.Size = New System.Drawing.Size(1357, 146)
        Me.AMCA_TEST_MASTER_T.TabIndex = 82
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.GroupBox2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.GroupBox1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.BT_clear)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btDelete)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Button1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btADD)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer4)
        Me.SplitContainer2.Size = New System.Drawing.Size(1357, 683)
        Me.SplitContainer2.SplitterDistance = 294
        Me.SplitContainer2.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.Label47)
        Me.GroupBox2.Controls.Add(Me.Label46)
        Me.GroupBox2.Controls.Add(Me.TBPb_Kpa)
        Me.GroupBox2.Controls.Add(Me.Label45)
        Me.GroupBox2.Controls.Add(Me.TBrho_kg)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.암카단위기준)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.TBRPM_SOUND)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.TBblade)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.TBInletArea_dia_mm)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.TBInletArea_dia_inch)
        Me.GroupBox2.Controls.Add(Me.TBSHR)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.TBrho)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.TBPb)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.TBRPM)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 325)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(290, 290)
        Me.GroupBox2.TabIndex = 113
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "성능/소음 기초자료"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.SystemColors.Control
        Me.Label47.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Red
        Me.Label47.Location = New System.Drawing.Point(156, 194)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(44, 12)
        Me.Label47.TabIndex = 136
        Me.Label47.Text = "고정값"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.SystemColors.Control
        Me.Label46.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Red
        Me.Label46.Location = New System.Drawing.Point(195, 122)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(29, 12)
        Me.Label46.TabIndex = 135
        Me.Label46.Text = "kPa"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TBPb_Kpa
        '
        Me.TBPb_Kpa.Location = New System.Drawing.Point(104, 118)
        Me.TBPb_Kpa.Name = "TBPb_Kpa"
        Me.TBPb_Kpa.Size = New System.Drawing.Size(85, 21)
        Me.TBPb_Kpa.TabIndex = 7
        Me.TBPb_Kpa.Text = "99.221"
        Me.TBPb_Kpa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.SystemColors.Control
        Me.Label45.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Red
        Me.Label45.Location = New System.Drawing.Point(195, 74)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(46, 12)
        Me.Label45.TabIndex = 133
        Me.Label45.Text = "kg/m3"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TBrho_kg
        '
        Me.TBrho_kg.Location = New System.Drawing.Point(104, 70)
        Me.TBrho_kg.Name = "TBrho_kg"
        Me.TBrho_kg.Size = New System.Drawing.Size(85, 21)
        Me.TBrho_kg.TabIndex = 5
        Me.TBrho_kg.Text = "1.233"
        Me.TBrho_kg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TBrho_kg, "정확한수치를 계산하기위한 mm단위의 Dia를 입력하세요")
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Location = New System.Drawing.Point(15, 263)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(84, 18)
        Me.Label34.TabIndex = 131
        Me.Label34.Text = "암카단위기준"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '암카단위기준
        '
        Me.암카단위기준.Enabled = False
        Me.암카단위기준.FormattingEnabled = True
        Me.암카단위기준.Items.AddRange(New Object() {"미국", "국내"})
        Me.암카단위기준.Location = New System.Drawing.Point(105, 262)
        Me.암카단위기준.Name = "암카단위기준"
        Me.암카단위기준.Size = New System.Drawing.Size(143, 20)
        Me.암카단위기준.TabIndex = 15
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(151, 242)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(30, 12)
        Me.Label12.TabIndex = 129
        Me.Label12.Text = "rpm"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Location = New System.Drawing.Point(15, 239)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(84, 18)
        Me.Label30.TabIndex = 128
        Me.Label30.Text = "소음 RPM"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TBRPM_SOUND
        '
        Me.TBRPM_SOUND.Location = New System.Drawing.Point(105, 238)
        Me.TBRPM_SOUND.Name = "TBRPM_SOUND"
        Me.TBRPM_SOUND.Size = New System.Drawing.Size(45, 21)
        Me.TBRPM_SOUND.TabIndex = 12
        Me.TBRPM_SOUND.Text = "500"
        Me.TBRPM_SOUND.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label27.Location = New System.Drawing.Point(104, 17)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(97, 18)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "수치 입력"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.SystemColors.Control
        Me.Label26.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Red
        Me.Label26.Location = New System.Drawing.Point(151, 218)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(22, 12)
        Me.Label26.TabIndex = 7
        Me.Label26.Text = "Ea"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Location = New System.Drawing.Point(15, 215)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(84, 18)
        Me.Label25.TabIndex = 122
        Me.Label25.Text = "blades"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBblade
        '
        Me.TBblade.Location = New System.Drawing.Point(105, 214)
        Me.TBblade.Name = "TBblade"
        Me.TBblade.Size = New System.Drawing.Size(45, 21)
        Me.TBblade.TabIndex = 11
        Me.TBblade.Text = "10"
        Me.TBblade.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Red
        Me.Label24.Location = New System.Drawing.Point(151, 170)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(30, 12)
        Me.Label24.TabIndex = 120
        Me.Label24.Text = "rpm"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Red
        Me.Label20.Location = New System.Drawing.Point(195, 146)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(39, 12)
        Me.Label20.TabIndex = 119
        Me.Label20.Text = "in Hg"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(195, 98)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(49, 12)
        Me.Label19.TabIndex = 118
        Me.Label19.Text = "lbm/ft³"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(151, 50)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(29, 12)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "mm"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TBInletArea_dia_mm
        '
        Me.TBInletArea_dia_mm.Location = New System.Drawing.Point(104, 46)
        Me.TBInletArea_dia_mm.Name = "TBInletArea_dia_mm"
        Me.TBInletArea_dia_mm.Size = New System.Drawing.Size(46, 21)
        Me.TBInletArea_dia_mm.TabIndex = 3
        Me.TBInletArea_dia_mm.Text = "29.64"
        Me.TBInletArea_dia_mm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TBInletArea_dia_mm, "정확한수치를 계산하기위한 mm단위의 Dia를 입력하세요")
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Red
        Me.Label16.Location = New System.Drawing.Point(253, 50)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(33, 12)
        Me.Label16.TabIndex = 115
        Me.Label16.Text = "inch"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(15, 191)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(84, 18)
        Me.Label14.TabIndex = 114
        Me.Label14.Text = "S.H.R"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(15, 167)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(84, 18)
        Me.Label15.TabIndex = 113
        Me.Label15.Text = "RPM"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label13.Location = New System.Drawing.Point(14, 17)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(84, 18)
        Me.Label13.TabIndex = 112
        Me.Label13.Text = "항    목"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TBInletArea_dia_inch
        '
        Me.TBInletArea_dia_inch.Location = New System.Drawing.Point(197, 46)
        Me.TBInletArea_dia_inch.Name = "TBInletArea_dia_inch"
        Me.TBInletArea_dia_inch.Size = New System.Drawing.Size(50, 21)
        Me.TBInletArea_dia_inch.TabIndex = 4
        Me.TBInletArea_dia_inch.Text = "29.64"
        Me.TBInletArea_dia_inch.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TBSHR
        '
        Me.TBSHR.Location = New System.Drawing.Point(105, 190)
        Me.TBSHR.Name = "TBSHR"
        Me.TBSHR.Size = New System.Drawing.Size(45, 21)
        Me.TBSHR.TabIndex = 10
        Me.TBSHR.Text = "1.4"
        Me.TBSHR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(15, 71)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 18)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "rho"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBrho
        '
        Me.TBrho.Location = New System.Drawing.Point(105, 94)
        Me.TBrho.Name = "TBrho"
        Me.TBrho.Size = New System.Drawing.Size(84, 21)
        Me.TBrho.TabIndex = 6
        Me.TBrho.Text = "0.073"
        Me.TBrho.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(15, 119)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(84, 18)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Pb"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBPb
        '
        Me.TBPb.Location = New System.Drawing.Point(104, 142)
        Me.TBPb.Name = "TBPb"
        Me.TBPb.Size = New System.Drawing.Size(85, 21)
        Me.TBPb.TabIndex = 8
        Me.TBPb.Text = "29.3"
        Me.TBPb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Location = New System.Drawing.Point(15, 47)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(84, 18)
        Me.Label23.TabIndex = 97
        Me.Label23.Text = "Impeller Dia"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBRPM
        '
        Me.TBRPM.Location = New System.Drawing.Point(105, 166)
        Me.TBRPM.Name = "TBRPM"
        Me.TBRPM.Size = New System.Drawing.Size(45, 21)
        Me.TBRPM.TabIndex = 9
        Me.TBRPM.Text = "500"
        Me.TBRPM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.TBAMCA_NO)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TB검사업체)
        Me.GroupBox1.Controls.Add(Me.TBMODEL)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TBFAN모델)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TB시험규격_성능)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TB설치형식_소음)
        Me.GroupBox1.Controls.Add(Me.TB검사일)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TB시험형식_성능)
        Me.GroupBox1.Controls.Add(Me.TBTESTNO_성능)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.TB시험규격_소음)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.TBTESTNO_소음)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.TB검사담당)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 31)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(290, 295)
        Me.GroupBox1.TabIndex = 112
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "기초자료"
        '
        'TBAMCA_NO
        '
        Me.TBAMCA_NO.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TBAMCA_NO.Enabled = False
        Me.TBAMCA_NO.Location = New System.Drawing.Point(206, 16)
        Me.TBAMCA_NO.Name = "TBAMCA_NO"
        Me.TBAMCA_NO.Size = New System.Drawing.Size(75, 21)
        Me.TBAMCA_NO.TabIndex = 111
        Me.TBAMCA_NO.Text = "AMCA_NO"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(7, 17)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(105, 18)
        Me.Label11.TabIndex = 108
        Me.Label11.Text = "Model Number"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(7, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "검사원(업체)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB검사업체
        '
        Me.TB검사업체.Location = New System.Drawing.Point(116, 39)
        Me.TB검사업체.Name = "TB검사업체"
        Me.TB검사업체.Size = New System.Drawing.Size(165, 21)
        Me.TB검사업체.TabIndex = 1
        Me.TB검사업체.Text = "AMCA(USA)"
        '
        'TBMODEL
        '
        Me.TBMODEL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TBMODEL.Location = New System.Drawing.Point(117, 16)
        Me.TBMODEL.Name = "TBMODEL"
        Me.TBMODEL.Size = New System.Drawing.Size(87, 21)
        Me.TBMODEL.TabIndex = 0
        Me.TBMODEL.Text = "GSF-5SS"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(6, 86)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 18)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "FAN 모델(호수)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBFAN모델
        '
        Me.TBFAN모델.Location = New System.Drawing.Point(116, 85)
        Me.TBFAN모델.Name = "TBFAN모델"
        Me.TBFAN모델.Size = New System.Drawing.Size(165, 21)
        Me.TBFAN모델.TabIndex = 3
        Me.TBFAN모델.Text = "Air Foil DS #5"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(6, 109)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 18)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "시험규격(성능)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB시험규격_성능
        '
        Me.TB시험규격_성능.Location = New System.Drawing.Point(116, 108)
        Me.TB시험규격_성능.Name = "TB시험규격_성능"
        Me.TB시험규격_성능.Size = New System.Drawing.Size(165, 21)
        Me.TB시험규격_성능.TabIndex = 4
        Me.TB시험규격_성능.Text = "ANSI/AMCA Standard 210-99"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(7, 63)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(105, 18)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "검사일"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB설치형식_소음
        '
        Me.TB설치형식_소음.Location = New System.Drawing.Point(116, 200)
        Me.TB설치형식_소음.Multiline = True
        Me.TB설치형식_소음.Name = "TB설치형식_소음"
        Me.TB설치형식_소음.Size = New System.Drawing.Size(165, 38)
        Me.TB설치형식_소음.TabIndex = 8
        Me.TB설치형식_소음.Text = "Figure 2(Inlet Sound) B-Unduct Inlet, Ducted Outlet"
        '
        'TB검사일
        '
        Me.TB검사일.Location = New System.Drawing.Point(116, 62)
        Me.TB검사일.Name = "TB검사일"
        Me.TB검사일.Size = New System.Drawing.Size(165, 21)
        Me.TB검사일.TabIndex = 2
        Me.TB검사일.Text = "2008/08/29"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Location = New System.Drawing.Point(7, 201)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(105, 18)
        Me.Label22.TabIndex = 95
        Me.Label22.Text = "설치형식(소음)"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(8, 155)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(105, 18)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "TEST No.(성능)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB시험형식_성능
        '
        Me.TB시험형식_성능.Location = New System.Drawing.Point(116, 131)
        Me.TB시험형식_성능.Name = "TB시험형식_성능"
        Me.TB시험형식_성능.Size = New System.Drawing.Size(165, 21)
        Me.TB시험형식_성능.TabIndex = 5
        Me.TB시험형식_성능.Text = "figure 12 setup (Install Type B)"
        '
        'TBTESTNO_성능
        '
        Me.TBTESTNO_성능.Location = New System.Drawing.Point(116, 154)
        Me.TBTESTNO_성능.Name = "TBTESTNO_성능"
        Me.TBTESTNO_성능.Size = New System.Drawing.Size(165, 21)
        Me.TBTESTNO_성능.TabIndex = 6
        Me.TBTESTNO_성능.Text = "24962-A1"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Location = New System.Drawing.Point(6, 132)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(105, 18)
        Me.Label21.TabIndex = 93
        Me.Label21.Text = "설치형식(성능)"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(7, 178)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(105, 18)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "시험규격(소음)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB시험규격_소음
        '
        Me.TB시험규격_소음.Location = New System.Drawing.Point(116, 177)
        Me.TB시험규격_소음.Name = "TB시험규격_소음"
        Me.TB시험규격_소음.Size = New System.Drawing.Size(165, 21)
        Me.TB시험규격_소음.TabIndex = 7
        Me.TB시험규격_소음.Text = "AMCA Standard 300"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(7, 245)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(105, 18)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "TEST No.(소음)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBTESTNO_소음
        '
        Me.TBTESTNO_소음.Location = New System.Drawing.Point(116, 244)
        Me.TBTESTNO_소음.Name = "TBTESTNO_소음"
        Me.TBTESTNO_소음.Size = New System.Drawing.Size(165, 21)
        Me.TBTESTNO_소음.TabIndex = 9
        Me.TBTESTNO_소음.Text = "24962-S1"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(8, 268)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(105, 18)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "검사담당"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB검사담당
        '
        Me.TB검사담당.Location = New System.Drawing.Point(116, 267)
        Me.TB검사담당.Name = "TB검사담당"
        Me.TB검사담당.Size = New System.Drawing.Size(165, 21)
        Me.TB검사담당.TabIndex = 10
        Me.TB검사담당.Text = "John Doe (홍길동)"
        '
        'BT_clear
        '
        Me.BT_clear.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_clear.Location = New System.Drawing.Point(221, 7)
        Me.BT_clear.Name = "BT_clear"
        Me.BT_clear.Size = New System.Drawing.Size(72, 23)
        Me.BT_clear.TabIndex = 107
        Me.BT_clear.Text = "화면정리"
        Me.BT_clear.UseVisualStyleBackColor = False
        '
        'btDelete
        '
        Me.btDelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btDelete.Location = New System.Drawing.Point(148, 7)
        Me.btDelete.Name = "btDelete"
        Me.btDelete.Size = New System.Drawing.Size(72, 23)
        Me.btDelete.TabIndex = 36
        Me.btDelete.Text = "삭제"
        Me.btDelete.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(76, 7)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(72, 23)
        Me.Button1.TabIndex = 35
        Me.Button1.Text = "수정등록"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'btADD
        '
        Me.btADD.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btADD.Location = New System.Drawing.Point(4, 7)
        Me.btADD.Name = "btADD"
        Me.btADD.Size = New System.Drawing.Size(72, 23)
        Me.btADD.TabIndex = 34
        Me.btADD.Text = "신규추가"
        Me.btADD.UseVisualStyleBackColor = False
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.SplitContainer5)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.LBL_MAX_PT)
        Me.SplitContainer4.Panel2.Controls.Add(Me.LBL_XY_POS)
        Me.SplitContainer4.Panel2.Controls.Add(Me.pbGraph)
        Me.SplitContainer4.Size = New System.Drawing.Size(1059, 683)
        Me.SplitContainer4.SplitterDistance = 361
        Me.SplitContainer4.TabIndex = 21
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer5.Name = "SplitContainer5"
        Me.SplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.GroupBox3)
        Me.SplitContainer5.Panel1.Controls.Add(Me.GroupBox5)
        Me.SplitContainer5.Panel1.Controls.Add(Me.GroupBox4)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.SplitContainer6)
        Me.SplitContainer5.Size = New System.Drawing.Size(361, 683)
        Me.SplitContainer5.SplitterDistance = 204
        Me.SplitContainer5.TabIndex = 20
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.Controls.Add(Me.TB풍량사용구간시작)
        Me.GroupBox3.Controls.Add(Me.TB풍량사용구간종료)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.BT_AUTO_CAL)
        Me.GroupBox3.Controls.Add(Me.TB효율표시_PT)
        Me.GroupBox3.Controls.Add(Me.TB풍량시작_PT)
        Me.GroupBox3.Controls.Add(Me.TB효율표시포인트)
        Me.GroupBox3.Controls.Add(Me.TB풍량종료_PT)
        Me.GroupBox3.Controls.Add(Me.Label42)
        Me.GroupBox3.Controls.Add(Me.TB풍량시작_CMS)
        Me.GroupBox3.Controls.Add(Me.TB풍량종료_CMS)
        Me.GroupBox3.Controls.Add(Me.Label39)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.Controls.Add(Me.Label49)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 10)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(346, 92)
        Me.GroupBox3.TabIndex = 114
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "카다로그작성시 풍량지정"
        '
        'TB풍량사용구간시작
        '
        Me.TB풍량사용구간시작.Location = New System.Drawing.Point(89, 22)
        Me.TB풍량사용구간시작.Name = "TB풍량사용구간시작"
        Me.TB풍량사용구간시작.Size = New System.Drawing.Size(43, 21)
        Me.TB풍량사용구간시작.TabIndex = 184
        Me.TB풍량사용구간시작.Text = "0"
        Me.ToolTip1.SetToolTip(Me.TB풍량사용구간시작, "카다로그작성시 또는 송풍기 검색시에 사용할 구간을 입력하세요.")
        '
        'TB풍량사용구간종료
        '
        Me.TB풍량사용구간종료.Location = New System.Drawing.Point(146, 22)
        Me.TB풍량사용구간종료.Name = "TB풍량사용구간종료"
        Me.TB풍량사용구간종료.Size = New System.Drawing.Size(40, 21)
        Me.TB풍량사용구간종료.TabIndex = 183
        Me.TB풍량사용구간종료.Text = "0"
        Me.ToolTip1.SetToolTip(Me.TB풍량사용구간종료, "카다로그작성시 또는 송풍기 검색시에 사용할 구간을 입력하세요.")
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label17.Location = New System.Drawing.Point(192, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(149, 26)
        Me.Label17.TabIndex = 191
        Me.Label17.Text = "사용구간 마우스 클릭후 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "우측그래프에서클릭"
        '
        'BT_AUTO_CAL
        '
        Me.BT_AUTO_CAL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_AUTO_CAL.Location = New System.Drawing.Point(265, 58)
        Me.BT_AUTO_CAL.Name = "BT_AUTO_CAL"
        Me.BT_AUTO_CAL.Size = New System.Drawing.Size(79, 32)
        Me.BT_AUTO_CAL.TabIndex = 118
        Me.BT_AUTO_CAL.Text = "자동계산"
        Me.BT_AUTO_CAL.UseVisualStyleBackColor = False
        '
        'TB효율표시_PT
        '
        Me.TB효율표시_PT.Location = New System.Drawing.Point(426, 59)
        Me.TB효율표시_PT.Name = "TB효율표시_PT"
        Me.TB효율표시_PT.Size = New System.Drawing.Size(58, 21)
        Me.TB효율표시_PT.TabIndex = 190
        Me.TB효율표시_PT.Text = "8,12"
        Me.TB효율표시_PT.Visible = False
        '
        'TB풍량시작_PT
        '
        Me.TB풍량시작_PT.Location = New System.Drawing.Point(508, 36)
        Me.TB풍량시작_PT.Name = "TB풍량시작_PT"
        Me.TB풍량시작_PT.Size = New System.Drawing.Size(37, 21)
        Me.TB풍량시작_PT.TabIndex = 189
        Me.TB풍량시작_PT.Text = "5"
        Me.TB풍량시작_PT.Visible = False
        '
        'TB효율표시포인트
        '
        Me.TB효율표시포인트.Location = New System.Drawing.Point(9, 65)
        Me.TB효율표시포인트.Name = "TB효율표시포인트"
        Me.TB효율표시포인트.Size = New System.Drawing.Size(250, 21)
        Me.TB효율표시포인트.TabIndex = 189
        Me.TB효율표시포인트.Text = "100,200"
        Me.ToolTip1.SetToolTip(Me.TB효율표시포인트, "카다로그에서 표시할 효율을 등록합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "단. 최대 효율은 자동으로 표시합니다.")
        '
        'TB풍량종료_PT
        '
        Me.TB풍량종료_PT.Location = New System.Drawing.Point(551, 36)
        Me.TB풍량종료_PT.Name = "TB풍량종료_PT"
        Me.TB풍량종료_PT.Size = New System.Drawing.Size(30, 21)
        Me.TB풍량종료_PT.TabIndex = 188
        Me.TB풍량종료_PT.Text = "15"
        Me.TB풍량종료_PT.Visible = False
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label42.Location = New System.Drawing.Point(6, 49)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(164, 13)
        Me.Label42.TabIndex = 188
        Me.Label42.Text = "효율카다로그표시(,로구분)"
        '
        'TB풍량시작_CMS
        '
        Me.TB풍량시작_CMS.Location = New System.Drawing.Point(393, 38)
        Me.TB풍량시작_CMS.Name = "TB풍량시작_CMS"
        Me.TB풍량시작_CMS.Size = New System.Drawing.Size(52, 21)
        Me.TB풍량시작_CMS.TabIndex = 187
        Me.TB풍량시작_CMS.Text = "0"
        Me.TB풍량시작_CMS.Visible = False
        '
        'TB풍량종료_CMS
        '
        Me.TB풍량종료_CMS.Location = New System.Drawing.Point(449, 38)
        Me.TB풍량종료_CMS.Name = "TB풍량종료_CMS"
        Me.TB풍량종료_CMS.Size = New System.Drawing.Size(53, 21)
        Me.TB풍량종료_CMS.TabIndex = 186
        Me.TB풍량종료_CMS.Text = "0"
        Me.TB풍량종료_CMS.Visible = False
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label39.Location = New System.Drawing.Point(3, 26)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(85, 13)
        Me.Label39.TabIndex = 185
        Me.Label39.Text = "풍량사용구간"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label40.Location = New System.Drawing.Point(130, 26)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(17, 13)
        Me.Label40.TabIndex = 182
        Me.Label40.Text = "~"
        '
        'Label49
        '
        Me.Label49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label49.Location = New System.Drawing.Point(584, 18)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(74, 18)
        Me.Label49.TabIndex = 132
        Me.Label49.Text = "효율선갯수"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label49.Visible = False
        '
        'Label31
        '
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Location = New System.Drawing.Point(485, 18)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(35, 18)
        Me.Label31.TabIndex = 128
        Me.Label31.Text = "최대"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label31.Visible = False
        '
        'Label32
        '
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Location = New System.Drawing.Point(393, 18)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(35, 18)
        Me.Label32.TabIndex = 129
        Me.Label32.Text = "시작"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label32.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox5.Controls.Add(Me.BT_CURVE확인)
        Me.GroupBox5.Controls.Add(Me.Label28)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.Label35)
        Me.GroupBox5.Controls.Add(Me.TB최고효율)
        Me.GroupBox5.Controls.Add(Me.Label53)
        Me.GroupBox5.Controls.Add(Me.LB전압효율)
        Me.GroupBox5.Controls.Add(Me.Label57)
        Me.GroupBox5.Controls.Add(Me.LB전압)
        Me.GroupBox5.Controls.Add(Me.Label55)
        Me.GroupBox5.Controls.Add(Me.LB정압효율)
        Me.GroupBox5.Controls.Add(Me.Label51)
        Me.GroupBox5.Controls.Add(Me.LB정압)
        Me.GroupBox5.Controls.Add(Me.Label44)
        Me.GroupBox5.Controls.Add(Me.LB축동력)
        Me.GroupBox5.Controls.Add(Me.Label38)
        Me.GroupBox5.Controls.Add(Me.LB풍량)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 116)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(341, 82)
        Me.GroupBox5.TabIndex = 117
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "마우스 이동시 좌표값"
        '
        'BT_CURVE확인
        '
        Me.BT_CURVE확인.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_CURVE확인.Location = New System.Drawing.Point(256, 41)
        Me.BT_CURVE확인.Name = "BT_CURVE확인"
        Me.BT_CURVE확인.Size = New System.Drawing.Size(79, 29)
        Me.BT_CURVE확인.TabIndex = 114
        Me.BT_CURVE확인.Text = "커브확인"
        Me.BT_CURVE확인.UseVisualStyleBackColor = False
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.ForeColor = System.Drawing.Color.Red
        Me.Label28.Location = New System.Drawing.Point(228, 36)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(64, 18)
        Me.Label28.TabIndex = 128
        Me.Label28.Text = "최고정압"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label28.Visible = False
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label29.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Red
        Me.Label29.Location = New System.Drawing.Point(290, 36)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(49, 18)
        Me.Label29.TabIndex = 129
        Me.Label29.Text = "0"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label29.Visible = False
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.ForeColor = System.Drawing.Color.Red
        Me.Label35.Location = New System.Drawing.Point(235, 17)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(57, 18)
        Me.Label35.TabIndex = 126
        Me.Label35.Text = "최고효율"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB최고효율
        '
        Me.TB최고효율.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB최고효율.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB최고효율.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TB최고효율.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB최고효율.ForeColor = System.Drawing.Color.Red
        Me.TB최고효율.Location = New System.Drawing.Point(290, 17)
        Me.TB최고효율.Name = "TB최고효율"
        Me.TB최고효율.Size = New System.Drawing.Size(49, 18)
        Me.TB최고효율.TabIndex = 127
        Me.TB최고효율.Text = "0"
        Me.TB최고효율.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label53.Location = New System.Drawing.Point(109, 55)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(57, 18)
        Me.Label53.TabIndex = 124
        Me.Label53.Text = "전압효율"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB전압효율
        '
        Me.LB전압효율.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB전압효율.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB전압효율.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LB전압효율.Location = New System.Drawing.Point(164, 55)
        Me.LB전압효율.Name = "LB전압효율"
        Me.LB전압효율.Size = New System.Drawing.Size(45, 18)
        Me.LB전압효율.TabIndex = 125
        Me.LB전압효율.Text = "0"
        Me.LB전압효율.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label57.Location = New System.Drawing.Point(1, 55)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(45, 18)
        Me.Label57.TabIndex = 122
        Me.Label57.Text = "전압"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB전압
        '
        Me.LB전압.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB전압.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB전압.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LB전압.Location = New System.Drawing.Point(45, 55)
        Me.LB전압.Name = "LB전압"
        Me.LB전압.Size = New System.Drawing.Size(66, 18)
        Me.LB전압.TabIndex = 123
        Me.LB전압.Text = "0"
        Me.LB전압.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label55.Location = New System.Drawing.Point(109, 36)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(57, 18)
        Me.Label55.TabIndex = 120
        Me.Label55.Text = "정압효율"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB정압효율
        '
        Me.LB정압효율.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB정압효율.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB정압효율.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LB정압효율.Location = New System.Drawing.Point(164, 36)
        Me.LB정압효율.Name = "LB정압효율"
        Me.LB정압효율.Size = New System.Drawing.Size(45, 18)
        Me.LB정압효율.TabIndex = 121
        Me.LB정압효율.Text = "0"
        Me.LB정압효율.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label51.Location = New System.Drawing.Point(1, 36)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(45, 18)
        Me.Label51.TabIndex = 116
        Me.Label51.Text = "정압"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB정압
        '
        Me.LB정압.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB정압.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB정압.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LB정압.Location = New System.Drawing.Point(45, 36)
        Me.LB정압.Name = "LB정압"
        Me.LB정압.Size = New System.Drawing.Size(66, 18)
        Me.LB정압.TabIndex = 117
        Me.LB정압.Text = "0"
        Me.LB정압.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label44.Location = New System.Drawing.Point(109, 17)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(57, 18)
        Me.Label44.TabIndex = 114
        Me.Label44.Text = "축동력"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB축동력
        '
        Me.LB축동력.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB축동력.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB축동력.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LB축동력.Location = New System.Drawing.Point(164, 17)
        Me.LB축동력.Name = "LB축동력"
        Me.LB축동력.Size = New System.Drawing.Size(45, 18)
        Me.LB축동력.TabIndex = 115
        Me.LB축동력.Text = "0"
        Me.LB축동력.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label38.Location = New System.Drawing.Point(1, 17)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(45, 18)
        Me.Label38.TabIndex = 109
        Me.Label38.Text = "풍량"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB풍량
        '
        Me.LB풍량.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB풍량.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB풍량.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LB풍량.Location = New System.Drawing.Point(45, 17)
        Me.LB풍량.Name = "LB풍량"
        Me.LB풍량.Size = New System.Drawing.Size(66, 18)
        Me.LB풍량.TabIndex = 113
        Me.LB풍량.Text = "0"
        Me.LB풍량.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox4.Controls.Add(Me.Label43)
        Me.GroupBox4.Controls.Add(Me.TB정압단위)
        Me.GroupBox4.Controls.Add(Me.Label37)
        Me.GroupBox4.Controls.Add(Me.TB풍량단위)
        Me.GroupBox4.Controls.Add(Me.Label41)
        Me.GroupBox4.Controls.Add(Me.TB축동력단위)
        Me.GroupBox4.Controls.Add(Me.Label33)
        Me.GroupBox4.Controls.Add(Me.TB정압눈금갯수)
        Me.GroupBox4.Controls.Add(Me.Label36)
        Me.GroupBox4.Controls.Add(Me.TB풍량눈금갯수)
        Me.GroupBox4.Controls.Add(Me.TB축동력눈금갯수)
        Me.GroupBox4.Location = New System.Drawing.Point(530, 92)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(184, 106)
        Me.GroupBox4.TabIndex = 116
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "성능커브 미리보기 정의"
        Me.GroupBox4.Visible = False
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label43.Location = New System.Drawing.Point(6, 13)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(101, 18)
        Me.Label43.TabIndex = 109
        Me.Label43.Text = "1눈금단위"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB정압단위
        '
        Me.TB정압단위.BackColor = System.Drawing.SystemColors.Window
        Me.TB정압단위.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB정압단위.Location = New System.Drawing.Point(65, 55)
        Me.TB정압단위.Name = "TB정압단위"
        Me.TB정압단위.Size = New System.Drawing.Size(42, 22)
        Me.TB정압단위.TabIndex = 88
        Me.TB정압단위.Tag = "2"
        Me.TB정압단위.Text = "0.5"
        Me.TB정압단위.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label37.Location = New System.Drawing.Point(7, 83)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(56, 18)
        Me.Label37.TabIndex = 115
        Me.Label37.Text = "축동력"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB풍량단위
        '
        Me.TB풍량단위.BackColor = System.Drawing.SystemColors.Window
        Me.TB풍량단위.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB풍량단위.Location = New System.Drawing.Point(65, 33)
        Me.TB풍량단위.Name = "TB풍량단위"
        Me.TB풍량단위.Size = New System.Drawing.Size(42, 22)
        Me.TB풍량단위.TabIndex = 87
        Me.TB풍량단위.Tag = "1"
        Me.TB풍량단위.Text = "5000"
        Me.TB풍량단위.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label41.Location = New System.Drawing.Point(7, 57)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(56, 18)
        Me.Label41.TabIndex = 114
        Me.Label41.Text = "정압"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB축동력단위
        '
        Me.TB축동력단위.BackColor = System.Drawing.SystemColors.Window
        Me.TB축동력단위.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB축동력단위.Location = New System.Drawing.Point(65, 79)
        Me.TB축동력단위.Name = "TB축동력단위"
        Me.TB축동력단위.Size = New System.Drawing.Size(42, 22)
        Me.TB축동력단위.TabIndex = 91
        Me.TB축동력단위.Tag = "1"
        Me.TB축동력단위.Text = "2"
        Me.TB축동력단위.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label33.Location = New System.Drawing.Point(7, 35)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(56, 18)
        Me.Label33.TabIndex = 113
        Me.Label33.Text = "풍량"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB정압눈금갯수
        '
        Me.TB정압눈금갯수.BackColor = System.Drawing.SystemColors.Window
        Me.TB정압눈금갯수.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB정압눈금갯수.Location = New System.Drawing.Point(113, 55)
        Me.TB정압눈금갯수.Name = "TB정압눈금갯수"
        Me.TB정압눈금갯수.Size = New System.Drawing.Size(65, 22)
        Me.TB정압눈금갯수.TabIndex = 96
        Me.TB정압눈금갯수.Tag = "2"
        Me.TB정압눈금갯수.Text = "10"
        Me.TB정압눈금갯수.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Location = New System.Drawing.Point(113, 14)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(64, 18)
        Me.Label36.TabIndex = 110
        Me.Label36.Text = "눈금갯수"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB풍량눈금갯수
        '
        Me.TB풍량눈금갯수.BackColor = System.Drawing.SystemColors.Window
        Me.TB풍량눈금갯수.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB풍량눈금갯수.Location = New System.Drawing.Point(113, 33)
        Me.TB풍량눈금갯수.Name = "TB풍량눈금갯수"
        Me.TB풍량눈금갯수.Size = New System.Drawing.Size(65, 22)
        Me.TB풍량눈금갯수.TabIndex = 95
        Me.TB풍량눈금갯수.Tag = "1"
        Me.TB풍량눈금갯수.Text = "6"
        Me.TB풍량눈금갯수.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB축동력눈금갯수
        '
        Me.TB축동력눈금갯수.BackColor = System.Drawing.SystemColors.Window
        Me.TB축동력눈금갯수.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB축동력눈금갯수.Location = New System.Drawing.Point(113, 79)
        Me.TB축동력눈금갯수.Name = "TB축동력눈금갯수"
        Me.TB축동력눈금갯수.Size = New System.Drawing.Size(65, 22)
        Me.TB축동력눈금갯수.TabIndex = 97
        Me.TB축동력눈금갯수.Tag = "1"
        Me.TB축동력눈금갯수.Text = "10"
        Me.TB축동력눈금갯수.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SplitContainer6
        '
        Me.SplitContainer6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer6.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer6.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer6.Name = "SplitContainer6"
        Me.SplitContainer6.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer6.Panel1
        '
        Me.SplitContainer6.Panel1.Controls.Add(Me.AMCA_TEST_PERFORMANCE_T)
        '
        'SplitContainer6.Panel2
        '
        Me.SplitContainer6.Panel2.Controls.Add(Me.AMCA_TEST_SOUND_T)
        Me.SplitContainer6.Size = New System.Drawing.Size(361, 475)
        Me.SplitContainer6.SplitterDistance = 321
        Me.SplitContainer6.TabIndex = 20
        '
        'AMCA_TEST_PERFORMANCE_T
        '
        Me.AMCA_TEST_PERFORMANCE_T.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.AMCA_TEST_PERFORMANCE_T.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AMCA_TEST_PERFORMANCE_T.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.AMCA_TEST_PERFORMANCE_T.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.AMCA_TEST_PERFORMANCE_T.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle15.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AMCA_TEST_PERFORMANCE_T.DefaultCellStyle = DataGridViewCellStyle15
        Me.AMCA_TEST_PERFORMANCE_T.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AMCA_TEST_PERFORMANCE_T.Location = New System.Drawing.Point(0, 0)
        Me.AMCA_TEST_PERFORMANCE_T.Name = "AMCA_TEST_PERFORMANCE_T"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AMCA_TEST_PERFORMANCE_T.RowHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.AMCA_TEST_PERFORMANCE_T.RowHeadersWidth = 30
        Me.AMCA_TEST_PERFORMANCE_T.RowTemplate.Height = 23
        Me.AMCA_TEST_PERFORMANCE_T.Size = New System.Drawing.Size(361, 321)
        Me.AMCA_TEST_PERFORMANCE_T.TabIndex = 19
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(123, 26)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(122, 22)
        Me.ToolStripMenuItem2.Text = "붙여넣기"
        '
        'AMCA_TEST_SOUND_T
        '
        Me.AMCA_TEST_SOUND_T.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.AMCA_TEST_SOUND_T.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AMCA_TEST_SOUND_T.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.AMCA_TEST_SOUND_T.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.AMCA_TEST_SOUND_T.ContextMenuStrip = Me.ContextMenuStrip2
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle18.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AMCA_TEST_SOUND_T.DefaultCellStyle = DataGridViewCellStyle18
        Me.AMCA_TEST_SOUND_T.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AMCA_TEST_SOUND_T.Location = New System.Drawing.Point(0, 0)
        Me.AMCA_TEST_SOUND_T.Name = "AMCA_TEST_SOUND_T"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AMCA_TEST_SOUND_T.RowHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.AMCA_TEST_SOUND_T.RowHeadersWidth = 30
        Me.AMCA_TEST_SOUND_T.RowTemplate.Height = 23
        Me.AMCA_TEST_SOUND_T.Size = New System.Drawing.Size(361, 150)
        Me.AMCA_TEST_SOUND_T.TabIndex = 20
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(123, 26)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(122, 22)
        Me.ToolStripMenuItem1.Text = "붙여넣기"
        '
        'LBL_MAX_PT
        '
        Me.LBL_MAX_PT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBL_MAX_PT.BackColor = System.Drawing.Color.Transparent
        Me.LBL_MAX_PT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBL_MAX_PT.Font = New System.Drawing.Font("바탕체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LBL_MAX_PT.Location = New System.Drawing.Point(519, 0)
        Me.LBL_MAX_PT.Name = "LBL_MAX_PT"
        Me.LBL_MAX_PT.Size = New System.Drawing.Size(175, 18)
        Me.LBL_MAX_PT.TabIndex = 132
        Me.LBL_MAX_PT.Text = "소음"
        Me.LBL_MAX_PT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL_XY_POS
        '
        Me.LBL_XY_POS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBL_XY_POS.BackColor = System.Drawing.Color.Transparent
        Me.LBL_XY_POS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBL_XY_POS.Font = New System.Drawing.Font("바탕체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LBL_XY_POS.Location = New System.Drawing.Point(519, 19)
        Me.LBL_XY_POS.Name = "LBL_XY_POS"
        Me.LBL_XY_POS.Size = New System.Drawing.Size(175, 81)
        Me.LBL_XY_POS.TabIndex = 131
        Me.LBL_XY_POS.Text = "그래프를 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "클릭하시면" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "위치점을 표시"
        '
        'pbGraph
        '
        Me.pbGraph.AccessibleName = "Picture"
        Me.pbGraph.BackColor = System.Drawing.Color.Transparent
        Me.pbGraph.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbGraph.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbGraph.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbGraph.Location = New System.Drawing.Point(0, 0)
        Me.pbGraph.Name = "pbGraph"
        Me.pbGraph.Size = New System.Drawing.Size(694, 683)
        Me.pbGraph.TabIndex = 20
        Me.pbGraph.TabStop = False
        '
        'frm_QA_AMCA_TEST_Data
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1357, 833)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_QA_AMCA_TEST_Data"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "암카타입기초자료관리"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.pbGraph_Total, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AMCA_TEST_MASTER_T, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer5.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer6.ResumeLayout(False)
        CType(Me.AMCA_TEST_PERFORMANCE_T, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.AMCA_TEST_SOUND_T, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        CType(Me.pbGraph, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
