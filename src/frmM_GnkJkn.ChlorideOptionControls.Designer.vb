Partial Class frmM_GnkJkn
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label582 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0955 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0904 As System.Windows.Forms.TextBox
    Friend WithEvents Label647 As System.Windows.Forms.Label
    Friend WithEvents Label581 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0905 As System.Windows.Forms.TextBox
    Friend WithEvents Tab_P114 As System.Windows.Forms.TabPage
    Friend WithEvents Bt_Help114 As System.Windows.Forms.Button
    Friend WithEvents Gpb_gm0956 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0966 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0923 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0922 As System.Windows.Forms.TextBox
    Friend WithEvents Label309 As System.Windows.Forms.Label
    Friend WithEvents Label576 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0958 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox62 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0933 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0932 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0962 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0917 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0916 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0945 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0944 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0943 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0942 As System.Windows.Forms.TextBox
    Friend WithEvents Label371 As System.Windows.Forms.Label
    Friend WithEvents Label374 As System.Windows.Forms.Label
    Friend WithEvents Label376 As System.Windows.Forms.Label
    Friend WithEvents Label391 As System.Windows.Forms.Label
    Friend WithEvents Label392 As System.Windows.Forms.Label
    Friend WithEvents Label400 As System.Windows.Forms.Label
    Friend WithEvents Panel567 As System.Windows.Forms.Panel
    Friend WithEvents Txt_gm0946 As System.Windows.Forms.TextBox
    Friend WithEvents Label557 As System.Windows.Forms.Label
    Friend WithEvents Label590 As System.Windows.Forms.Label
    Friend WithEvents Label558 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0965 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_gm0903 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0902 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_gm0901 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0900 As System.Windows.Forms.CheckBox
    Friend WithEvents Gpb_gm0960 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0913 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0912 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0961 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0915 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0914 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0959 As System.Windows.Forms.GroupBox

End Class
