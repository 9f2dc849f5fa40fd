Partial Class frmM_KMSkju
    Inherits System.Windows.Forms.Form

    Friend WithEvents GridofCombi_Hr21 As AEC_GRID
End Class
