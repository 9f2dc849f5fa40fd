<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmM_KuiSun
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Tab_C001 As TabControl
    Friend WithEvents Tab_P010 As TabPage
    Friend WithEvents Panel47 As Panel
    Friend WithEvents Gpb_gm0100 As GroupBox
    Friend WithEvents Opt_gm0100 As RadioButton
    Friend WithEvents Opt_gm0101 As RadioButton
    Friend WithEvents Gpb_gm0101 As GroupBox
    Friend WithEvents Opt_gm0103 As RadioButton
    Friend WithEvents Opt_gm0102 As RadioButton
    Friend WithEvents Gpb_gm0102 As GroupBox
    Friend WithEvents Opt_gm0104 As RadioButton
    Friend WithEvents Opt_gm0105 As RadioButton
    Friend WithEvents Chk_gm0100 As CheckBox
    Friend WithEvents Pnl_gm0102 As Panel
    Friend WithEvents Cmb_gm0100 As ComboBox
    Friend WithEvents Btn_gm0100 As Button
    Friend WithEvents Btn_gm0101 As Button
    Friend WithEvents Btn_gm0102 As Button
    Friend WithEvents Btn_gm0103 As Button
    Friend WithEvents Btn_gm0104 As Button
    Friend WithEvents Panel392 As Panel
    Friend WithEvents Label79 As Label
    Friend WithEvents Panel290 As Panel
    Friend WithEvents Label613 As Label
    Friend WithEvents Panel292 As Panel
    Friend WithEvents Label615 As Label
    Friend WithEvents Label614 As Label
    Friend WithEvents Panel311 As Panel
    Friend WithEvents Label616 As Label
    Friend WithEvents Label617 As Label
    Friend WithEvents Panel312 As Panel
    Friend WithEvents Label618 As Label
    Friend WithEvents Label619 As Label
    Friend WithEvents Panel391 As Panel
    Friend WithEvents Label634 As Label
    Friend WithEvents Label635 As Label
    Friend WithEvents Panel338 As Panel
    Friend WithEvents Label620 As Label
    Friend WithEvents Label621 As Label
    Friend WithEvents Panel390 As Panel
    Friend WithEvents Label633 As Label
    Friend WithEvents Panel340 As Panel
    Friend WithEvents Label154 As Label
    Friend WithEvents Label622 As Label
    Friend WithEvents Label623 As Label
    Friend WithEvents Panel389 As Panel
    Friend WithEvents Label631 As Label
    Friend WithEvents Panel359 As Panel
    Friend WithEvents Label625 As Label
    Friend WithEvents Panel382 As Panel
    Friend WithEvents Label629 As Label
    Friend WithEvents Label628 As Label
    Friend WithEvents Panel360 As Panel
    Friend WithEvents Label626 As Label
    Friend WithEvents Label627 As Label
    Friend WithEvents GridofKuiSun As GARDENIA_GRID
    Friend WithEvents Bt_Help010 As Button
    Friend WithEvents Tab_P011 As TabPage
    Friend WithEvents Chk_gm0101 As CheckBox
    Friend WithEvents Pnl_gm0103 As Panel
    Friend WithEvents Cmb_gm0101 As ComboBox
    Friend WithEvents Btn_gm0110 As Button
    Friend WithEvents Btn_gm0111 As Button
    Friend WithEvents Btn_gm0114 As Button
    Friend WithEvents Btn_gm0112 As Button
    Friend WithEvents Btn_gm0113 As Button
    Friend WithEvents Panel409 As Panel
    Friend WithEvents Label80 As Label
    Friend WithEvents Panel458 As Panel
    Friend WithEvents Label695 As Label
    Friend WithEvents Label696 As Label
    Friend WithEvents Panel410 As Panel
    Friend WithEvents Label666 As Label
    Friend WithEvents Panel411 As Panel
    Friend WithEvents Label667 As Label
    Friend WithEvents Label668 As Label
    Friend WithEvents Panel413 As Panel
    Friend WithEvents Label671 As Label
    Friend WithEvents Label672 As Label
    Friend WithEvents Panel414 As Panel
    Friend WithEvents Label673 As Label
    Friend WithEvents Label674 As Label
    Friend WithEvents Panel415 As Panel
    Friend WithEvents Label675 As Label
    Friend WithEvents Label676 As Label
    Friend WithEvents Panel416 As Panel
    Friend WithEvents Label677 As Label
    Friend WithEvents Panel420 As Panel
    Friend WithEvents Label682 As Label
    Friend WithEvents Label684 As Label
    Friend WithEvents Panel421 As Panel
    Friend WithEvents Label686 As Label
    Friend WithEvents Label687 As Label
    Friend WithEvents Bt_Help011 As Button
    Friend WithEvents GridofKuiHky As GARDENIA_GRID
    Friend WithEvents Tab_P012 As TabPage
    Friend WithEvents Bt_Help012 As Button
    Friend WithEvents Gpb_gm0103 As GroupBox
    Friend WithEvents Chk_gm0103 As CheckBox
    Friend WithEvents Chk_gm0102 As CheckBox
    Friend WithEvents Pnl_gm0105 As Panel
    Friend WithEvents Cmb_gm0103 As ComboBox
    Friend WithEvents Btn_gm0135 As Button
    Friend WithEvents Btn_gm0134 As Button
    Friend WithEvents Btn_gm0130 As Button
    Friend WithEvents Btn_gm0131 As Button
    Friend WithEvents Btn_gm0132 As Button
    Friend WithEvents Btn_gm0133 As Button
    Friend WithEvents Pnl_gm0104 As Panel
    Friend WithEvents Btn_gm0125 As Button
    Friend WithEvents Cmb_gm0102 As ComboBox
    Friend WithEvents Btn_gm0124 As Button
    Friend WithEvents Btn_gm0120 As Button
    Friend WithEvents Btn_gm0123 As Button
    Friend WithEvents Btn_gm0122 As Button
    Friend WithEvents Btn_gm0121 As Button
    Friend WithEvents Gpb_gm0105 As GroupBox
    Friend WithEvents Pnl_gm0101 As Panel
    Friend WithEvents Label607 As Label
    Friend WithEvents Txt_gm0103 As TextBox
    Friend WithEvents Txt_gm0105 As TextBox
    Friend WithEvents Label609 As Label
    Friend WithEvents Label608 As Label
    Friend WithEvents Txt_gm0104 As TextBox
    Friend WithEvents GridofKuiFsk1 As GARDENIA_GRID
    Friend WithEvents Gpb_gm0104 As GroupBox
    Friend WithEvents GridofKuiFsk0 As GARDENIA_GRID
    Friend WithEvents Pnl_gm0100 As Panel
    Friend WithEvents Label606 As Label
    Friend WithEvents Txt_gm0100 As TextBox
    Friend WithEvents Txt_gm0102 As TextBox
    Friend WithEvents Label52 As Label
    Friend WithEvents Label605 As Label
    Friend WithEvents Txt_gm0101 As TextBox

End Class
