' Windows Forms window class whose designer half declares the form's controls and fields and
' disposes its component container. Dispose frees the components container when disposing is True,
' and always calls the base Form's Dispose. Controls declared WithEvents can have their events
' bound by Handles clauses elsewhere in the partial class. The remaining fields hold graphics,
' control and grid references and two Integer values shared across the class.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmM_JbkHriB
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base Dispose run even if disposing the container throws.
        Try
            ' The container is freed only on an explicit Dispose call, where disposing is True,
            ' and only if it was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the class attach to these controls' events.
    ''' </summary>
    Friend WithEvents Cmb_gm0310 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_gm0310 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0311 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0312 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0313 As System.Windows.Forms.Button
    Friend WithEvents GridofHrSgn00 As BRIRITRO.GARDENIA_GRID
    Friend WithEvents GridofTKNum01 As BRIRITRO.GARDENIA_GRID
    Friend WithEvents GridofTKNum00 As BRIRITRO.GARDENIA_GRID
    Friend WithEvents GroupBox28 As System.Windows.Forms.GroupBox
    Friend WithEvents Cmb_TK0310 As BRIRITRO.GARDENIA_ComboBox
    Friend WithEvents GridofSdn_Hky00 As BRIRITRO.GARDENIA_GRID
    Friend WithEvents GroupBox29 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox24 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0311 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0313 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0310 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0312 As System.Windows.Forms.TextBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Btn_gm0319 As System.Windows.Forms.Button

    Public P_Index As Integer
    ''' <summary>
    ''' Fields declared with Dim in a class are Private, so other forms can't reach them.
    ''' </summary>
    Dim Pic_bm As System.Drawing.Graphics
    Dim Pic_gm As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Arrays declared without bounds stay Nothing until assigned, so indexing them earlier throws.
    ''' </summary>
    Dim Txt_gm03() As System.Windows.Forms.TextBox
    Dim Txt_gm030 As System.Windows.Forms.TextBox
    Dim Chk_gm033 As System.Windows.Forms.CheckBox
    Dim Chk_gm034 As System.Windows.Forms.CheckBox
    Dim Chk_gmJKP As System.Windows.Forms.CheckBox
    Dim Cmb_gm_Hr As System.Windows.Forms.ComboBox
    Dim Lbl_gmHr0 As System.Windows.Forms.Label
    Dim Lbl_gm030 As System.Windows.Forms.Label
    Dim Tab_Pg030 As System.Windows.Forms.TabPage
    Dim Chk_TKK40 As System.Windows.Forms.CheckBox
    Dim Cmb_TKK40() As BRIRITRO.AEC_ComboBox
    Dim Cmb_HTK40 As BRIRITRO.GARDENIA_ComboBox
    Dim Opt_gmJ40() As System.Windows.Forms.RadioButton
    Dim Opt_gm03 As System.Windows.Forms.RadioButton
    Dim Pnl_gm03 As System.Windows.Forms.Panel
    Dim GridofTKNm_Hr() As BRIRITRO.AEC_GRID
    Dim Gridof_Hr_Sgn As BRIRITRO.GARDENIA_GRID
    Dim GridofRCJ_Sun As BRIRITRO.GARDENIA_GRID
    Dim GridofRCJ_Jju As BRIRITRO.GARDENIA_GRID
    Dim GridofSdn_Hky As BRIRITRO.GARDENIA_GRID
    Dim TGyo As Integer
    Dim TRet As Integer

    ''' <summary>
    ''' This is declared without WithEvents, so Handles clauses can't bind its events.
    ''' </summary>
    Public ToolStripStatusLabel1 As Windows.Forms.ToolStripStatusLabel

    ''' <summary>
    ''' Code added here that uses the designer fields must come after InitializeComponent.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
