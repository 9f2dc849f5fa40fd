Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Tool_Bt05 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tool_Bt06 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tool_Bt07 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tool_Bt08 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tool_Bt10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tool_Bt11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tool_Bt03 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tool_Bt04 As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Tab_C007 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P070 As System.Windows.Forms.TabPage
    Friend WithEvents MenuItem_Input000 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Input001 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Input002 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Input003 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Input004 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Input005 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Input006 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Input007 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Input008 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Input009 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Input010 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Tab_P002 As System.Windows.Forms.TabPage
    Friend WithEvents MenuItem_Input011 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tool_Bt09 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Gpb_gm0001 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_gm0001 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0000 As System.Windows.Forms.CheckBox
    Friend WithEvents Gpb_gm0002 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0001 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0000 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0003 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0005 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0004 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0003 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
