' Declares the fields of a Windows Forms page: a tab control and tab page, two group boxes,
' panels, five BRIRITRO.AEC_GRID grids, many labels and a picture box, all Friend WithEvents so
' handlers in the same assembly can bind to them with Handles clauses. After them come private
' fields for runtime state: an index, four colors, three integers, single Graphics, PictureBox and
' Panel references, and unsized arrays of combo boxes, grids, text boxes, labels and group boxes.
' Being Partial, the class merges with any other declaration of frmR_Hr_Page into one form type.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmR_Hr_Page
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field is really a property, so assigning a new control to it detaches
    ''' Handles-clause handlers from the old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents Tab_C001 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P010 As System.Windows.Forms.TabPage
    Friend WithEvents Gpb_Hr003 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' These fields hold only references and stay Nothing until a control is assigned, so using one
    ''' before then throws NullReferenceException.
    ''' </summary>
    Friend WithEvents Pnl_Hr007 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The grids are declared as BRIRITRO.AEC_GRID rather than DataGridView, so the members
    ''' available on them come from that type.
    ''' </summary>
    Friend WithEvents GridofGnk_Hr007 As BRIRITRO.AEC_GRID
    ''' <summary>
    ''' The numbered Panel and Label fields are plain framework types; renaming one means changing
    ''' every reference to it, including any Handles clause that names it.
    ''' </summary>
    Friend WithEvents Panel75 As System.Windows.Forms.Panel
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents Panel76 As System.Windows.Forms.Panel
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents Panel74 As System.Windows.Forms.Panel
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents Panel73 As System.Windows.Forms.Panel
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Panel65 As System.Windows.Forms.Panel
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Pnl_Hr008 As System.Windows.Forms.Panel
    Friend WithEvents GridofGnk_Hr008 As BRIRITRO.AEC_GRID
    Friend WithEvents Panel83 As System.Windows.Forms.Panel
    Friend WithEvents Label154 As System.Windows.Forms.Label
    Friend WithEvents Label155 As System.Windows.Forms.Label
    Friend WithEvents Label156 As System.Windows.Forms.Label
    Friend WithEvents Label157 As System.Windows.Forms.Label
    Friend WithEvents Label158 As System.Windows.Forms.Label
    Friend WithEvents Panel82 As System.Windows.Forms.Panel
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents Panel81 As System.Windows.Forms.Panel
    Friend WithEvents Label147 As System.Windows.Forms.Label
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents Panel80 As System.Windows.Forms.Panel
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents Panel66 As System.Windows.Forms.Panel
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Gpb_Hr002 As System.Windows.Forms.GroupBox
    Friend WithEvents Pnl_Hr005 As System.Windows.Forms.Panel
    Friend WithEvents GridofGnk_Hr006 As BRIRITRO.AEC_GRID
    Friend WithEvents Lbl_Hr000 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Hr010 As System.Windows.Forms.Label
    Friend WithEvents Panel64 As System.Windows.Forms.Panel
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Panel72 As System.Windows.Forms.Panel
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Panel71 As System.Windows.Forms.Panel
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Panel70 As System.Windows.Forms.Panel
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Pnl_Hr006 As System.Windows.Forms.Panel
    Friend WithEvents Label162 As System.Windows.Forms.Label
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Friend WithEvents Label159 As System.Windows.Forms.Label
    Friend WithEvents Pic_Hr000 As System.Windows.Forms.PictureBox
    Friend WithEvents Pnl_Hr004 As System.Windows.Forms.Panel
    Friend WithEvents GridofGnk_Hr005 As BRIRITRO.AEC_GRID
    Friend WithEvents Panel69 As System.Windows.Forms.Panel
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Panel68 As System.Windows.Forms.Panel
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label821 As System.Windows.Forms.Label
    Friend WithEvents Panel393 As System.Windows.Forms.Panel
    Friend WithEvents Label822 As System.Windows.Forms.Label
    Friend WithEvents Pnl_Hr009 As System.Windows.Forms.Panel
    Friend WithEvents GridofGnk_Hr009 As BRIRITRO.AEC_GRID
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label

    ''' <summary>
    ''' Being Public, m_Index can be set from outside the form; it is 0 until assigned.
    ''' </summary>
    Public m_Index As Integer
    ''' <summary>
    ''' One statement declares four separate Color fields; Color is a structure, so each holds its
    ''' default value rather than Nothing until it is set.
    ''' </summary>
    Private NG_Color, OK_Color, Mj_Color, Rs_Color As Color
    Private iCmb_HR As Integer
    Private HGyo As Integer
    Private HRet As Integer
    ''' <summary>
    ''' The array fields are declared without bounds, so each is Nothing until an array is created
    ''' or assigned, and indexing one before that throws NullReferenceException.
    ''' </summary>
    Private Cmb_HR_gm As ComboBox()
    ''' <summary>
    ''' AEC_GRID is written here without the BRIRITRO qualifier, so it must resolve through a
    ''' namespace import.
    ''' </summary>
    Private GridofTK_Hr As AEC_GRID()
    Private GridofTK_HrH As AEC_GRID()
    Private GridofGnk_Hr As AEC_GRID()
    Private GridofKyy_Hr As AEC_GRID()
    ''' <summary>
    ''' A Graphics object implements IDisposable and wraps an unmanaged drawing context, so the code
    ''' that creates the instance stored here owns its disposal.
    ''' </summary>
    Private Pic_bmHR As Graphics
    ''' <summary>
    ''' Unlike Pic_Hr000, Pic_gmHR is not WithEvents, so its events can only be handled by attaching
    ''' handlers with AddHandler.
    ''' </summary>
    Private Pic_gmHR As PictureBox
    ''' <summary>
    ''' Arrays cannot be declared WithEvents, so events from the combo boxes held in Cmb_EdH and
    ''' Cmb_EHK need AddHandler on each element.
    ''' </summary>
    Private Cmb_EdH As AEC_ComboBox()        '0129 Win7対応
    Private Cmb_EHK As AEC_ComboBox()        '0129
    Private Txt_EdH As TextBox()
    Private Lbl_Cdm As Label()
    Private Pnl_Cdm As Panel
    ''' <summary>
    ''' Gpb_Hr is its own array of GroupBox references; nothing shown here fills it with Gpb_Hr002
    ''' or Gpb_Hr003.
    ''' </summary>
    Private Gpb_Hr As GroupBox()

End Class
