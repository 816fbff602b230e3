' TEMPORARY declaration skeleton (shared helpers area); replaced by the real classes.
Public Class clsFTP
End Class
