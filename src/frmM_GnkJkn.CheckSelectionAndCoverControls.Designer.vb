Partial Class frmM_GnkJkn
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_gm0808 As System.Windows.Forms.TextBox
    Friend WithEvents Label547 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0807 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0806 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0805 As System.Windows.Forms.TextBox
    Friend WithEvents Label548 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0804 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0803 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0802 As System.Windows.Forms.TextBox
    Friend WithEvents Label549 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0811 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0801 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0810 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0800 As System.Windows.Forms.TextBox
    Friend WithEvents Tab_P111 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox59 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0947 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox49 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0931 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0930 As System.Windows.Forms.RadioButton
    Friend WithEvents Bt_Help111 As System.Windows.Forms.Button
    Friend WithEvents Gpb_gm0857 As System.Windows.Forms.GroupBox
    Friend WithEvents GridofGnkSg As BRIRITRO.AEC_GRID
    Friend WithEvents Gpb_gm0858 As System.Windows.Forms.GroupBox
    Friend WithEvents GridofGnkHg As BRIRITRO.AEC_GRID
    Friend WithEvents Gpb_gm0856 As System.Windows.Forms.GroupBox
    Friend WithEvents GridofGnkEg_Fb As BRIRITRO.AEC_GRID
    Friend WithEvents GridofGnkEg_Hr As BRIRITRO.AEC_GRID
    Friend WithEvents Tab_P112 As System.Windows.Forms.TabPage
    Friend WithEvents Bt_Help112 As System.Windows.Forms.Button
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel568 As System.Windows.Forms.Panel
    Friend WithEvents Txt_gm0908 As System.Windows.Forms.TextBox
    Friend WithEvents Label373 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0909 As System.Windows.Forms.TextBox
    Friend WithEvents Label370 As System.Windows.Forms.Label
    Friend WithEvents Label826 As System.Windows.Forms.Label
    Friend WithEvents Label824 As System.Windows.Forms.Label
    Friend WithEvents Label583 As System.Windows.Forms.Label
    Friend WithEvents Label567 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0911 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0910 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0957 As System.Windows.Forms.GroupBox
    Friend WithEvents Label372 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0913 As System.Windows.Forms.TextBox
    Friend WithEvents Label566 As System.Windows.Forms.Label
    Friend WithEvents Label588 As System.Windows.Forms.Label

End Class
