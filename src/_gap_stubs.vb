' TEMPORARY declaration skeleton (stand-ins area); replaced by stubs/.
Namespace SergeUtils
    Public Class EasyCompletionComboBox
        Inherits ComboBox
        Public Shared Shadows Function Format(Expression As Object, Optional Style As String = "") As String
            Return Strings.Format(Expression, Style)
        End Function
    End Class
End Namespace
