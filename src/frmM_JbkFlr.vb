' Declares the form's controls as Friend WithEvents fields, so methods of this class can handle
' their events with Handles clauses, along with private arrays that can hold several controls of
' one kind for indexed access, and two integer fields. The DesignerGenerated attribute marks the
' class for the Windows Forms designer. Because the class is Partial, other declarations of
' frmM_JbkFlr compile into this same class and can use these fields.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmM_JbkFlr
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets code anywhere in the same assembly reach these controls. Each field is Nothing
    ''' until a control is assigned to it, and a WithEvents field rewires its Handles methods
    ''' whenever it is reassigned.
    ''' </summary>
    Friend WithEvents Gpb_gm0206 As System.Windows.Forms.GroupBox
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0212 As System.Windows.Forms.TextBox
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0211 As System.Windows.Forms.TextBox
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0210 As System.Windows.Forms.TextBox
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0209 As System.Windows.Forms.TextBox
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0208 As System.Windows.Forms.TextBox
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0200 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Both grid fields use the GARDENIA_GRID type rather than a standard control type, so their
    ''' events and members depend on that type.
    ''' </summary>
    Friend WithEvents GridofJBKSun1 As GARDENIA_GRID
    Friend WithEvents GridofJBKSun0 As GARDENIA_GRID
    Friend WithEvents Gpb_gm0208 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0214 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' In Windows Forms, radio buttons with the same parent container uncheck each other. The
    ''' container each one is placed in therefore decides which of these options are mutually
    ''' exclusive.
    ''' </summary>
    Friend WithEvents Opt_gm0205 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0204 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0203 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0213 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0202 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0201 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0200 As System.Windows.Forms.RadioButton
    Friend WithEvents Pic_gm0200 As System.Windows.Forms.PictureBox
    Friend WithEvents Tab_P021 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox61 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0217 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0216 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox57 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_gm0220 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0224 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0221 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0223 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0222 As System.Windows.Forms.Button
    Friend WithEvents Gpb_gm0219 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0220 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0224 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0223 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0222 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0221 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0220 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel408 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Cmb_gm0200 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_gm0200 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0201 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0202 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0203 As System.Windows.Forms.Button
    Friend WithEvents Cmb_TK0200 As GARDENIA_ComboBox
    Friend WithEvents GridofFB_Edit As GARDENIA_GRID
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0230 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0229 As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' An array field declared without bounds stays Nothing until it is ReDim'd or assigned, so
    ''' indexing it earlier throws. Graphics objects hold GDI+ resources and implement IDisposable.
    ''' </summary>
    Private Pic_bm() As System.Drawing.Graphics
    Private Pic_gm() As System.Windows.Forms.PictureBox
    Private Txt_gm02() As System.Windows.Forms.TextBox
    Private GridofJBK_Sun0() As GARDENIA_GRID
    Private GridofJBK_Sun1() As GARDENIA_GRID
    ''' <summary>
    ''' A three-dimensional array, so each element lookup takes three indices.
    ''' </summary>
    Private Opt_gm02(,,) As System.Windows.Forms.RadioButton
    Private Cmb_TK30() As GARDENIA_ComboBox
    Private Opt_gmFB() As System.Windows.Forms.RadioButton
    Private Btn_gm020() As System.Windows.Forms.Button
    Private Btn_gm021() As System.Windows.Forms.Button

    ''' <summary>
    ''' Both integers start at 0 until code assigns them.
    ''' </summary>
    Private TGyo As Integer
    Private TRet As Integer

    ''' <summary>
    ''' Unlike the fields above, this one is Public and not WithEvents. Its events cannot be bound
    ''' with Handles and need AddHandler instead.
    ''' </summary>
    Public ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel

End Class
