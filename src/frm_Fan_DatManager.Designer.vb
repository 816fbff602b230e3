<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Fan_DatManager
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
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.DataGridView = New System.Windows.Forms.DataGridView()
        Me.Label_TABLE_NAME = New System.Windows.Forms.Label()
        Me.TABLE_NAME = New System.Windows.Forms.ComboBox()
        Me.DB저장 = New System.Windows.Forms.Button()
        Me.DB삭제등록 = New System.Windows.Forms.Button()
        Me.Cancel_B = New System.Windows.Forms.Button()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label_TABLE_NAME)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TABLE_NAME)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DB저장)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DB삭제등록)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Cancel_B)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.DataGridView)
        Me.SplitContainer1.Size = New System.Drawing.Size(900, 560)
        Me.SplitContainer1.SplitterDistance = 40
        Me.SplitContainer1.TabIndex = 0
        '
        'Label_TABLE_NAME
        '
        Me.Label_TABLE_NAME.AutoSize = True
        Me.Label_TABLE_NAME.Location = New System.Drawing.Point(12, 14)
        Me.Label_TABLE_NAME.Name = "Label_TABLE_NAME"
        Me.Label_TABLE_NAME.Size = New System.Drawing.Size(53, 12)
        Me.Label_TABLE_NAME.TabIndex = 0
        Me.Label_TABLE_NAME.Text = "자료구분"
        Me.Label_TABLE_NAME.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TABLE_NAME
        '
        Me.TABLE_NAME.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TABLE_NAME.FormattingEnabled = True
        Me.TABLE_NAME.Location = New System.Drawing.Point(71, 10)
        Me.TABLE_NAME.Name = "TABLE_NAME"
        Me.TABLE_NAME.Size = New System.Drawing.Size(260, 20)
        Me.TABLE_NAME.TabIndex = 1
        '
        'DB저장
        '
        Me.DB저장.ForeColor = System.Drawing.Color.Blue
        Me.DB저장.Location = New System.Drawing.Point(350, 9)
        Me.DB저장.Name = "DB저장"
        Me.DB저장.Size = New System.Drawing.Size(95, 23)
        Me.DB저장.TabIndex = 2
        Me.DB저장.TabStop = False
        Me.DB저장.Text = "저장"
        Me.DB저장.UseVisualStyleBackColor = True
        '
        'DB삭제등록
        '
        Me.DB삭제등록.ForeColor = System.Drawing.Color.Blue
        Me.DB삭제등록.Location = New System.Drawing.Point(451, 9)
        Me.DB삭제등록.Name = "DB삭제등록"
        Me.DB삭제등록.Size = New System.Drawing.Size(95, 23)
        Me.DB삭제등록.TabIndex = 3
        Me.DB삭제등록.TabStop = False
        Me.DB삭제등록.Text = "행삭제"
        Me.DB삭제등록.UseVisualStyleBackColor = True
        '
        'Cancel_B
        '
        Me.Cancel_B.ForeColor = System.Drawing.Color.Blue
        Me.Cancel_B.Location = New System.Drawing.Point(552, 9)
        Me.Cancel_B.Name = "Cancel_B"
        Me.Cancel_B.Size = New System.Drawing.Size(95, 23)
        Me.Cancel_B.TabIndex = 4
        Me.Cancel_B.TabStop = False
        Me.Cancel_B.Text = "종료"
        Me.Cancel_B.UseVisualStyleBackColor = True
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToAddRows = True
        Me.DataGridView.AllowUserToDeleteRows = True
        Me.DataGridView.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView.MultiSelect = False
        Me.DataGridView.Name = "DataGridView"
        Me.DataGridView.RowTemplate.Height = 23
        Me.DataGridView.Size = New System.Drawing.Size(900, 516)
        Me.DataGridView.TabIndex = 5
        '
        'frm_Fan_DatManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 560)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_Fan_DatManager"
        Me.Text = "송풍기 기초자료관리"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Label_TABLE_NAME As System.Windows.Forms.Label
    Friend WithEvents TABLE_NAME As System.Windows.Forms.ComboBox
    Friend WithEvents DB저장 As System.Windows.Forms.Button
    Friend WithEvents DB삭제등록 As System.Windows.Forms.Button
    Friend WithEvents Cancel_B As System.Windows.Forms.Button
End Class
