<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Curve_Manager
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Curve_Manager))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.CurveDataGrid = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.붙여넣기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CB_SELECT = New System.Windows.Forms.CheckBox()
        Me.CB_TOP = New System.Windows.Forms.CheckBox()
        Me.BT_미세조정 = New System.Windows.Forms.Button()
        Me.BT_SIZE_RIGHT = New System.Windows.Forms.Button()
        Me.BT_SIZE_LEFT = New System.Windows.Forms.Button()
        Me.BT_SIZE_DOWN = New System.Windows.Forms.Button()
        Me.BT_SIZE_UP = New System.Windows.Forms.Button()
        Me.BT_RIGHT = New System.Windows.Forms.Button()
        Me.BT_LEFT = New System.Windows.Forms.Button()
        Me.BT_DOWN = New System.Windows.Forms.Button()
        Me.BT_UP = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CB커브선택 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.BT_GRID_AUTO = New System.Windows.Forms.Button()
        Me.BKW_UNIT_CNT = New System.Windows.Forms.TextBox()
        Me.CMM_UNIT_CNT = New System.Windows.Forms.TextBox()
        Me.MMAQ_UNIT_CNT = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BKW_UNIT = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CMM_UNIT = New System.Windows.Forms.TextBox()
        Me.MMAQ_UNIT = New System.Windows.Forms.TextBox()
        Me.BT_GRAPH = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label_MouseMove = New System.Windows.Forms.Label()
        Me.pbGraph = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btPolygon = New System.Windows.Forms.ToolStripButton()
        Me.btSpline = New System.Windows.Forms.ToolStripButton()
        Me.btBezier = New System.Windows.Forms.ToolStripButton()
        Me.btBezierPathPoints = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.lbPointer = New System.Windows.Forms.ToolStripLabel()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.CurveDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.pbGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.SystemColors.GrayText
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label_MouseMove)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pbGraph)
        Me.SplitContainer1.Size = New System.Drawing.Size(1098, 682)
        Me.SplitContainer1.SplitterDistance = 257
        Me.SplitContainer1.TabIndex = 60
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.CurveDataGrid)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.CB_SELECT)
        Me.SplitContainer2.Panel2.Controls.Add(Me.CB_TOP)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT_미세조정)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT_SIZE_RIGHT)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT_SIZE_LEFT)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT_SIZE_DOWN)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT_SIZE_UP)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT_RIGHT)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT_LEFT)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT_DOWN)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT_UP)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label10)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label9)
        Me.SplitContainer2.Panel2.Controls.Add(Me.CB커브선택)
        Me.SplitContainer2.Panel2.Controls.Add(Me.ComboBox1)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT_GRID_AUTO)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BKW_UNIT_CNT)
        Me.SplitContainer2.Panel2.Controls.Add(Me.CMM_UNIT_CNT)
        Me.SplitContainer2.Panel2.Controls.Add(Me.MMAQ_UNIT_CNT)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BKW_UNIT)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer2.Panel2.Controls.Add(Me.CMM_UNIT)
        Me.SplitContainer2.Panel2.Controls.Add(Me.MMAQ_UNIT)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT_GRAPH)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer2.Size = New System.Drawing.Size(257, 682)
        Me.SplitContainer2.SplitterDistance = 308
        Me.SplitContainer2.TabIndex = 74
        '
        'CurveDataGrid
        '
        Me.CurveDataGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.CurveDataGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.CurveDataGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CurveDataGrid.ContextMenuStrip = Me.ContextMenuStrip1
        Me.CurveDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CurveDataGrid.Location = New System.Drawing.Point(0, 0)
        Me.CurveDataGrid.Name = "CurveDataGrid"
        Me.CurveDataGrid.RowHeadersWidth = 30
        Me.CurveDataGrid.RowTemplate.Height = 23
        Me.CurveDataGrid.Size = New System.Drawing.Size(257, 308)
        Me.CurveDataGrid.TabIndex = 62
        Me.ToolTip1.SetToolTip(Me.CurveDataGrid, "우측버튼으로 엑셀에서 복사한 커브를 붙여넣기 하실수 있습니다.")
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.붙여넣기ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(123, 26)
        '
        '붙여넣기ToolStripMenuItem
        '
        Me.붙여넣기ToolStripMenuItem.Name = "붙여넣기ToolStripMenuItem"
        Me.붙여넣기ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.붙여넣기ToolStripMenuItem.Text = "붙여넣기"
        '
        'CB_SELECT
        '
        Me.CB_SELECT.AutoSize = True
        Me.CB_SELECT.Location = New System.Drawing.Point(115, 244)
        Me.CB_SELECT.Name = "CB_SELECT"
        Me.CB_SELECT.Size = New System.Drawing.Size(72, 16)
        Me.CB_SELECT.TabIndex = 102
        Me.CB_SELECT.Text = "화면이동"
        Me.CB_SELECT.UseVisualStyleBackColor = True
        '
        'CB_TOP
        '
        Me.CB_TOP.AutoSize = True
        Me.CB_TOP.Location = New System.Drawing.Point(77, 160)
        Me.CB_TOP.Name = "CB_TOP"
        Me.CB_TOP.Size = New System.Drawing.Size(73, 16)
        Me.CB_TOP.TabIndex = 104
        Me.CB_TOP.Text = "화면TOP"
        Me.CB_TOP.UseVisualStyleBackColor = True
        '
        'BT_미세조정
        '
        Me.BT_미세조정.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_미세조정.Location = New System.Drawing.Point(205, 55)
        Me.BT_미세조정.Name = "BT_미세조정"
        Me.BT_미세조정.Size = New System.Drawing.Size(48, 63)
        Me.BT_미세조정.TabIndex = 102
        Me.BT_미세조정.Text = "미세조정적용"
        Me.ToolTip1.SetToolTip(Me.BT_미세조정, "우측 그래프를 조정한 자료를 적용합니다.")
        Me.BT_미세조정.UseVisualStyleBackColor = False
        '
        'BT_SIZE_RIGHT
        '
        Me.BT_SIZE_RIGHT.ForeColor = System.Drawing.Color.Red
        Me.BT_SIZE_RIGHT.Location = New System.Drawing.Point(219, 215)
        Me.BT_SIZE_RIGHT.Name = "BT_SIZE_RIGHT"
        Me.BT_SIZE_RIGHT.Size = New System.Drawing.Size(31, 23)
        Me.BT_SIZE_RIGHT.TabIndex = 100
        Me.BT_SIZE_RIGHT.Text = "▶"
        Me.BT_SIZE_RIGHT.UseVisualStyleBackColor = True
        '
        'BT_SIZE_LEFT
        '
        Me.BT_SIZE_LEFT.ForeColor = System.Drawing.Color.Red
        Me.BT_SIZE_LEFT.Location = New System.Drawing.Point(184, 215)
        Me.BT_SIZE_LEFT.Name = "BT_SIZE_LEFT"
        Me.BT_SIZE_LEFT.Size = New System.Drawing.Size(31, 23)
        Me.BT_SIZE_LEFT.TabIndex = 99
        Me.BT_SIZE_LEFT.Text = "◀"
        Me.BT_SIZE_LEFT.UseVisualStyleBackColor = True
        '
        'BT_SIZE_DOWN
        '
        Me.BT_SIZE_DOWN.ForeColor = System.Drawing.Color.Red
        Me.BT_SIZE_DOWN.Location = New System.Drawing.Point(150, 215)
        Me.BT_SIZE_DOWN.Name = "BT_SIZE_DOWN"
        Me.BT_SIZE_DOWN.Size = New System.Drawing.Size(31, 23)
        Me.BT_SIZE_DOWN.TabIndex = 98
        Me.BT_SIZE_DOWN.Text = "▼"
        Me.BT_SIZE_DOWN.UseVisualStyleBackColor = True
        '
        'BT_SIZE_UP
        '
        Me.BT_SIZE_UP.ForeColor = System.Drawing.Color.Red
        Me.BT_SIZE_UP.Location = New System.Drawing.Point(117, 215)
        Me.BT_SIZE_UP.Name = "BT_SIZE_UP"
        Me.BT_SIZE_UP.Size = New System.Drawing.Size(31, 23)
        Me.BT_SIZE_UP.TabIndex = 97
        Me.BT_SIZE_UP.Text = "▲"
        Me.BT_SIZE_UP.UseVisualStyleBackColor = True
        '
        'BT_RIGHT
        '
        Me.BT_RIGHT.ForeColor = System.Drawing.Color.Blue
        Me.BT_RIGHT.Location = New System.Drawing.Point(219, 186)
        Me.BT_RIGHT.Name = "BT_RIGHT"
        Me.BT_RIGHT.Size = New System.Drawing.Size(31, 23)
        Me.BT_RIGHT.TabIndex = 96
        Me.BT_RIGHT.Text = "▶"
        Me.BT_RIGHT.UseVisualStyleBackColor = True
        '
        'BT_LEFT
        '
        Me.BT_LEFT.ForeColor = System.Drawing.Color.Blue
        Me.BT_LEFT.Location = New System.Drawing.Point(184, 186)
        Me.BT_LEFT.Name = "BT_LEFT"
        Me.BT_LEFT.Size = New System.Drawing.Size(31, 23)
        Me.BT_LEFT.TabIndex = 95
        Me.BT_LEFT.Text = "◀"
        Me.BT_LEFT.UseVisualStyleBackColor = True
        '
        'BT_DOWN
        '
        Me.BT_DOWN.ForeColor = System.Drawing.Color.Blue
        Me.BT_DOWN.Location = New System.Drawing.Point(150, 186)
        Me.BT_DOWN.Name = "BT_DOWN"
        Me.BT_DOWN.Size = New System.Drawing.Size(31, 23)
        Me.BT_DOWN.TabIndex = 94
        Me.BT_DOWN.Text = "▼"
        Me.BT_DOWN.UseVisualStyleBackColor = True
        '
        'BT_UP
        '
        Me.BT_UP.ForeColor = System.Drawing.Color.Blue
        Me.BT_UP.Location = New System.Drawing.Point(117, 186)
        Me.BT_UP.Name = "BT_UP"
        Me.BT_UP.Size = New System.Drawing.Size(31, 23)
        Me.BT_UP.TabIndex = 93
        Me.BT_UP.Text = "▲"
        Me.BT_UP.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(49, 220)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 13)
        Me.Label10.TabIndex = 92
        Me.Label10.Text = "크기조정"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(49, 191)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(63, 13)
        Me.Label9.TabIndex = 91
        Me.Label9.Text = "화면이동"
        '
        'CB커브선택
        '
        Me.CB커브선택.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB커브선택.FormattingEnabled = True
        Me.CB커브선택.Items.AddRange(New Object() {"정압커브", "축동력커브"})
        Me.CB커브선택.Location = New System.Drawing.Point(154, 6)
        Me.CB커브선택.Name = "CB커브선택"
        Me.CB커브선택.Size = New System.Drawing.Size(96, 20)
        Me.CB커브선택.TabIndex = 90
        '
        'ComboBox1
        '
        Me.ComboBox1.ForeColor = System.Drawing.Color.Blue
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"10", "20", "30", "40", "50", "60", "70", "80", "90", "100"})
        Me.ComboBox1.Location = New System.Drawing.Point(86, 134)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(64, 20)
        Me.ComboBox1.TabIndex = 88
        Me.ComboBox1.Text = "100"
        '
        'BT_GRID_AUTO
        '
        Me.BT_GRID_AUTO.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_GRID_AUTO.Location = New System.Drawing.Point(13, 3)
        Me.BT_GRID_AUTO.Name = "BT_GRID_AUTO"
        Me.BT_GRID_AUTO.Size = New System.Drawing.Size(131, 27)
        Me.BT_GRID_AUTO.TabIndex = 87
        Me.BT_GRID_AUTO.Text = "눈금자동계산"
        Me.BT_GRID_AUTO.UseVisualStyleBackColor = False
        '
        'BKW_UNIT_CNT
        '
        Me.BKW_UNIT_CNT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BKW_UNIT_CNT.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BKW_UNIT_CNT.Location = New System.Drawing.Point(159, 101)
        Me.BKW_UNIT_CNT.Name = "BKW_UNIT_CNT"
        Me.BKW_UNIT_CNT.Size = New System.Drawing.Size(42, 22)
        Me.BKW_UNIT_CNT.TabIndex = 86
        Me.BKW_UNIT_CNT.Tag = "1"
        Me.BKW_UNIT_CNT.Text = "10"
        '
        'CMM_UNIT_CNT
        '
        Me.CMM_UNIT_CNT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CMM_UNIT_CNT.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CMM_UNIT_CNT.Location = New System.Drawing.Point(159, 50)
        Me.CMM_UNIT_CNT.Name = "CMM_UNIT_CNT"
        Me.CMM_UNIT_CNT.Size = New System.Drawing.Size(42, 22)
        Me.CMM_UNIT_CNT.TabIndex = 84
        Me.CMM_UNIT_CNT.Tag = "1"
        Me.CMM_UNIT_CNT.Text = "10"
        '
        'MMAQ_UNIT_CNT
        '
        Me.MMAQ_UNIT_CNT.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.MMAQ_UNIT_CNT.Location = New System.Drawing.Point(159, 75)
        Me.MMAQ_UNIT_CNT.Name = "MMAQ_UNIT_CNT"
        Me.MMAQ_UNIT_CNT.Size = New System.Drawing.Size(42, 22)
        Me.MMAQ_UNIT_CNT.TabIndex = 85
        Me.MMAQ_UNIT_CNT.Tag = "2"
        Me.MMAQ_UNIT_CNT.Text = "10"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.Location = New System.Drawing.Point(159, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 13)
        Me.Label5.TabIndex = 83
        Me.Label5.Text = "눈금갯수"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.Location = New System.Drawing.Point(84, 34)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 13)
        Me.Label4.TabIndex = 82
        Me.Label4.Text = "1눈금단위"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 106)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 13)
        Me.Label2.TabIndex = 80
        Me.Label2.Text = "Y1_축(축동력)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BKW_UNIT
        '
        Me.BKW_UNIT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BKW_UNIT.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BKW_UNIT.Location = New System.Drawing.Point(108, 101)
        Me.BKW_UNIT.Name = "BKW_UNIT"
        Me.BKW_UNIT.Size = New System.Drawing.Size(42, 22)
        Me.BKW_UNIT.TabIndex = 78
        Me.BKW_UNIT.Tag = "1"
        Me.BKW_UNIT.Text = "2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.Location = New System.Drawing.Point(14, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 13)
        Me.Label3.TabIndex = 77
        Me.Label3.Text = "Y_축(정압)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label7.Location = New System.Drawing.Point(14, 55)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 13)
        Me.Label7.TabIndex = 76
        Me.Label7.Text = "X_축(풍량)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CMM_UNIT
        '
        Me.CMM_UNIT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CMM_UNIT.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CMM_UNIT.Location = New System.Drawing.Point(108, 50)
        Me.CMM_UNIT.Name = "CMM_UNIT"
        Me.CMM_UNIT.Size = New System.Drawing.Size(42, 22)
        Me.CMM_UNIT.TabIndex = 74
        Me.CMM_UNIT.Tag = "1"
        Me.CMM_UNIT.Text = "10"
        '
        'MMAQ_UNIT
        '
        Me.MMAQ_UNIT.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.MMAQ_UNIT.Location = New System.Drawing.Point(108, 75)
        Me.MMAQ_UNIT.Name = "MMAQ_UNIT"
        Me.MMAQ_UNIT.Size = New System.Drawing.Size(42, 22)
        Me.MMAQ_UNIT.TabIndex = 75
        Me.MMAQ_UNIT.Tag = "2"
        Me.MMAQ_UNIT.Text = "10"
        '
        'BT_GRAPH
        '
        Me.BT_GRAPH.Location = New System.Drawing.Point(165, 130)
        Me.BT_GRAPH.Name = "BT_GRAPH"
        Me.BT_GRAPH.Size = New System.Drawing.Size(88, 29)
        Me.BT_GRAPH.TabIndex = 73
        Me.BT_GRAPH.Text = "그래프확인"
        Me.BT_GRAPH.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(28, 136)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 17)
        Me.Label1.TabIndex = 89
        Me.Label1.Text = "화면투명"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_MouseMove
        '
        Me.Label_MouseMove.AutoSize = True
        Me.Label_MouseMove.BackColor = System.Drawing.Color.Transparent
        Me.Label_MouseMove.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label_MouseMove.ForeColor = System.Drawing.Color.Yellow
        Me.Label_MouseMove.Location = New System.Drawing.Point(3, 9)
        Me.Label_MouseMove.Name = "Label_MouseMove"
        Me.Label_MouseMove.Size = New System.Drawing.Size(189, 13)
        Me.Label_MouseMove.TabIndex = 77
        Me.Label_MouseMove.Text = "풍량:100, 정압:100, 축동력:100"
        Me.Label_MouseMove.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label_MouseMove, "마우스의 위치에 대한 풍량 정압을 나타냅니다.")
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
        Me.pbGraph.Size = New System.Drawing.Size(837, 682)
        Me.pbGraph.TabIndex = 16
        Me.pbGraph.TabStop = False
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
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btPolygon, Me.btSpline, Me.btBezier, Me.btBezierPathPoints, Me.ToolStripSeparator1, Me.ToolStripLabel1, Me.lbPointer})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.ShowItemToolTips = False
        Me.ToolStrip1.Size = New System.Drawing.Size(1098, 25)
        Me.ToolStrip1.TabIndex = 61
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
        '
        'lbPointer
        '
        Me.lbPointer.BackColor = System.Drawing.Color.White
        Me.lbPointer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.lbPointer.Name = "lbPointer"
        Me.lbPointer.Size = New System.Drawing.Size(55, 22)
        Me.lbPointer.Text = "lbPointer"
        '
        'frm_Curve_Manager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1098, 682)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_Curve_Manager"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "외부커브 복사하기 ( 직교 )"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.CurveDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.pbGraph, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents BT_GRAPH As System.Windows.Forms.Button
    Friend WithEvents CurveDataGrid As System.Windows.Forms.DataGridView
    Friend WithEvents pbGraph As System.Windows.Forms.PictureBox
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CMM_UNIT As System.Windows.Forms.TextBox
    Friend WithEvents MMAQ_UNIT As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BKW_UNIT As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BKW_UNIT_CNT As System.Windows.Forms.TextBox
    Friend WithEvents CMM_UNIT_CNT As System.Windows.Forms.TextBox
    Friend WithEvents MMAQ_UNIT_CNT As System.Windows.Forms.TextBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 붙여넣기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BT_GRID_AUTO As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents CB커브선택 As System.Windows.Forms.ComboBox
    Friend WithEvents Label_MouseMove As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents BT_DOWN As System.Windows.Forms.Button
    Friend WithEvents BT_UP As System.Windows.Forms.Button
    Friend WithEvents BT_RIGHT As System.Windows.Forms.Button
    Friend WithEvents BT_LEFT As System.Windows.Forms.Button
    Friend WithEvents BT_SIZE_RIGHT As System.Windows.Forms.Button
    Friend WithEvents BT_SIZE_LEFT As System.Windows.Forms.Button
    Friend WithEvents BT_SIZE_DOWN As System.Windows.Forms.Button
    Friend WithEvents BT_SIZE_UP As System.Windows.Forms.Button
    Friend WithEvents BT_미세조정 As System.Windows.Forms.Button
    Friend WithEvents CB_TOP As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btPolygon As System.Windows.Forms.ToolStripButton
    Friend WithEvents btSpline As System.Windows.Forms.ToolStripButton
    Friend WithEvents btBezier As System.Windows.Forms.ToolStripButton
    Friend WithEvents btBezierPathPoints As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lbPointer As System.Windows.Forms.ToolStripLabel
    Friend WithEvents CB_SELECT As System.Windows.Forms.CheckBox

End Class
