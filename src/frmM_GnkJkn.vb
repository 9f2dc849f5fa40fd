' Declares the controls of a Windows Forms window. They include a tab control with one page, group
' boxes holding text boxes, labels and radio buttons, a BRIRITRO.AEC_GRID grid and an image list.
' Each control is a WithEvents field, so Handles clauses in other parts of this partial class can
' bind to its events. The class also declares private arrays of TextBox and RadioButton
' references, which stay Nothing until they are allocated, and a public status-bar label field.
' The DesignerGenerated attribute marks the class for the Windows Forms Designer, which rewrites
' these declarations when the form layout is edited.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmM_GnkJkn
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes each control reachable from any code in the same assembly. WithEvents means
    ''' that assigning a new instance to the field moves any Handles-clause handlers from the old
    ''' control to the new one.
    ''' </summary>
    Friend WithEvents Tab_C011 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P110 As System.Windows.Forms.TabPage
    Friend WithEvents Bt_Help110 As System.Windows.Forms.Button
    Friend WithEvents Gpb_gm0852 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0877 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0819 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0874 As System.Windows.Forms.TextBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0876 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0875 As System.Windows.Forms.TextBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0818 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0873 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0817 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0872 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0853 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0854 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0884 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0825 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0855 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0881 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0879 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0823 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0878 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0822 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0880 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0820 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0821 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0824 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0882 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0883 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0851 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0871 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0870 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0869 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0868 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0867 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0863 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0816 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0814 As System.Windows.Forms.Label
    Friend WithEvents Label535 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0866 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Radio buttons exclude each other only within the same parent container, so which of these
    ''' buttons exclude one another depends on the group box each one is added to.
    ''' </summary>
    Friend WithEvents Opt_gm0923 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0922 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0975 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0976 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0925 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0924 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0977 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0927 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0926 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0972 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0949 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0948 As System.Windows.Forms.TextBox
    Friend WithEvents Label594 As System.Windows.Forms.Label
    Friend WithEvents Label593 As System.Windows.Forms.Label
    Friend WithEvents Label592 As System.Windows.Forms.Label
    Friend WithEvents Label591 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0971 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0921 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0920 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0859 As System.Windows.Forms.GroupBox
    Friend WithEvents GridofGnkTg As BRIRITRO.AEC_GRID
    Friend WithEvents Opt_gm0919 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0918 As System.Windows.Forms.RadioButton
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList

#Region "Global Variable"
    ''' <summary>
    ''' A class-level Dim is Private, and these arrays are Nothing until they are allocated, so
    ''' indexing any of them before that throws a NullReferenceException. The (,) forms are
    ''' two-dimensional and take both a row and a column index.
    ''' </summary>
    Dim Txt_Gf(,) As TextBox
    Dim Txt_Gb(,) As TextBox
    Dim Txt_Gm(,) As TextBox
    Dim Txt_Gi() As TextBox
    Dim Txt_gm11() As TextBox

    ''' <summary>
    ''' Like the text box arrays, this two-dimensional RadioButton array holds references to
    ''' controls and starts as Nothing.
    ''' </summary>
    Dim Opt_gmHR(,) As RadioButton
#End Region

    ''' <summary>
    ''' This field is Public and has no WithEvents, so outside code can read or replace it, but no
    ''' Handles clause can bind to its events. It stays Nothing until it is assigned.
    ''' </summary>
    Public ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
End Class
