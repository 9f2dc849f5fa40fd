Partial Class frmM_GnkJkn
    Inherits System.Windows.Forms.Form

End Class
