Partial Class frm_SA_ESTIMATE
    Inherits System.Windows.Forms.Form

End Class
