' Lets the user choose a fan direction by clicking image buttons whose numeric Tag is the
' direction number. On load, each button with a positive Tag gets an image and a click handler. A
' click stores that Tag in FAN_Direct_No and recolours the form. OK and Cancel both just close it,
' leaving the last clicked value.
Option Explicit On

Public Class frm_Fan_Dir_Select
    ''' <summary>
    ''' Zero, the default, highlights nothing, because ChangeColor also requires a positive Tag.
    ''' </summary>
    Public FAN_Direct_No As Integer

    Private Sub FAN_DIRECTION_CLICI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Button_Obj As Button

        Button_Obj = sender

        FAN_Direct_No = Val(Button_Obj.Tag)
        Call ChangeColor()

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Public Sub ChangeColor()
        Dim Ctl As Control

        For Each Ctl In Me.Controls
            ' Only the form's direct children are checked, unlike the recursive wiring, so buttons
            ' inside containers keep their colour.
            If Val(Ctl.Tag) = FAN_Direct_No AndAlso Val(Ctl.Tag) > 0 Then
                Ctl.BackColor = Color.Red
            Else
                Ctl.BackColor = Control.DefaultBackColor
            End If
        Next Ctl

    End Sub

    Private Sub frm_ExitDir_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call My_Ahu_AddHandler_INIT(Me)
        Call ChangeColor()
    End Sub
    Public Sub My_Ahu_AddHandler_INIT(ByVal Parent As System.Windows.Forms.Control)
        Dim Ctl As Control, Fan_Ctl_Name As String
        Dim Fan_Ctl_Button As Button

        For Each Ctl In Parent.Controls
            Fan_Ctl_Name = UCase(Ctl.Name)
            ' Any control with children is searched recursively and never wired itself, even if it
            ' is a button.
            If Ctl.Controls.Count > 0 Then
                Call My_Ahu_AddHandler_INIT(Ctl)
            ElseIf TypeOf Ctl Is System.Windows.Forms.Button Then
                Fan_Ctl_Button = Ctl
                If Val(Fan_Ctl_Button.Tag) > 0 Then
                    Fan_Ctl_Button.Image = MY_IMAGE_LOAD(IMAGE_PATH & FAN_DIR_STRING(Val(Fan_Ctl_Button.Tag)) & ".jpg")
                    AddHandler Fan_Ctl_Button.Click, AddressOf FAN_DIRECTION_CLICI_Click
                End If
            End If
        Next Ctl

    End Sub

End Class
