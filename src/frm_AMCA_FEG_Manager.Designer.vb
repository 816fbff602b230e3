<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_AMCA_FEG_Manager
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.QA_FEG_T = New System.Windows.Forms.DataGridView()
        Me.BT_EXCELL = New System.Windows.Forms.Button()
        Me.CUSTOMER = New System.Windows.Forms.TextBox()
        Me.MODEL_NAME = New System.Windows.Forms.TextBox()
        Me.SUCTION = New System.Windows.Forms.TextBox()
        Me.FAN_TYPE = New System.Windows.Forms.TextBox()
        Me.BTN_DELETE = New System.Windows.Forms.Button()
        Me.FEG = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.BT_AUTOCAL = New System.Windows.Forms.Button()
        Me.PT_EFF = New System.Windows.Forms.TextBox()
        Me.WHEEL_DIA = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BT_UPDATE = New System.Windows.Forms.Button()
        Me.btADD = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.QA_FEG_T, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.QA_FEG_T)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_EXCELL)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CUSTOMER)
        Me.SplitContainer1.Panel2.Controls.Add(Me.MODEL_NAME)
        Me.SplitContainer1.Panel2.Controls.Add(Me.SUCTION)
        Me.SplitContainer1.Panel2.Controls.Add(Me.FAN_TYPE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BTN_DELETE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.FEG)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label10)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_AUTOCAL)
        Me.SplitContainer1.Panel2.Controls.Add(Me.PT_EFF)
        Me.SplitContainer1.Panel2.Controls.Add(Me.WHEEL_DIA)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label16)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_UPDATE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btADD)
        Me.SplitContainer1.Size = New System.Drawing.Size(996, 532)
        Me.SplitContainer1.SplitterDistance = 402
        Me.SplitContainer1.TabIndex = 0
        '
        'QA_FEG_T
        '
        Me.QA_FEG_T.AllowUserToAddRows = False
        Me.QA_FEG_T.AllowUserToDeleteRows = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.QA_FEG_T.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.QA_FEG_T.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.QA_FEG_T.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.QA_FEG_T.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.QA_FEG_T.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.QA_FEG_T.DefaultCellStyle = DataGridViewCellStyle6
        Me.QA_FEG_T.Dock = System.Windows.Forms.DockStyle.Fill
        Me.QA_FEG_T.Location = New System.Drawing.Point(0, 0)
        Me.QA_FEG_T.Name = "QA_FEG_T"
        Me.QA_FEG_T.ReadOnly = True
        Me.QA_FEG_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.QA_FEG_T.RowHeadersVisible = False
        Me.QA_FEG_T.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        Me.QA_FEG_T.RowTemplate.Height = 23
        Me.QA_FEG_T.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.QA_FEG_T.Size = New System.Drawing.Size(996, 402)
        Me.QA_FEG_T.TabIndex = 82
        '
        'BT_EXCELL
        '
        Me.BT_EXCELL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_EXCELL.Location = New System.Drawing.Point(819, 64)
        Me.BT_EXCELL.Name = "BT_EXCELL"
        Me.BT_EXCELL.Size = New System.Drawing.Size(140, 34)
        Me.BT_EXCELL.TabIndex = 154
        Me.BT_EXCELL.Text = "엘셀로 내리기"
        Me.BT_EXCELL.UseVisualStyleBackColor = False
        '
        'CUSTOMER
        '
        Me.CUSTOMER.Location = New System.Drawing.Point(112, 5)
        Me.CUSTOMER.Name = "CUSTOMER"
        Me.CUSTOMER.Size = New System.Drawing.Size(202, 21)
        Me.CUSTOMER.TabIndex = 153
        '
        'MODEL_NAME
        '
        Me.MODEL_NAME.Location = New System.Drawing.Point(112, 79)
        Me.MODEL_NAME.Name = "MODEL_NAME"
        Me.MODEL_NAME.Size = New System.Drawing.Size(202, 21)
        Me.MODEL_NAME.TabIndex = 152
        '
        'SUCTION
        '
        Me.SUCTION.Location = New System.Drawing.Point(112, 55)
        Me.SUCTION.Name = "SUCTION"
        Me.SUCTION.Size = New System.Drawing.Size(202, 21)
        Me.SUCTION.TabIndex = 151
        '
        'FAN_TYPE
        '
        Me.FAN_TYPE.Location = New System.Drawing.Point(112, 31)
        Me.FAN_TYPE.Name = "FAN_TYPE"
        Me.FAN_TYPE.Size = New System.Drawing.Size(202, 21)
        Me.FAN_TYPE.TabIndex = 150
        '
        'BTN_DELETE
        '
        Me.BTN_DELETE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BTN_DELETE.Location = New System.Drawing.Point(747, 18)
        Me.BTN_DELETE.Name = "BTN_DELETE"
        Me.BTN_DELETE.Size = New System.Drawing.Size(98, 34)
        Me.BTN_DELETE.TabIndex = 149
        Me.BTN_DELETE.Text = "삭제"
        Me.BTN_DELETE.UseVisualStyleBackColor = False
        '
        'FEG
        '
        Me.FEG.Location = New System.Drawing.Point(406, 77)
        Me.FEG.Name = "FEG"
        Me.FEG.Size = New System.Drawing.Size(202, 21)
        Me.FEG.TabIndex = 148
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(371, 80)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 12)
        Me.Label10.TabIndex = 147
        Me.Label10.Text = "FEG"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BT_AUTOCAL
        '
        Me.BT_AUTOCAL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_AUTOCAL.Location = New System.Drawing.Point(626, 66)
        Me.BT_AUTOCAL.Name = "BT_AUTOCAL"
        Me.BT_AUTOCAL.Size = New System.Drawing.Size(140, 34)
        Me.BT_AUTOCAL.TabIndex = 146
        Me.BT_AUTOCAL.Text = "FEG 자동계산"
        Me.BT_AUTOCAL.UseVisualStyleBackColor = False
        '
        'PT_EFF
        '
        Me.PT_EFF.Location = New System.Drawing.Point(406, 53)
        Me.PT_EFF.Name = "PT_EFF"
        Me.PT_EFF.Size = New System.Drawing.Size(202, 21)
        Me.PT_EFF.TabIndex = 132
        '
        'WHEEL_DIA
        '
        Me.WHEEL_DIA.Location = New System.Drawing.Point(406, 29)
        Me.WHEEL_DIA.Name = "WHEEL_DIA"
        Me.WHEEL_DIA.Size = New System.Drawing.Size(202, 21)
        Me.WHEEL_DIA.TabIndex = 131
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(351, 57)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(49, 12)
        Me.Label16.TabIndex = 116
        Me.Label16.Text = "PT_EFF"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(329, 33)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 12)
        Me.Label7.TabIndex = 113
        Me.Label7.Text = "WHEEL_DIA"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(16, 86)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(90, 12)
        Me.Label8.TabIndex = 112
        Me.Label8.Text = "MODEL_NAME"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(47, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 12)
        Me.Label3.TabIndex = 110
        Me.Label3.Text = "SUCTION"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(39, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 12)
        Me.Label2.TabIndex = 109
        Me.Label2.Text = "FAN_TYPE"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(65, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 108
        Me.Label1.Text = "업체명"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BT_UPDATE
        '
        Me.BT_UPDATE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_UPDATE.Location = New System.Drawing.Point(861, 18)
        Me.BT_UPDATE.Name = "BT_UPDATE"
        Me.BT_UPDATE.Size = New System.Drawing.Size(98, 34)
        Me.BT_UPDATE.TabIndex = 35
        Me.BT_UPDATE.Text = "수정등록"
        Me.BT_UPDATE.UseVisualStyleBackColor = False
        '
        'btADD
        '
        Me.btADD.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btADD.Location = New System.Drawing.Point(626, 18)
        Me.btADD.Name = "btADD"
        Me.btADD.Size = New System.Drawing.Size(98, 34)
        Me.btADD.TabIndex = 34
        Me.btADD.Text = "신규추가"
        Me.btADD.UseVisualStyleBackColor = False
        '
        'frm_AMCA_FEG_Manager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(996, 532)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_AMCA_FEG_Manager"
        Me.Text = "업체별효율비교표(AMCA FEG 관리대장)"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.QA_FEG_T, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents QA_FEG_T As System.Windows.Forms.DataGridView
    Friend WithEvents BT_UPDATE As System.Windows.Forms.Button
    Friend WithEvents btADD As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PT_EFF As System.Windows.Forms.TextBox
    Friend WithEvents WHEEL_DIA As System.Windows.Forms.TextBox
    Friend WithEvents FEG As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents BTN_DELETE As System.Windows.Forms.Button
    Friend WithEvents CUSTOMER As System.Windows.Forms.TextBox
    Friend WithEvents MODEL_NAME As System.Windows.Forms.TextBox
    Friend WithEvents SUCTION As System.Windows.Forms.TextBox
    Friend WithEvents FAN_TYPE As System.Windows.Forms.TextBox
    Friend WithEvents BT_AUTOCAL As System.Windows.Forms.Button
    Friend WithEvents BT_EXCELL As System.Windows.Forms.Button
End Class
