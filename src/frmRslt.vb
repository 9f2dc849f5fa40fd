' Holds the state of a results form: controls placed at design time (panels, labels and one grid)
' sit beside arrays of tab controls, pages, toolbar buttons, combo boxes, grids, text boxes and
' group boxes that the form's other members create and use. With Option Explicit On, every
' variable must be declared before use.
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Standard designer container for the components the form owns.
    ''' </summary>
    Private components As System.ComponentModel.IContainer


    Friend WithEvents Panel188 As System.Windows.Forms.Panel
    Friend WithEvents Label648 As System.Windows.Forms.Label
    Friend WithEvents Label750 As System.Windows.Forms.Label
    Friend WithEvents Panel170 As System.Windows.Forms.Panel
    Friend WithEvents Label754 As System.Windows.Forms.Label
    Friend WithEvents Panel190 As System.Windows.Forms.Panel
    Friend WithEvents Label751 As System.Windows.Forms.Label
    Friend WithEvents Label753 As System.Windows.Forms.Label
    Friend WithEvents Panel196 As System.Windows.Forms.Panel
    Friend WithEvents Label755 As System.Windows.Forms.Label
    Friend WithEvents Panel230 As System.Windows.Forms.Panel
    Friend WithEvents Label757 As System.Windows.Forms.Label
    Friend WithEvents Panel235 As System.Windows.Forms.Panel
    Friend WithEvents Label758 As System.Windows.Forms.Label
    Friend WithEvents Panel236 As System.Windows.Forms.Panel
    Friend WithEvents Label759 As System.Windows.Forms.Label
    Friend WithEvents Panel241 As System.Windows.Forms.Panel
    Friend WithEvents Label760 As System.Windows.Forms.Label
    Friend WithEvents Panel247 As System.Windows.Forms.Panel
    Friend WithEvents Label761 As System.Windows.Forms.Label
    Friend WithEvents Panel253 As System.Windows.Forms.Panel
    Friend WithEvents Label762 As System.Windows.Forms.Label
    Friend WithEvents Panel276 As System.Windows.Forms.Panel
    Friend WithEvents Label763 As System.Windows.Forms.Label
    Friend WithEvents Panel282 As System.Windows.Forms.Panel
    Friend WithEvents Label764 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents GridofGnk_FB009 As BRIRITRO.AEC_GRID
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label

    Public Rslt_Num As Integer
    ''' <summary>
    ''' The four colors are per-instance fields; Color is a structure, so each stays Color.Empty
    ''' until assigned.
    ''' </summary>
    Private NG_Color As Color
    Private OK_Color As Color
    Private Mj_Color As Color
    Private Rs_Color As Color

    Private iCmb_FB As Integer


    Private FGyo As Integer
    Private FRet As Integer


    ''' <summary>
    ''' Each array field below is Nothing until dimensioned, so indexing one before it is sized
    ''' raises a NullReferenceException.
    ''' </summary>
    Private Tab_gm() As TabControl
    ''' <summary>
    ''' Two-dimensional, so each page is reached by a pair of indices.
    ''' </summary>
    Private Tab_pg(,) As TabPage
    Private ToolBt() As ToolStripButton

    ''' <summary>
    ''' Once dimensioned, every element starts as False.
    ''' </summary>
    Private ToolBL() As Boolean

    Private Cmb_FB_gm() As ComboBox   'FormBasic入力項目用のコンボボックス

    ''' <summary>
    ''' Three separate grid arrays, each sized on its own, so their lengths need not match.
    ''' </summary>
    Private GridofTK_FB() As AEC_GRID
    Private GridofGnk_FB() As AEC_GRID
    Private GridofKyy_FB() As AEC_GRID
    Private Pic_bmFB As Graphics
    Private Cmb_EdF(,) As AEC_ComboBox  'Eco-dry項目用の表示データセット用コンボボックス

    Private Txt_EdF() As TextBox
    Private Gpb_Fb() As GroupBox

    ''' <summary>
    ''' These four counters start at 0 until set.
    ''' </summary>
    Private FBj As Integer
    Private FBk As Integer
    Private FBm As Integer
    Private FBt As Integer


    ''' <summary>
    ''' Array of page forms, empty (Nothing) until sized like the arrays above.
    ''' </summary>
    Private frmRH() As frmR_Hr_Page
End Class
