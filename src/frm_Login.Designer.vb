<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Login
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Login))
        Me.BT_ChangePW = New System.Windows.Forms.Button()
        Me.cbTest = New System.Windows.Forms.CheckBox()
        Me.tb_UserName = New System.Windows.Forms.TextBox()
        Me.label4 = New System.Windows.Forms.Label()
        Me.btClose = New System.Windows.Forms.Button()
        Me.btn_LogIn = New System.Windows.Forms.Button()
        Me.tb_PWD = New System.Windows.Forms.TextBox()
        Me.tb_UserID = New System.Windows.Forms.TextBox()
        Me.label3 = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.label1 = New System.Windows.Forms.Label()
        Me.PWD_CHANGE = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.msg = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'BT_ChangePW
        '
        Me.BT_ChangePW.Location = New System.Drawing.Point(201, 125)
        Me.BT_ChangePW.Name = "BT_ChangePW"
        Me.BT_ChangePW.Size = New System.Drawing.Size(75, 23)
        Me.BT_ChangePW.TabIndex = 5
        Me.BT_ChangePW.Text = "암호변경"
        Me.BT_ChangePW.UseVisualStyleBackColor = True
        '
        'cbTest
        '
        Me.cbTest.AutoSize = True
        Me.cbTest.Location = New System.Drawing.Point(203, 46)
        Me.cbTest.Name = "cbTest"
        Me.cbTest.Size = New System.Drawing.Size(49, 16)
        Me.cbTest.TabIndex = 23
        Me.cbTest.Text = "Test"
        Me.cbTest.UseVisualStyleBackColor = True
        Me.cbTest.Visible = False
        '
        'tb_UserName
        '
        Me.tb_UserName.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.tb_UserName.Location = New System.Drawing.Point(111, 70)
        Me.tb_UserName.Name = "tb_UserName"
        Me.tb_UserName.ReadOnly = True
        Me.tb_UserName.Size = New System.Drawing.Size(75, 21)
        Me.tb_UserName.TabIndex = 1
        Me.tb_UserName.TabStop = False
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Location = New System.Drawing.Point(75, 74)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(29, 12)
        Me.label4.TabIndex = 21
        Me.label4.Text = "이름"
        '
        'btClose
        '
        Me.btClose.Location = New System.Drawing.Point(111, 125)
        Me.btClose.Name = "btClose"
        Me.btClose.Size = New System.Drawing.Size(75, 23)
        Me.btClose.TabIndex = 4
        Me.btClose.Text = "종료"
        Me.btClose.UseVisualStyleBackColor = True
        '
        'btn_LogIn
        '
        Me.btn_LogIn.Location = New System.Drawing.Point(30, 125)
        Me.btn_LogIn.Name = "btn_LogIn"
        Me.btn_LogIn.Size = New System.Drawing.Size(75, 23)
        Me.btn_LogIn.TabIndex = 3
        Me.btn_LogIn.Text = "로그인"
        Me.btn_LogIn.UseVisualStyleBackColor = True
        '
        'tb_PWD
        '
        Me.tb_PWD.Location = New System.Drawing.Point(111, 98)
        Me.tb_PWD.Name = "tb_PWD"
        Me.tb_PWD.Size = New System.Drawing.Size(75, 21)
        Me.tb_PWD.TabIndex = 2
        Me.tb_PWD.UseSystemPasswordChar = True
        '
        'tb_UserID
        '
        Me.tb_UserID.Location = New System.Drawing.Point(111, 43)
        Me.tb_UserID.Name = "tb_UserID"
        Me.tb_UserID.Size = New System.Drawing.Size(75, 21)
        Me.tb_UserID.TabIndex = 0
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Location = New System.Drawing.Point(51, 102)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(53, 12)
        Me.label3.TabIndex = 15
        Me.label3.Text = "비밀번호"
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(63, 47)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(41, 12)
        Me.label2.TabIndex = 14
        Me.label2.Text = "아이디"
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("굴림", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.label1.Location = New System.Drawing.Point(12, 9)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(266, 24)
        Me.label1.TabIndex = 13
        Me.label1.Text = "태일송풍기 설계 시스템"
        '
        'PWD_CHANGE
        '
        Me.PWD_CHANGE.Location = New System.Drawing.Point(201, 98)
        Me.PWD_CHANGE.Name = "PWD_CHANGE"
        Me.PWD_CHANGE.Size = New System.Drawing.Size(77, 21)
        Me.PWD_CHANGE.TabIndex = 26
        Me.PWD_CHANGE.UseSystemPasswordChar = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(201, 74)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 12)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "변경비밀번호"
        '
        'msg
        '
        Me.msg.AutoSize = True
        Me.msg.ForeColor = System.Drawing.Color.Blue
        Me.msg.Location = New System.Drawing.Point(35, 153)
        Me.msg.Name = "msg"
        Me.msg.Size = New System.Drawing.Size(177, 12)
        Me.msg.TabIndex = 27
        Me.msg.Text = "입력시 대소문자 구분 없습니다."
        '
        'frm_Login
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(305, 173)
        Me.Controls.Add(Me.msg)
        Me.Controls.Add(Me.PWD_CHANGE)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.BT_ChangePW)
        Me.Controls.Add(Me.cbTest)
        Me.Controls.Add(Me.tb_UserName)
        Me.Controls.Add(Me.label4)
        Me.Controls.Add(Me.btClose)
        Me.Controls.Add(Me.btn_LogIn)
        Me.Controls.Add(Me.tb_PWD)
        Me.Controls.Add(Me.tb_UserID)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Login"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents BT_ChangePW As System.Windows.Forms.Button
    Public WithEvents cbTest As System.Windows.Forms.CheckBox
    Private WithEvents tb_UserName As System.Windows.Forms.TextBox
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents btClose As System.Windows.Forms.Button
    Private WithEvents btn_LogIn As System.Windows.Forms.Button
    Private WithEvents tb_PWD As System.Windows.Forms.TextBox
    Private WithEvents tb_UserID As System.Windows.Forms.TextBox
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents PWD_CHANGE As System.Windows.Forms.TextBox
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents msg As System.Windows.Forms.Label
End Class
