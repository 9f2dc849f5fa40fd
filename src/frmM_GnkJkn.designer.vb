Partial Class frmM_GnkJkn
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label536 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0865 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0864 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0862 As System.Windows.Forms.TextBox
    Friend WithEvents Label537 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0815 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0861 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0813 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0860 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0850 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0855 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0854 As System.Windows.Forms.TextBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0853 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0852 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0851 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0850 As System.Windows.Forms.TextBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0849 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0848 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0812 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0847 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0846 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0845 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0844 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0843 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0842 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0841 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0840 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0839 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0838 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0837 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0836 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0835 As System.Windows.Forms.TextBox
End Class
