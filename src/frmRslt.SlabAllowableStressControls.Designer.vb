Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel222 As System.Windows.Forms.Panel
    Friend WithEvents Label767 As System.Windows.Forms.Label
    Friend WithEvents Label768 As System.Windows.Forms.Label
    Friend WithEvents Panel380 As System.Windows.Forms.Panel
    Friend WithEvents Label840 As System.Windows.Forms.Label
    Friend WithEvents Label841 As System.Windows.Forms.Label
    Friend WithEvents Panel381 As System.Windows.Forms.Panel
    Friend WithEvents Label842 As System.Windows.Forms.Label
    Friend WithEvents Label843 As System.Windows.Forms.Label
    Friend WithEvents Panel382 As System.Windows.Forms.Panel
    Friend WithEvents Label845 As System.Windows.Forms.Label
    Friend WithEvents Label846 As System.Windows.Forms.Label
    Friend WithEvents Panel383 As System.Windows.Forms.Panel
    Friend WithEvents Label847 As System.Windows.Forms.Label

    Friend WithEvents Tab_C001 As System.Windows.Forms.TabControl

    Friend WithEvents Tab_C003 As System.Windows.Forms.TabControl

    Friend WithEvents Panel414 As System.Windows.Forms.Panel
    Friend WithEvents Label851 As System.Windows.Forms.Label
    Friend WithEvents Label852 As System.Windows.Forms.Label
    Friend WithEvents Bt_OK As System.Windows.Forms.Button
    Friend WithEvents Bt_Cancel As System.Windows.Forms.Button
    Friend WithEvents Pnl_gm000 As System.Windows.Forms.Panel
    Friend WithEvents Panel400 As System.Windows.Forms.Panel
    Friend WithEvents Label275 As System.Windows.Forms.Label
    Friend WithEvents Label272 As System.Windows.Forms.Label
    Friend WithEvents Label273 As System.Windows.Forms.Label
    Friend WithEvents Txt_EdF00 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_EdF00 As BRIRITRO.AEC_ComboBox
    Friend WithEvents Txt_EdF10 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_EdF10 As BRIRITRO.AEC_ComboBox
    Friend WithEvents Btn_gm000 As System.Windows.Forms.Button
    Friend WithEvents Label163 As System.Windows.Forms.Label
    Friend WithEvents Cmb_gm000 As System.Windows.Forms.ComboBox
    Friend WithEvents Pnl_gm001 As System.Windows.Forms.Panel
    Friend WithEvents Btn_gm001 As System.Windows.Forms.Button
    Friend WithEvents Cmb_EdF01 As BRIRITRO.AEC_ComboBox
    Friend WithEvents Cmb_EdF11 As BRIRITRO.AEC_ComboBox
    Friend WithEvents Btn_ShowLst As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel53 As System.Windows.Forms.Panel
    Friend WithEvents Label314 As System.Windows.Forms.Label
    Friend WithEvents Panel115 As System.Windows.Forms.Panel
    Friend WithEvents Label276 As System.Windows.Forms.Label
    Friend WithEvents Label277 As System.Windows.Forms.Label
    Friend WithEvents Panel157 As System.Windows.Forms.Panel
    Friend WithEvents Label282 As System.Windows.Forms.Label
    Friend WithEvents Label283 As System.Windows.Forms.Label
    Friend WithEvents Panel90 As System.Windows.Forms.Panel
    Friend WithEvents Label439 As System.Windows.Forms.Label
    Friend WithEvents Panel166 As System.Windows.Forms.Panel
    Friend WithEvents Label315 As System.Windows.Forms.Label
    Friend WithEvents Panel171 As System.Windows.Forms.Panel
    Friend WithEvents Label440 As System.Windows.Forms.Label
    Friend WithEvents Label597 As System.Windows.Forms.Label
    Friend WithEvents Panel150 As System.Windows.Forms.Panel
    Friend WithEvents Label749 As System.Windows.Forms.Label
    Friend WithEvents Panel182 As System.Windows.Forms.Panel
    Friend WithEvents Label624 As System.Windows.Forms.Label
    Friend WithEvents Label647 As System.Windows.Forms.Label
    Friend WithEvents Panel164 As System.Windows.Forms.Panel
    Friend WithEvents Label752 As System.Windows.Forms.Label
    Friend WithEvents Panel176 As System.Windows.Forms.Panel
    Friend WithEvents Label756 As System.Windows.Forms.Label

End Class
