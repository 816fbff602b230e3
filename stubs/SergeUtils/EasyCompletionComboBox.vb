' Stand-in for SergeUtils.EasyCompletionComboBox, an outside control no registry serves:
' a ComboBox that completes the typed text from its items.
Namespace SergeUtils
    Public Class EasyCompletionComboBox
        Inherits ComboBox

        ' Two files import this class's members; their Format(...) calls mean Strings.Format.
        Public Shared Shadows Function Format(Expression As Object, Optional Style As String = "") As String
            Return Strings.Format(Expression, Style)
        End Function

        ' After a typed character, fills in the rest of the first item that starts with the text
        ' and selects the filled-in part, so typing on replaces it.
        Protected Overrides Sub OnKeyUp(e As KeyEventArgs)
            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete, Keys.Enter, Keys.Escape, Keys.Left, Keys.Right, Keys.Up, Keys.Down, Keys.Home, Keys.End, Keys.ShiftKey, Keys.ControlKey, Keys.Menu, Keys.Tab
                Case Else
                    If Not e.Control AndAlso Not e.Alt AndAlso Me.Text <> "" AndAlso Me.SelectionStart = Me.Text.Length Then
                        Dim typed As String = Me.Text
                        Dim i As Integer = Me.FindString(typed)
                        If i >= 0 Then
                            Dim item As String = Me.GetItemText(Me.Items(i))
                            If item.Length > typed.Length Then
                                Me.Text = item
                                Me.Select(typed.Length, item.Length - typed.Length)
                            End If
                        End If
                    End If
            End Select
            MyBase.OnKeyUp(e)
        End Sub
    End Class
End Namespace
