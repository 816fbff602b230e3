<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Fan_Dir_Select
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
    '코드 편집기에서는 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdCCW225 = New System.Windows.Forms.Button
        Me.cmdCW225 = New System.Windows.Forms.Button
        Me.cmdCW45 = New System.Windows.Forms.Button
        Me.cmdCCW45 = New System.Windows.Forms.Button
        Me.cmdCCW315 = New System.Windows.Forms.Button
        Me.cmdCW315 = New System.Windows.Forms.Button
        Me.cmdCW135 = New System.Windows.Forms.Button
        Me.cmdCCW135 = New System.Windows.Forms.Button
        Me.cmdCW180 = New System.Windows.Forms.Button
        Me.cmdCCW180 = New System.Windows.Forms.Button
        Me.cmdCCW360 = New System.Windows.Forms.Button
        Me.cmdCW360 = New System.Windows.Forms.Button
        Me.cmdCCW270 = New System.Windows.Forms.Button
        Me.cmdCW270 = New System.Windows.Forms.Button
        Me.cmdCW90 = New System.Windows.Forms.Button
        Me.cmdCCW90 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(553, 235)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(91, 25)
        Me.cmdOK.TabIndex = 35
        Me.cmdOK.Text = "확인"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(645, 235)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(91, 25)
        Me.cmdCancel.TabIndex = 36
        Me.cmdCancel.Text = "취소"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdCCW225
        '
        Me.cmdCCW225.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW225.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW225.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCCW225.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW225.Location = New System.Drawing.Point(645, 116)
        Me.cmdCCW225.Name = "cmdCCW225"
        Me.cmdCCW225.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW225.Size = New System.Drawing.Size(91, 113)
        Me.cmdCCW225.TabIndex = 34
        Me.cmdCCW225.Tag = "16"
        Me.cmdCCW225.Text = "CCW225"
        Me.cmdCCW225.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW225.UseVisualStyleBackColor = False
        '
        'cmdCW225
        '
        Me.cmdCW225.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW225.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW225.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCW225.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW225.Location = New System.Drawing.Point(553, 116)
        Me.cmdCW225.Name = "cmdCW225"
        Me.cmdCW225.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW225.Size = New System.Drawing.Size(91, 113)
        Me.cmdCW225.TabIndex = 33
        Me.cmdCW225.Tag = "15"
        Me.cmdCW225.Text = "CW225"
        Me.cmdCW225.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW225.UseVisualStyleBackColor = False
        '
        'cmdCW45
        '
        Me.cmdCW45.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW45.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCW45.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW45.Location = New System.Drawing.Point(461, 116)
        Me.cmdCW45.Name = "cmdCW45"
        Me.cmdCW45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW45.Size = New System.Drawing.Size(91, 113)
        Me.cmdCW45.TabIndex = 32
        Me.cmdCW45.Tag = "14"
        Me.cmdCW45.Text = "CW45"
        Me.cmdCW45.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW45.UseVisualStyleBackColor = False
        '
        'cmdCCW45
        '
        Me.cmdCCW45.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW45.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCCW45.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW45.Location = New System.Drawing.Point(369, 116)
        Me.cmdCCW45.Name = "cmdCCW45"
        Me.cmdCCW45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW45.Size = New System.Drawing.Size(91, 113)
        Me.cmdCCW45.TabIndex = 31
        Me.cmdCCW45.Tag = "13"
        Me.cmdCCW45.Text = "CCW45"
        Me.cmdCCW45.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW45.UseVisualStyleBackColor = False
        '
        'cmdCCW315
        '
        Me.cmdCCW315.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW315.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW315.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCCW315.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW315.Location = New System.Drawing.Point(277, 116)
        Me.cmdCCW315.Name = "cmdCCW315"
        Me.cmdCCW315.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW315.Size = New System.Drawing.Size(91, 113)
        Me.cmdCCW315.TabIndex = 30
        Me.cmdCCW315.Tag = "12"
        Me.cmdCCW315.Text = "CCW315"
        Me.cmdCCW315.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW315.UseVisualStyleBackColor = False
        '
        'cmdCW315
        '
        Me.cmdCW315.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW315.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW315.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCW315.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW315.Location = New System.Drawing.Point(185, 116)
        Me.cmdCW315.Name = "cmdCW315"
        Me.cmdCW315.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW315.Size = New System.Drawing.Size(91, 113)
        Me.cmdCW315.TabIndex = 29
        Me.cmdCW315.Tag = "11"
        Me.cmdCW315.Text = "CW315"
        Me.cmdCW315.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW315.UseVisualStyleBackColor = False
        '
        'cmdCW135
        '
        Me.cmdCW135.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW135.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW135.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCW135.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW135.Location = New System.Drawing.Point(93, 116)
        Me.cmdCW135.Name = "cmdCW135"
        Me.cmdCW135.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW135.Size = New System.Drawing.Size(91, 113)
        Me.cmdCW135.TabIndex = 28
        Me.cmdCW135.Tag = "10"
        Me.cmdCW135.Text = "CW135"
        Me.cmdCW135.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW135.UseVisualStyleBackColor = False
        '
        'cmdCCW135
        '
        Me.cmdCCW135.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW135.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW135.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCCW135.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW135.Location = New System.Drawing.Point(1, 116)
        Me.cmdCCW135.Name = "cmdCCW135"
        Me.cmdCCW135.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW135.Size = New System.Drawing.Size(91, 113)
        Me.cmdCCW135.TabIndex = 27
        Me.cmdCCW135.Tag = "9"
        Me.cmdCCW135.Text = "CCW135"
        Me.cmdCCW135.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW135.UseVisualStyleBackColor = False
        '
        'cmdCW180
        '
        Me.cmdCW180.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW180.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW180.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCW180.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW180.Location = New System.Drawing.Point(645, 1)
        Me.cmdCW180.Name = "cmdCW180"
        Me.cmdCW180.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW180.Size = New System.Drawing.Size(91, 113)
        Me.cmdCW180.TabIndex = 26
        Me.cmdCW180.Tag = "8"
        Me.cmdCW180.Text = "CW180"
        Me.cmdCW180.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW180.UseVisualStyleBackColor = False
        '
        'cmdCCW180
        '
        Me.cmdCCW180.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW180.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW180.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCCW180.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW180.Location = New System.Drawing.Point(553, 1)
        Me.cmdCCW180.Name = "cmdCCW180"
        Me.cmdCCW180.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW180.Size = New System.Drawing.Size(91, 113)
        Me.cmdCCW180.TabIndex = 25
        Me.cmdCCW180.Tag = "7"
        Me.cmdCCW180.Text = "CCW180"
        Me.cmdCCW180.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW180.UseVisualStyleBackColor = False
        '
        'cmdCCW360
        '
        Me.cmdCCW360.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW360.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW360.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCCW360.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW360.Location = New System.Drawing.Point(461, 1)
        Me.cmdCCW360.Name = "cmdCCW360"
        Me.cmdCCW360.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW360.Size = New System.Drawing.Size(91, 113)
        Me.cmdCCW360.TabIndex = 24
        Me.cmdCCW360.Tag = "6"
        Me.cmdCCW360.Text = "CCW360"
        Me.cmdCCW360.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW360.UseVisualStyleBackColor = False
        '
        'cmdCW360
        '
        Me.cmdCW360.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW360.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW360.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCW360.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW360.Location = New System.Drawing.Point(369, 1)
        Me.cmdCW360.Name = "cmdCW360"
        Me.cmdCW360.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW360.Size = New System.Drawing.Size(91, 113)
        Me.cmdCW360.TabIndex = 23
        Me.cmdCW360.Tag = "5"
        Me.cmdCW360.Text = "CW360"
        Me.cmdCW360.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW360.UseVisualStyleBackColor = False
        '
        'cmdCCW270
        '
        Me.cmdCCW270.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW270.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW270.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCCW270.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW270.Location = New System.Drawing.Point(277, 1)
        Me.cmdCCW270.Name = "cmdCCW270"
        Me.cmdCCW270.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW270.Size = New System.Drawing.Size(91, 113)
        Me.cmdCCW270.TabIndex = 22
        Me.cmdCCW270.Tag = "4"
        Me.cmdCCW270.Text = "CCW270"
        Me.cmdCCW270.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW270.UseVisualStyleBackColor = False
        '
        'cmdCW270
        '
        Me.cmdCW270.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW270.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW270.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCW270.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW270.Location = New System.Drawing.Point(185, 1)
        Me.cmdCW270.Name = "cmdCW270"
        Me.cmdCW270.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW270.Size = New System.Drawing.Size(91, 113)
        Me.cmdCW270.TabIndex = 3
        Me.cmdCW270.Tag = "3"
        Me.cmdCW270.Text = "CW270"
        Me.cmdCW270.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW270.UseVisualStyleBackColor = False
        '
        'cmdCW90
        '
        Me.cmdCW90.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW90.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW90.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCW90.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW90.Location = New System.Drawing.Point(93, 1)
        Me.cmdCW90.Name = "cmdCW90"
        Me.cmdCW90.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW90.Size = New System.Drawing.Size(91, 113)
        Me.cmdCW90.TabIndex = 2
        Me.cmdCW90.Tag = "2"
        Me.cmdCW90.Text = "CW90"
        Me.cmdCW90.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW90.UseVisualStyleBackColor = False
        '
        'cmdCCW90
        '
        Me.cmdCCW90.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW90.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW90.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCCW90.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW90.Location = New System.Drawing.Point(1, 1)
        Me.cmdCCW90.Name = "cmdCCW90"
        Me.cmdCCW90.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW90.Size = New System.Drawing.Size(91, 113)
        Me.cmdCCW90.TabIndex = 1
        Me.cmdCCW90.Tag = "1"
        Me.cmdCCW90.Text = "CCW90"
        Me.cmdCCW90.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW90.UseVisualStyleBackColor = False
        '
        'frm_Fan_Dir_Select
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(740, 261)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdCCW225)
        Me.Controls.Add(Me.cmdCW225)
        Me.Controls.Add(Me.cmdCW45)
        Me.Controls.Add(Me.cmdCCW45)
        Me.Controls.Add(Me.cmdCCW315)
        Me.Controls.Add(Me.cmdCW315)
        Me.Controls.Add(Me.cmdCW135)
        Me.Controls.Add(Me.cmdCCW135)
        Me.Controls.Add(Me.cmdCW180)
        Me.Controls.Add(Me.cmdCCW180)
        Me.Controls.Add(Me.cmdCCW360)
        Me.Controls.Add(Me.cmdCW360)
        Me.Controls.Add(Me.cmdCCW270)
        Me.Controls.Add(Me.cmdCW270)
        Me.Controls.Add(Me.cmdCW90)
        Me.Controls.Add(Me.cmdCCW90)
        Me.Name = "frm_Fan_Dir_Select"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "송풍기의 회전방향 및 토출방향 ( 구동부측에 보는 방향 )"
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdCCW225 As System.Windows.Forms.Button
    Public WithEvents cmdCW225 As System.Windows.Forms.Button
    Public WithEvents cmdCW45 As System.Windows.Forms.Button
    Public WithEvents cmdCCW45 As System.Windows.Forms.Button
    Public WithEvents cmdCCW315 As System.Windows.Forms.Button
    Public WithEvents cmdCW315 As System.Windows.Forms.Button
    Public WithEvents cmdCW135 As System.Windows.Forms.Button
    Public WithEvents cmdCCW135 As System.Windows.Forms.Button
    Public WithEvents cmdCW180 As System.Windows.Forms.Button
    Public WithEvents cmdCCW180 As System.Windows.Forms.Button
    Public WithEvents cmdCCW360 As System.Windows.Forms.Button
    Public WithEvents cmdCW360 As System.Windows.Forms.Button
    Public WithEvents cmdCCW270 As System.Windows.Forms.Button
    Public WithEvents cmdCW270 As System.Windows.Forms.Button
    Public WithEvents cmdCW90 As System.Windows.Forms.Button
    Public WithEvents cmdCCW90 As System.Windows.Forms.Button
End Class
