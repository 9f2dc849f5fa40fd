<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmM_CalJkn
  Inherits System.Windows.Forms.Form

  Private components As System.ComponentModel.IContainer

  Friend WithEvents Tab_C008 As System.Windows.Forms.TabControl
  Friend WithEvents Tab_P080 As System.Windows.Forms.TabPage
  Friend WithEvents Pnl_gm0801 As System.Windows.Forms.Panel
  Friend WithEvents GridofKuiSeko As BRIRITRO.GARDENIA_GRID
  Friend WithEvents Chk_gm0805 As System.Windows.Forms.CheckBox
  Friend WithEvents Pnl_gm0800 As System.Windows.Forms.Panel
  Friend WithEvents Cmb_gm0800 As System.Windows.Forms.ComboBox
  Friend WithEvents Btn_gm0805 As System.Windows.Forms.Button
  Friend WithEvents Btn_gm0808 As System.Windows.Forms.Button
  Friend WithEvents Btn_gm0806 As System.Windows.Forms.Button
  Friend WithEvents Btn_gm0804 As System.Windows.Forms.Button
  Friend WithEvents Btn_gm0807 As System.Windows.Forms.Button
  Friend WithEvents Bt_Help080 As System.Windows.Forms.Button
  Friend WithEvents Gpb_gm0801 As System.Windows.Forms.GroupBox
  Friend WithEvents Opt_gm0861 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0860 As System.Windows.Forms.RadioButton
  Friend WithEvents Gpb_gm0729 As System.Windows.Forms.GroupBox
  Friend WithEvents Opt_gm0855 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0854 As System.Windows.Forms.RadioButton
  Friend WithEvents Gpb_gm0826 As System.Windows.Forms.GroupBox
  Friend WithEvents Opt_gm0859 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0858 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0857 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0856 As System.Windows.Forms.RadioButton
  Friend WithEvents Gpb_gm0811 As System.Windows.Forms.GroupBox
  Friend WithEvents Opt_gm0809 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0808 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0807 As System.Windows.Forms.RadioButton
  Friend WithEvents Gpb_gm0809 As System.Windows.Forms.GroupBox
  Friend WithEvents Opt_gm0804 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0803 As System.Windows.Forms.RadioButton
  Friend WithEvents Gpb_gm0800 As System.Windows.Forms.GroupBox
  Friend WithEvents Btn_gm0803 As System.Windows.Forms.Button
  Friend WithEvents Btn_gm0802 As System.Windows.Forms.Button
  Friend WithEvents Btn_gm0801 As System.Windows.Forms.Button
  Friend WithEvents Btn_gm0800 As System.Windows.Forms.Button
  Friend WithEvents Chk_gm0803 As System.Windows.Forms.CheckBox
  Friend WithEvents Chk_gm0802 As System.Windows.Forms.CheckBox
  Friend WithEvents Chk_gm0801 As System.Windows.Forms.CheckBox
  Friend WithEvents Chk_gm0800 As System.Windows.Forms.CheckBox
  Friend WithEvents Gpb_gm0808 As System.Windows.Forms.GroupBox
  Friend WithEvents Opt_gm0802 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0801 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0800 As System.Windows.Forms.RadioButton
  Friend WithEvents Gpb_gm0810 As System.Windows.Forms.GroupBox
  Friend WithEvents Opt_gm0846 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0806 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0805 As System.Windows.Forms.RadioButton
  Friend WithEvents Tab_P081 As System.Windows.Forms.TabPage
  Friend WithEvents Gpb_gm0825 As System.Windows.Forms.GroupBox
  Friend WithEvents Opt_gm0843 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0842 As System.Windows.Forms.RadioButton
  Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
  Friend WithEvents Opt_gm0841 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0840 As System.Windows.Forms.RadioButton
  Friend WithEvents Gpb_gm0804 As System.Windows.Forms.GroupBox
  Friend WithEvents Opt_gm0819 As System.Windows.Forms.RadioButton
  Friend WithEvents Gpb_gm0807 As System.Windows.Forms.GroupBox
  Friend WithEvents Opt_gm0821 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0820 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0818 As System.Windows.Forms.RadioButton
  Friend WithEvents Gpb_gm0821 As System.Windows.Forms.GroupBox
  Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
  Friend WithEvents Opt_gm0845 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0844 As System.Windows.Forms.RadioButton
  Friend WithEvents Gpb_gm0824 As System.Windows.Forms.GroupBox
  Friend WithEvents Opt_gm0839 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0838 As System.Windows.Forms.RadioButton
  Friend WithEvents Gpb_gm0823 As System.Windows.Forms.GroupBox
  Friend WithEvents Opt_gm0837 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0836 As System.Windows.Forms.RadioButton
  Friend WithEvents Gpb_gm0822 As System.Windows.Forms.GroupBox
  Friend WithEvents Opt_gm0835 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0834 As System.Windows.Forms.RadioButton
  Friend WithEvents Chk_gm0810 As System.Windows.Forms.CheckBox
  Friend WithEvents Gpb_gm0820 As System.Windows.Forms.GroupBox
  Friend WithEvents Opt_gm0833 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0832 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0831 As System.Windows.Forms.RadioButton
  Friend WithEvents Gpb_gm0803 As System.Windows.Forms.GroupBox
  Friend WithEvents Opt_gm0815 As System.Windows.Forms.RadioButton
  Friend WithEvents Gpb_gm0806 As System.Windows.Forms.GroupBox
  Friend WithEvents Opt_gm0817 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0816 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0814 As System.Windows.Forms.RadioButton
  Friend WithEvents Gpb_gm0827 As System.Windows.Forms.GroupBox
  Friend WithEvents Btn_gm0883 As System.Windows.Forms.Button
  Friend WithEvents Btn_gm0882 As System.Windows.Forms.Button
  Friend WithEvents Btn_gm0881 As System.Windows.Forms.Button
  Friend WithEvents Btn_gm0880 As System.Windows.Forms.Button
  Friend WithEvents Chk_gm0823 As System.Windows.Forms.CheckBox
  Friend WithEvents Chk_gm0822 As System.Windows.Forms.CheckBox
  Friend WithEvents Chk_gm0821 As System.Windows.Forms.CheckBox
  Friend WithEvents Chk_gm0820 As System.Windows.Forms.CheckBox
  Friend WithEvents Gpb_gm0802 As System.Windows.Forms.GroupBox
  Friend WithEvents Opt_gm0811 As System.Windows.Forms.RadioButton
  Friend WithEvents Gpb_gm0805 As System.Windows.Forms.GroupBox
  Friend WithEvents Opt_gm0813 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0812 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0810 As System.Windows.Forms.RadioButton
  Friend WithEvents Gpb_gm0819 As System.Windows.Forms.GroupBox
  Friend WithEvents Opt_gm0830 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0829 As System.Windows.Forms.RadioButton
  Friend WithEvents Bt_Help081 As System.Windows.Forms.Button
  Friend WithEvents Gpb_gm0815 As System.Windows.Forms.GroupBox
  Friend WithEvents Opt_gm0828 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0827 As System.Windows.Forms.RadioButton
  Friend WithEvents Gpb_gm0814 As System.Windows.Forms.GroupBox
  Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
  Friend WithEvents Cmb_TK0802 As BRIRITRO.GARDENIA_ComboBox
  Friend WithEvents Cmb_TK0803 As BRIRITRO.GARDENIA_ComboBox
  Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
  Friend WithEvents Cmb_TK0800 As BRIRITRO.GARDENIA_ComboBox
  Friend WithEvents Cmb_TK0801 As BRIRITRO.GARDENIA_ComboBox
  Friend WithEvents Lbl_gm0801 As System.Windows.Forms.Label
  Friend WithEvents Lbl_gm0800 As System.Windows.Forms.Label
  Friend WithEvents Gpb_gm0813 As System.Windows.Forms.GroupBox
  Friend WithEvents Opt_gm0826 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0825 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0824 As System.Windows.Forms.RadioButton
  Friend WithEvents Gpb_gm0812 As System.Windows.Forms.GroupBox
  Friend WithEvents Opt_gm0823 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0822 As System.Windows.Forms.RadioButton
  Friend WithEvents Tab_P082 As System.Windows.Forms.TabPage
  Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
  Friend WithEvents Panel563 As System.Windows.Forms.Panel
  Friend WithEvents Label816 As System.Windows.Forms.Label
  Friend WithEvents Panel564 As System.Windows.Forms.Panel
  Friend WithEvents Label725 As System.Windows.Forms.Label
  Friend WithEvents GridofTKK As BRIRITRO.GARDENIA_GRID
  Friend WithEvents Opt_gm0853 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0852 As System.Windows.Forms.RadioButton
  Friend WithEvents Gpb_gm0817 As System.Windows.Forms.GroupBox
  Friend WithEvents Chk_gm0854 As System.Windows.Forms.CheckBox
  Friend WithEvents Chk_gm0853 As System.Windows.Forms.CheckBox
  Friend WithEvents Chk_gm0852 As System.Windows.Forms.CheckBox
  Friend WithEvents Chk_gm0851 As System.Windows.Forms.CheckBox
  Friend WithEvents Chk_gm0850 As System.Windows.Forms.CheckBox
  Friend WithEvents Gpb_gm0818 As System.Windows.Forms.GroupBox
  Friend WithEvents GridofCaseName As BRIRITRO.GARDENIA_GRID
  Friend WithEvents Bt_Help082 As System.Windows.Forms.Button
  Friend WithEvents Gpb_gm0816 As System.Windows.Forms.GroupBox
  Friend WithEvents Opt_gm0851 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0850 As System.Windows.Forms.RadioButton
  Friend WithEvents Gpb_gm0828 As System.Windows.Forms.GroupBox
  Friend WithEvents Opt_gm0848 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0847 As System.Windows.Forms.RadioButton
  Friend WithEvents Panel2 As System.Windows.Forms.Panel
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Panel5 As System.Windows.Forms.Panel
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents Panel3 As System.Windows.Forms.Panel
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents Panel4 As System.Windows.Forms.Panel
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
  Friend WithEvents Opt_gm0863 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0862 As System.Windows.Forms.RadioButton
  Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
  Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
  Friend WithEvents Opt_gm0865 As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_gm0864 As System.Windows.Forms.RadioButton

#Region "変数宣言"
  ''' <summary>BtnとChkをコントロール配列にする変数（Tab_P080）</summary>
  Private Chk_gm08() As CheckBox
  Private Btn_gm08() As Button
  ''' <summary>TKKをコントロール配列にする変数</summary>
  Private Cmb_TK08() As GARDENIA_ComboBox
  ''' <summary>BtnとChkをコントロール配列にする変数（Tab_P081）</summary>
  Private Chk_gmPt() As CheckBox
  Private Cmb_gm80() As ComboBox
  Private Chk_gmBJ() As CheckBox
  Private Btn_gmBJ() As Button
  Public Chk_KC80() As CheckBox
  Public Pnl_KC80() As Panel
  Private Cmb_HH As ComboBox
  ''' <summary>
  ''' タブコントロールは何かのコントロールが範囲内になければ背景色を変えられない
  ''' クリック範囲を拡げるためにToolstrpLabel1を使用する
  ''' </summary>
  Public ToolStripStatusLabel1 As ToolStripStatusLabel
#End Region

End Class
