Partial Class frmM_KuiSun
    Inherits System.Windows.Forms.Form

End Class
