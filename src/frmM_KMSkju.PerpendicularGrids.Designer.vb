Partial Class frmM_KMSkju
    Inherits System.Windows.Forms.Form

    Friend WithEvents GridofCombi_Hr20 As AEC_GRID
    Friend WithEvents GridofCombi_Hr31 As AEC_GRID
    Friend WithEvents Panel43 As System.Windows.Forms.Panel
    Friend WithEvents Label663 As System.Windows.Forms.Label
End Class
