Partial Class frmM_GnkJkn
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_gm0834 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0833 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0832 As System.Windows.Forms.TextBox
    Friend WithEvents Label553 As System.Windows.Forms.Label
    Friend WithEvents Label552 As System.Windows.Forms.Label
    Friend WithEvents Label540 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0831 As System.Windows.Forms.TextBox
    Friend WithEvents Label541 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0830 As System.Windows.Forms.TextBox
    Friend WithEvents Label542 As System.Windows.Forms.Label
    Friend WithEvents Label543 As System.Windows.Forms.Label
    Friend WithEvents Label544 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0829 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0828 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0827 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0826 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0825 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0824 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0823 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0822 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0821 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0820 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0819 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0818 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0817 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0816 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0815 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0814 As System.Windows.Forms.TextBox
    Friend WithEvents Label545 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0813 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0812 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0811 As System.Windows.Forms.TextBox
    Friend WithEvents Label546 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0810 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0809 As System.Windows.Forms.TextBox
End Class
