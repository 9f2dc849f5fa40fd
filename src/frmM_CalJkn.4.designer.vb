Partial Class frmM_CalJkn
    Inherits System.Windows.Forms.Form

End Class
