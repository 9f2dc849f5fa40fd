' Holds form-level control arrays, a binding source and a status label, and builds the form's
' components on construction.
Imports BRIRITRO.ClsM_KuiSun
Partial Public Class frmM_KuiSun

#Region "Form Local"
    Private Txt_gm01() As TextBox
    Private Cmb_gm01() As ComboBox
    ''' <summary>
    ''' Created with the form, unlike the arrays, which stay Nothing until assigned.
    ''' </summary>
    Private Cmb_Data As New BindingSource
    Private GridofFsk() As GARDENIA_GRID
    Public Chk_KC10() As CheckBox
    Public Pnl_KC10() As Panel
    Private Cmb_HH() As ComboBox
    Private Cmb_HT() As ComboBox
    Public ToolStripStatusLabel1 As ToolStripStatusLabel


#End Region

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
