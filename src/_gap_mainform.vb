' TEMPORARY declaration skeleton (fan-design screen area); replaced by the real form.
Public Class frm_MainForm
    Inherits Form
End Class
