' Holds the main form's state as fields: unsized arrays of controls, Graphics objects and
' Booleans, Integer and Double values, and designer-made menu items, radio buttons and tool
' buttons. Two field groups share one shape: an Integer switch, four Integer coordinates, two
' Double factors, an Integer mode and a Boolean. Every array starts as Nothing and every number as
' zero until assigned.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared without bounds, so it stays Nothing until ReDim or an assignment gives it elements,
    ''' and indexing it before then throws NullReferenceException; the same holds for every array
    ''' here.
    ''' </summary>
    Private Pic_bm() As Graphics
    Private Pic_gm() As PictureBox

    Public Tab_gm() As TabControl
    Public ToolBt() As ToolStripButton
    Public ToolSt() As ToolStripMenuItem
    Public ToolBL() As Boolean
    Public Dsp_KuiPos_Dt() As ToolStripMenuItem
    Public Dsp_Mosiki_Dt() As ToolStripMenuItem

    Public Txt_gm00() As TextBox
    Public Cmb_gm00() As ComboBox
    Public GridofPile() As GARDENIA_GRID
    Public Txt_Pil() As TextBox
    Dim Szt As Size
    Dim Pnt As Point
    Public CmbNum7 As Integer
    Dim TGyo As Integer
    Dim TRet As Integer

    Public FILE_NEW_FLG As Integer

    Public Mouse_sw As Integer
    Public Mouse_xa As Integer
    Public Mouse_ya As Integer
    Public Mouse_xb As Integer
    Public Mouse_yb As Integer
    Public Mouse_kx As Double
    Public Mouse_ky As Double
    Public Disp_mode As Integer

    Public Raver_DispSW As Boolean

    ''' <summary>
    ''' Same layout as the Mouse_ group above, but these are separate fields, so writing one group
    ''' never changes the other.
    ''' </summary>
    Public Mse_sw As Integer
    Public Mse_xa As Integer
    Public Mse_ya As Integer
    Public Mse_xb As Integer
    Public Mse_yb As Integer
    Public Mse_kx As Double
    Public Mse_ky As Double
    Public Dsp_md As Integer

    Public Raver_DpEKSW As Boolean
    Dim AUTO_SW As Boolean

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents attaches any Handles-clause handler for this field whenever a control is assigned
    ''' to it.
    ''' </summary>
    Friend WithEvents MenuItem_Dsp_Moshiki_03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Opt_gm0002 As System.Windows.Forms.RadioButton
    Friend WithEvents MenuItem_User_Page As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_FAQ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tool_Ds00 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tool_Ds01 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0025 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0024 As System.Windows.Forms.RadioButton

End Class
