Partial Class frmRTList
    Inherits System.Windows.Forms.Form

End Class
