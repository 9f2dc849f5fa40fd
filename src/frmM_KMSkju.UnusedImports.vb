Imports AS_MSGBOX
Imports AECLicense2
Partial Public Class frmM_KMSkju
    Inherits System.Windows.Forms.Form

End Class
