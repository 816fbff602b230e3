Partial Class frm_MA_방진계산서
    Inherits System.Windows.Forms.Form

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기에서는 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me._Frame1_0 = New System.Windows.Forms.GroupBox
        Me._Frame1_1 = New System.Windows.Forms.GroupBox
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me._Label6_0 = New System.Windows.Forms.Label
        Me.CBO_MAKER = New System.Windows.Forms.ComboBox
        Me._Label6_1 = New System.Windows.Forms.Label
        Me.CBO_MODEL = New System.Windows.Forms.ComboBox
        Me._Label6_2 = New System.Windows.Forms.Label
        Me.CBO_DELTA1 = New System.Windows.Forms.ComboBox
        Me._Label6_3 = New System.Windows.Forms.Label
        Me.CBO_DELTA2 = New System.Windows.Forms.ComboBox
        Me._Label6_4 = New System.Windows.Forms.Label
        Me.ISOL_QTY = New System.Windows.Forms.TextBox
        Me._Label5_0 = New System.Windows.Forms.Label
        Me.WEIGHT_BASE = New System.Windows.Forms.TextBox
        Me._Label5_1 = New System.Windows.Forms.Label
        Me._Label5_2 = New System.Windows.Forms.Label
        Me.WEIGHT_BKT = New System.Windows.Forms.TextBox
        Me._Label5_3 = New System.Windows.Forms.Label
        Me._Label5_4 = New System.Windows.Forms.Label
        Me.WEIGHT_CONCRET = New System.Windows.Forms.TextBox
        Me._Label5_5 = New System.Windows.Forms.Label
        Me._Label5_6 = New System.Windows.Forms.Label
        Me.SIZE_1 = New System.Windows.Forms.TextBox
        Me._Label5_7 = New System.Windows.Forms.Label
        Me.SIZE_2 = New System.Windows.Forms.TextBox
        Me._Label5_8 = New System.Windows.Forms.Label
        Me.lbl_Fan_Weight = New System.Windows.Forms.Label
        Me.Edit_Fan_Weight = New System.Windows.Forms.TextBox
        Me.Edit_Drive_Weight = New System.Windows.Forms.TextBox
        Me._Label3_0 = New System.Windows.Forms.Label
        Me._Label3_7 = New System.Windows.Forms.Label
        Me._Label3_16 = New System.Windows.Forms.Label
        Me.Line5 = New System.Windows.Forms.Label
        Me.Line2 = New System.Windows.Forms.Label
        Me.Line3 = New System.Windows.Forms.Label
        Me.Line4 = New System.Windows.Forms.Label
        Me._Label1_0 = New System.Windows.Forms.Label
        Me._Label2_0 = New System.Windows.Forms.Label
        Me.lbl_BOWT = New System.Windows.Forms.Label
        Me._Label4_0 = New System.Windows.Forms.Label
        Me._Line1_0 = New System.Windows.Forms.Label
        Me._Label1_1 = New System.Windows.Forms.Label
        Me._Label2_1 = New System.Windows.Forms.Label
        Me.lbl_EIWT = New System.Windows.Forms.Label
        Me._Label4_1 = New System.Windows.Forms.Label
        Me._Line1_1 = New System.Windows.Forms.Label
        Me._Label1_2 = New System.Windows.Forms.Label
        Me._Label2_2 = New System.Windows.Forms.Label
        Me.lbl_f = New System.Windows.Forms.Label
        Me._Label4_2 = New System.Windows.Forms.Label
        Me._Line1_2 = New System.Windows.Forms.Label
        Me._Label1_3 = New System.Windows.Forms.Label
        Me._Label2_3 = New System.Windows.Forms.Label
        Me.lbl_TOWT = New System.Windows.Forms.Label
        Me._Label4_3 = New System.Windows.Forms.Label
        Me._Line1_3 = New System.Windows.Forms.Label
        Me._Label1_4 = New System.Windows.Forms.Label
        Me._Label2_4 = New System.Windows.Forms.Label
        Me.lbl_n = New System.Windows.Forms.Label
        Me._Label4_4 = New System.Windows.Forms.Label
        Me._Line1_4 = New System.Windows.Forms.Label
        Me._Label1_5 = New System.Windows.Forms.Label
        Me._Label2_5 = New System.Windows.Forms.Label
        Me.lbl_EAWT = New System.Windows.Forms.Label
        Me._Label4_5 = New System.Windows.Forms.Label
        Me._Line1_5 = New System.Windows.Forms.Label
        Me._Label1_6 = New System.Windows.Forms.Label
        Me._Label2_6 = New System.Windows.Forms.Label
        Me.lbl_MDL_M = New System.Windows.Forms.Label
        Me.tbMotorKg = New System.Windows.Forms.TextBox
        Me.tbMotorKgqty = New System.Windows.Forms.TextBox
        Me.tbFanKg = New System.Windows.Forms.TextBox
        Me.tbFanKgQty = New System.Windows.Forms.TextBox
        Me._Label4_6 = New System.Windows.Forms.Label
        Me._Line1_6 = New System.Windows.Forms.Label
        Me._Label1_7 = New System.Windows.Forms.Label
        Me._Label2_7 = New System.Windows.Forms.Label
        Me.lbl_MDL_F = New System.Windows.Forms.Label
        Me._Line1_7 = New System.Windows.Forms.Label
        Me._Label1_8 = New System.Windows.Forms.Label
        Me._Label2_8 = New System.Windows.Forms.Label
        Me.lbl_K = New System.Windows.Forms.Label
        Me._Label4_8 = New System.Windows.Forms.Label
        Me._Line1_8 = New System.Windows.Forms.Label
        Me._Label1_9 = New System.Windows.Forms.Label
        Me._Label2_9 = New System.Windows.Forms.Label
        Me.lbl_d = New System.Windows.Forms.Label
        Me._Label4_9 = New System.Windows.Forms.Label
        Me._Line1_9 = New System.Windows.Forms.Label
        Me._Label1_10 = New System.Windows.Forms.Label
        Me._Label2_10 = New System.Windows.Forms.Label
        Me.lbl_fd = New System.Windows.Forms.Label
        Me._Label4_10 = New System.Windows.Forms.Label
        Me._Line1_10 = New System.Windows.Forms.Label
        Me._Label1_11 = New System.Windows.Forms.Label
        Me._Label2_11 = New System.Windows.Forms.Label
        Me.lbl_fn = New System.Windows.Forms.Label
        Me._Label4_11 = New System.Windows.Forms.Label
        Me._Line1_11 = New System.Windows.Forms.Label
        Me._Label1_12 = New System.Windows.Forms.Label
        Me._Label2_12 = New System.Windows.Forms.Label
        Me.lbl_TR = New System.Windows.Forms.Label
        Me._Label4_12 = New System.Windows.Forms.Label
        Me._Line1_12 = New System.Windows.Forms.Label
        Me._Label1_13 = New System.Windows.Forms.Label
        Me._Label2_13 = New System.Windows.Forms.Label
        Me.lbl_E = New System.Windows.Forms.Label
        Me._Label4_13 = New System.Windows.Forms.Label
        Me._Line1_13 = New System.Windows.Forms.Label
        Me._Label1_14 = New System.Windows.Forms.Label
        Me._Label2_14 = New System.Windows.Forms.Label
        Me.lbl_deltaV = New System.Windows.Forms.Label
        Me._Label4_14 = New System.Windows.Forms.Label
        Me._Line1_14 = New System.Windows.Forms.Label
        Me.BT_PRINT = New System.Windows.Forms.Button
        Me.BT_CLOSE = New System.Windows.Forms.Button
        Me.ContextMenuPrint = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.엑셀출력ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.인쇄출력ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.프린터선택ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.MyPrintDialog = New System.Windows.Forms.PrintDialog
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me._Frame1_0.SuspendLayout()
        Me._Frame1_1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.ContextMenuPrint.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me._Frame1_0)
        Me.Panel1.Controls.Add(Me._Frame1_1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(700, 150)
        Me.Panel1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Frame2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 150)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(700, 412)
        Me.Panel3.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.BT_PRINT)
        Me.Panel2.Controls.Add(Me.BT_CLOSE)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 562)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(700, 40)
        Me.Panel2.TabIndex = 2
        '
        '_Frame1_0
        '
        Me._Frame1_0.Controls.Add(Me._Label6_0)
        Me._Frame1_0.Controls.Add(Me.CBO_MAKER)
        Me._Frame1_0.Controls.Add(Me._Label6_1)
        Me._Frame1_0.Controls.Add(Me.CBO_MODEL)
        Me._Frame1_0.Controls.Add(Me._Label6_2)
        Me._Frame1_0.Controls.Add(Me.CBO_DELTA1)
        Me._Frame1_0.Controls.Add(Me._Label6_3)
        Me._Frame1_0.Controls.Add(Me.CBO_DELTA2)
        Me._Frame1_0.Controls.Add(Me._Label6_4)
        Me._Frame1_0.Controls.Add(Me.ISOL_QTY)
        Me._Frame1_0.Location = New System.Drawing.Point(6, 4)
        Me._Frame1_0.Name = "_Frame1_0"
        Me._Frame1_0.Size = New System.Drawing.Size(340, 140)
        Me._Frame1_0.TabIndex = 0
        Me._Frame1_0.Text = "방진 선정"
        '
        '_Frame1_1
        '
        Me._Frame1_1.Controls.Add(Me._Label5_0)
        Me._Frame1_1.Controls.Add(Me.WEIGHT_BASE)
        Me._Frame1_1.Controls.Add(Me._Label5_1)
        Me._Frame1_1.Controls.Add(Me._Label5_2)
        Me._Frame1_1.Controls.Add(Me.WEIGHT_BKT)
        Me._Frame1_1.Controls.Add(Me._Label5_3)
        Me._Frame1_1.Controls.Add(Me._Label5_4)
        Me._Frame1_1.Controls.Add(Me.WEIGHT_CONCRET)
        Me._Frame1_1.Controls.Add(Me._Label5_5)
        Me._Frame1_1.Controls.Add(Me._Label5_6)
        Me._Frame1_1.Controls.Add(Me.SIZE_1)
        Me._Frame1_1.Controls.Add(Me._Label5_7)
        Me._Frame1_1.Controls.Add(Me.SIZE_2)
        Me._Frame1_1.Controls.Add(Me._Label5_8)
        Me._Frame1_1.Controls.Add(Me.lbl_Fan_Weight)
        Me._Frame1_1.Controls.Add(Me.Edit_Fan_Weight)
        Me._Frame1_1.Controls.Add(Me.Edit_Drive_Weight)
        Me._Frame1_1.Location = New System.Drawing.Point(354, 4)
        Me._Frame1_1.Name = "_Frame1_1"
        Me._Frame1_1.Size = New System.Drawing.Size(340, 140)
        Me._Frame1_1.TabIndex = 1
        Me._Frame1_1.Text = "INERTIA BASE"
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me._Label3_0)
        Me.Frame2.Controls.Add(Me._Label3_7)
        Me.Frame2.Controls.Add(Me._Label3_16)
        Me.Frame2.Controls.Add(Me.Line5)
        Me.Frame2.Controls.Add(Me.Line2)
        Me.Frame2.Controls.Add(Me.Line3)
        Me.Frame2.Controls.Add(Me.Line4)
        Me.Frame2.Controls.Add(Me._Label1_0)
        Me.Frame2.Controls.Add(Me._Label2_0)
        Me.Frame2.Controls.Add(Me.lbl_BOWT)
        Me.Frame2.Controls.Add(Me._Label4_0)
        Me.Frame2.Controls.Add(Me._Line1_0)
        Me.Frame2.Controls.Add(Me._Label1_1)
        Me.Frame2.Controls.Add(Me._Label2_1)
        Me.Frame2.Controls.Add(Me.lbl_EIWT)
        Me.Frame2.Controls.Add(Me._Label4_1)
        Me.Frame2.Controls.Add(Me._Line1_1)
        Me.Frame2.Controls.Add(Me._Label1_2)
        Me.Frame2.Controls.Add(Me._Label2_2)
        Me.Frame2.Controls.Add(Me.lbl_f)
        Me.Frame2.Controls.Add(Me._Label4_2)
        Me.Frame2.Controls.Add(Me._Line1_2)
        Me.Frame2.Controls.Add(Me._Label1_3)
        Me.Frame2.Controls.Add(Me._Label2_3)
        Me.Frame2.Controls.Add(Me.lbl_TOWT)
        Me.Frame2.Controls.Add(Me._Label4_3)
        Me.Frame2.Controls.Add(Me._Line1_3)
        Me.Frame2.Controls.Add(Me._Label1_4)
        Me.Frame2.Controls.Add(Me._Label2_4)
        Me.Frame2.Controls.Add(Me.lbl_n)
        Me.Frame2.Controls.Add(Me._Label4_4)
        Me.Frame2.Controls.Add(Me._Line1_4)
        Me.Frame2.Controls.Add(Me._Label1_5)
        Me.Frame2.Controls.Add(Me._Label2_5)
        Me.Frame2.Controls.Add(Me.lbl_EAWT)
        Me.Frame2.Controls.Add(Me._Label4_5)
        Me.Frame2.Controls.Add(Me._Line1_5)
        Me.Frame2.Controls.Add(Me._Label1_6)
        Me.Frame2.Controls.Add(Me._Label2_6)
        Me.Frame2.Controls.Add(Me.lbl_MDL_M)
        Me.Frame2.Controls.Add(Me.tbMotorKg)
        Me.Frame2.Controls.Add(Me.tbMotorKgqty)
        Me.Frame2.Controls.Add(Me.tbFanKg)
        Me.Frame2.Controls.Add(Me.tbFanKgQty)
        Me.Frame2.Controls.Add(Me._Label4_6)
        Me.Frame2.Controls.Add(Me._Line1_6)
        Me.Frame2.Controls.Add(Me._Label1_7)
        Me.Frame2.Controls.Add(Me._Label2_7)
        Me.Frame2.Controls.Add(Me.lbl_MDL_F)
        Me.Frame2.Controls.Add(Me._Line1_7)
        Me.Frame2.Controls.Add(Me._Label1_8)
        Me.Frame2.Controls.Add(Me._Label2_8)
        Me.Frame2.Controls.Add(Me.lbl_K)
        Me.Frame2.Controls.Add(Me._Label4_8)
        Me.Frame2.Controls.Add(Me._Line1_8)
        Me.Frame2.Controls.Add(Me._Label1_9)
        Me.Frame2.Controls.Add(Me._Label2_9)
        Me.Frame2.Controls.Add(Me.lbl_d)
        Me.Frame2.Controls.Add(Me._Label4_9)
        Me.Frame2.Controls.Add(Me._Line1_9)
        Me.Frame2.Controls.Add(Me._Label1_10)
        Me.Frame2.Controls.Add(Me._Label2_10)
        Me.Frame2.Controls.Add(Me.lbl_fd)
        Me.Frame2.Controls.Add(Me._Label4_10)
        Me.Frame2.Controls.Add(Me._Line1_10)
        Me.Frame2.Controls.Add(Me._Label1_11)
        Me.Frame2.Controls.Add(Me._Label2_11)
        Me.Frame2.Controls.Add(Me.lbl_fn)
        Me.Frame2.Controls.Add(Me._Label4_11)
        Me.Frame2.Controls.Add(Me._Line1_11)
        Me.Frame2.Controls.Add(Me._Label1_12)
        Me.Frame2.Controls.Add(Me._Label2_12)
        Me.Frame2.Controls.Add(Me.lbl_TR)
        Me.Frame2.Controls.Add(Me._Label4_12)
        Me.Frame2.Controls.Add(Me._Line1_12)
        Me.Frame2.Controls.Add(Me._Label1_13)
        Me.Frame2.Controls.Add(Me._Label2_13)
        Me.Frame2.Controls.Add(Me.lbl_E)
        Me.Frame2.Controls.Add(Me._Label4_13)
        Me.Frame2.Controls.Add(Me._Line1_13)
        Me.Frame2.Controls.Add(Me._Label1_14)
        Me.Frame2.Controls.Add(Me._Label2_14)
        Me.Frame2.Controls.Add(Me.lbl_deltaV)
        Me.Frame2.Controls.Add(Me._Label4_14)
        Me.Frame2.Controls.Add(Me._Line1_14)
        Me.Frame2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Frame2.Location = New System.Drawing.Point(0, 0)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(700, 412)
        Me.Frame2.TabIndex = 0
        Me.Frame2.Text = "VIBRATION CALCULATION"
        '
        '_Label6_0
        '
        Me._Label6_0.Location = New System.Drawing.Point(10, 25)
        Me._Label6_0.Name = "_Label6_0"
        Me._Label6_0.Size = New System.Drawing.Size(120, 15)
        Me._Label6_0.TabIndex = 0
        Me._Label6_0.Text = "방진업체 (Maker)"
        '
        'CBO_MAKER
        '
        Me.CBO_MAKER.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBO_MAKER.Location = New System.Drawing.Point(135, 22)
        Me.CBO_MAKER.Name = "CBO_MAKER"
        Me.CBO_MAKER.Size = New System.Drawing.Size(195, 20)
        Me.CBO_MAKER.TabIndex = 1
        '
        '_Label6_1
        '
        Me._Label6_1.Location = New System.Drawing.Point(10, 48)
        Me._Label6_1.Name = "_Label6_1"
        Me._Label6_1.Size = New System.Drawing.Size(120, 15)
        Me._Label6_1.TabIndex = 2
        Me._Label6_1.Text = "방진형식 (Type)"
        '
        'CBO_MODEL
        '
        Me.CBO_MODEL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBO_MODEL.Items.AddRange(New Object() {"방진고무", "스프링마운트", "스프링행거"})
        Me.CBO_MODEL.Location = New System.Drawing.Point(135, 45)
        Me.CBO_MODEL.Name = "CBO_MODEL"
        Me.CBO_MODEL.Size = New System.Drawing.Size(195, 20)
        Me.CBO_MODEL.TabIndex = 3
        '
        '_Label6_2
        '
        Me._Label6_2.Location = New System.Drawing.Point(10, 71)
        Me._Label6_2.Name = "_Label6_2"
        Me._Label6_2.Size = New System.Drawing.Size(120, 15)
        Me._Label6_2.TabIndex = 4
        Me._Label6_2.Text = "정적변위량 (mm)"
        '
        'CBO_DELTA1
        '
        Me.CBO_DELTA1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBO_DELTA1.Location = New System.Drawing.Point(135, 68)
        Me.CBO_DELTA1.Name = "CBO_DELTA1"
        Me.CBO_DELTA1.Size = New System.Drawing.Size(195, 20)
        Me.CBO_DELTA1.TabIndex = 5
        '
        '_Label6_3
        '
        Me._Label6_3.Location = New System.Drawing.Point(10, 94)
        Me._Label6_3.Name = "_Label6_3"
        Me._Label6_3.Size = New System.Drawing.Size(120, 15)
        Me._Label6_3.TabIndex = 6
        Me._Label6_3.Text = "방진모델 (Model)"
        '
        'CBO_DELTA2
        '
        Me.CBO_DELTA2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBO_DELTA2.Location = New System.Drawing.Point(135, 91)
        Me.CBO_DELTA2.Name = "CBO_DELTA2"
        Me.CBO_DELTA2.Size = New System.Drawing.Size(195, 20)
        Me.CBO_DELTA2.TabIndex = 7
        '
        '_Label6_4
        '
        Me._Label6_4.Location = New System.Drawing.Point(10, 117)
        Me._Label6_4.Name = "_Label6_4"
        Me._Label6_4.Size = New System.Drawing.Size(120, 15)
        Me._Label6_4.TabIndex = 8
        Me._Label6_4.Text = "방진갯수 (EA)"
        '
        'ISOL_QTY
        '
        Me.ISOL_QTY.Location = New System.Drawing.Point(135, 114)
        Me.ISOL_QTY.Name = "ISOL_QTY"
        Me.ISOL_QTY.Size = New System.Drawing.Size(80, 21)
        Me.ISOL_QTY.TabIndex = 9
        Me.ISOL_QTY.Tag = "5"
        Me.ISOL_QTY.Text = "4"
        Me.ISOL_QTY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label5_0
        '
        Me._Label5_0.Location = New System.Drawing.Point(10, 25)
        Me._Label5_0.Name = "_Label5_0"
        Me._Label5_0.Size = New System.Drawing.Size(120, 15)
        Me._Label5_0.TabIndex = 0
        Me._Label5_0.Text = "Base (Wb)"
        '
        'WEIGHT_BASE
        '
        Me.WEIGHT_BASE.Location = New System.Drawing.Point(135, 22)
        Me.WEIGHT_BASE.Name = "WEIGHT_BASE"
        Me.WEIGHT_BASE.Size = New System.Drawing.Size(80, 21)
        Me.WEIGHT_BASE.TabIndex = 1
        Me.WEIGHT_BASE.Tag = "0"
        Me.WEIGHT_BASE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label5_1
        '
        Me._Label5_1.Location = New System.Drawing.Point(220, 25)
        Me._Label5_1.Name = "_Label5_1"
        Me._Label5_1.Size = New System.Drawing.Size(30, 15)
        Me._Label5_1.TabIndex = 2
        Me._Label5_1.Text = "Kg"
        '
        '_Label5_2
        '
        Me._Label5_2.Location = New System.Drawing.Point(10, 48)
        Me._Label5_2.Name = "_Label5_2"
        Me._Label5_2.Size = New System.Drawing.Size(120, 15)
        Me._Label5_2.TabIndex = 3
        Me._Label5_2.Text = "Bracket (Wr)"
        '
        'WEIGHT_BKT
        '
        Me.WEIGHT_BKT.Location = New System.Drawing.Point(135, 45)
        Me.WEIGHT_BKT.Name = "WEIGHT_BKT"
        Me.WEIGHT_BKT.Size = New System.Drawing.Size(80, 21)
        Me.WEIGHT_BKT.TabIndex = 4
        Me.WEIGHT_BKT.Tag = "1"
        Me.WEIGHT_BKT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label5_3
        '
        Me._Label5_3.Location = New System.Drawing.Point(220, 48)
        Me._Label5_3.Name = "_Label5_3"
        Me._Label5_3.Size = New System.Drawing.Size(30, 15)
        Me._Label5_3.TabIndex = 5
        Me._Label5_3.Text = "Kg"
        '
        '_Label5_4
        '
        Me._Label5_4.Location = New System.Drawing.Point(10, 71)
        Me._Label5_4.Name = "_Label5_4"
        Me._Label5_4.Size = New System.Drawing.Size(120, 15)
        Me._Label5_4.TabIndex = 6
        Me._Label5_4.Text = "Concrete (Wc)"
        '
        'WEIGHT_CONCRET
        '
        Me.WEIGHT_CONCRET.Location = New System.Drawing.Point(135, 68)
        Me.WEIGHT_CONCRET.Name = "WEIGHT_CONCRET"
        Me.WEIGHT_CONCRET.Size = New System.Drawing.Size(80, 21)
        Me.WEIGHT_CONCRET.TabIndex = 7
        Me.WEIGHT_CONCRET.Tag = "2"
        Me.WEIGHT_CONCRET.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label5_5
        '
        Me._Label5_5.Location = New System.Drawing.Point(220, 71)
        Me._Label5_5.Name = "_Label5_5"
        Me._Label5_5.Size = New System.Drawing.Size(30, 15)
        Me._Label5_5.TabIndex = 8
        Me._Label5_5.Text = "Kg"
        '
        '_Label5_6
        '
        Me._Label5_6.Location = New System.Drawing.Point(10, 94)
        Me._Label5_6.Name = "_Label5_6"
        Me._Label5_6.Size = New System.Drawing.Size(120, 15)
        Me._Label5_6.TabIndex = 9
        Me._Label5_6.Text = "Size (Le x We)"
        '
        'SIZE_1
        '
        Me.SIZE_1.Location = New System.Drawing.Point(135, 91)
        Me.SIZE_1.Name = "SIZE_1"
        Me.SIZE_1.Size = New System.Drawing.Size(80, 21)
        Me.SIZE_1.TabIndex = 10
        Me.SIZE_1.Tag = "3"
        Me.SIZE_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label5_7
        '
        Me._Label5_7.Location = New System.Drawing.Point(220, 94)
        Me._Label5_7.Name = "_Label5_7"
        Me._Label5_7.Size = New System.Drawing.Size(14, 15)
        Me._Label5_7.TabIndex = 11
        Me._Label5_7.Text = "x"
        '
        'SIZE_2
        '
        Me.SIZE_2.Location = New System.Drawing.Point(236, 91)
        Me.SIZE_2.Name = "SIZE_2"
        Me.SIZE_2.Size = New System.Drawing.Size(60, 21)
        Me.SIZE_2.TabIndex = 12
        Me.SIZE_2.Tag = "4"
        Me.SIZE_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label5_8
        '
        Me._Label5_8.Location = New System.Drawing.Point(300, 94)
        Me._Label5_8.Name = "_Label5_8"
        Me._Label5_8.Size = New System.Drawing.Size(30, 15)
        Me._Label5_8.TabIndex = 13
        Me._Label5_8.Text = "mm"
        '
        'lbl_Fan_Weight
        '
        Me.lbl_Fan_Weight.Location = New System.Drawing.Point(10, 117)
        Me.lbl_Fan_Weight.Name = "lbl_Fan_Weight"
        Me.lbl_Fan_Weight.Size = New System.Drawing.Size(120, 15)
        Me.lbl_Fan_Weight.TabIndex = 14
        Me.lbl_Fan_Weight.Text = "Fan / Driver (Kg)"
        Me.lbl_Fan_Weight.Visible = False
        '
        'Edit_Fan_Weight
        '
        Me.Edit_Fan_Weight.Location = New System.Drawing.Point(135, 114)
        Me.Edit_Fan_Weight.Name = "Edit_Fan_Weight"
        Me.Edit_Fan_Weight.Size = New System.Drawing.Size(80, 21)
        Me.Edit_Fan_Weight.TabIndex = 15
        Me.Edit_Fan_Weight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Edit_Fan_Weight.Visible = False
        '
        'Edit_Drive_Weight
        '
        Me.Edit_Drive_Weight.Location = New System.Drawing.Point(220, 114)
        Me.Edit_Drive_Weight.Name = "Edit_Drive_Weight"
        Me.Edit_Drive_Weight.Size = New System.Drawing.Size(76, 21)
        Me.Edit_Drive_Weight.TabIndex = 16
        Me.Edit_Drive_Weight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Edit_Drive_Weight.Visible = False
        '
        '_Label3_0
        '
        Me._Label3_0.Location = New System.Drawing.Point(6, 18)
        Me._Label3_0.Name = "_Label3_0"
        Me._Label3_0.Size = New System.Drawing.Size(250, 22)
        Me._Label3_0.TabIndex = 0
        Me._Label3_0.Text = "ITEM"
        Me._Label3_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_Label3_7
        '
        Me._Label3_7.Location = New System.Drawing.Point(260, 18)
        Me._Label3_7.Name = "_Label3_7"
        Me._Label3_7.Size = New System.Drawing.Size(70, 22)
        Me._Label3_7.TabIndex = 1
        Me._Label3_7.Text = "CODE"
        Me._Label3_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_Label3_16
        '
        Me._Label3_16.Location = New System.Drawing.Point(334, 18)
        Me._Label3_16.Name = "_Label3_16"
        Me._Label3_16.Size = New System.Drawing.Size(226, 22)
        Me._Label3_16.TabIndex = 2
        Me._Label3_16.Text = "DESCRIPTION"
        Me._Label3_16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line5
        '
        Me.Line5.BackColor = System.Drawing.Color.Black
        Me.Line5.Location = New System.Drawing.Point(6, 40)
        Me.Line5.Name = "Line5"
        Me.Line5.Size = New System.Drawing.Size(684, 2)
        Me.Line5.TabIndex = 3
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.Color.Black
        Me.Line2.Location = New System.Drawing.Point(258, 18)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(1, 384)
        Me.Line2.TabIndex = 4
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.Color.Black
        Me.Line3.Location = New System.Drawing.Point(332, 18)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(1, 384)
        Me.Line3.TabIndex = 5
        '
        'Line4
        '
        Me.Line4.BackColor = System.Drawing.Color.Black
        Me.Line4.Location = New System.Drawing.Point(562, 18)
        Me.Line4.Name = "Line4"
        Me.Line4.Size = New System.Drawing.Size(1, 384)
        Me.Line4.TabIndex = 6
        '
        '_Label1_0
        '
        Me._Label1_0.Location = New System.Drawing.Point(10, 42)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.Size = New System.Drawing.Size(246, 23)
        Me._Label1_0.TabIndex = 7
        Me._Label1_0.Text = "Fan Static Weight"
        Me._Label1_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Label2_0
        '
        Me._Label2_0.Location = New System.Drawing.Point(260, 42)
        Me._Label2_0.Name = "_Label2_0"
        Me._Label2_0.Size = New System.Drawing.Size(70, 23)
        Me._Label2_0.TabIndex = 8
        Me._Label2_0.Text = "BOWt"
        Me._Label2_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_BOWT
        '
        Me.lbl_BOWT.Location = New System.Drawing.Point(334, 42)
        Me.lbl_BOWT.Name = "lbl_BOWT"
        Me.lbl_BOWT.Size = New System.Drawing.Size(222, 23)
        Me.lbl_BOWT.TabIndex = 9
        Me.lbl_BOWT.Text = ""
        Me.lbl_BOWT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label4_0
        '
        Me._Label4_0.Location = New System.Drawing.Point(564, 42)
        Me._Label4_0.Name = "_Label4_0"
        Me._Label4_0.Size = New System.Drawing.Size(126, 23)
        Me._Label4_0.TabIndex = 10
        Me._Label4_0.Text = "Kg"
        Me._Label4_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_Line1_0
        '
        Me._Line1_0.BackColor = System.Drawing.Color.Black
        Me._Line1_0.Location = New System.Drawing.Point(6, 65)
        Me._Line1_0.Name = "_Line1_0"
        Me._Line1_0.Size = New System.Drawing.Size(684, 1)
        Me._Line1_0.TabIndex = 11
        '
        '_Label1_1
        '
        Me._Label1_1.Location = New System.Drawing.Point(10, 66)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.Size = New System.Drawing.Size(246, 23)
        Me._Label1_1.TabIndex = 12
        Me._Label1_1.Text = "Fan + Inertia Base Static Weight"
        Me._Label1_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Label2_1
        '
        Me._Label2_1.Location = New System.Drawing.Point(260, 66)
        Me._Label2_1.Name = "_Label2_1"
        Me._Label2_1.Size = New System.Drawing.Size(70, 23)
        Me._Label2_1.TabIndex = 13
        Me._Label2_1.Text = "EIWt"
        Me._Label2_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_EIWT
        '
        Me.lbl_EIWT.Location = New System.Drawing.Point(334, 66)
        Me.lbl_EIWT.Name = "lbl_EIWT"
        Me.lbl_EIWT.Size = New System.Drawing.Size(222, 23)
        Me.lbl_EIWT.TabIndex = 14
        Me.lbl_EIWT.Text = ""
        Me.lbl_EIWT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label4_1
        '
        Me._Label4_1.Location = New System.Drawing.Point(564, 66)
        Me._Label4_1.Name = "_Label4_1"
        Me._Label4_1.Size = New System.Drawing.Size(126, 23)
        Me._Label4_1.TabIndex = 15
        Me._Label4_1.Text = "Kg"
        Me._Label4_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_Line1_1
        '
        Me._Line1_1.BackColor = System.Drawing.Color.Black
        Me._Line1_1.Location = New System.Drawing.Point(6, 89)
        Me._Line1_1.Name = "_Line1_1"
        Me._Line1_1.Size = New System.Drawing.Size(684, 1)
        Me._Line1_1.TabIndex = 16
        '
        '_Label1_2
        '
        Me._Label1_2.Location = New System.Drawing.Point(10, 90)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.Size = New System.Drawing.Size(246, 23)
        Me._Label1_2.TabIndex = 17
        Me._Label1_2.Text = "Safety Factor"
        Me._Label1_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Label2_2
        '
        Me._Label2_2.Location = New System.Drawing.Point(260, 90)
        Me._Label2_2.Name = "_Label2_2"
        Me._Label2_2.Size = New System.Drawing.Size(70, 23)
        Me._Label2_2.TabIndex = 18
        Me._Label2_2.Text = "f"
        Me._Label2_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_f
        '
        Me.lbl_f.Location = New System.Drawing.Point(334, 90)
        Me.lbl_f.Name = "lbl_f"
        Me.lbl_f.Size = New System.Drawing.Size(222, 23)
        Me.lbl_f.TabIndex = 19
        Me.lbl_f.Text = "150"
        Me.lbl_f.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label4_2
        '
        Me._Label4_2.Location = New System.Drawing.Point(564, 90)
        Me._Label4_2.Name = "_Label4_2"
        Me._Label4_2.Size = New System.Drawing.Size(126, 23)
        Me._Label4_2.TabIndex = 20
        Me._Label4_2.Text = "%"
        Me._Label4_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_Line1_2
        '
        Me._Line1_2.BackColor = System.Drawing.Color.Black
        Me._Line1_2.Location = New System.Drawing.Point(6, 113)
        Me._Line1_2.Name = "_Line1_2"
        Me._Line1_2.Size = New System.Drawing.Size(684, 1)
        Me._Line1_2.TabIndex = 21
        '
        '_Label1_3
        '
        Me._Label1_3.Location = New System.Drawing.Point(10, 114)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.Size = New System.Drawing.Size(246, 23)
        Me._Label1_3.TabIndex = 22
        Me._Label1_3.Text = "Total Dynamic Weight"
        Me._Label1_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Label2_3
        '
        Me._Label2_3.Location = New System.Drawing.Point(260, 114)
        Me._Label2_3.Name = "_Label2_3"
        Me._Label2_3.Size = New System.Drawing.Size(70, 23)
        Me._Label2_3.TabIndex = 23
        Me._Label2_3.Text = "TOWt"
        Me._Label2_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_TOWT
        '
        Me.lbl_TOWT.Location = New System.Drawing.Point(334, 114)
        Me.lbl_TOWT.Name = "lbl_TOWT"
        Me.lbl_TOWT.Size = New System.Drawing.Size(222, 23)
        Me.lbl_TOWT.TabIndex = 24
        Me.lbl_TOWT.Text = ""
        Me.lbl_TOWT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label4_3
        '
        Me._Label4_3.Location = New System.Drawing.Point(564, 114)
        Me._Label4_3.Name = "_Label4_3"
        Me._Label4_3.Size = New System.Drawing.Size(126, 23)
        Me._Label4_3.TabIndex = 25
        Me._Label4_3.Text = "Kg"
        Me._Label4_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_Line1_3
        '
        Me._Line1_3.BackColor = System.Drawing.Color.Black
        Me._Line1_3.Location = New System.Drawing.Point(6, 137)
        Me._Line1_3.Name = "_Line1_3"
        Me._Line1_3.Size = New System.Drawing.Size(684, 1)
        Me._Line1_3.TabIndex = 26
        '
        '_Label1_4
        '
        Me._Label1_4.Location = New System.Drawing.Point(10, 138)
        Me._Label1_4.Name = "_Label1_4"
        Me._Label1_4.Size = New System.Drawing.Size(246, 23)
        Me._Label1_4.TabIndex = 27
        Me._Label1_4.Text = "Total Isolator Quantity"
        Me._Label1_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Label2_4
        '
        Me._Label2_4.Location = New System.Drawing.Point(260, 138)
        Me._Label2_4.Name = "_Label2_4"
        Me._Label2_4.Size = New System.Drawing.Size(70, 23)
        Me._Label2_4.TabIndex = 28
        Me._Label2_4.Text = "n"
        Me._Label2_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_n
        '
        Me.lbl_n.Location = New System.Drawing.Point(334, 138)
        Me.lbl_n.Name = "lbl_n"
        Me.lbl_n.Size = New System.Drawing.Size(222, 23)
        Me.lbl_n.TabIndex = 29
        Me.lbl_n.Text = ""
        Me.lbl_n.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label4_4
        '
        Me._Label4_4.Location = New System.Drawing.Point(564, 138)
        Me._Label4_4.Name = "_Label4_4"
        Me._Label4_4.Size = New System.Drawing.Size(126, 23)
        Me._Label4_4.TabIndex = 30
        Me._Label4_4.Text = "EA"
        Me._Label4_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_Line1_4
        '
        Me._Line1_4.BackColor = System.Drawing.Color.Black
        Me._Line1_4.Location = New System.Drawing.Point(6, 161)
        Me._Line1_4.Name = "_Line1_4"
        Me._Line1_4.Size = New System.Drawing.Size(684, 1)
        Me._Line1_4.TabIndex = 31
        '
        '_Label1_5
        '
        Me._Label1_5.Location = New System.Drawing.Point(10, 162)
        Me._Label1_5.Name = "_Label1_5"
        Me._Label1_5.Size = New System.Drawing.Size(246, 23)
        Me._Label1_5.TabIndex = 32
        Me._Label1_5.Text = "Each Isolator Weight"
        Me._Label1_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Label2_5
        '
        Me._Label2_5.Location = New System.Drawing.Point(260, 162)
        Me._Label2_5.Name = "_Label2_5"
        Me._Label2_5.Size = New System.Drawing.Size(70, 23)
        Me._Label2_5.TabIndex = 33
        Me._Label2_5.Text = "EAWt"
        Me._Label2_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_EAWT
        '
        Me.lbl_EAWT.Location = New System.Drawing.Point(334, 162)
        Me.lbl_EAWT.Name = "lbl_EAWT"
        Me.lbl_EAWT.Size = New System.Drawing.Size(222, 23)
        Me.lbl_EAWT.TabIndex = 34
        Me.lbl_EAWT.Text = ""
        Me.lbl_EAWT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label4_5
        '
        Me._Label4_5.Location = New System.Drawing.Point(564, 162)
        Me._Label4_5.Name = "_Label4_5"
        Me._Label4_5.Size = New System.Drawing.Size(126, 23)
        Me._Label4_5.TabIndex = 35
        Me._Label4_5.Text = "Kg"
        Me._Label4_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_Line1_5
        '
        Me._Line1_5.BackColor = System.Drawing.Color.Black
        Me._Line1_5.Location = New System.Drawing.Point(6, 185)
        Me._Line1_5.Name = "_Line1_5"
        Me._Line1_5.Size = New System.Drawing.Size(684, 1)
        Me._Line1_5.TabIndex = 36
        '
        '_Label1_6
        '
        Me._Label1_6.Location = New System.Drawing.Point(10, 186)
        Me._Label1_6.Name = "_Label1_6"
        Me._Label1_6.Size = New System.Drawing.Size(246, 23)
        Me._Label1_6.TabIndex = 37
        Me._Label1_6.Text = "Isolator Model && Q'ty (Motor축)"
        Me._Label1_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Label2_6
        '
        Me._Label2_6.Location = New System.Drawing.Point(260, 186)
        Me._Label2_6.Name = "_Label2_6"
        Me._Label2_6.Size = New System.Drawing.Size(70, 23)
        Me._Label2_6.TabIndex = 38
        Me._Label2_6.Text = "MDL"
        Me._Label2_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_MDL_M
        '
        Me.lbl_MDL_M.Location = New System.Drawing.Point(334, 186)
        Me.lbl_MDL_M.Name = "lbl_MDL_M"
        Me.lbl_MDL_M.Size = New System.Drawing.Size(222, 23)
        Me.lbl_MDL_M.TabIndex = 39
        Me.lbl_MDL_M.Text = ""
        Me.lbl_MDL_M.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbMotorKg
        '
        Me.tbMotorKg.Location = New System.Drawing.Point(568, 187)
        Me.tbMotorKg.Name = "tbMotorKg"
        Me.tbMotorKg.Size = New System.Drawing.Size(70, 21)
        Me.tbMotorKg.TabIndex = 40
        Me.tbMotorKg.Visible = False
        '
        'tbMotorKgqty
        '
        Me.tbMotorKgqty.Location = New System.Drawing.Point(642, 187)
        Me.tbMotorKgqty.Name = "tbMotorKgqty"
        Me.tbMotorKgqty.Size = New System.Drawing.Size(44, 21)
        Me.tbMotorKgqty.TabIndex = 41
        Me.tbMotorKgqty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbMotorKgqty.Visible = False
        '
        'tbFanKg
        '
        Me.tbFanKg.Location = New System.Drawing.Point(568, 211)
        Me.tbFanKg.Name = "tbFanKg"
        Me.tbFanKg.Size = New System.Drawing.Size(70, 21)
        Me.tbFanKg.TabIndex = 42
        Me.tbFanKg.Visible = False
        '
        'tbFanKgQty
        '
        Me.tbFanKgQty.Location = New System.Drawing.Point(642, 211)
        Me.tbFanKgQty.Name = "tbFanKgQty"
        Me.tbFanKgQty.Size = New System.Drawing.Size(44, 21)
        Me.tbFanKgQty.TabIndex = 43
        Me.tbFanKgQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbFanKgQty.Visible = False
        '
        '_Label4_6
        '
        Me._Label4_6.Location = New System.Drawing.Point(564, 186)
        Me._Label4_6.Name = "_Label4_6"
        Me._Label4_6.Size = New System.Drawing.Size(126, 47)
        Me._Label4_6.TabIndex = 44
        Me._Label4_6.Text = ""
        Me._Label4_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_Line1_6
        '
        Me._Line1_6.BackColor = System.Drawing.Color.Black
        Me._Line1_6.Location = New System.Drawing.Point(6, 209)
        Me._Line1_6.Name = "_Line1_6"
        Me._Line1_6.Size = New System.Drawing.Size(556, 1)
        Me._Line1_6.TabIndex = 45
        '
        '_Label1_7
        '
        Me._Label1_7.Location = New System.Drawing.Point(10, 210)
        Me._Label1_7.Name = "_Label1_7"
        Me._Label1_7.Size = New System.Drawing.Size(246, 23)
        Me._Label1_7.TabIndex = 46
        Me._Label1_7.Text = "Isolator Model && Q'ty (Fan축)"
        Me._Label1_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Label2_7
        '
        Me._Label2_7.Location = New System.Drawing.Point(260, 210)
        Me._Label2_7.Name = "_Label2_7"
        Me._Label2_7.Size = New System.Drawing.Size(70, 23)
        Me._Label2_7.TabIndex = 47
        Me._Label2_7.Text = "MDL"
        Me._Label2_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_MDL_F
        '
        Me.lbl_MDL_F.Location = New System.Drawing.Point(334, 210)
        Me.lbl_MDL_F.Name = "lbl_MDL_F"
        Me.lbl_MDL_F.Size = New System.Drawing.Size(222, 23)
        Me.lbl_MDL_F.TabIndex = 48
        Me.lbl_MDL_F.Text = ""
        Me.lbl_MDL_F.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Line1_7
        '
        Me._Line1_7.BackColor = System.Drawing.Color.Black
        Me._Line1_7.Location = New System.Drawing.Point(6, 233)
        Me._Line1_7.Name = "_Line1_7"
        Me._Line1_7.Size = New System.Drawing.Size(684, 1)
        Me._Line1_7.TabIndex = 49
        '
        '_Label1_8
        '
        Me._Label1_8.Location = New System.Drawing.Point(10, 234)
        Me._Label1_8.Name = "_Label1_8"
        Me._Label1_8.Size = New System.Drawing.Size(246, 23)
        Me._Label1_8.TabIndex = 50
        Me._Label1_8.Text = "Spring Constant"
        Me._Label1_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Label2_8
        '
        Me._Label2_8.Location = New System.Drawing.Point(260, 234)
        Me._Label2_8.Name = "_Label2_8"
        Me._Label2_8.Size = New System.Drawing.Size(70, 23)
        Me._Label2_8.TabIndex = 51
        Me._Label2_8.Text = "K"
        Me._Label2_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_K
        '
        Me.lbl_K.Location = New System.Drawing.Point(334, 234)
        Me.lbl_K.Name = "lbl_K"
        Me.lbl_K.Size = New System.Drawing.Size(222, 23)
        Me.lbl_K.TabIndex = 52
        Me.lbl_K.Text = ""
        Me.lbl_K.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label4_8
        '
        Me._Label4_8.Location = New System.Drawing.Point(564, 234)
        Me._Label4_8.Name = "_Label4_8"
        Me._Label4_8.Size = New System.Drawing.Size(126, 23)
        Me._Label4_8.TabIndex = 53
        Me._Label4_8.Text = "Kg/mm"
        Me._Label4_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_Line1_8
        '
        Me._Line1_8.BackColor = System.Drawing.Color.Black
        Me._Line1_8.Location = New System.Drawing.Point(6, 257)
        Me._Line1_8.Name = "_Line1_8"
        Me._Line1_8.Size = New System.Drawing.Size(684, 1)
        Me._Line1_8.TabIndex = 54
        '
        '_Label1_9
        '
        Me._Label1_9.Location = New System.Drawing.Point(10, 258)
        Me._Label1_9.Name = "_Label1_9"
        Me._Label1_9.Size = New System.Drawing.Size(246, 23)
        Me._Label1_9.TabIndex = 55
        Me._Label1_9.Text = "Actual Spring Deflection"
        Me._Label1_9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Label2_9
        '
        Me._Label2_9.Location = New System.Drawing.Point(260, 258)
        Me._Label2_9.Name = "_Label2_9"
        Me._Label2_9.Size = New System.Drawing.Size(70, 23)
        Me._Label2_9.TabIndex = 56
        Me._Label2_9.Text = "d"
        Me._Label2_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_d
        '
        Me.lbl_d.Location = New System.Drawing.Point(334, 258)
        Me.lbl_d.Name = "lbl_d"
        Me.lbl_d.Size = New System.Drawing.Size(222, 23)
        Me.lbl_d.TabIndex = 57
        Me.lbl_d.Text = ""
        Me.lbl_d.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label4_9
        '
        Me._Label4_9.Location = New System.Drawing.Point(564, 258)
        Me._Label4_9.Name = "_Label4_9"
        Me._Label4_9.Size = New System.Drawing.Size(126, 23)
        Me._Label4_9.TabIndex = 58
        Me._Label4_9.Text = "mm"
        Me._Label4_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_Line1_9
        '
        Me._Line1_9.BackColor = System.Drawing.Color.Black
        Me._Line1_9.Location = New System.Drawing.Point(6, 281)
        Me._Line1_9.Name = "_Line1_9"
        Me._Line1_9.Size = New System.Drawing.Size(684, 1)
        Me._Line1_9.TabIndex = 59
        '
        '_Label1_10
        '
        Me._Label1_10.Location = New System.Drawing.Point(10, 282)
        Me._Label1_10.Name = "_Label1_10"
        Me._Label1_10.Size = New System.Drawing.Size(246, 23)
        Me._Label1_10.TabIndex = 60
        Me._Label1_10.Text = "Disturbing Frequency"
        Me._Label1_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Label2_10
        '
        Me._Label2_10.Location = New System.Drawing.Point(260, 282)
        Me._Label2_10.Name = "_Label2_10"
        Me._Label2_10.Size = New System.Drawing.Size(70, 23)
        Me._Label2_10.TabIndex = 61
        Me._Label2_10.Text = "fd"
        Me._Label2_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_fd
        '
        Me.lbl_fd.Location = New System.Drawing.Point(334, 282)
        Me.lbl_fd.Name = "lbl_fd"
        Me.lbl_fd.Size = New System.Drawing.Size(222, 23)
        Me.lbl_fd.TabIndex = 62
        Me.lbl_fd.Text = ""
        Me.lbl_fd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label4_10
        '
        Me._Label4_10.Location = New System.Drawing.Point(564, 282)
        Me._Label4_10.Name = "_Label4_10"
        Me._Label4_10.Size = New System.Drawing.Size(126, 23)
        Me._Label4_10.TabIndex = 63
        Me._Label4_10.Text = "Hz"
        Me._Label4_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_Line1_10
        '
        Me._Line1_10.BackColor = System.Drawing.Color.Black
        Me._Line1_10.Location = New System.Drawing.Point(6, 305)
        Me._Line1_10.Name = "_Line1_10"
        Me._Line1_10.Size = New System.Drawing.Size(684, 1)
        Me._Line1_10.TabIndex = 64
        '
        '_Label1_11
        '
        Me._Label1_11.Location = New System.Drawing.Point(10, 306)
        Me._Label1_11.Name = "_Label1_11"
        Me._Label1_11.Size = New System.Drawing.Size(246, 23)
        Me._Label1_11.TabIndex = 65
        Me._Label1_11.Text = "Isolator Natural Frequency"
        Me._Label1_11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Label2_11
        '
        Me._Label2_11.Location = New System.Drawing.Point(260, 306)
        Me._Label2_11.Name = "_Label2_11"
        Me._Label2_11.Size = New System.Drawing.Size(70, 23)
        Me._Label2_11.TabIndex = 66
        Me._Label2_11.Text = "fn"
        Me._Label2_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_fn
        '
        Me.lbl_fn.Location = New System.Drawing.Point(334, 306)
        Me.lbl_fn.Name = "lbl_fn"
        Me.lbl_fn.Size = New System.Drawing.Size(222, 23)
        Me.lbl_fn.TabIndex = 67
        Me.lbl_fn.Text = ""
        Me.lbl_fn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label4_11
        '
        Me._Label4_11.Location = New System.Drawing.Point(564, 306)
        Me._Label4_11.Name = "_Label4_11"
        Me._Label4_11.Size = New System.Drawing.Size(126, 23)
        Me._Label4_11.TabIndex = 68
        Me._Label4_11.Text = "Hz"
        Me._Label4_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_Line1_11
        '
        Me._Line1_11.BackColor = System.Drawing.Color.Black
        Me._Line1_11.Location = New System.Drawing.Point(6, 329)
        Me._Line1_11.Name = "_Line1_11"
        Me._Line1_11.Size = New System.Drawing.Size(684, 1)
        Me._Line1_11.TabIndex = 69
        '
        '_Label1_12
        '
        Me._Label1_12.Location = New System.Drawing.Point(10, 330)
        Me._Label1_12.Name = "_Label1_12"
        Me._Label1_12.Size = New System.Drawing.Size(246, 23)
        Me._Label1_12.TabIndex = 70
        Me._Label1_12.Text = "Transmissibility"
        Me._Label1_12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Label2_12
        '
        Me._Label2_12.Location = New System.Drawing.Point(260, 330)
        Me._Label2_12.Name = "_Label2_12"
        Me._Label2_12.Size = New System.Drawing.Size(70, 23)
        Me._Label2_12.TabIndex = 71
        Me._Label2_12.Text = "TR"
        Me._Label2_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_TR
        '
        Me.lbl_TR.Location = New System.Drawing.Point(334, 330)
        Me.lbl_TR.Name = "lbl_TR"
        Me.lbl_TR.Size = New System.Drawing.Size(222, 23)
        Me.lbl_TR.TabIndex = 72
        Me.lbl_TR.Text = ""
        Me.lbl_TR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label4_12
        '
        Me._Label4_12.Location = New System.Drawing.Point(564, 330)
        Me._Label4_12.Name = "_Label4_12"
        Me._Label4_12.Size = New System.Drawing.Size(126, 23)
        Me._Label4_12.TabIndex = 73
        Me._Label4_12.Text = ""
        Me._Label4_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_Line1_12
        '
        Me._Line1_12.BackColor = System.Drawing.Color.Black
        Me._Line1_12.Location = New System.Drawing.Point(6, 353)
        Me._Line1_12.Name = "_Line1_12"
        Me._Line1_12.Size = New System.Drawing.Size(684, 1)
        Me._Line1_12.TabIndex = 74
        '
        '_Label1_13
        '
        Me._Label1_13.Location = New System.Drawing.Point(10, 354)
        Me._Label1_13.Name = "_Label1_13"
        Me._Label1_13.Size = New System.Drawing.Size(246, 23)
        Me._Label1_13.TabIndex = 75
        Me._Label1_13.Text = "Isolator Efficiency"
        Me._Label1_13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Label2_13
        '
        Me._Label2_13.Location = New System.Drawing.Point(260, 354)
        Me._Label2_13.Name = "_Label2_13"
        Me._Label2_13.Size = New System.Drawing.Size(70, 23)
        Me._Label2_13.TabIndex = 76
        Me._Label2_13.Text = "E"
        Me._Label2_13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_E
        '
        Me.lbl_E.Location = New System.Drawing.Point(334, 354)
        Me.lbl_E.Name = "lbl_E"
        Me.lbl_E.Size = New System.Drawing.Size(222, 23)
        Me.lbl_E.TabIndex = 77
        Me.lbl_E.Text = ""
        Me.lbl_E.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label4_13
        '
        Me._Label4_13.Location = New System.Drawing.Point(564, 354)
        Me._Label4_13.Name = "_Label4_13"
        Me._Label4_13.Size = New System.Drawing.Size(126, 23)
        Me._Label4_13.TabIndex = 78
        Me._Label4_13.Text = "%"
        Me._Label4_13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_Line1_13
        '
        Me._Line1_13.BackColor = System.Drawing.Color.Black
        Me._Line1_13.Location = New System.Drawing.Point(6, 377)
        Me._Line1_13.Name = "_Line1_13"
        Me._Line1_13.Size = New System.Drawing.Size(684, 1)
        Me._Line1_13.TabIndex = 79
        '
        '_Label1_14
        '
        Me._Label1_14.Location = New System.Drawing.Point(10, 378)
        Me._Label1_14.Name = "_Label1_14"
        Me._Label1_14.Size = New System.Drawing.Size(246, 23)
        Me._Label1_14.TabIndex = 80
        Me._Label1_14.Text = "Isolator Effect"
        Me._Label1_14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Label2_14
        '
        Me._Label2_14.Location = New System.Drawing.Point(260, 378)
        Me._Label2_14.Name = "_Label2_14"
        Me._Label2_14.Size = New System.Drawing.Size(70, 23)
        Me._Label2_14.TabIndex = 81
        Me._Label2_14.Text = "ΔV"
        Me._Label2_14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_deltaV
        '
        Me.lbl_deltaV.Location = New System.Drawing.Point(334, 378)
        Me.lbl_deltaV.Name = "lbl_deltaV"
        Me.lbl_deltaV.Size = New System.Drawing.Size(222, 23)
        Me.lbl_deltaV.TabIndex = 82
        Me.lbl_deltaV.Text = ""
        Me.lbl_deltaV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label4_14
        '
        Me._Label4_14.Location = New System.Drawing.Point(564, 378)
        Me._Label4_14.Name = "_Label4_14"
        Me._Label4_14.Size = New System.Drawing.Size(126, 23)
        Me._Label4_14.TabIndex = 83
        Me._Label4_14.Text = "dB"
        Me._Label4_14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_Line1_14
        '
        Me._Line1_14.BackColor = System.Drawing.Color.Black
        Me._Line1_14.Location = New System.Drawing.Point(6, 401)
        Me._Line1_14.Name = "_Line1_14"
        Me._Line1_14.Size = New System.Drawing.Size(684, 1)
        Me._Line1_14.TabIndex = 84
        '
        'BT_PRINT
        '
        Me.BT_PRINT.Location = New System.Drawing.Point(500, 7)
        Me.BT_PRINT.Name = "BT_PRINT"
        Me.BT_PRINT.Size = New System.Drawing.Size(92, 27)
        Me.BT_PRINT.TabIndex = 0
        Me.BT_PRINT.Text = "출력"
        Me.BT_PRINT.UseVisualStyleBackColor = True
        '
        'BT_CLOSE
        '
        Me.BT_CLOSE.Location = New System.Drawing.Point(598, 7)
        Me.BT_CLOSE.Name = "BT_CLOSE"
        Me.BT_CLOSE.Size = New System.Drawing.Size(92, 27)
        Me.BT_CLOSE.TabIndex = 1
        Me.BT_CLOSE.Text = "닫기"
        Me.BT_CLOSE.UseVisualStyleBackColor = True
        '
        'ContextMenuPrint
        '
        Me.ContextMenuPrint.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.엑셀출력ToolStripMenuItem, Me.인쇄출력ToolStripMenuItem, Me.프린터선택ToolStripMenuItem})
        Me.ContextMenuPrint.Name = "ContextMenuPrint"
        Me.ContextMenuPrint.Size = New System.Drawing.Size(139, 70)
        '
        '엑셀출력ToolStripMenuItem
        '
        Me.엑셀출력ToolStripMenuItem.Name = "엑셀출력ToolStripMenuItem"
        Me.엑셀출력ToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.엑셀출력ToolStripMenuItem.Text = "엑셀출력"
        '
        '인쇄출력ToolStripMenuItem
        '
        Me.인쇄출력ToolStripMenuItem.Name = "인쇄출력ToolStripMenuItem"
        Me.인쇄출력ToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.인쇄출력ToolStripMenuItem.Text = "인쇄출력"
        '
        '프린터선택ToolStripMenuItem
        '
        Me.프린터선택ToolStripMenuItem.Name = "프린터선택ToolStripMenuItem"
        Me.프린터선택ToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.프린터선택ToolStripMenuItem.Text = "프린터선택"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(700, 900)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'MyPrintDialog
        '
        Me.MyPrintDialog.UseEXDialog = True
        '
        'frm_MA_방진계산서
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 602)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frm_MA_방진계산서"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "방진계산서"
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me._Frame1_0.ResumeLayout(False)
        Me._Frame1_0.PerformLayout()
        Me._Frame1_1.ResumeLayout(False)
        Me._Frame1_1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.ContextMenuPrint.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
