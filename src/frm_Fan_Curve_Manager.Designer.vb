<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Fan_Curve_Manager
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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Fan_Curve_Manager))
        Me.BT_SAVE_DATA = New System.Windows.Forms.Button()
        Me.CurveDataGrid = New System.Windows.Forms.DataGridView()
        Me.ContextGridView = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.복사하기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BT_GRAPH_DRAW = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label_MouseMove = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.pbGraph = New System.Windows.Forms.PictureBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TB_RPMTEST = New System.Windows.Forms.TextBox()
        Me.FAN_SEARCHRPM = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ContextNonMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.삭제ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cboFan = New System.Windows.Forms.ComboBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.END_PRESS = New System.Windows.Forms.Label()
        Me.START_PRESS = New System.Windows.Forms.Label()
        Me.END_EFF = New System.Windows.Forms.Label()
        Me.START_EFF = New System.Windows.Forms.Label()
        Me.END_CMM = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.START_CMM = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.OUTLET_X = New System.Windows.Forms.TextBox()
        Me.OUTLET_Y = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CB_TOP = New System.Windows.Forms.CheckBox()
        Me.CB_Opacity = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DataGridView = New System.Windows.Forms.DataGridView()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btPolygon = New System.Windows.Forms.ToolStripButton()
        Me.btSpline = New System.Windows.Forms.ToolStripButton()
        Me.btBezier = New System.Windows.Forms.ToolStripButton()
        Me.btBezierPathPoints = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.lbPointer = New System.Windows.Forms.ToolStripLabel()
        CType(Me.CurveDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextGridView.SuspendLayout()
        CType(Me.pbGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextNonMenu.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BT_SAVE_DATA
        '
        Me.BT_SAVE_DATA.BackColor = System.Drawing.SystemColors.Control
        Me.BT_SAVE_DATA.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BT_SAVE_DATA.Location = New System.Drawing.Point(113, 343)
        Me.BT_SAVE_DATA.Name = "BT_SAVE_DATA"
        Me.BT_SAVE_DATA.Size = New System.Drawing.Size(125, 34)
        Me.BT_SAVE_DATA.TabIndex = 70
        Me.BT_SAVE_DATA.Text = "성능곡선저장"
        Me.ToolTip1.SetToolTip(Me.BT_SAVE_DATA, "선택하신 모델을 수정등록합니다.")
        Me.BT_SAVE_DATA.UseVisualStyleBackColor = False
        '
        'CurveDataGrid
        '
        Me.CurveDataGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.CurveDataGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.CurveDataGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CurveDataGrid.ContextMenuStrip = Me.ContextGridView
        Me.CurveDataGrid.Location = New System.Drawing.Point(7, 28)
        Me.CurveDataGrid.Name = "CurveDataGrid"
        Me.CurveDataGrid.RowHeadersWidth = 30
        Me.CurveDataGrid.RowTemplate.Height = 23
        Me.CurveDataGrid.Size = New System.Drawing.Size(290, 309)
        Me.CurveDataGrid.TabIndex = 62
        Me.ToolTip1.SetToolTip(Me.CurveDataGrid, "엑셀에서 복사하신후에" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "우측버튼의 붙여넣기 가능합니다.")
        '
        'ContextGridView
        '
        Me.ContextGridView.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.복사하기ToolStripMenuItem})
        Me.ContextGridView.Name = "ContextNonMenu"
        Me.ContextGridView.Size = New System.Drawing.Size(123, 48)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(122, 22)
        Me.ToolStripMenuItem1.Text = "붙여넣기"
        '
        '복사하기ToolStripMenuItem
        '
        Me.복사하기ToolStripMenuItem.Name = "복사하기ToolStripMenuItem"
        Me.복사하기ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.복사하기ToolStripMenuItem.Text = "복사하기"
        '
        'BT_GRAPH_DRAW
        '
        Me.BT_GRAPH_DRAW.Location = New System.Drawing.Point(7, 343)
        Me.BT_GRAPH_DRAW.Name = "BT_GRAPH_DRAW"
        Me.BT_GRAPH_DRAW.Size = New System.Drawing.Size(94, 29)
        Me.BT_GRAPH_DRAW.TabIndex = 73
        Me.BT_GRAPH_DRAW.Text = "그래프확인"
        Me.BT_GRAPH_DRAW.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 200
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.UseAnimation = False
        Me.ToolTip1.UseFading = False
        '
        'Label_MouseMove
        '
        Me.Label_MouseMove.AutoSize = True
        Me.Label_MouseMove.BackColor = System.Drawing.Color.White
        Me.Label_MouseMove.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label_MouseMove.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label_MouseMove.ForeColor = System.Drawing.Color.Black
        Me.Label_MouseMove.Location = New System.Drawing.Point(0, 0)
        Me.Label_MouseMove.Name = "Label_MouseMove"
        Me.Label_MouseMove.Size = New System.Drawing.Size(274, 19)
        Me.Label_MouseMove.TabIndex = 83
        Me.Label_MouseMove.Text = "풍량:100, 정압:100, 축동력:100"
        Me.Label_MouseMove.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label_MouseMove, "마우스의 위치에 대한 풍량 정압을 나타냅니다.")
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label22.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Red
        Me.Label22.Location = New System.Drawing.Point(721, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(167, 19)
        Me.Label22.TabIndex = 166
        Me.Label22.Text = "커브조정내용 적용"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label22, "입력하신 모델번호를 추가합니다.")
        '
        'pbGraph
        '
        Me.pbGraph.AccessibleName = "Picture"
        Me.pbGraph.BackColor = System.Drawing.Color.Gray
        Me.pbGraph.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbGraph.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbGraph.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbGraph.Location = New System.Drawing.Point(0, 0)
        Me.pbGraph.Name = "pbGraph"
        Me.pbGraph.Size = New System.Drawing.Size(888, 616)
        Me.pbGraph.TabIndex = 16
        Me.pbGraph.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pbGraph, "마우스 움직임에 따라 좌표를 확인하실수 있습니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "원하는 위치에 좌측 마우스를 클릭하시면 PT추가." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "선택된 PT에서 우측마우스를 클릭하시면 PT제거." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "우측위의 커브조정내용 적용을 사용하시면 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "추가 " &
                "또는 수정된 커브의 포인트를 적용하실수 있습니다.")
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(155, 444)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(76, 41)
        Me.Button2.TabIndex = 169
        Me.Button2.Text = "RPM" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "그래프"
        Me.ToolTip1.SetToolTip(Me.Button2, "변경된 RPM커브를 보고자 할때 사용합니다.")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label9.Location = New System.Drawing.Point(15, 472)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 13)
        Me.Label9.TabIndex = 168
        Me.Label9.Text = "변경RPM"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label9, "변경된 RPM커브를 보고자 할때 사용합니다.")
        '
        'TB_RPMTEST
        '
        Me.TB_RPMTEST.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB_RPMTEST.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB_RPMTEST.Location = New System.Drawing.Point(85, 467)
        Me.TB_RPMTEST.Name = "TB_RPMTEST"
        Me.TB_RPMTEST.Size = New System.Drawing.Size(64, 22)
        Me.TB_RPMTEST.TabIndex = 167
        Me.TB_RPMTEST.Tag = "5"
        Me.ToolTip1.SetToolTip(Me.TB_RPMTEST, "변경된 RPM커브를 보고자 할때 사용합니다.")
        '
        'FAN_SEARCHRPM
        '
        Me.FAN_SEARCHRPM.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FAN_SEARCHRPM.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FAN_SEARCHRPM.Location = New System.Drawing.Point(85, 439)
        Me.FAN_SEARCHRPM.Name = "FAN_SEARCHRPM"
        Me.FAN_SEARCHRPM.Size = New System.Drawing.Size(64, 22)
        Me.FAN_SEARCHRPM.TabIndex = 177
        Me.FAN_SEARCHRPM.Tag = ""
        Me.ToolTip1.SetToolTip(Me.FAN_SEARCHRPM, "검색RPM")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 444)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 178
        Me.Label1.Text = "검색RPM"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ContextNonMenu
        '
        Me.ContextNonMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.삭제ToolStripMenuItem})
        Me.ContextNonMenu.Name = "ContextNonMenu"
        Me.ContextNonMenu.Size = New System.Drawing.Size(99, 26)
        '
        '삭제ToolStripMenuItem
        '
        Me.삭제ToolStripMenuItem.Name = "삭제ToolStripMenuItem"
        Me.삭제ToolStripMenuItem.Size = New System.Drawing.Size(98, 22)
        Me.삭제ToolStripMenuItem.Text = "삭제"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.Label_MouseMove)
        Me.Panel2.Controls.Add(Me.pbGraph)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(888, 616)
        Me.Panel2.TabIndex = 59
        '
        'cboFan
        '
        Me.cboFan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFan.FormattingEnabled = True
        Me.cboFan.Items.AddRange(New Object() {"Air-Foil", "SIROCCO", "TURBO", "DUCT IN LINE"})
        Me.cboFan.Location = New System.Drawing.Point(7, 3)
        Me.cboFan.Name = "cboFan"
        Me.cboFan.Size = New System.Drawing.Size(290, 20)
        Me.cboFan.TabIndex = 14
        Me.cboFan.Tag = "Air-Foil"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.END_PRESS)
        Me.SplitContainer1.Panel1.Controls.Add(Me.START_PRESS)
        Me.SplitContainer1.Panel1.Controls.Add(Me.END_EFF)
        Me.SplitContainer1.Panel1.Controls.Add(Me.START_EFF)
        Me.SplitContainer1.Panel1.Controls.Add(Me.END_CMM)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label31)
        Me.SplitContainer1.Panel1.Controls.Add(Me.START_CMM)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label35)
        Me.SplitContainer1.Panel1.Controls.Add(Me.OUTLET_X)
        Me.SplitContainer1.Panel1.Controls.Add(Me.OUTLET_Y)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label10)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label11)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.FAN_SEARCHRPM)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_TOP)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_Opacity)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label9)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TB_RPMTEST)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cboFan)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_GRAPH_DRAW)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_SAVE_DATA)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CurveDataGrid)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1192, 616)
        Me.SplitContainer1.SplitterDistance = 300
        Me.SplitContainer1.TabIndex = 60
        '
        'END_PRESS
        '
        Me.END_PRESS.AutoSize = True
        Me.END_PRESS.Location = New System.Drawing.Point(210, 580)
        Me.END_PRESS.Name = "END_PRESS"
        Me.END_PRESS.Size = New System.Drawing.Size(29, 12)
        Me.END_PRESS.TabIndex = 190
        Me.END_PRESS.Text = "정압"
        '
        'START_PRESS
        '
        Me.START_PRESS.AutoSize = True
        Me.START_PRESS.Location = New System.Drawing.Point(210, 554)
        Me.START_PRESS.Name = "START_PRESS"
        Me.START_PRESS.Size = New System.Drawing.Size(29, 12)
        Me.START_PRESS.TabIndex = 189
        Me.START_PRESS.Text = "정압"
        '
        'END_EFF
        '
        Me.END_EFF.AutoSize = True
        Me.END_EFF.Location = New System.Drawing.Point(165, 580)
        Me.END_EFF.Name = "END_EFF"
        Me.END_EFF.Size = New System.Drawing.Size(29, 12)
        Me.END_EFF.TabIndex = 188
        Me.END_EFF.Text = "효율"
        '
        'START_EFF
        '
        Me.START_EFF.AutoSize = True
        Me.START_EFF.Location = New System.Drawing.Point(165, 554)
        Me.START_EFF.Name = "START_EFF"
        Me.START_EFF.Size = New System.Drawing.Size(29, 12)
        Me.START_EFF.TabIndex = 187
        Me.START_EFF.Text = "효율"
        '
        'END_CMM
        '
        Me.END_CMM.Location = New System.Drawing.Point(103, 576)
        Me.END_CMM.Name = "END_CMM"
        Me.END_CMM.Size = New System.Drawing.Size(46, 21)
        Me.END_CMM.TabIndex = 186
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(20, 580)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(77, 12)
        Me.Label31.TabIndex = 185
        Me.Label31.Text = "검색종료풍량"
        '
        'START_CMM
        '
        Me.START_CMM.Location = New System.Drawing.Point(103, 550)
        Me.START_CMM.Name = "START_CMM"
        Me.START_CMM.Size = New System.Drawing.Size(46, 21)
        Me.START_CMM.TabIndex = 184
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(20, 554)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(77, 12)
        Me.Label35.TabIndex = 183
        Me.Label35.Text = "검색시작풍량"
        '
        'OUTLET_X
        '
        Me.OUTLET_X.BackColor = System.Drawing.SystemColors.Window
        Me.OUTLET_X.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.OUTLET_X.Location = New System.Drawing.Point(85, 387)
        Me.OUTLET_X.Name = "OUTLET_X"
        Me.OUTLET_X.ReadOnly = True
        Me.OUTLET_X.Size = New System.Drawing.Size(64, 22)
        Me.OUTLET_X.TabIndex = 179
        Me.OUTLET_X.Tag = "9"
        '
        'OUTLET_Y
        '
        Me.OUTLET_Y.BackColor = System.Drawing.Color.White
        Me.OUTLET_Y.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.OUTLET_Y.Location = New System.Drawing.Point(85, 411)
        Me.OUTLET_Y.Name = "OUTLET_Y"
        Me.OUTLET_Y.ReadOnly = True
        Me.OUTLET_Y.Size = New System.Drawing.Size(64, 22)
        Me.OUTLET_Y.TabIndex = 180
        Me.OUTLET_Y.Tag = "10"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 392)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 13)
        Me.Label10.TabIndex = 181
        Me.Label10.Text = "OUTLET X"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 416)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(69, 13)
        Me.Label11.TabIndex = 182
        Me.Label11.Text = "OUTLET Y"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CB_TOP
        '
        Me.CB_TOP.AutoSize = True
        Me.CB_TOP.Location = New System.Drawing.Point(155, 498)
        Me.CB_TOP.Name = "CB_TOP"
        Me.CB_TOP.Size = New System.Drawing.Size(73, 16)
        Me.CB_TOP.TabIndex = 176
        Me.CB_TOP.Text = "화면TOP"
        Me.CB_TOP.UseVisualStyleBackColor = True
        '
        'CB_Opacity
        '
        Me.CB_Opacity.ForeColor = System.Drawing.Color.Blue
        Me.CB_Opacity.FormattingEnabled = True
        Me.CB_Opacity.Items.AddRange(New Object() {"10", "20", "30", "40", "50", "60", "70", "80", "90", "100"})
        Me.CB_Opacity.Location = New System.Drawing.Point(85, 495)
        Me.CB_Opacity.Name = "CB_Opacity"
        Me.CB_Opacity.Size = New System.Drawing.Size(64, 20)
        Me.CB_Opacity.TabIndex = 174
        Me.CB_Opacity.Text = "100"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(18, 498)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 175
        Me.Label3.Text = "화면투명"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(210, 532)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 12)
        Me.Label5.TabIndex = 193
        Me.Label5.Text = "정압"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(165, 532)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 192
        Me.Label4.Text = "효율"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(101, 533)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 191
        Me.Label2.Text = "풍량"
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.AllowUserToDeleteRows = False
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView.ContextMenuStrip = Me.ContextNonMenu
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView.Name = "DataGridView"
        Me.DataGridView.ReadOnly = True
        Me.DataGridView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridView.RowHeadersVisible = False
        Me.DataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        Me.DataGridView.RowTemplate.Height = 23
        Me.DataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView.Size = New System.Drawing.Size(1192, 158)
        Me.DataGridView.TabIndex = 80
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
        Me.SplitContainer3.Panel1.Controls.Add(Me.DataGridView)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.SplitContainer1)
        Me.SplitContainer3.Size = New System.Drawing.Size(1192, 778)
        Me.SplitContainer3.SplitterDistance = 158
        Me.SplitContainer3.TabIndex = 61
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btPolygon, Me.btSpline, Me.btBezier, Me.btBezierPathPoints, Me.ToolStripSeparator1, Me.ToolStripLabel1, Me.lbPointer})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.ShowItemToolTips = False
        Me.ToolStrip1.Size = New System.Drawing.Size(1192, 25)
        Me.ToolStrip1.TabIndex = 62
        Me.ToolStrip1.Text = "ToolStrip1"
        Me.ToolStrip1.Visible = False
        '
        'btPolygon
        '
        Me.btPolygon.CheckOnClick = True
        Me.btPolygon.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btPolygon.Image = CType(resources.GetObject("btPolygon.Image"), System.Drawing.Image)
        Me.btPolygon.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btPolygon.Name = "btPolygon"
        Me.btPolygon.Size = New System.Drawing.Size(55, 22)
        Me.btPolygon.Text = "Polygon"
        Me.btPolygon.Visible = False
        '
        'btSpline
        '
        Me.btSpline.CheckOnClick = True
        Me.btSpline.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btSpline.Image = CType(resources.GetObject("btSpline.Image"), System.Drawing.Image)
        Me.btSpline.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btSpline.Name = "btSpline"
        Me.btSpline.Size = New System.Drawing.Size(75, 22)
        Me.btSpline.Text = "CubicSpline"
        Me.btSpline.Visible = False
        '
        'btBezier
        '
        Me.btBezier.CheckOnClick = True
        Me.btBezier.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btBezier.Image = CType(resources.GetObject("btBezier.Image"), System.Drawing.Image)
        Me.btBezier.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btBezier.Name = "btBezier"
        Me.btBezier.Size = New System.Drawing.Size(76, 22)
        Me.btBezier.Text = "BezierSpline"
        Me.btBezier.Visible = False
        '
        'btBezierPathPoints
        '
        Me.btBezierPathPoints.CheckOnClick = True
        Me.btBezierPathPoints.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btBezierPathPoints.Enabled = False
        Me.btBezierPathPoints.Image = CType(resources.GetObject("btBezierPathPoints.Image"), System.Drawing.Image)
        Me.btBezierPathPoints.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btBezierPathPoints.Name = "btBezierPathPoints"
        Me.btBezierPathPoints.Size = New System.Drawing.Size(100, 22)
        Me.btBezierPathPoints.Text = "BezierPathPoints"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(84, 22)
        Me.ToolStripLabel1.Text = "Curve-Pointer:"
        Me.ToolStripLabel1.Visible = False
        '
        'lbPointer
        '
        Me.lbPointer.BackColor = System.Drawing.Color.White
        Me.lbPointer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.lbPointer.Name = "lbPointer"
        Me.lbPointer.Size = New System.Drawing.Size(55, 22)
        Me.lbPointer.Text = "lbPointer"
        Me.lbPointer.Visible = False
        '
        'frm_Fan_Curve_Manager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1192, 778)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.SplitContainer3)
        Me.Name = "frm_Fan_Curve_Manager"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "belvotix 표준특성커브"
        CType(Me.CurveDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextGridView.ResumeLayout(False)
        CType(Me.pbGraph, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextNonMenu.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BT_SAVE_DATA As System.Windows.Forms.Button
    Friend WithEvents CurveDataGrid As System.Windows.Forms.DataGridView
    Friend WithEvents BT_GRAPH_DRAW As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pbGraph As System.Windows.Forms.PictureBox
    Friend WithEvents cboFan As System.Windows.Forms.ComboBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btPolygon As System.Windows.Forms.ToolStripButton
    Friend WithEvents btSpline As System.Windows.Forms.ToolStripButton
    Friend WithEvents btBezier As System.Windows.Forms.ToolStripButton
    Friend WithEvents btBezierPathPoints As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lbPointer As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Label_MouseMove As System.Windows.Forms.Label
    Friend WithEvents ContextNonMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 삭제ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ContextGridView As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 복사하기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TB_RPMTEST As System.Windows.Forms.TextBox
    Friend WithEvents CB_TOP As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Opacity As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents FAN_SEARCHRPM As System.Windows.Forms.TextBox
    Friend WithEvents OUTLET_X As System.Windows.Forms.TextBox
    Friend WithEvents OUTLET_Y As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents END_CMM As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents START_CMM As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents END_EFF As System.Windows.Forms.Label
    Friend WithEvents START_EFF As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents END_PRESS As System.Windows.Forms.Label
    Friend WithEvents START_PRESS As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label

End Class
