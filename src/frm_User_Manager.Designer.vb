<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_User_Manager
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DB신규등록 = New System.Windows.Forms.Button()
        Me.Label_USER_ID = New System.Windows.Forms.Label()
        Me.USER_ID = New System.Windows.Forms.TextBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.DataGridView = New System.Windows.Forms.DataGridView()
        Me.DB_ESTIMATE = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.JOB_GUBUN = New System.Windows.Forms.ComboBox()
        Me.COMPANY = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.POSITION = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DB_USER = New System.Windows.Forms.CheckBox()
        Me.USE_FLAG = New System.Windows.Forms.CheckBox()
        Me.PASSWORD = New System.Windows.Forms.TextBox()
        Me.Cancel_B = New System.Windows.Forms.Button()
        Me.DB삭제등록 = New System.Windows.Forms.Button()
        Me.USER_NAME = New System.Windows.Forms.TextBox()
        Me.Label_USER_NAME = New System.Windows.Forms.Label()
        Me.MAIL_ADDR = New System.Windows.Forms.TextBox()
        Me.Label_MAIL_ADDR = New System.Windows.Forms.Label()
        Me.DB수정등록 = New System.Windows.Forms.Button()
        Me.HP = New System.Windows.Forms.TextBox()
        Me.Label_HP = New System.Windows.Forms.Label()
        Me.TEL = New System.Windows.Forms.TextBox()
        Me.Label_TEL = New System.Windows.Forms.Label()
        Me.DEPT_NAME = New System.Windows.Forms.TextBox()
        Me.Label_DEPT_NAME = New System.Windows.Forms.Label()
        Me.Label_PASSWORD = New System.Windows.Forms.Label()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DB신규등록
        '
        Me.DB신규등록.ForeColor = System.Drawing.Color.Blue
        Me.DB신규등록.Location = New System.Drawing.Point(602, 42)
        Me.DB신규등록.Name = "DB신규등록"
        Me.DB신규등록.Size = New System.Drawing.Size(95, 23)
        Me.DB신규등록.TabIndex = 59
        Me.DB신규등록.TabStop = False
        Me.DB신규등록.Text = "신규등록"
        Me.DB신규등록.UseVisualStyleBackColor = True
        '
        'Label_USER_ID
        '
        Me.Label_USER_ID.AutoSize = True
        Me.Label_USER_ID.Location = New System.Drawing.Point(51, 37)
        Me.Label_USER_ID.Name = "Label_USER_ID"
        Me.Label_USER_ID.Size = New System.Drawing.Size(41, 12)
        Me.Label_USER_ID.TabIndex = 75
        Me.Label_USER_ID.Text = "아이디"
        Me.Label_USER_ID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'USER_ID
        '
        Me.USER_ID.Location = New System.Drawing.Point(100, 33)
        Me.USER_ID.Name = "USER_ID"
        Me.USER_ID.Size = New System.Drawing.Size(148, 21)
        Me.USER_ID.TabIndex = 1
        Me.USER_ID.Tag = "13"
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.DataGridView)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.DB_ESTIMATE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.JOB_GUBUN)
        Me.SplitContainer1.Panel2.Controls.Add(Me.COMPANY)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.POSITION)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DB_USER)
        Me.SplitContainer1.Panel2.Controls.Add(Me.USE_FLAG)
        Me.SplitContainer1.Panel2.Controls.Add(Me.PASSWORD)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Cancel_B)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DB삭제등록)
        Me.SplitContainer1.Panel2.Controls.Add(Me.USER_NAME)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label_USER_NAME)
        Me.SplitContainer1.Panel2.Controls.Add(Me.MAIL_ADDR)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label_MAIL_ADDR)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DB수정등록)
        Me.SplitContainer1.Panel2.Controls.Add(Me.HP)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label_HP)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TEL)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label_TEL)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DEPT_NAME)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label_DEPT_NAME)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label_PASSWORD)
        Me.SplitContainer1.Panel2.Controls.Add(Me.USER_ID)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label_USER_ID)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DB신규등록)
        Me.SplitContainer1.Size = New System.Drawing.Size(729, 347)
        Me.SplitContainer1.SplitterDistance = 110
        Me.SplitContainer1.TabIndex = 2
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.AllowUserToDeleteRows = False
        Me.DataGridView.AllowUserToOrderColumns = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridView.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.DefaultCellStyle = DataGridViewCellStyle6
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
        Me.DataGridView.Size = New System.Drawing.Size(729, 110)
        Me.DataGridView.TabIndex = 0
        '
        'DB_ESTIMATE
        '
        Me.DB_ESTIMATE.AutoSize = True
        Me.DB_ESTIMATE.Location = New System.Drawing.Point(453, 29)
        Me.DB_ESTIMATE.Name = "DB_ESTIMATE"
        Me.DB_ESTIMATE.Size = New System.Drawing.Size(72, 16)
        Me.DB_ESTIMATE.TabIndex = 126
        Me.DB_ESTIMATE.Text = "견적관리"
        Me.DB_ESTIMATE.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(394, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 125
        Me.Label3.Text = "업무구분"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'JOB_GUBUN
        '
        Me.JOB_GUBUN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.JOB_GUBUN.FormattingEnabled = True
        Me.JOB_GUBUN.Items.AddRange(New Object() {"전체", "영업담당", "기술담당", "지원담당", "생산담당"})
        Me.JOB_GUBUN.Location = New System.Drawing.Point(453, 53)
        Me.JOB_GUBUN.Name = "JOB_GUBUN"
        Me.JOB_GUBUN.Size = New System.Drawing.Size(121, 20)
        Me.JOB_GUBUN.TabIndex = 124
        '
        'COMPANY
        '
        Me.COMPANY.Location = New System.Drawing.Point(100, 9)
        Me.COMPANY.Name = "COMPANY"
        Me.COMPANY.Size = New System.Drawing.Size(148, 21)
        Me.COMPANY.TabIndex = 0
        Me.COMPANY.Tag = "13"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(51, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 123
        Me.Label2.Text = "회사명"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POSITION
        '
        Me.POSITION.Location = New System.Drawing.Point(293, 53)
        Me.POSITION.Name = "POSITION"
        Me.POSITION.Size = New System.Drawing.Size(86, 21)
        Me.POSITION.TabIndex = 3
        Me.POSITION.Tag = "13"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(258, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 120
        Me.Label1.Text = "직급"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DB_USER
        '
        Me.DB_USER.AutoSize = True
        Me.DB_USER.Location = New System.Drawing.Point(293, 31)
        Me.DB_USER.Name = "DB_USER"
        Me.DB_USER.Size = New System.Drawing.Size(120, 16)
        Me.DB_USER.TabIndex = 11
        Me.DB_USER.Text = "데이타베이스관리"
        Me.DB_USER.UseVisualStyleBackColor = True
        '
        'USE_FLAG
        '
        Me.USE_FLAG.AutoSize = True
        Me.USE_FLAG.Location = New System.Drawing.Point(293, 7)
        Me.USE_FLAG.Name = "USE_FLAG"
        Me.USE_FLAG.Size = New System.Drawing.Size(72, 16)
        Me.USE_FLAG.TabIndex = 10
        Me.USE_FLAG.Text = "사용뮤무"
        Me.USE_FLAG.UseVisualStyleBackColor = True
        '
        'PASSWORD
        '
        Me.PASSWORD.Location = New System.Drawing.Point(100, 81)
        Me.PASSWORD.Name = "PASSWORD"
        Me.PASSWORD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PASSWORD.Size = New System.Drawing.Size(189, 21)
        Me.PASSWORD.TabIndex = 4
        Me.PASSWORD.Tag = "13"
        '
        'Cancel_B
        '
        Me.Cancel_B.ForeColor = System.Drawing.Color.Blue
        Me.Cancel_B.Location = New System.Drawing.Point(602, 130)
        Me.Cancel_B.Name = "Cancel_B"
        Me.Cancel_B.Size = New System.Drawing.Size(95, 23)
        Me.Cancel_B.TabIndex = 113
        Me.Cancel_B.TabStop = False
        Me.Cancel_B.Text = "종료"
        Me.Cancel_B.UseVisualStyleBackColor = True
        '
        'DB삭제등록
        '
        Me.DB삭제등록.ForeColor = System.Drawing.Color.Blue
        Me.DB삭제등록.Location = New System.Drawing.Point(602, 100)
        Me.DB삭제등록.Name = "DB삭제등록"
        Me.DB삭제등록.Size = New System.Drawing.Size(95, 23)
        Me.DB삭제등록.TabIndex = 112
        Me.DB삭제등록.TabStop = False
        Me.DB삭제등록.Text = "삭제등록"
        Me.DB삭제등록.UseVisualStyleBackColor = True
        '
        'USER_NAME
        '
        Me.USER_NAME.Location = New System.Drawing.Point(100, 57)
        Me.USER_NAME.Name = "USER_NAME"
        Me.USER_NAME.Size = New System.Drawing.Size(148, 21)
        Me.USER_NAME.TabIndex = 2
        Me.USER_NAME.Tag = "13"
        '
        'Label_USER_NAME
        '
        Me.Label_USER_NAME.AutoSize = True
        Me.Label_USER_NAME.Location = New System.Drawing.Point(63, 61)
        Me.Label_USER_NAME.Name = "Label_USER_NAME"
        Me.Label_USER_NAME.Size = New System.Drawing.Size(29, 12)
        Me.Label_USER_NAME.TabIndex = 111
        Me.Label_USER_NAME.Text = "이름"
        Me.Label_USER_NAME.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MAIL_ADDR
        '
        Me.MAIL_ADDR.Location = New System.Drawing.Point(100, 177)
        Me.MAIL_ADDR.Name = "MAIL_ADDR"
        Me.MAIL_ADDR.Size = New System.Drawing.Size(474, 21)
        Me.MAIL_ADDR.TabIndex = 9
        Me.MAIL_ADDR.Tag = "13"
        '
        'Label_MAIL_ADDR
        '
        Me.Label_MAIL_ADDR.AutoSize = True
        Me.Label_MAIL_ADDR.Location = New System.Drawing.Point(39, 181)
        Me.Label_MAIL_ADDR.Name = "Label_MAIL_ADDR"
        Me.Label_MAIL_ADDR.Size = New System.Drawing.Size(53, 12)
        Me.Label_MAIL_ADDR.TabIndex = 109
        Me.Label_MAIL_ADDR.Text = "메일주소"
        Me.Label_MAIL_ADDR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DB수정등록
        '
        Me.DB수정등록.ForeColor = System.Drawing.Color.Blue
        Me.DB수정등록.Location = New System.Drawing.Point(602, 71)
        Me.DB수정등록.Name = "DB수정등록"
        Me.DB수정등록.Size = New System.Drawing.Size(95, 23)
        Me.DB수정등록.TabIndex = 107
        Me.DB수정등록.TabStop = False
        Me.DB수정등록.Text = "수정등록"
        Me.DB수정등록.UseVisualStyleBackColor = True
        '
        'HP
        '
        Me.HP.Location = New System.Drawing.Point(100, 129)
        Me.HP.Name = "HP"
        Me.HP.Size = New System.Drawing.Size(189, 21)
        Me.HP.TabIndex = 7
        Me.HP.Tag = "13"
        '
        'Label_HP
        '
        Me.Label_HP.AutoSize = True
        Me.Label_HP.Location = New System.Drawing.Point(27, 133)
        Me.Label_HP.Name = "Label_HP"
        Me.Label_HP.Size = New System.Drawing.Size(65, 12)
        Me.Label_HP.TabIndex = 104
        Me.Label_HP.Text = "핸드폰번호"
        Me.Label_HP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TEL
        '
        Me.TEL.Location = New System.Drawing.Point(100, 105)
        Me.TEL.Name = "TEL"
        Me.TEL.Size = New System.Drawing.Size(189, 21)
        Me.TEL.TabIndex = 6
        Me.TEL.Tag = "13"
        '
        'Label_TEL
        '
        Me.Label_TEL.AutoSize = True
        Me.Label_TEL.Location = New System.Drawing.Point(39, 109)
        Me.Label_TEL.Name = "Label_TEL"
        Me.Label_TEL.Size = New System.Drawing.Size(53, 12)
        Me.Label_TEL.TabIndex = 102
        Me.Label_TEL.Text = "전화번호"
        Me.Label_TEL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DEPT_NAME
        '
        Me.DEPT_NAME.Location = New System.Drawing.Point(100, 153)
        Me.DEPT_NAME.Name = "DEPT_NAME"
        Me.DEPT_NAME.Size = New System.Drawing.Size(189, 21)
        Me.DEPT_NAME.TabIndex = 8
        Me.DEPT_NAME.Tag = "13"
        '
        'Label_DEPT_NAME
        '
        Me.Label_DEPT_NAME.AutoSize = True
        Me.Label_DEPT_NAME.Location = New System.Drawing.Point(51, 157)
        Me.Label_DEPT_NAME.Name = "Label_DEPT_NAME"
        Me.Label_DEPT_NAME.Size = New System.Drawing.Size(41, 12)
        Me.Label_DEPT_NAME.TabIndex = 100
        Me.Label_DEPT_NAME.Text = "부서명"
        Me.Label_DEPT_NAME.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_PASSWORD
        '
        Me.Label_PASSWORD.AutoSize = True
        Me.Label_PASSWORD.Location = New System.Drawing.Point(63, 85)
        Me.Label_PASSWORD.Name = "Label_PASSWORD"
        Me.Label_PASSWORD.Size = New System.Drawing.Size(29, 12)
        Me.Label_PASSWORD.TabIndex = 96
        Me.Label_PASSWORD.Text = "암호"
        Me.Label_PASSWORD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frm_User_Manager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(729, 347)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_User_Manager"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "사용자관리"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DB신규등록 As System.Windows.Forms.Button
    Friend WithEvents Label_USER_ID As System.Windows.Forms.Label
    Friend WithEvents USER_ID As System.Windows.Forms.TextBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Label_PASSWORD As System.Windows.Forms.Label
    Friend WithEvents HP As System.Windows.Forms.TextBox
    Friend WithEvents Label_HP As System.Windows.Forms.Label
    Friend WithEvents TEL As System.Windows.Forms.TextBox
    Friend WithEvents Label_TEL As System.Windows.Forms.Label
    Friend WithEvents DEPT_NAME As System.Windows.Forms.TextBox
    Friend WithEvents Label_DEPT_NAME As System.Windows.Forms.Label
    Friend WithEvents DB수정등록 As System.Windows.Forms.Button
    Friend WithEvents MAIL_ADDR As System.Windows.Forms.TextBox
    Friend WithEvents Label_MAIL_ADDR As System.Windows.Forms.Label
    Friend WithEvents USER_NAME As System.Windows.Forms.TextBox
    Friend WithEvents Label_USER_NAME As System.Windows.Forms.Label
    Friend WithEvents Cancel_B As System.Windows.Forms.Button
    Friend WithEvents DB삭제등록 As System.Windows.Forms.Button
    Friend WithEvents PASSWORD As System.Windows.Forms.TextBox
    Friend WithEvents USE_FLAG As System.Windows.Forms.CheckBox
    Friend WithEvents DB_USER As System.Windows.Forms.CheckBox
    Friend WithEvents POSITION As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents COMPANY As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents JOB_GUBUN As System.Windows.Forms.ComboBox
    Friend WithEvents DB_ESTIMATE As System.Windows.Forms.CheckBox
End Class
