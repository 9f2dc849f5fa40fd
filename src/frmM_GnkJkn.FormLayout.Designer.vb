Partial Class frmM_GnkJkn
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

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Tab_C011 = New System.Windows.Forms.TabControl()
        Me.Tab_P110 = New System.Windows.Forms.TabPage()
        Me.Bt_Help110 = New System.Windows.Forms.Button()
        Me.Gpb_gm0850 = New System.Windows.Forms.GroupBox()
        Me.Lbl_gm0810 = New System.Windows.Forms.Label()
        Me.Lbl_gm0811 = New System.Windows.Forms.Label()
        Me.Lbl_gm0812 = New System.Windows.Forms.Label()
        Me.Label540 = New System.Windows.Forms.Label()
        Me.Txt_gm0800 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0801 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0802 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0803 = New System.Windows.Forms.TextBox()
        Me.Label541 = New System.Windows.Forms.Label()
        Me.Txt_gm0804 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0805 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0806 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0807 = New System.Windows.Forms.TextBox()
        Me.Label542 = New System.Windows.Forms.Label()
        Me.Txt_gm0808 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0809 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0810 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0811 = New System.Windows.Forms.TextBox()
        Me.Label543 = New System.Windows.Forms.Label()
        Me.Txt_gm0812 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0813 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0814 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0815 = New System.Windows.Forms.TextBox()
        Me.Label544 = New System.Windows.Forms.Label()
        Me.Txt_gm0816 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0817 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0818 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0819 = New System.Windows.Forms.TextBox()
        Me.Label545 = New System.Windows.Forms.Label()
        Me.Txt_gm0820 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0821 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0822 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0823 = New System.Windows.Forms.TextBox()
        Me.Label546 = New System.Windows.Forms.Label()
        Me.Txt_gm0824 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0825 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0826 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0827 = New System.Windows.Forms.TextBox()
        Me.Label547 = New System.Windows.Forms.Label()
        Me.Txt_gm0828 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0829 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0830 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0831 = New System.Windows.Forms.TextBox()
        Me.Label548 = New System.Windows.Forms.Label()
        Me.Txt_gm0832 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0833 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0834 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0835 = New System.Windows.Forms.TextBox()
        Me.Label549 = New System.Windows.Forms.Label()
        Me.Txt_gm0836 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0837 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0838 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0839 = New System.Windows.Forms.TextBox()
        Me.Label552 = New System.Windows.Forms.Label()
        Me.Txt_gm0840 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0841 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0842 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0843 = New System.Windows.Forms.TextBox()
        Me.Label553 = New System.Windows.Forms.Label()
        Me.Txt_gm0844 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0845 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0846 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0847 = New System.Windows.Forms.TextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Txt_gm0848 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0849 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0850 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0851 = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Txt_gm0852 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0853 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0854 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0855 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0851 = New System.Windows.Forms.GroupBox()
        Me.Lbl_gm0813 = New System.Windows.Forms.Label()
        Me.Lbl_gm0814 = New System.Windows.Forms.Label()
        Me.Lbl_gm0815 = New System.Windows.Forms.Label()
        Me.Lbl_gm0816 = New System.Windows.Forms.Label()
        Me.Label535 = New System.Windows.Forms.Label()
        Me.Txt_gm0860 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0861 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0862 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0863 = New System.Windows.Forms.TextBox()
        Me.Label536 = New System.Windows.Forms.Label()
        Me.Txt_gm0864 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0865 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0866 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0867 = New System.Windows.Forms.TextBox()
        Me.Label537 = New System.Windows.Forms.Label()
        Me.Txt_gm0868 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0869 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0870 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0871 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0852 = New System.Windows.Forms.GroupBox()
        Me.Lbl_gm0817 = New System.Windows.Forms.Label()
        Me.Lbl_gm0818 = New System.Windows.Forms.Label()
        Me.Lbl_gm0819 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Txt_gm0872 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0873 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0874 = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Txt_gm0875 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0876 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0877 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0853 = New System.Windows.Forms.GroupBox()
        Me.Lbl_gm0823 = New System.Windows.Forms.Label()
        Me.Lbl_gm0820 = New System.Windows.Forms.Label()
        Me.Lbl_gm0821 = New System.Windows.Forms.Label()
        Me.Lbl_gm0822 = New System.Windows.Forms.Label()
        Me.Gpb_gm0854 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0878 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0879 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0880 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0855 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0881 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0882 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0883 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0824 = New System.Windows.Forms.Label()
        Me.Lbl_gm0825 = New System.Windows.Forms.Label()
        Me.Txt_gm0884 = New System.Windows.Forms.TextBox()
        Me.Tab_P111 = New System.Windows.Forms.TabPage()
        Me.Bt_Help111 = New System.Windows.Forms.Button()
        Me.Gpb_gm0856 = New System.Windows.Forms.GroupBox()
        Me.GridofGnkEg_Fb = New BRIRITRO.AEC_GRID()
        Me.GridofGnkEg_Hr = New BRIRITRO.AEC_GRID()
        Me.Gpb_gm0857 = New System.Windows.Forms.GroupBox()
        Me.GridofGnkSg = New BRIRITRO.AEC_GRID()
        Me.Gpb_gm0858 = New System.Windows.Forms.GroupBox()
        Me.GridofGnkHg = New BRIRITRO.AEC_GRID()
        Me.Gpb_gm0859 = New System.Windows.Forms.GroupBox()
        Me.GridofGnkTg = New BRIRITRO.AEC_GRID()
        Me.GroupBox59 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0947 = New System.Windows.Forms.TextBox()
        Me.GroupBox49 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0930 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0931 = New System.Windows.Forms.RadioButton()
        Me.Tab_P112 = New System.Windows.Forms.TabPage()
        Me.Bt_Help112 = New System.Windows.Forms.Button()
        Me.Gpb_gm0950 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0951 = New System.Windows.Forms.GroupBox()
        Me.Panel48 = New System.Windows.Forms.Panel()
        Me.Opt_gm0910 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0911 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0964 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0928 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0929 = New System.Windows.Forms.RadioButton()
        Me.GroupBox60 = New System.Windows.Forms.GroupBox()
        Me.Label311 = New System.Windows.Forms.Label()
        Me.Label313 = New System.Windows.Forms.Label()
        Me.Label330 = New System.Windows.Forms.Label()
        Me.Cmb_gm1100 = New System.Windows.Forms.ComboBox()
        Me.Label319 = New System.Windows.Forms.Label()
        Me.Label363 = New System.Windows.Forms.Label()
        Me.Cmb_gm1101 = New System.Windows.Forms.ComboBox()
        Me.Label315 = New System.Windows.Forms.Label()
        Me.Gpb_gm0952 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0906 = New System.Windows.Forms.TextBox()
        Me.Label580 = New System.Windows.Forms.Label()
        Me.Gpb_gm0953 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0907 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0954 = New System.Windows.Forms.GroupBox()
        Me.Label648 = New System.Windows.Forms.Label()
        Me.Label649 = New System.Windows.Forms.Label()
        Me.Label646 = New System.Windows.Forms.Label()
        Me.Txt_gm0900 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0901 = New System.Windows.Forms.TextBox()
        Me.Label582 = New System.Windows.Forms.Label()
        Me.Txt_gm0902 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0903 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0955 = New System.Windows.Forms.GroupBox()
        Me.Label647 = New System.Windows.Forms.Label()
        Me.Txt_gm0904 = New System.Windows.Forms.TextBox()
        Me.Label581 = New System.Windows.Forms.Label()
        Me.Txt_gm0905 = New System.Windows.Forms.TextBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Panel568 = New System.Windows.Forms.Panel()
        Me.Label826 = New System.Windows.Forms.Label()
        Me.Label824 = New System.Windows.Forms.Label()
        Me.Label373 = New System.Windows.Forms.Label()
        Me.Txt_gm0908 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0909 = New System.Windows.Forms.TextBox()
        Me.Label583 = New System.Windows.Forms.Label()
        Me.Label370 = New System.Windows.Forms.Label()
        Me.Txt_gm0910 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0911 = New System.Windows.Forms.TextBox()
        Me.Label567 = New System.Windows.Forms.Label()
        Me.Gpb_gm0957 = New System.Windows.Forms.GroupBox()
        Me.Label568 = New System.Windows.Forms.Label()
        Me.Label569 = New System.Windows.Forms.Label()
        Me.Label570 = New System.Windows.Forms.Label()
        Me.Txt_gm0912 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0913 = New System.Windows.Forms.TextBox()
        Me.Label566 = New System.Windows.Forms.Label()
        Me.Label573 = New System.Windows.Forms.Label()
        Me.Txt_gm0914 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0915 = New System.Windows.Forms.TextBox()
        Me.Label587 = New System.Windows.Forms.Label()
        Me.Label574 = New System.Windows.Forms.Label()
        Me.Txt_gm0916 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0917 = New System.Windows.Forms.TextBox()
        Me.Label586 = New System.Windows.Forms.Label()
        Me.Label575 = New System.Windows.Forms.Label()
        Me.Txt_gm0918 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0919 = New System.Windows.Forms.TextBox()
        Me.Label372 = New System.Windows.Forms.Label()
        Me.Txt_gm0920 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0921 = New System.Windows.Forms.TextBox()
        Me.Label588 = New System.Windows.Forms.Label()
        Me.Tab_P114 = New System.Windows.Forms.TabPage()
        Me.Bt_Help114 = New System.Windows.Forms.Button()
        Me.Gpb_gm0956 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0966 = New System.Windows.Forms.GroupBox()
        Me.Label309 = New System.Windows.Forms.Label()
        Me.Txt_gm0922 = New System.Windows.Forms.TextBox()
        Me.Label576 = New System.Windows.Forms.Label()
        Me.Txt_gm0923 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0960 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0912 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0913 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0961 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0914 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0915 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0958 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0962 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0916 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0917 = New System.Windows.Forms.RadioButton()
        Me.GroupBox62 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0932 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0933 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0965 = New System.Windows.Forms.GroupBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm0900 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0901 = New System.Windows.Forms.CheckBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm0902 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0903 = New System.Windows.Forms.CheckBox()
        Me.Gpb_gm0959 = New System.Windows.Forms.GroupBox()
        Me.Label562 = New System.Windows.Forms.Label()
        Me.Label563 = New System.Windows.Forms.Label()
        Me.Label564 = New System.Windows.Forms.Label()
        Me.Txt_gm0924 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0925 = New System.Windows.Forms.TextBox()
        Me.Label679 = New System.Windows.Forms.Label()
        Me.Label565 = New System.Windows.Forms.Label()
        Me.Txt_gm0926 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0927 = New System.Windows.Forms.TextBox()
        Me.Label651 = New System.Windows.Forms.Label()
        Me.Label821 = New System.Windows.Forms.Label()
        Me.Txt_gm0928 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0929 = New System.Windows.Forms.TextBox()
        Me.Label823 = New System.Windows.Forms.Label()
        Me.Label579 = New System.Windows.Forms.Label()
        Me.Txt_gm0930 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0931 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0963 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0918 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0919 = New System.Windows.Forms.RadioButton()
        Me.Label670 = New System.Windows.Forms.Label()
        Me.Txt_gm0932 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0933 = New System.Windows.Forms.TextBox()
        Me.Label559 = New System.Windows.Forms.Label()
        Me.Txt_gm0934 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0935 = New System.Windows.Forms.TextBox()
        Me.Label589 = New System.Windows.Forms.Label()
        Me.Label560 = New System.Windows.Forms.Label()
        Me.Txt_gm0936 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0937 = New System.Windows.Forms.TextBox()
        Me.Label561 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label336 = New System.Windows.Forms.Label()
        Me.Label344 = New System.Windows.Forms.Label()
        Me.Label346 = New System.Windows.Forms.Label()
        Me.Txt_gm0938 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0939 = New System.Windows.Forms.TextBox()
        Me.Label369 = New System.Windows.Forms.Label()
        Me.Label367 = New System.Windows.Forms.Label()
        Me.Txt_gm0940 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0941 = New System.Windows.Forms.TextBox()
        Me.Label345 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Label371 = New System.Windows.Forms.Label()
        Me.Label374 = New System.Windows.Forms.Label()
        Me.Label376 = New System.Windows.Forms.Label()
        Me.Txt_gm0942 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0943 = New System.Windows.Forms.TextBox()
        Me.Label392 = New System.Windows.Forms.Label()
        Me.Label391 = New System.Windows.Forms.Label()
        Me.Txt_gm0944 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0945 = New System.Windows.Forms.TextBox()
        Me.Label400 = New System.Windows.Forms.Label()
        Me.Panel567 = New System.Windows.Forms.Panel()
        Me.Label558 = New System.Windows.Forms.Label()
        Me.Label590 = New System.Windows.Forms.Label()
        Me.Label557 = New System.Windows.Forms.Label()
        Me.Txt_gm0946 = New System.Windows.Forms.TextBox()
        Me.Tab_P113 = New System.Windows.Forms.TabPage()
        Me.Bt_Help113 = New System.Windows.Forms.Button()
        Me.Gpb_gm0970 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0971 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0920 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0921 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0972 = New System.Windows.Forms.GroupBox()
        Me.Label591 = New System.Windows.Forms.Label()
        Me.Txt_gm0948 = New System.Windows.Forms.TextBox()
        Me.Label592 = New System.Windows.Forms.Label()
        Me.Label593 = New System.Windows.Forms.Label()
        Me.Txt_gm0949 = New System.Windows.Forms.TextBox()
        Me.Label594 = New System.Windows.Forms.Label()
        Me.Gpb_gm0973 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0974 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0922 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0923 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0975 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0976 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0924 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0925 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0977 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0926 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0927 = New System.Windows.Forms.RadioButton()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Tab_C011.SuspendLayout()
        Me.Tab_P110.SuspendLayout()
        Me.Gpb_gm0850.SuspendLayout()
        Me.Gpb_gm0851.SuspendLayout()
        Me.Gpb_gm0852.SuspendLayout()
        Me.Gpb_gm0853.SuspendLayout()
        Me.Gpb_gm0854.SuspendLayout()
        Me.Gpb_gm0855.SuspendLayout()
        Me.Tab_P111.SuspendLayout()
        Me.Gpb_gm0856.SuspendLayout()
        CType(Me.GridofGnkEg_Fb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofGnkEg_Hr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0857.SuspendLayout()
        CType(Me.GridofGnkSg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0858.SuspendLayout()
        CType(Me.GridofGnkHg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0859.SuspendLayout()
        CType(Me.GridofGnkTg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox59.SuspendLayout()
        Me.GroupBox49.SuspendLayout()
        Me.Tab_P112.SuspendLayout()
        Me.Gpb_gm0950.SuspendLayout()
        Me.Gpb_gm0951.SuspendLayout()
        Me.Panel48.SuspendLayout()
        Me.Gpb_gm0964.SuspendLayout()
        Me.GroupBox60.SuspendLayout()
        Me.Gpb_gm0952.SuspendLayout()
        Me.Gpb_gm0953.SuspendLayout()
        Me.Gpb_gm0954.SuspendLayout()
        Me.Gpb_gm0955.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.Panel568.SuspendLayout()
        Me.Gpb_gm0957.SuspendLayout()
        Me.Tab_P114.SuspendLayout()
        Me.Gpb_gm0956.SuspendLayout()
        Me.Gpb_gm0966.SuspendLayout()
        Me.Gpb_gm0960.SuspendLayout()
        Me.Gpb_gm0961.SuspendLayout()
        Me.Gpb_gm0958.SuspendLayout()
        Me.Gpb_gm0962.SuspendLayout()
        Me.GroupBox62.SuspendLayout()
        Me.Gpb_gm0965.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.Gpb_gm0959.SuspendLayout()
        Me.Gpb_gm0963.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.Panel567.SuspendLayout()
        Me.Tab_P113.SuspendLayout()
        Me.Gpb_gm0970.SuspendLayout()
        Me.Gpb_gm0971.SuspendLayout()
        Me.Gpb_gm0972.SuspendLayout()
        Me.Gpb_gm0973.SuspendLayout()
        Me.Gpb_gm0974.SuspendLayout()
        Me.Gpb_gm0975.SuspendLayout()
        Me.Gpb_gm0976.SuspendLayout()
        Me.Gpb_gm0977.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C011
        '
        Me.Tab_C011.Controls.Add(Me.Tab_P110)
        Me.Tab_C011.Controls.Add(Me.Tab_P111)
        Me.Tab_C011.Controls.Add(Me.Tab_P112)
        Me.Tab_C011.Controls.Add(Me.Tab_P114)
        Me.Tab_C011.Controls.Add(Me.Tab_P113)
        Me.Tab_C011.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C011.Location = New System.Drawing.Point(61, 146)
        Me.Tab_C011.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C011.Name = "Tab_C011"
        Me.Tab_C011.SelectedIndex = 0
        Me.Tab_C011.Size = New System.Drawing.Size(944, 566)
        Me.Tab_C011.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C011.TabIndex = 16
        '
        'Tab_P110
        '
        Me.Tab_P110.Controls.Add(Me.Bt_Help110)
        Me.Tab_P110.Controls.Add(Me.Gpb_gm0850)
        Me.Tab_P110.Controls.Add(Me.Gpb_gm0851)
        Me.Tab_P110.Controls.Add(Me.Gpb_gm0852)
        Me.Tab_P110.Controls.Add(Me.Gpb_gm0853)
        Me.Tab_P110.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P110.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P110.Name = "Tab_P110"
        Me.Tab_P110.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P110.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P110.TabIndex = 0
        Me.Tab_P110.Text = "安全係数"
        Me.Tab_P110.UseVisualStyleBackColor = True
        '
        'Bt_Help110
        '
        Me.Bt_Help110.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help110.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help110.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help110.Name = "Bt_Help110"
        Me.Bt_Help110.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help110.TabIndex = 0
        Me.Bt_Help110.Text = "ヘルプ"
        Me.Bt_Help110.UseVisualStyleBackColor = True
        '
        'Gpb_gm0850
        '
        Me.Gpb_gm0850.Controls.Add(Me.Lbl_gm0810)
        Me.Gpb_gm0850.Controls.Add(Me.Lbl_gm0811)
        Me.Gpb_gm0850.Controls.Add(Me.Lbl_gm0812)
        Me.Gpb_gm0850.Controls.Add(Me.Label540)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0800)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0801)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0802)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0803)
        Me.Gpb_gm0850.Controls.Add(Me.Label541)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0804)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0805)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0806)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0807)
        Me.Gpb_gm0850.Controls.Add(Me.Label542)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0808)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0809)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0810)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0811)
        Me.Gpb_gm0850.Controls.Add(Me.Label543)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0812)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0813)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0814)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0815)
        Me.Gpb_gm0850.Controls.Add(Me.Label544)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0816)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0817)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0818)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0819)
        Me.Gpb_gm0850.Controls.Add(Me.Label545)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0820)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0821)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0822)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0823)
        Me.Gpb_gm0850.Controls.Add(Me.Label546)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0824)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0825)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0826)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0827)
        Me.Gpb_gm0850.Controls.Add(Me.Label547)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0828)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0829)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0830)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0831)
        Me.Gpb_gm0850.Controls.Add(Me.Label548)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0832)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0833)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0834)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0835)
        Me.Gpb_gm0850.Controls.Add(Me.Label549)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0836)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0837)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0838)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0839)
        Me.Gpb_gm0850.Controls.Add(Me.Label552)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0840)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0841)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0842)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0843)
        Me.Gpb_gm0850.Controls.Add(Me.Label553)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0844)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0845)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0846)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0847)
        Me.Gpb_gm0850.Controls.Add(Me.Label77)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0848)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0849)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0850)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0851)
        Me.Gpb_gm0850.Controls.Add(Me.Label78)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0852)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0853)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0854)
        Me.Gpb_gm0850.Controls.Add(Me.Txt_gm0855)
        Me.Gpb_gm0850.Location = New System.Drawing.Point(6, 4)
        Me.Gpb_gm0850.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0850.Name = "Gpb_gm0850"
        Me.Gpb_gm0850.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0850.Size = New System.Drawing.Size(456, 522)
        Me.Gpb_gm0850.TabIndex = 1
        Me.Gpb_gm0850.TabStop = False
        Me.Gpb_gm0850.Text = "荷重係数 γf"
        '
        'Lbl_gm0810
        '
        Me.Lbl_gm0810.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0810.Location = New System.Drawing.Point(158, 22)
        Me.Lbl_gm0810.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0810.Name = "Lbl_gm0810"
        Me.Lbl_gm0810.Size = New System.Drawing.Size(142, 30)
        Me.Lbl_gm0810.TabIndex = 0
        Me.Lbl_gm0810.Text = "終局限界"
        Me.Lbl_gm0810.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm0811
        '
        Me.Lbl_gm0811.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0811.Location = New System.Drawing.Point(302, 22)
        Me.Lbl_gm0811.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0811.Name = "Lbl_gm0811"
        Me.Lbl_gm0811.Size = New System.Drawing.Size(70, 30)
        Me.Lbl_gm0811.TabIndex = 1
        Me.Lbl_gm0811.Text = "使用限界"
        Me.Lbl_gm0811.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm0812
        '
        Me.Lbl_gm0812.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0812.Location = New System.Drawing.Point(374, 22)
        Me.Lbl_gm0812.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0812.Name = "Lbl_gm0812"
        Me.Lbl_gm0812.Size = New System.Drawing.Size(70, 30)
        Me.Lbl_gm0812.TabIndex = 2
        Me.Lbl_gm0812.Text = "疲労限界"
        Me.Lbl_gm0812.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label540
        '
        Me.Label540.Location = New System.Drawing.Point(8, 58)
        Me.Label540.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label540.Name = "Label540"
        Me.Label540.Size = New System.Drawing.Size(146, 22)
        Me.Label540.TabIndex = 3
        Me.Label540.Text = "荷重 1"
        Me.Label540.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0800
        '
        Me.Txt_gm0800.Location = New System.Drawing.Point(160, 58)
        Me.Txt_gm0800.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0800.Name = "Txt_gm0800"
        Me.Txt_gm0800.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0800.TabIndex = 4
        Me.Txt_gm0800.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0801
        '
        Me.Txt_gm0801.Location = New System.Drawing.Point(232, 58)
        Me.Txt_gm0801.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0801.Name = "Txt_gm0801"
        Me.Txt_gm0801.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0801.TabIndex = 5
        Me.Txt_gm0801.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0802
        '
        Me.Txt_gm0802.Location = New System.Drawing.Point(304, 58)
        Me.Txt_gm0802.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0802.Name = "Txt_gm0802"
        Me.Txt_gm0802.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0802.TabIndex = 6
        Me.Txt_gm0802.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0803
        '
        Me.Txt_gm0803.Location = New System.Drawing.Point(376, 58)
        Me.Txt_gm0803.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0803.Name = "Txt_gm0803"
        Me.Txt_gm0803.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0803.TabIndex = 7
        Me.Txt_gm0803.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label541
        '
        Me.Label541.Location = New System.Drawing.Point(8, 90)
        Me.Label541.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label541.Name = "Label541"
        Me.Label541.Size = New System.Drawing.Size(146, 22)
        Me.Label541.TabIndex = 8
        Me.Label541.Text = "荷重 2"
        Me.Label541.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0804
        '
        Me.Txt_gm0804.Location = New System.Drawing.Point(160, 90)
        Me.Txt_gm0804.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0804.Name = "Txt_gm0804"
        Me.Txt_gm0804.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0804.TabIndex = 9
        Me.Txt_gm0804.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0805
        '
        Me.Txt_gm0805.Location = New System.Drawing.Point(232, 90)
        Me.Txt_gm0805.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0805.Name = "Txt_gm0805"
        Me.Txt_gm0805.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0805.TabIndex = 10
        Me.Txt_gm0805.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0806
        '
        Me.Txt_gm0806.Location = New System.Drawing.Point(304, 90)
        Me.Txt_gm0806.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0806.Name = "Txt_gm0806"
        Me.Txt_gm0806.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0806.TabIndex = 11
        Me.Txt_gm0806.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0807
        '
        Me.Txt_gm0807.Location = New System.Drawing.Point(376, 90)
        Me.Txt_gm0807.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0807.Name = "Txt_gm0807"
        Me.Txt_gm0807.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0807.TabIndex = 12
        Me.Txt_gm0807.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label542
        '
        Me.Label542.Location = New System.Drawing.Point(8, 122)
        Me.Label542.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label542.Name = "Label542"
        Me.Label542.Size = New System.Drawing.Size(146, 22)
        Me.Label542.TabIndex = 13
        Me.Label542.Text = "荷重 3"
        Me.Label542.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0808
        '
        Me.Txt_gm0808.Location = New System.Drawing.Point(160, 122)
        Me.Txt_gm0808.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0808.Name = "Txt_gm0808"
        Me.Txt_gm0808.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0808.TabIndex = 14
        Me.Txt_gm0808.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0809
        '
        Me.Txt_gm0809.Location = New System.Drawing.Point(232, 122)
        Me.Txt_gm0809.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0809.Name = "Txt_gm0809"
        Me.Txt_gm0809.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0809.TabIndex = 15
        Me.Txt_gm0809.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0810
        '
        Me.Txt_gm0810.Location = New System.Drawing.Point(304, 122)
        Me.Txt_gm0810.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0810.Name = "Txt_gm0810"
        Me.Txt_gm0810.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0810.TabIndex = 16
        Me.Txt_gm0810.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0811
        '
        Me.Txt_gm0811.Location = New System.Drawing.Point(376, 122)
        Me.Txt_gm0811.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0811.Name = "Txt_gm0811"
        Me.Txt_gm0811.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0811.TabIndex = 17
        Me.Txt_gm0811.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label543
        '
        Me.Label543.Location = New System.Drawing.Point(8, 154)
        Me.Label543.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label543.Name = "Label543"
        Me.Label543.Size = New System.Drawing.Size(146, 22)
        Me.Label543.TabIndex = 18
        Me.Label543.Text = "荷重 4"
        Me.Label543.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0812
        '
        Me.Txt_gm0812.Location = New System.Drawing.Point(160, 154)
        Me.Txt_gm0812.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0812.Name = "Txt_gm0812"
        Me.Txt_gm0812.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0812.TabIndex = 19
        Me.Txt_gm0812.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0813
        '
        Me.Txt_gm0813.Location = New System.Drawing.Point(232, 154)
        Me.Txt_gm0813.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0813.Name = "Txt_gm0813"
        Me.Txt_gm0813.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0813.TabIndex = 20
        Me.Txt_gm0813.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0814
        '
        Me.Txt_gm0814.Location = New System.Drawing.Point(304, 154)
        Me.Txt_gm0814.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0814.Name = "Txt_gm0814"
        Me.Txt_gm0814.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0814.TabIndex = 21
        Me.Txt_gm0814.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0815
        '
        Me.Txt_gm0815.Location = New System.Drawing.Point(376, 154)
        Me.Txt_gm0815.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0815.Name = "Txt_gm0815"
        Me.Txt_gm0815.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0815.TabIndex = 22
        Me.Txt_gm0815.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label544
        '
        Me.Label544.Location = New System.Drawing.Point(8, 186)
        Me.Label544.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label544.Name = "Label544"
        Me.Label544.Size = New System.Drawing.Size(146, 22)
        Me.Label544.TabIndex = 23
        Me.Label544.Text = "荷重 5"
        Me.Label544.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0816
        '
        Me.Txt_gm0816.Location = New System.Drawing.Point(160, 186)
        Me.Txt_gm0816.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0816.Name = "Txt_gm0816"
        Me.Txt_gm0816.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0816.TabIndex = 24
        Me.Txt_gm0816.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0817
        '
        Me.Txt_gm0817.Location = New System.Drawing.Point(232, 186)
        Me.Txt_gm0817.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0817.Name = "Txt_gm0817"
        Me.Txt_gm0817.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0817.TabIndex = 25
        Me.Txt_gm0817.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0818
        '
        Me.Txt_gm0818.Location = New System.Drawing.Point(304, 186)
        Me.Txt_gm0818.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0818.Name = "Txt_gm0818"
        Me.Txt_gm0818.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0818.TabIndex = 26
        Me.Txt_gm0818.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0819
        '
        Me.Txt_gm0819.Location = New System.Drawing.Point(376, 186)
        Me.Txt_gm0819.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0819.Name = "Txt_gm0819"
        Me.Txt_gm0819.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0819.TabIndex = 27
        Me.Txt_gm0819.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label545
        '
        Me.Label545.Location = New System.Drawing.Point(8, 218)
        Me.Label545.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label545.Name = "Label545"
        Me.Label545.Size = New System.Drawing.Size(146, 22)
        Me.Label545.TabIndex = 28
        Me.Label545.Text = "荷重 6"
        Me.Label545.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0820
        '
        Me.Txt_gm0820.Location = New System.Drawing.Point(160, 218)
        Me.Txt_gm0820.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0820.Name = "Txt_gm0820"
        Me.Txt_gm0820.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0820.TabIndex = 29
        Me.Txt_gm0820.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0821
        '
        Me.Txt_gm0821.Location = New System.Drawing.Point(232, 218)
        Me.Txt_gm0821.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0821.Name = "Txt_gm0821"
        Me.Txt_gm0821.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0821.TabIndex = 30
        Me.Txt_gm0821.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0822
        '
        Me.Txt_gm0822.Location = New System.Drawing.Point(304, 218)
        Me.Txt_gm0822.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0822.Name = "Txt_gm0822"
        Me.Txt_gm0822.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0822.TabIndex = 31
        Me.Txt_gm0822.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0823
        '
        Me.Txt_gm0823.Location = New System.Drawing.Point(376, 218)
        Me.Txt_gm0823.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0823.Name = "Txt_gm0823"
        Me.Txt_gm0823.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0823.TabIndex = 32
        Me.Txt_gm0823.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label546
        '
        Me.Label546.Location = New System.Drawing.Point(8, 250)
        Me.Label546.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label546.Name = "Label546"
        Me.Label546.Size = New System.Drawing.Size(146, 22)
        Me.Label546.TabIndex = 33
        Me.Label546.Text = "荷重 7"
        Me.Label546.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0824
        '
        Me.Txt_gm0824.Location = New System.Drawing.Point(160, 250)
        Me.Txt_gm0824.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0824.Name = "Txt_gm0824"
        Me.Txt_gm0824.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0824.TabIndex = 34
        Me.Txt_gm0824.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0825
        '
        Me.Txt_gm0825.Location = New System.Drawing.Point(232, 250)
        Me.Txt_gm0825.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0825.Name = "Txt_gm0825"
        Me.Txt_gm0825.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0825.TabIndex = 35
        Me.Txt_gm0825.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0826
        '
        Me.Txt_gm0826.Location = New System.Drawing.Point(304, 250)
        Me.Txt_gm0826.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0826.Name = "Txt_gm0826"
        Me.Txt_gm0826.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0826.TabIndex = 36
        Me.Txt_gm0826.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0827
        '
        Me.Txt_gm0827.Location = New System.Drawing.Point(376, 250)
        Me.Txt_gm0827.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0827.Name = "Txt_gm0827"
        Me.Txt_gm0827.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0827.TabIndex = 37
        Me.Txt_gm0827.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label547
        '
        Me.Label547.Location = New System.Drawing.Point(8, 282)
        Me.Label547.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label547.Name = "Label547"
        Me.Label547.Size = New System.Drawing.Size(146, 22)
        Me.Label547.TabIndex = 38
        Me.Label547.Text = "荷重 8"
        Me.Label547.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0828
        '
        Me.Txt_gm0828.Location = New System.Drawing.Point(160, 282)
        Me.Txt_gm0828.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0828.Name = "Txt_gm0828"
        Me.Txt_gm0828.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0828.TabIndex = 39
        Me.Txt_gm0828.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0829
        '
        Me.Txt_gm0829.Location = New System.Drawing.Point(232, 282)
        Me.Txt_gm0829.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0829.Name = "Txt_gm0829"
        Me.Txt_gm0829.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0829.TabIndex = 40
        Me.Txt_gm0829.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0830
        '
        Me.Txt_gm0830.Location = New System.Drawing.Point(304, 282)
        Me.Txt_gm0830.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0830.Name = "Txt_gm0830"
        Me.Txt_gm0830.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0830.TabIndex = 41
        Me.Txt_gm0830.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0831
        '
        Me.Txt_gm0831.Location = New System.Drawing.Point(376, 282)
        Me.Txt_gm0831.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0831.Name = "Txt_gm0831"
        Me.Txt_gm0831.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0831.TabIndex = 42
        Me.Txt_gm0831.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label548
        '
        Me.Label548.Location = New System.Drawing.Point(8, 314)
        Me.Label548.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label548.Name = "Label548"
        Me.Label548.Size = New System.Drawing.Size(146, 22)
        Me.Label548.TabIndex = 43
        Me.Label548.Text = "荷重 9"
        Me.Label548.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0832
        '
        Me.Txt_gm0832.Location = New System.Drawing.Point(160, 314)
        Me.Txt_gm0832.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0832.Name = "Txt_gm0832"
        Me.Txt_gm0832.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0832.TabIndex = 44
        Me.Txt_gm0832.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0833
        '
        Me.Txt_gm0833.Location = New System.Drawing.Point(232, 314)
        Me.Txt_gm0833.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0833.Name = "Txt_gm0833"
        Me.Txt_gm0833.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0833.TabIndex = 45
        Me.Txt_gm0833.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0834
        '
        Me.Txt_gm0834.Location = New System.Drawing.Point(304, 314)
        Me.Txt_gm0834.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0834.Name = "Txt_gm0834"
        Me.Txt_gm0834.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0834.TabIndex = 46
        Me.Txt_gm0834.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0835
        '
        Me.Txt_gm0835.Location = New System.Drawing.Point(376, 314)
        Me.Txt_gm0835.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0835.Name = "Txt_gm0835"
        Me.Txt_gm0835.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0835.TabIndex = 47
        Me.Txt_gm0835.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label549
        '
        Me.Label549.Location = New System.Drawing.Point(8, 346)
        Me.Label549.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label549.Name = "Label549"
        Me.Label549.Size = New System.Drawing.Size(146, 22)
        Me.Label549.TabIndex = 48
        Me.Label549.Text = "荷重 10"
        Me.Label549.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0836
        '
        Me.Txt_gm0836.Location = New System.Drawing.Point(160, 346)
        Me.Txt_gm0836.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0836.Name = "Txt_gm0836"
        Me.Txt_gm0836.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0836.TabIndex = 49
        Me.Txt_gm0836.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0837
        '
        Me.Txt_gm0837.Location = New System.Drawing.Point(232, 346)
        Me.Txt_gm0837.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0837.Name = "Txt_gm0837"
        Me.Txt_gm0837.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0837.TabIndex = 50
        Me.Txt_gm0837.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0838
        '
        Me.Txt_gm0838.Location = New System.Drawing.Point(304, 346)
        Me.Txt_gm0838.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0838.Name = "Txt_gm0838"
        Me.Txt_gm0838.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0838.TabIndex = 51
        Me.Txt_gm0838.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0839
        '
        Me.Txt_gm0839.Location = New System.Drawing.Point(376, 346)
        Me.Txt_gm0839.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0839.Name = "Txt_gm0839"
        Me.Txt_gm0839.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0839.TabIndex = 52
        Me.Txt_gm0839.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label552
        '
        Me.Label552.Location = New System.Drawing.Point(8, 378)
        Me.Label552.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label552.Name = "Label552"
        Me.Label552.Size = New System.Drawing.Size(146, 22)
        Me.Label552.TabIndex = 53
        Me.Label552.Text = "荷重 11"
        Me.Label552.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0840
        '
        Me.Txt_gm0840.Location = New System.Drawing.Point(160, 378)
        Me.Txt_gm0840.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0840.Name = "Txt_gm0840"
        Me.Txt_gm0840.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0840.TabIndex = 54
        Me.Txt_gm0840.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0841
        '
        Me.Txt_gm0841.Location = New System.Drawing.Point(232, 378)
        Me.Txt_gm0841.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0841.Name = "Txt_gm0841"
        Me.Txt_gm0841.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0841.TabIndex = 55
        Me.Txt_gm0841.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0842
        '
        Me.Txt_gm0842.Location = New System.Drawing.Point(304, 378)
        Me.Txt_gm0842.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0842.Name = "Txt_gm0842"
        Me.Txt_gm0842.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0842.TabIndex = 56
        Me.Txt_gm0842.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0843
        '
        Me.Txt_gm0843.Location = New System.Drawing.Point(376, 378)
        Me.Txt_gm0843.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0843.Name = "Txt_gm0843"
        Me.Txt_gm0843.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0843.TabIndex = 57
        Me.Txt_gm0843.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label553
        '
        Me.Label553.Location = New System.Drawing.Point(8, 410)
        Me.Label553.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label553.Name = "Label553"
        Me.Label553.Size = New System.Drawing.Size(146, 22)
        Me.Label553.TabIndex = 58
        Me.Label553.Text = "荷重 12"
        Me.Label553.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0844
        '
        Me.Txt_gm0844.Location = New System.Drawing.Point(160, 410)
        Me.Txt_gm0844.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0844.Name = "Txt_gm0844"
        Me.Txt_gm0844.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0844.TabIndex = 59
        Me.Txt_gm0844.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0845
        '
        Me.Txt_gm0845.Location = New System.Drawing.Point(232, 410)
        Me.Txt_gm0845.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0845.Name = "Txt_gm0845"
        Me.Txt_gm0845.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0845.TabIndex = 60
        Me.Txt_gm0845.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0846
        '
        Me.Txt_gm0846.Location = New System.Drawing.Point(304, 410)
        Me.Txt_gm0846.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0846.Name = "Txt_gm0846"
        Me.Txt_gm0846.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0846.TabIndex = 61
        Me.Txt_gm0846.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0847
        '
        Me.Txt_gm0847.Location = New System.Drawing.Point(376, 410)
        Me.Txt_gm0847.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0847.Name = "Txt_gm0847"
        Me.Txt_gm0847.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0847.TabIndex = 62
        Me.Txt_gm0847.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(8, 442)
        Me.Label77.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(146, 22)
        Me.Label77.TabIndex = 63
        Me.Label77.Text = "荷重 13"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0848
        '
        Me.Txt_gm0848.Location = New System.Drawing.Point(160, 442)
        Me.Txt_gm0848.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0848.Name = "Txt_gm0848"
        Me.Txt_gm0848.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0848.TabIndex = 64
        Me.Txt_gm0848.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0849
        '
        Me.Txt_gm0849.Location = New System.Drawing.Point(232, 442)
        Me.Txt_gm0849.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0849.Name = "Txt_gm0849"
        Me.Txt_gm0849.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0849.TabIndex = 65
        Me.Txt_gm0849.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0850
        '
        Me.Txt_gm0850.Location = New System.Drawing.Point(304, 442)
        Me.Txt_gm0850.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0850.Name = "Txt_gm0850"
        Me.Txt_gm0850.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0850.TabIndex = 66
        Me.Txt_gm0850.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0851
        '
        Me.Txt_gm0851.Location = New System.Drawing.Point(376, 442)
        Me.Txt_gm0851.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0851.Name = "Txt_gm0851"
        Me.Txt_gm0851.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0851.TabIndex = 67
        Me.Txt_gm0851.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label78
        '
        Me.Label78.Location = New System.Drawing.Point(8, 474)
        Me.Label78.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(146, 22)
        Me.Label78.TabIndex = 68
        Me.Label78.Text = "荷重 14"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0852
        '
        Me.Txt_gm0852.Location = New System.Drawing.Point(160, 474)
        Me.Txt_gm0852.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0852.Name = "Txt_gm0852"
        Me.Txt_gm0852.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0852.TabIndex = 69
        Me.Txt_gm0852.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0853
        '
        Me.Txt_gm0853.Location = New System.Drawing.Point(232, 474)
        Me.Txt_gm0853.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0853.Name = "Txt_gm0853"
        Me.Txt_gm0853.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0853.TabIndex = 70
        Me.Txt_gm0853.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0854
        '
        Me.Txt_gm0854.Location = New System.Drawing.Point(304, 474)
        Me.Txt_gm0854.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0854.Name = "Txt_gm0854"
        Me.Txt_gm0854.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0854.TabIndex = 71
        Me.Txt_gm0854.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0855
        '
        Me.Txt_gm0855.Location = New System.Drawing.Point(376, 474)
        Me.Txt_gm0855.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0855.Name = "Txt_gm0855"
        Me.Txt_gm0855.Size = New System.Drawing.Size(66, 22)
        Me.Txt_gm0855.TabIndex = 72
        Me.Txt_gm0855.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0851
        '
        Me.Gpb_gm0851.Controls.Add(Me.Lbl_gm0813)
        Me.Gpb_gm0851.Controls.Add(Me.Lbl_gm0814)
        Me.Gpb_gm0851.Controls.Add(Me.Lbl_gm0815)
        Me.Gpb_gm0851.Controls.Add(Me.Lbl_gm0816)
        Me.Gpb_gm0851.Controls.Add(Me.Label535)
        Me.Gpb_gm0851.Controls.Add(Me.Txt_gm0860)
        Me.Gpb_gm0851.Controls.Add(Me.Txt_gm0861)
        Me.Gpb_gm0851.Controls.Add(Me.Txt_gm0862)
        Me.Gpb_gm0851.Controls.Add(Me.Txt_gm0863)
        Me.Gpb_gm0851.Controls.Add(Me.Label536)
        Me.Gpb_gm0851.Controls.Add(Me.Txt_gm0864)
        Me.Gpb_gm0851.Controls.Add(Me.Txt_gm0865)
        Me.Gpb_gm0851.Controls.Add(Me.Txt_gm0866)
        Me.Gpb_gm0851.Controls.Add(Me.Txt_gm0867)
        Me.Gpb_gm0851.Controls.Add(Me.Label537)
        Me.Gpb_gm0851.Controls.Add(Me.Txt_gm0868)
        Me.Gpb_gm0851.Controls.Add(Me.Txt_gm0869)
        Me.Gpb_gm0851.Controls.Add(Me.Txt_gm0870)
        Me.Gpb_gm0851.Controls.Add(Me.Txt_gm0871)
        Me.Gpb_gm0851.Location = New System.Drawing.Point(470, 24)
        Me.Gpb_gm0851.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0851.Name = "Gpb_gm0851"
        Me.Gpb_gm0851.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0851.Size = New System.Drawing.Size(460, 150)
        Me.Gpb_gm0851.TabIndex = 2
        Me.Gpb_gm0851.TabStop = False
        Me.Gpb_gm0851.Text = "係数 γb"
        '
        'Lbl_gm0813
        '
        Me.Lbl_gm0813.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0813.Location = New System.Drawing.Point(150, 20)
        Me.Lbl_gm0813.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0813.Name = "Lbl_gm0813"
        Me.Lbl_gm0813.Size = New System.Drawing.Size(72, 26)
        Me.Lbl_gm0813.TabIndex = 0
        Me.Lbl_gm0813.Text = "永続状態"
        Me.Lbl_gm0813.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm0814
        '
        Me.Lbl_gm0814.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0814.Location = New System.Drawing.Point(226, 20)
        Me.Lbl_gm0814.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0814.Name = "Lbl_gm0814"
        Me.Lbl_gm0814.Size = New System.Drawing.Size(72, 26)
        Me.Lbl_gm0814.TabIndex = 1
        Me.Lbl_gm0814.Text = "変動状態"
        Me.Lbl_gm0814.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm0815
        '
        Me.Lbl_gm0815.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0815.Location = New System.Drawing.Point(302, 20)
        Me.Lbl_gm0815.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0815.Name = "Lbl_gm0815"
        Me.Lbl_gm0815.Size = New System.Drawing.Size(72, 26)
        Me.Lbl_gm0815.TabIndex = 2
        Me.Lbl_gm0815.Text = "使用限界"
        Me.Lbl_gm0815.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm0816
        '
        Me.Lbl_gm0816.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0816.Location = New System.Drawing.Point(378, 20)
        Me.Lbl_gm0816.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0816.Name = "Lbl_gm0816"
        Me.Lbl_gm0816.Size = New System.Drawing.Size(72, 26)
        Me.Lbl_gm0816.TabIndex = 3
        Me.Lbl_gm0816.Text = "疲労限界"
        Me.Lbl_gm0816.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label535
        '
        Me.Label535.Location = New System.Drawing.Point(8, 50)
        Me.Label535.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label535.Name = "Label535"
        Me.Label535.Size = New System.Drawing.Size(138, 22)
        Me.Label535.TabIndex = 4
        Me.Label535.Text = "γb 1"
        Me.Label535.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0860
        '
        Me.Txt_gm0860.Location = New System.Drawing.Point(150, 50)
        Me.Txt_gm0860.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0860.Name = "Txt_gm0860"
        Me.Txt_gm0860.Size = New System.Drawing.Size(72, 22)
        Me.Txt_gm0860.TabIndex = 5
        Me.Txt_gm0860.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0861
        '
        Me.Txt_gm0861.Location = New System.Drawing.Point(226, 50)
        Me.Txt_gm0861.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0861.Name = "Txt_gm0861"
        Me.Txt_gm0861.Size = New System.Drawing.Size(72, 22)
        Me.Txt_gm0861.TabIndex = 6
        Me.Txt_gm0861.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0862
        '
        Me.Txt_gm0862.Location = New System.Drawing.Point(302, 50)
        Me.Txt_gm0862.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0862.Name = "Txt_gm0862"
        Me.Txt_gm0862.Size = New System.Drawing.Size(72, 22)
        Me.Txt_gm0862.TabIndex = 7
        Me.Txt_gm0862.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0863
        '
        Me.Txt_gm0863.Location = New System.Drawing.Point(378, 50)
        Me.Txt_gm0863.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0863.Name = "Txt_gm0863"
        Me.Txt_gm0863.Size = New System.Drawing.Size(72, 22)
        Me.Txt_gm0863.TabIndex = 8
        Me.Txt_gm0863.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label536
        '
        Me.Label536.Location = New System.Drawing.Point(8, 81)
        Me.Label536.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label536.Name = "Label536"
        Me.Label536.Size = New System.Drawing.Size(138, 22)
        Me.Label536.TabIndex = 9
        Me.Label536.Text = "γb 2"
        Me.Label536.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0864
        '
        Me.Txt_gm0864.Location = New System.Drawing.Point(150, 81)
        Me.Txt_gm0864.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0864.Name = "Txt_gm0864"
        Me.Txt_gm0864.Size = New System.Drawing.Size(72, 22)
        Me.Txt_gm0864.TabIndex = 10
        Me.Txt_gm0864.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0865
        '
        Me.Txt_gm0865.Location = New System.Drawing.Point(226, 81)
        Me.Txt_gm0865.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0865.Name = "Txt_gm0865"
        Me.Txt_gm0865.Size = New System.Drawing.Size(72, 22)
        Me.Txt_gm0865.TabIndex = 11
        Me.Txt_gm0865.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0866
        '
        Me.Txt_gm0866.Location = New System.Drawing.Point(302, 81)
        Me.Txt_gm0866.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0866.Name = "Txt_gm0866"
        Me.Txt_gm0866.Size = New System.Drawing.Size(72, 22)
        Me.Txt_gm0866.TabIndex = 12
        Me.Txt_gm0866.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0867
        '
        Me.Txt_gm0867.Location = New System.Drawing.Point(378, 81)
        Me.Txt_gm0867.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0867.Name = "Txt_gm0867"
        Me.Txt_gm0867.Size = New System.Drawing.Size(72, 22)
        Me.Txt_gm0867.TabIndex = 13
        Me.Txt_gm0867.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label537
        '
        Me.Label537.Location = New System.Drawing.Point(8, 112)
        Me.Label537.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label537.Name = "Label537"
        Me.Label537.Size = New System.Drawing.Size(138, 22)
        Me.Label537.TabIndex = 14
        Me.Label537.Text = "γb 3"
        Me.Label537.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0868
        '
        Me.Txt_gm0868.Location = New System.Drawing.Point(150, 112)
        Me.Txt_gm0868.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0868.Name = "Txt_gm0868"
        Me.Txt_gm0868.Size = New System.Drawing.Size(72, 22)
        Me.Txt_gm0868.TabIndex = 15
        Me.Txt_gm0868.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0869
        '
        Me.Txt_gm0869.Location = New System.Drawing.Point(226, 112)
        Me.Txt_gm0869.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0869.Name = "Txt_gm0869"
        Me.Txt_gm0869.Size = New System.Drawing.Size(72, 22)
        Me.Txt_gm0869.TabIndex = 16
        Me.Txt_gm0869.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0870
        '
        Me.Txt_gm0870.Location = New System.Drawing.Point(302, 112)
        Me.Txt_gm0870.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0870.Name = "Txt_gm0870"
        Me.Txt_gm0870.Size = New System.Drawing.Size(72, 22)
        Me.Txt_gm0870.TabIndex = 17
        Me.Txt_gm0870.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0871
        '
        Me.Txt_gm0871.Location = New System.Drawing.Point(378, 112)
        Me.Txt_gm0871.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0871.Name = "Txt_gm0871"
        Me.Txt_gm0871.Size = New System.Drawing.Size(72, 22)
        Me.Txt_gm0871.TabIndex = 18
        Me.Txt_gm0871.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0852
        '
        Me.Gpb_gm0852.Controls.Add(Me.Lbl_gm0817)
        Me.Gpb_gm0852.Controls.Add(Me.Lbl_gm0818)
        Me.Gpb_gm0852.Controls.Add(Me.Lbl_gm0819)
        Me.Gpb_gm0852.Controls.Add(Me.Label75)
        Me.Gpb_gm0852.Controls.Add(Me.Txt_gm0872)
        Me.Gpb_gm0852.Controls.Add(Me.Txt_gm0873)
        Me.Gpb_gm0852.Controls.Add(Me.Txt_gm0874)
        Me.Gpb_gm0852.Controls.Add(Me.Label76)
        Me.Gpb_gm0852.Controls.Add(Me.Txt_gm0875)
        Me.Gpb_gm0852.Controls.Add(Me.Txt_gm0876)
        Me.Gpb_gm0852.Controls.Add(Me.Txt_gm0877)
        Me.Gpb_gm0852.Location = New System.Drawing.Point(470, 180)
        Me.Gpb_gm0852.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0852.Name = "Gpb_gm0852"
        Me.Gpb_gm0852.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0852.Size = New System.Drawing.Size(460, 118)
        Me.Gpb_gm0852.TabIndex = 3
        Me.Gpb_gm0852.TabStop = False
        Me.Gpb_gm0852.Text = "材料係数 γm"
        '
        'Lbl_gm0817
        '
        Me.Lbl_gm0817.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0817.Location = New System.Drawing.Point(150, 20)
        Me.Lbl_gm0817.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0817.Name = "Lbl_gm0817"
        Me.Lbl_gm0817.Size = New System.Drawing.Size(72, 26)
        Me.Lbl_gm0817.TabIndex = 0
        Me.Lbl_gm0817.Text = "終局限界"
        Me.Lbl_gm0817.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm0818
        '
        Me.Lbl_gm0818.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0818.Location = New System.Drawing.Point(226, 20)
        Me.Lbl_gm0818.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0818.Name = "Lbl_gm0818"
        Me.Lbl_gm0818.Size = New System.Drawing.Size(72, 26)
        Me.Lbl_gm0818.TabIndex = 1
        Me.Lbl_gm0818.Text = "使用限界"
        Me.Lbl_gm0818.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm0819
        '
        Me.Lbl_gm0819.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0819.Location = New System.Drawing.Point(302, 20)
        Me.Lbl_gm0819.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0819.Name = "Lbl_gm0819"
        Me.Lbl_gm0819.Size = New System.Drawing.Size(72, 26)
        Me.Lbl_gm0819.TabIndex = 2
        Me.Lbl_gm0819.Text = "疲労限界"
        Me.Lbl_gm0819.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label75
        '
        Me.Label75.Location = New System.Drawing.Point(8, 50)
        Me.Label75.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(138, 22)
        Me.Label75.TabIndex = 3
        Me.Label75.Text = "コンクリート γc"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0872
        '
        Me.Txt_gm0872.Location = New System.Drawing.Point(150, 50)
        Me.Txt_gm0872.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0872.Name = "Txt_gm0872"
        Me.Txt_gm0872.Size = New System.Drawing.Size(72, 22)
        Me.Txt_gm0872.TabIndex = 4
        Me.Txt_gm0872.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0873
        '
        Me.Txt_gm0873.Location = New System.Drawing.Point(226, 50)
        Me.Txt_gm0873.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0873.Name = "Txt_gm0873"
        Me.Txt_gm0873.Size = New System.Drawing.Size(72, 22)
        Me.Txt_gm0873.TabIndex = 5
        Me.Txt_gm0873.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0874
        '
        Me.Txt_gm0874.Location = New System.Drawing.Point(302, 50)
        Me.Txt_gm0874.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0874.Name = "Txt_gm0874"
        Me.Txt_gm0874.Size = New System.Drawing.Size(72, 22)
        Me.Txt_gm0874.TabIndex = 6
        Me.Txt_gm0874.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(8, 81)
        Me.Label76.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(138, 22)
        Me.Label76.TabIndex = 7
        Me.Label76.Text = "鉄筋 γs"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0875
        '
        Me.Txt_gm0875.Location = New System.Drawing.Point(150, 81)
        Me.Txt_gm0875.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0875.Name = "Txt_gm0875"
        Me.Txt_gm0875.Size = New System.Drawing.Size(72, 22)
        Me.Txt_gm0875.TabIndex = 8
        Me.Txt_gm0875.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0876
        '
        Me.Txt_gm0876.Location = New System.Drawing.Point(226, 81)
        Me.Txt_gm0876.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0876.Name = "Txt_gm0876"
        Me.Txt_gm0876.Size = New System.Drawing.Size(72, 22)
        Me.Txt_gm0876.TabIndex = 9
        Me.Txt_gm0876.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0877
        '
        Me.Txt_gm0877.Location = New System.Drawing.Point(302, 81)
        Me.Txt_gm0877.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0877.Name = "Txt_gm0877"
        Me.Txt_gm0877.Size = New System.Drawing.Size(72, 22)
        Me.Txt_gm0877.TabIndex = 10
        Me.Txt_gm0877.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0853
        '
        Me.Gpb_gm0853.Controls.Add(Me.Lbl_gm0823)
        Me.Gpb_gm0853.Controls.Add(Me.Lbl_gm0820)
        Me.Gpb_gm0853.Controls.Add(Me.Lbl_gm0821)
        Me.Gpb_gm0853.Controls.Add(Me.Lbl_gm0822)
        Me.Gpb_gm0853.Controls.Add(Me.Gpb_gm0854)
        Me.Gpb_gm0853.Controls.Add(Me.Gpb_gm0855)
        Me.Gpb_gm0853.Controls.Add(Me.Lbl_gm0824)
        Me.Gpb_gm0853.Controls.Add(Me.Lbl_gm0825)
        Me.Gpb_gm0853.Controls.Add(Me.Txt_gm0884)
        Me.Gpb_gm0853.Location = New System.Drawing.Point(470, 304)
        Me.Gpb_gm0853.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0853.Name = "Gpb_gm0853"
        Me.Gpb_gm0853.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0853.Size = New System.Drawing.Size(460, 196)
        Me.Gpb_gm0853.TabIndex = 4
        Me.Gpb_gm0853.TabStop = False
        Me.Gpb_gm0853.Text = "構造物係数 γi"
        '
        'Lbl_gm0823
        '
        Me.Lbl_gm0823.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0823.Location = New System.Drawing.Point(8, 24)
        Me.Lbl_gm0823.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0823.Name = "Lbl_gm0823"
        Me.Lbl_gm0823.Size = New System.Drawing.Size(130, 22)
        Me.Lbl_gm0823.TabIndex = 0
        Me.Lbl_gm0823.Text = "部材"
        Me.Lbl_gm0823.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm0820
        '
        Me.Lbl_gm0820.Location = New System.Drawing.Point(8, 46)
        Me.Lbl_gm0820.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0820.Name = "Lbl_gm0820"
        Me.Lbl_gm0820.Size = New System.Drawing.Size(130, 22)
        Me.Lbl_gm0820.TabIndex = 1
        Me.Lbl_gm0820.Text = "曲げ"
        Me.Lbl_gm0820.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl_gm0821
        '
        Me.Lbl_gm0821.Location = New System.Drawing.Point(8, 77)
        Me.Lbl_gm0821.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0821.Name = "Lbl_gm0821"
        Me.Lbl_gm0821.Size = New System.Drawing.Size(130, 22)
        Me.Lbl_gm0821.TabIndex = 2
        Me.Lbl_gm0821.Text = "せん断"
        Me.Lbl_gm0821.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl_gm0822
        '
        Me.Lbl_gm0822.Location = New System.Drawing.Point(8, 108)
        Me.Lbl_gm0822.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0822.Name = "Lbl_gm0822"
        Me.Lbl_gm0822.Size = New System.Drawing.Size(130, 22)
        Me.Lbl_gm0822.TabIndex = 3
        Me.Lbl_gm0822.Text = "押抜き・斜め圧縮"
        Me.Lbl_gm0822.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Gpb_gm0854
        '
        Me.Gpb_gm0854.Controls.Add(Me.Txt_gm0878)
        Me.Gpb_gm0854.Controls.Add(Me.Txt_gm0879)
        Me.Gpb_gm0854.Controls.Add(Me.Txt_gm0880)
        Me.Gpb_gm0854.Location = New System.Drawing.Point(144, 20)
        Me.Gpb_gm0854.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0854.Name = "Gpb_gm0854"
        Me.Gpb_gm0854.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0854.Size = New System.Drawing.Size(150, 122)
        Me.Gpb_gm0854.TabIndex = 4
        Me.Gpb_gm0854.TabStop = False
        Me.Gpb_gm0854.Text = "床版－終局限界"
        '
        'Txt_gm0878
        '
        Me.Txt_gm0878.Location = New System.Drawing.Point(40, 24)
        Me.Txt_gm0878.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0878.Name = "Txt_gm0878"
        Me.Txt_gm0878.Size = New System.Drawing.Size(72, 22)
        Me.Txt_gm0878.TabIndex = 0
        Me.Txt_gm0878.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0879
        '
        Me.Txt_gm0879.Location = New System.Drawing.Point(40, 55)
        Me.Txt_gm0879.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0879.Name = "Txt_gm0879"
        Me.Txt_gm0879.Size = New System.Drawing.Size(72, 22)
        Me.Txt_gm0879.TabIndex = 1
        Me.Txt_gm0879.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0880
        '
        Me.Txt_gm0880.Location = New System.Drawing.Point(40, 86)
        Me.Txt_gm0880.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0880.Name = "Txt_gm0880"
        Me.Txt_gm0880.Size = New System.Drawing.Size(72, 22)
        Me.Txt_gm0880.TabIndex = 2
        Me.Txt_gm0880.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0855
        '
        Me.Gpb_gm0855.Controls.Add(Me.Txt_gm0881)
        Me.Gpb_gm0855.Controls.Add(Me.Txt_gm0882)
        Me.Gpb_gm0855.Controls.Add(Me.Txt_gm0883)
        Me.Gpb_gm0855.Location = New System.Drawing.Point(300, 20)
        Me.Gpb_gm0855.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0855.Name = "Gpb_gm0855"
        Me.Gpb_gm0855.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0855.Size = New System.Drawing.Size(150, 122)
        Me.Gpb_gm0855.TabIndex = 5
        Me.Gpb_gm0855.TabStop = False
        Me.Gpb_gm0855.Text = "梁－終局限界"
        '
        'Txt_gm0881
        '
        Me.Txt_gm0881.Location = New System.Drawing.Point(40, 24)
        Me.Txt_gm0881.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0881.Name = "Txt_gm0881"
        Me.Txt_gm0881.Size = New System.Drawing.Size(72, 22)
        Me.Txt_gm0881.TabIndex = 0
        Me.Txt_gm0881.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0882
        '
        Me.Txt_gm0882.Location = New System.Drawing.Point(40, 55)
        Me.Txt_gm0882.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0882.Name = "Txt_gm0882"
        Me.Txt_gm0882.Size = New System.Drawing.Size(72, 22)
        Me.Txt_gm0882.TabIndex = 1
        Me.Txt_gm0882.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0883
        '
        Me.Txt_gm0883.Location = New System.Drawing.Point(40, 86)
        Me.Txt_gm0883.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0883.Name = "Txt_gm0883"
        Me.Txt_gm0883.Size = New System.Drawing.Size(72, 22)
        Me.Txt_gm0883.TabIndex = 2
        Me.Txt_gm0883.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0824
        '
        Me.Lbl_gm0824.Location = New System.Drawing.Point(8, 156)
        Me.Lbl_gm0824.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0824.Name = "Lbl_gm0824"
        Me.Lbl_gm0824.Size = New System.Drawing.Size(64, 22)
        Me.Lbl_gm0824.TabIndex = 6
        Me.Lbl_gm0824.Text = "使用限界"
        Me.Lbl_gm0824.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl_gm0825
        '
        Me.Lbl_gm0825.Location = New System.Drawing.Point(74, 156)
        Me.Lbl_gm0825.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0825.Name = "Lbl_gm0825"
        Me.Lbl_gm0825.Size = New System.Drawing.Size(64, 22)
        Me.Lbl_gm0825.TabIndex = 7
        Me.Lbl_gm0825.Text = "疲労限界"
        Me.Lbl_gm0825.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0884
        '
        Me.Txt_gm0884.Location = New System.Drawing.Point(184, 154)
        Me.Txt_gm0884.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0884.Name = "Txt_gm0884"
        Me.Txt_gm0884.Size = New System.Drawing.Size(72, 22)
        Me.Txt_gm0884.TabIndex = 8
        Me.Txt_gm0884.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Tab_P111
        '
        Me.Tab_P111.Controls.Add(Me.Bt_Help111)
        Me.Tab_P111.Controls.Add(Me.Gpb_gm0856)
        Me.Tab_P111.Controls.Add(Me.Gpb_gm0857)
        Me.Tab_P111.Controls.Add(Me.Gpb_gm0858)
        Me.Tab_P111.Controls.Add(Me.Gpb_gm0859)
        Me.Tab_P111.Controls.Add(Me.GroupBox59)
        Me.Tab_P111.Controls.Add(Me.GroupBox49)
        Me.Tab_P111.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P111.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P111.Name = "Tab_P111"
        Me.Tab_P111.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P111.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P111.TabIndex = 1
        Me.Tab_P111.Text = "限界状態の検討"
        Me.Tab_P111.UseVisualStyleBackColor = True
        '
        'Bt_Help111
        '
        Me.Bt_Help111.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help111.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help111.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help111.Name = "Bt_Help111"
        Me.Bt_Help111.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help111.TabIndex = 0
        Me.Bt_Help111.Text = "ヘルプ"
        Me.Bt_Help111.UseVisualStyleBackColor = True
        '
        'Gpb_gm0856
        '
        Me.Gpb_gm0856.Controls.Add(Me.GridofGnkEg_Fb)
        Me.Gpb_gm0856.Controls.Add(Me.GridofGnkEg_Hr)
        Me.Gpb_gm0856.Location = New System.Drawing.Point(6, 4)
        Me.Gpb_gm0856.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0856.Name = "Gpb_gm0856"
        Me.Gpb_gm0856.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0856.Size = New System.Drawing.Size(390, 228)
        Me.Gpb_gm0856.TabIndex = 1
        Me.Gpb_gm0856.TabStop = False
        Me.Gpb_gm0856.Text = "終局限界状態の検討の有無"
        '
        'GridofGnkEg_Fb
        '
        Me.GridofGnkEg_Fb.AEC_Cell_Col_Flg = True
        Me.GridofGnkEg_Fb.AEC_Cell_EditFlg = True
        Me.GridofGnkEg_Fb.AEC_Cell_MAX_Value = 0
        Me.GridofGnkEg_Fb.AEC_Cell_MIN_Value = 0
        Me.GridofGnkEg_Fb.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGnkEg_Fb.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGnkEg_Fb.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGnkEg_Fb.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGnkEg_Fb.AEC_EnterFlg = False
        Me.GridofGnkEg_Fb.AEC_GridName = ""
        Me.GridofGnkEg_Fb.AEC_Gyo_CFlg = False
        Me.GridofGnkEg_Fb.AEC_Gyo_Nmax = 0
        Me.GridofGnkEg_Fb.AEC_HelpMsgCtl = Nothing
        Me.GridofGnkEg_Fb.AEC_HelpMsgFlag = False
        Me.GridofGnkEg_Fb.Aec_Img_Click_Flg = True
        Me.GridofGnkEg_Fb.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofGnkEg_Fb.AEC_KeyCmdDelFlg = False
        Me.GridofGnkEg_Fb.AEC_LeaveEv_Flg = 0
        Me.GridofGnkEg_Fb.AEC_LineMenuFlag = False
        Me.GridofGnkEg_Fb.AEC_LineNoFlag = False
        Me.GridofGnkEg_Fb.AEC_ReadOnly_Flg = False
        Me.GridofGnkEg_Fb.AEC_RowCount = 0
        Me.GridofGnkEg_Fb.AEC_SelectCellColor_Flg = False
        Me.GridofGnkEg_Fb.AEC_Txt_Enb_Change = 0
        Me.GridofGnkEg_Fb.AllowUserToAddRows = False
        Me.GridofGnkEg_Fb.AllowUserToDeleteRows = False
        Me.GridofGnkEg_Fb.AllowUserToResizeColumns = False
        Me.GridofGnkEg_Fb.AllowUserToResizeRows = False
        Me.GridofGnkEg_Fb.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnkEg_Fb.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofGnkEg_Fb.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGnkEg_Fb.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofGnkEg_Fb.Location = New System.Drawing.Point(10, 24)
        Me.GridofGnkEg_Fb.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGnkEg_Fb.Name = "GridofGnkEg_Fb"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnkEg_Fb.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofGnkEg_Fb.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGnkEg_Fb.RowTemplate.Height = 18
        Me.GridofGnkEg_Fb.ShowCellToolTips = False
        Me.GridofGnkEg_Fb.Size = New System.Drawing.Size(370, 61)
        Me.GridofGnkEg_Fb.TabIndex = 0
        '
        'GridofGnkEg_Hr
        '
        Me.GridofGnkEg_Hr.AEC_Cell_Col_Flg = True
        Me.GridofGnkEg_Hr.AEC_Cell_EditFlg = True
        Me.GridofGnkEg_Hr.AEC_Cell_MAX_Value = 0
        Me.GridofGnkEg_Hr.AEC_Cell_MIN_Value = 0
        Me.GridofGnkEg_Hr.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGnkEg_Hr.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGnkEg_Hr.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGnkEg_Hr.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGnkEg_Hr.AEC_EnterFlg = False
        Me.GridofGnkEg_Hr.AEC_GridName = ""
        Me.GridofGnkEg_Hr.AEC_Gyo_CFlg = False
        Me.GridofGnkEg_Hr.AEC_Gyo_Nmax = 0
        Me.GridofGnkEg_Hr.AEC_HelpMsgCtl = Nothing
        Me.GridofGnkEg_Hr.AEC_HelpMsgFlag = False
        Me.GridofGnkEg_Hr.Aec_Img_Click_Flg = True
        Me.GridofGnkEg_Hr.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofGnkEg_Hr.AEC_KeyCmdDelFlg = False
        Me.GridofGnkEg_Hr.AEC_LeaveEv_Flg = 0
        Me.GridofGnkEg_Hr.AEC_LineMenuFlag = False
        Me.GridofGnkEg_Hr.AEC_LineNoFlag = False
        Me.GridofGnkEg_Hr.AEC_ReadOnly_Flg = False
        Me.GridofGnkEg_Hr.AEC_RowCount = 0
        Me.GridofGnkEg_Hr.AEC_SelectCellColor_Flg = False
        Me.GridofGnkEg_Hr.AEC_Txt_Enb_Change = 0
        Me.GridofGnkEg_Hr.AllowUserToAddRows = False
        Me.GridofGnkEg_Hr.AllowUserToDeleteRows = False
        Me.GridofGnkEg_Hr.AllowUserToResizeColumns = False
        Me.GridofGnkEg_Hr.AllowUserToResizeRows = False
        Me.GridofGnkEg_Hr.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnkEg_Hr.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofGnkEg_Hr.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGnkEg_Hr.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofGnkEg_Hr.Location = New System.Drawing.Point(10, 94)
        Me.GridofGnkEg_Hr.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGnkEg_Hr.Name = "GridofGnkEg_Hr"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnkEg_Hr.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofGnkEg_Hr.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGnkEg_Hr.RowTemplate.Height = 18
        Me.GridofGnkEg_Hr.ShowCellToolTips = False
        Me.GridofGnkEg_Hr.Size = New System.Drawing.Size(370, 124)
        Me.GridofGnkEg_Hr.TabIndex = 1
        '
        'Gpb_gm0857
        '
        Me.Gpb_gm0857.Controls.Add(Me.GridofGnkSg)
        Me.Gpb_gm0857.Location = New System.Drawing.Point(6, 238)
        Me.Gpb_gm0857.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0857.Name = "Gpb_gm0857"
        Me.Gpb_gm0857.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0857.Size = New System.Drawing.Size(390, 196)
        Me.Gpb_gm0857.TabIndex = 2
        Me.Gpb_gm0857.TabStop = False
        Me.Gpb_gm0857.Text = "使用限界の検討の有無"
        '
        'GridofGnkSg
        '
        Me.GridofGnkSg.AEC_Cell_Col_Flg = True
        Me.GridofGnkSg.AEC_Cell_EditFlg = True
        Me.GridofGnkSg.AEC_Cell_MAX_Value = 0
        Me.GridofGnkSg.AEC_Cell_MIN_Value = 0
        Me.GridofGnkSg.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGnkSg.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGnkSg.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGnkSg.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGnkSg.AEC_EnterFlg = False
        Me.GridofGnkSg.AEC_GridName = ""
        Me.GridofGnkSg.AEC_Gyo_CFlg = False
        Me.GridofGnkSg.AEC_Gyo_Nmax = 0
        Me.GridofGnkSg.AEC_HelpMsgCtl = Nothing
        Me.GridofGnkSg.AEC_HelpMsgFlag = False
        Me.GridofGnkSg.Aec_Img_Click_Flg = True
        Me.GridofGnkSg.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofGnkSg.AEC_KeyCmdDelFlg = False
        Me.GridofGnkSg.AEC_LeaveEv_Flg = 0
        Me.GridofGnkSg.AEC_LineMenuFlag = False
        Me.GridofGnkSg.AEC_LineNoFlag = False
        Me.GridofGnkSg.AEC_ReadOnly_Flg = False
        Me.GridofGnkSg.AEC_RowCount = 0
        Me.GridofGnkSg.AEC_SelectCellColor_Flg = False
        Me.GridofGnkSg.AEC_Txt_Enb_Change = 0
        Me.GridofGnkSg.AllowUserToAddRows = False
        Me.GridofGnkSg.AllowUserToDeleteRows = False
        Me.GridofGnkSg.AllowUserToResizeColumns = False
        Me.GridofGnkSg.AllowUserToResizeRows = False
        Me.GridofGnkSg.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnkSg.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridofGnkSg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGnkSg.DefaultCellStyle = DataGridViewCellStyle8
        Me.GridofGnkSg.Location = New System.Drawing.Point(10, 24)
        Me.GridofGnkSg.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGnkSg.Name = "GridofGnkSg"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnkSg.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridofGnkSg.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGnkSg.RowTemplate.Height = 18
        Me.GridofGnkSg.ShowCellToolTips = False
        Me.GridofGnkSg.Size = New System.Drawing.Size(370, 163)
        Me.GridofGnkSg.TabIndex = 0
        '
        'Gpb_gm0858
        '
        Me.Gpb_gm0858.Controls.Add(Me.GridofGnkHg)
        Me.Gpb_gm0858.Location = New System.Drawing.Point(404, 4)
        Me.Gpb_gm0858.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0858.Name = "Gpb_gm0858"
        Me.Gpb_gm0858.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0858.Size = New System.Drawing.Size(316, 178)
        Me.Gpb_gm0858.TabIndex = 3
        Me.Gpb_gm0858.TabStop = False
        Me.Gpb_gm0858.Text = "疲労限界の検討の有無"
        '
        'GridofGnkHg
        '
        Me.GridofGnkHg.AEC_Cell_Col_Flg = True
        Me.GridofGnkHg.AEC_Cell_EditFlg = True
        Me.GridofGnkHg.AEC_Cell_MAX_Value = 0
        Me.GridofGnkHg.AEC_Cell_MIN_Value = 0
        Me.GridofGnkHg.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGnkHg.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGnkHg.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGnkHg.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGnkHg.AEC_EnterFlg = False
        Me.GridofGnkHg.AEC_GridName = ""
        Me.GridofGnkHg.AEC_Gyo_CFlg = False
        Me.GridofGnkHg.AEC_Gyo_Nmax = 0
        Me.GridofGnkHg.AEC_HelpMsgCtl = Nothing
        Me.GridofGnkHg.AEC_HelpMsgFlag = False
        Me.GridofGnkHg.Aec_Img_Click_Flg = True
        Me.GridofGnkHg.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofGnkHg.AEC_KeyCmdDelFlg = False
        Me.GridofGnkHg.AEC_LeaveEv_Flg = 0
        Me.GridofGnkHg.AEC_LineMenuFlag = False
        Me.GridofGnkHg.AEC_LineNoFlag = False
        Me.GridofGnkHg.AEC_ReadOnly_Flg = False
        Me.GridofGnkHg.AEC_RowCount = 0
        Me.GridofGnkHg.AEC_SelectCellColor_Flg = False
        Me.GridofGnkHg.AEC_Txt_Enb_Change = 0
        Me.GridofGnkHg.AllowUserToAddRows = False
        Me.GridofGnkHg.AllowUserToDeleteRows = False
        Me.GridofGnkHg.AllowUserToResizeColumns = False
        Me.GridofGnkHg.AllowUserToResizeRows = False
        Me.GridofGnkHg.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnkHg.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GridofGnkHg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGnkHg.DefaultCellStyle = DataGridViewCellStyle11
        Me.GridofGnkHg.Location = New System.Drawing.Point(10, 24)
        Me.GridofGnkHg.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGnkHg.Name = "GridofGnkHg"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnkHg.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.GridofGnkHg.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGnkHg.RowTemplate.Height = 18
        Me.GridofGnkHg.ShowCellToolTips = False
        Me.GridofGnkHg.Size = New System.Drawing.Size(295, 145)
        Me.GridofGnkHg.TabIndex = 0
        '
        'Gpb_gm0859
        '
        Me.Gpb_gm0859.Controls.Add(Me.GridofGnkTg)
        Me.Gpb_gm0859.Location = New System.Drawing.Point(404, 188)
        Me.Gpb_gm0859.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0859.Name = "Gpb_gm0859"
        Me.Gpb_gm0859.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0859.Size = New System.Drawing.Size(316, 196)
        Me.Gpb_gm0859.TabIndex = 4
        Me.Gpb_gm0859.TabStop = False
        Me.Gpb_gm0859.Text = "性能の経時変化の検討の有無"
        '
        'GridofGnkTg
        '
        Me.GridofGnkTg.AEC_Cell_Col_Flg = True
        Me.GridofGnkTg.AEC_Cell_EditFlg = True
        Me.GridofGnkTg.AEC_Cell_MAX_Value = 0
        Me.GridofGnkTg.AEC_Cell_MIN_Value = 0
        Me.GridofGnkTg.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGnkTg.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGnkTg.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGnkTg.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGnkTg.AEC_EnterFlg = False
        Me.GridofGnkTg.AEC_GridName = ""
        Me.GridofGnkTg.AEC_Gyo_CFlg = False
        Me.GridofGnkTg.AEC_Gyo_Nmax = 0
        Me.GridofGnkTg.AEC_HelpMsgCtl = Nothing
        Me.GridofGnkTg.AEC_HelpMsgFlag = False
        Me.GridofGnkTg.Aec_Img_Click_Flg = True
        Me.GridofGnkTg.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofGnkTg.AEC_KeyCmdDelFlg = False
        Me.GridofGnkTg.AEC_LeaveEv_Flg = 0
        Me.GridofGnkTg.AEC_LineMenuFlag = False
        Me.GridofGnkTg.AEC_LineNoFlag = False
        Me.GridofGnkTg.AEC_ReadOnly_Flg = False
        Me.GridofGnkTg.AEC_RowCount = 0
        Me.GridofGnkTg.AEC_SelectCellColor_Flg = False
        Me.GridofGnkTg.AEC_Txt_Enb_Change = 0
        Me.GridofGnkTg.AllowUserToAddRows = False
        Me.GridofGnkTg.AllowUserToDeleteRows = False
        Me.GridofGnkTg.AllowUserToResizeColumns = False
        Me.GridofGnkTg.AllowUserToResizeRows = False
        Me.GridofGnkTg.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnkTg.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.GridofGnkTg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGnkTg.DefaultCellStyle = DataGridViewCellStyle14
        Me.GridofGnkTg.Location = New System.Drawing.Point(10, 24)
        Me.GridofGnkTg.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGnkTg.Name = "GridofGnkTg"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnkTg.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.GridofGnkTg.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGnkTg.RowTemplate.Height = 18
        Me.GridofGnkTg.ShowCellToolTips = False
        Me.GridofGnkTg.Size = New System.Drawing.Size(295, 163)
        Me.GridofGnkTg.TabIndex = 0
        '
        'GroupBox59
        '
        Me.GroupBox59.Controls.Add(Me.Txt_gm0947)
        Me.GroupBox59.Location = New System.Drawing.Point(728, 30)
        Me.GroupBox59.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox59.Name = "GroupBox59"
        Me.GroupBox59.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox59.Size = New System.Drawing.Size(200, 62)
        Me.GroupBox59.TabIndex = 5
        Me.GroupBox59.TabStop = False
        Me.GroupBox59.Text = "耐用年数 (年)"
        '
        'Txt_gm0947
        '
        Me.Txt_gm0947.Location = New System.Drawing.Point(16, 26)
        Me.Txt_gm0947.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0947.Name = "Txt_gm0947"
        Me.Txt_gm0947.Size = New System.Drawing.Size(90, 22)
        Me.Txt_gm0947.TabIndex = 0
        Me.Txt_gm0947.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox49
        '
        Me.GroupBox49.Controls.Add(Me.Opt_gm0930)
        Me.GroupBox49.Controls.Add(Me.Opt_gm0931)
        Me.GroupBox49.Location = New System.Drawing.Point(728, 100)
        Me.GroupBox49.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox49.Name = "GroupBox49"
        Me.GroupBox49.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox49.Size = New System.Drawing.Size(200, 96)
        Me.GroupBox49.TabIndex = 6
        Me.GroupBox49.TabStop = False
        Me.GroupBox49.Text = "床版－押抜きせん断"
        '
        'Opt_gm0930
        '
        Me.Opt_gm0930.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0930.Location = New System.Drawing.Point(12, 24)
        Me.Opt_gm0930.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0930.Name = "Opt_gm0930"
        Me.Opt_gm0930.Size = New System.Drawing.Size(176, 28)
        Me.Opt_gm0930.TabIndex = 0
        Me.Opt_gm0930.TabStop = True
        Me.Opt_gm0930.Text = "方法１"
        Me.Opt_gm0930.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0930.UseVisualStyleBackColor = True
        '
        'Opt_gm0931
        '
        Me.Opt_gm0931.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0931.Location = New System.Drawing.Point(12, 58)
        Me.Opt_gm0931.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0931.Name = "Opt_gm0931"
        Me.Opt_gm0931.Size = New System.Drawing.Size(176, 28)
        Me.Opt_gm0931.TabIndex = 1
        Me.Opt_gm0931.TabStop = True
        Me.Opt_gm0931.Text = "方法２"
        Me.Opt_gm0931.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0931.UseVisualStyleBackColor = True
        '
        'Tab_P112
        '
        Me.Tab_P112.Controls.Add(Me.Bt_Help112)
        Me.Tab_P112.Controls.Add(Me.Gpb_gm0950)
        Me.Tab_P112.Controls.Add(Me.GroupBox13)
        Me.Tab_P112.Controls.Add(Me.Gpb_gm0957)
        Me.Tab_P112.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P112.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P112.Name = "Tab_P112"
        Me.Tab_P112.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P112.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P112.TabIndex = 2
        Me.Tab_P112.Text = "使用限界・中性化"
        Me.Tab_P112.UseVisualStyleBackColor = True
        '
        'Bt_Help112
        '
        Me.Bt_Help112.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help112.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help112.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help112.Name = "Bt_Help112"
        Me.Bt_Help112.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help112.TabIndex = 0
        Me.Bt_Help112.Text = "ヘルプ"
        Me.Bt_Help112.UseVisualStyleBackColor = True
        '
        'Gpb_gm0950
        '
        Me.Gpb_gm0950.Controls.Add(Me.Gpb_gm0951)
        Me.Gpb_gm0950.Controls.Add(Me.Gpb_gm0964)
        Me.Gpb_gm0950.Controls.Add(Me.GroupBox60)
        Me.Gpb_gm0950.Controls.Add(Me.Gpb_gm0952)
        Me.Gpb_gm0950.Controls.Add(Me.Gpb_gm0953)
        Me.Gpb_gm0950.Controls.Add(Me.Gpb_gm0954)
        Me.Gpb_gm0950.Controls.Add(Me.Gpb_gm0955)
        Me.Gpb_gm0950.Location = New System.Drawing.Point(6, 4)
        Me.Gpb_gm0950.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0950.Name = "Gpb_gm0950"
        Me.Gpb_gm0950.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0950.Size = New System.Drawing.Size(604, 306)
        Me.Gpb_gm0950.TabIndex = 1
        Me.Gpb_gm0950.TabStop = False
        Me.Gpb_gm0950.Text = "使用限界の検討"
        '
        'Gpb_gm0951
        '
        Me.Gpb_gm0951.Controls.Add(Me.Panel48)
        Me.Gpb_gm0951.Location = New System.Drawing.Point(8, 22)
        Me.Gpb_gm0951.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0951.Name = "Gpb_gm0951"
        Me.Gpb_gm0951.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0951.Size = New System.Drawing.Size(180, 100)
        Me.Gpb_gm0951.TabIndex = 0
        Me.Gpb_gm0951.TabStop = False
        Me.Gpb_gm0951.Text = "かぶりの設定方法"
        '
        'Panel48
        '
        Me.Panel48.Controls.Add(Me.Opt_gm0910)
        Me.Panel48.Controls.Add(Me.Opt_gm0911)
        Me.Panel48.Location = New System.Drawing.Point(6, 24)
        Me.Panel48.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(168, 68)
        Me.Panel48.TabIndex = 0
        '
        'Opt_gm0910
        '
        Me.Opt_gm0910.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0910.Location = New System.Drawing.Point(0, 0)
        Me.Opt_gm0910.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0910.Name = "Opt_gm0910"
        Me.Opt_gm0910.Size = New System.Drawing.Size(168, 30)
        Me.Opt_gm0910.TabIndex = 0
        Me.Opt_gm0910.TabStop = True
        Me.Opt_gm0910.Text = "かぶりの設計値"
        Me.Opt_gm0910.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0910.UseVisualStyleBackColor = True
        '
        'Opt_gm0911
        '
        Me.Opt_gm0911.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0911.Location = New System.Drawing.Point(0, 36)
        Me.Opt_gm0911.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0911.Name = "Opt_gm0911"
        Me.Opt_gm0911.Size = New System.Drawing.Size(168, 30)
        Me.Opt_gm0911.TabIndex = 1
        Me.Opt_gm0911.TabStop = True
        Me.Opt_gm0911.Text = "かぶりを選択"
        Me.Opt_gm0911.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0911.UseVisualStyleBackColor = True
        '
        'Gpb_gm0964
        '
        Me.Gpb_gm0964.Controls.Add(Me.Opt_gm0928)
        Me.Gpb_gm0964.Controls.Add(Me.Opt_gm0929)
        Me.Gpb_gm0964.Location = New System.Drawing.Point(194, 22)
        Me.Gpb_gm0964.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0964.Name = "Gpb_gm0964"
        Me.Gpb_gm0964.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0964.Size = New System.Drawing.Size(170, 100)
        Me.Gpb_gm0964.TabIndex = 1
        Me.Gpb_gm0964.TabStop = False
        Me.Gpb_gm0964.Text = "採用するかぶり"
        '
        'Opt_gm0928
        '
        Me.Opt_gm0928.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0928.Location = New System.Drawing.Point(8, 24)
        Me.Opt_gm0928.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0928.Name = "Opt_gm0928"
        Me.Opt_gm0928.Size = New System.Drawing.Size(154, 30)
        Me.Opt_gm0928.TabIndex = 0
        Me.Opt_gm0928.TabStop = True
        Me.Opt_gm0928.Text = "小さい方のかぶり"
        Me.Opt_gm0928.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0928.UseVisualStyleBackColor = True
        '
        'Opt_gm0929
        '
        Me.Opt_gm0929.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0929.Location = New System.Drawing.Point(8, 60)
        Me.Opt_gm0929.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0929.Name = "Opt_gm0929"
        Me.Opt_gm0929.Size = New System.Drawing.Size(154, 30)
        Me.Opt_gm0929.TabIndex = 1
        Me.Opt_gm0929.TabStop = True
        Me.Opt_gm0929.Text = "主鉄筋のかぶり"
        Me.Opt_gm0929.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0929.UseVisualStyleBackColor = True
        '
        'GroupBox60
        '
        Me.GroupBox60.Controls.Add(Me.Label311)
        Me.GroupBox60.Controls.Add(Me.Label313)
        Me.GroupBox60.Controls.Add(Me.Label330)
        Me.GroupBox60.Controls.Add(Me.Cmb_gm1100)
        Me.GroupBox60.Controls.Add(Me.Label319)
        Me.GroupBox60.Controls.Add(Me.Label363)
        Me.GroupBox60.Controls.Add(Me.Cmb_gm1101)
        Me.GroupBox60.Controls.Add(Me.Label315)
        Me.GroupBox60.Location = New System.Drawing.Point(370, 22)
        Me.GroupBox60.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox60.Name = "GroupBox60"
        Me.GroupBox60.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox60.Size = New System.Drawing.Size(226, 100)
        Me.GroupBox60.TabIndex = 2
        Me.GroupBox60.TabStop = False
        Me.GroupBox60.Text = "丸め桁数"
        '
        'Label311
        '
        Me.Label311.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label311.Location = New System.Drawing.Point(8, 20)
        Me.Label311.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label311.Name = "Label311"
        Me.Label311.Size = New System.Drawing.Size(40, 22)
        Me.Label311.TabIndex = 0
        Me.Label311.Text = "係数"
        Me.Label311.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label313
        '
        Me.Label313.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label313.Location = New System.Drawing.Point(50, 20)
        Me.Label313.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label313.Name = "Label313"
        Me.Label313.Size = New System.Drawing.Size(90, 22)
        Me.Label313.TabIndex = 1
        Me.Label313.Text = "桁数"
        Me.Label313.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label330
        '
        Me.Label330.Location = New System.Drawing.Point(8, 46)
        Me.Label330.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label330.Name = "Label330"
        Me.Label330.Size = New System.Drawing.Size(40, 22)
        Me.Label330.TabIndex = 2
        Me.Label330.Text = "k2"
        Me.Label330.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Cmb_gm1100
        '
        Me.Cmb_gm1100.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm1100.FormattingEnabled = True
        Me.Cmb_gm1100.Location = New System.Drawing.Point(50, 44)
        Me.Cmb_gm1100.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm1100.Name = "Cmb_gm1100"
        Me.Cmb_gm1100.Size = New System.Drawing.Size(90, 23)
        Me.Cmb_gm1100.TabIndex = 3
        '
        'Label319
        '
        Me.Label319.Location = New System.Drawing.Point(144, 46)
        Me.Label319.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label319.Name = "Label319"
        Me.Label319.Size = New System.Drawing.Size(76, 22)
        Me.Label319.TabIndex = 4
        Me.Label319.Text = "で丸める"
        Me.Label319.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label363
        '
        Me.Label363.Location = New System.Drawing.Point(8, 74)
        Me.Label363.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label363.Name = "Label363"
        Me.Label363.Size = New System.Drawing.Size(40, 22)
        Me.Label363.TabIndex = 5
        Me.Label363.Text = "k3"
        Me.Label363.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Cmb_gm1101
        '
        Me.Cmb_gm1101.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm1101.FormattingEnabled = True
        Me.Cmb_gm1101.Location = New System.Drawing.Point(50, 72)
        Me.Cmb_gm1101.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm1101.Name = "Cmb_gm1101"
        Me.Cmb_gm1101.Size = New System.Drawing.Size(90, 23)
        Me.Cmb_gm1101.TabIndex = 6
        '
        'Label315
        '
        Me.Label315.Location = New System.Drawing.Point(144, 74)
        Me.Label315.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label315.Name = "Label315"
        Me.Label315.Size = New System.Drawing.Size(76, 22)
        Me.Label315.TabIndex = 7
        Me.Label315.Text = "で丸める"
        Me.Label315.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Gpb_gm0952
        '
        Me.Gpb_gm0952.Controls.Add(Me.Txt_gm0906)
        Me.Gpb_gm0952.Controls.Add(Me.Label580)
        Me.Gpb_gm0952.Location = New System.Drawing.Point(8, 128)
        Me.Gpb_gm0952.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0952.Name = "Gpb_gm0952"
        Me.Gpb_gm0952.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0952.Size = New System.Drawing.Size(290, 60)
        Me.Gpb_gm0952.TabIndex = 3
        Me.Gpb_gm0952.TabStop = False
        Me.Gpb_gm0952.Text = "鉄筋応力度増加量の制限値"
        '
        'Txt_gm0906
        '
        Me.Txt_gm0906.Location = New System.Drawing.Point(12, 26)
        Me.Txt_gm0906.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0906.Name = "Txt_gm0906"
        Me.Txt_gm0906.Size = New System.Drawing.Size(90, 22)
        Me.Txt_gm0906.TabIndex = 0
        Me.Txt_gm0906.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label580
        '
        Me.Label580.Location = New System.Drawing.Point(106, 26)
        Me.Label580.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label580.Name = "Label580"
        Me.Label580.Size = New System.Drawing.Size(80, 22)
        Me.Label580.TabIndex = 1
        Me.Label580.Text = "N/mm²"
        Me.Label580.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Gpb_gm0953
        '
        Me.Gpb_gm0953.Controls.Add(Me.Txt_gm0907)
        Me.Gpb_gm0953.Location = New System.Drawing.Point(306, 128)
        Me.Gpb_gm0953.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0953.Name = "Gpb_gm0953"
        Me.Gpb_gm0953.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0953.Size = New System.Drawing.Size(290, 60)
        Me.Gpb_gm0953.TabIndex = 4
        Me.Gpb_gm0953.TabStop = False
        Me.Gpb_gm0953.Text = "変動荷重の頻度の影響を考慮する係数"
        '
        'Txt_gm0907
        '
        Me.Txt_gm0907.Location = New System.Drawing.Point(12, 26)
        Me.Txt_gm0907.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0907.Name = "Txt_gm0907"
        Me.Txt_gm0907.Size = New System.Drawing.Size(90, 22)
        Me.Txt_gm0907.TabIndex = 0
        Me.Txt_gm0907.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0954
        '
        Me.Gpb_gm0954.Controls.Add(Me.Label648)
        Me.Gpb_gm0954.Controls.Add(Me.Label649)
        Me.Gpb_gm0954.Controls.Add(Me.Label646)
        Me.Gpb_gm0954.Controls.Add(Me.Txt_gm0900)
        Me.Gpb_gm0954.Controls.Add(Me.Txt_gm0901)
        Me.Gpb_gm0954.Controls.Add(Me.Label582)
        Me.Gpb_gm0954.Controls.Add(Me.Txt_gm0902)
        Me.Gpb_gm0954.Controls.Add(Me.Txt_gm0903)
        Me.Gpb_gm0954.Location = New System.Drawing.Point(8, 194)
        Me.Gpb_gm0954.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0954.Name = "Gpb_gm0954"
        Me.Gpb_gm0954.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0954.Size = New System.Drawing.Size(290, 104)
        Me.Gpb_gm0954.TabIndex = 5
        Me.Gpb_gm0954.TabStop = False
        Me.Gpb_gm0954.Text = "許容ひび割れ幅の係数"
        '
        'Label648
        '
        Me.Label648.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label648.Location = New System.Drawing.Point(80, 20)
        Me.Label648.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label648.Name = "Label648"
        Me.Label648.Size = New System.Drawing.Size(96, 22)
        Me.Label648.TabIndex = 0
        Me.Label648.Text = "係数１"
        Me.Label648.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label649
        '
        Me.Label649.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label649.Location = New System.Drawing.Point(180, 20)
        Me.Label649.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label649.Name = "Label649"
        Me.Label649.Size = New System.Drawing.Size(96, 22)
        Me.Label649.TabIndex = 1
        Me.Label649.Text = "係数２"
        Me.Label649.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label646
        '
        Me.Label646.Location = New System.Drawing.Point(8, 46)
        Me.Label646.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label646.Name = "Label646"
        Me.Label646.Size = New System.Drawing.Size(68, 22)
        Me.Label646.TabIndex = 2
        Me.Label646.Text = "床版"
        Me.Label646.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0900
        '
        Me.Txt_gm0900.Location = New System.Drawing.Point(80, 46)
        Me.Txt_gm0900.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0900.Name = "Txt_gm0900"
        Me.Txt_gm0900.Size = New System.Drawing.Size(96, 22)
        Me.Txt_gm0900.TabIndex = 3
        Me.Txt_gm0900.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0901
        '
        Me.Txt_gm0901.Location = New System.Drawing.Point(180, 46)
        Me.Txt_gm0901.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0901.Name = "Txt_gm0901"
        Me.Txt_gm0901.Size = New System.Drawing.Size(96, 22)
        Me.Txt_gm0901.TabIndex = 4
        Me.Txt_gm0901.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label582
        '
        Me.Label582.Location = New System.Drawing.Point(8, 76)
        Me.Label582.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label582.Name = "Label582"
        Me.Label582.Size = New System.Drawing.Size(68, 22)
        Me.Label582.TabIndex = 5
        Me.Label582.Text = "梁"
        Me.Label582.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0902
        '
        Me.Txt_gm0902.Location = New System.Drawing.Point(80, 76)
        Me.Txt_gm0902.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0902.Name = "Txt_gm0902"
        Me.Txt_gm0902.Size = New System.Drawing.Size(96, 22)
        Me.Txt_gm0902.TabIndex = 6
        Me.Txt_gm0902.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0903
        '
        Me.Txt_gm0903.Location = New System.Drawing.Point(180, 76)
        Me.Txt_gm0903.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0903.Name = "Txt_gm0903"
        Me.Txt_gm0903.Size = New System.Drawing.Size(96, 22)
        Me.Txt_gm0903.TabIndex = 7
        Me.Txt_gm0903.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0955
        '
        Me.Gpb_gm0955.Controls.Add(Me.Label647)
        Me.Gpb_gm0955.Controls.Add(Me.Txt_gm0904)
        Me.Gpb_gm0955.Controls.Add(Me.Label581)
        Me.Gpb_gm0955.Controls.Add(Me.Txt_gm0905)
        Me.Gpb_gm0955.Location = New System.Drawing.Point(306, 194)
        Me.Gpb_gm0955.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0955.Name = "Gpb_gm0955"
        Me.Gpb_gm0955.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0955.Size = New System.Drawing.Size(290, 104)
        Me.Gpb_gm0955.TabIndex = 6
        Me.Gpb_gm0955.TabStop = False
        Me.Gpb_gm0955.Text = "乾燥収縮・クリープの影響 ε'csd"
        '
        'Label647
        '
        Me.Label647.Location = New System.Drawing.Point(8, 40)
        Me.Label647.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label647.Name = "Label647"
        Me.Label647.Size = New System.Drawing.Size(60, 22)
        Me.Label647.TabIndex = 0
        Me.Label647.Text = "床版"
        Me.Label647.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0904
        '
        Me.Txt_gm0904.Location = New System.Drawing.Point(72, 40)
        Me.Txt_gm0904.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0904.Name = "Txt_gm0904"
        Me.Txt_gm0904.Size = New System.Drawing.Size(120, 22)
        Me.Txt_gm0904.TabIndex = 1
        Me.Txt_gm0904.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label581
        '
        Me.Label581.Location = New System.Drawing.Point(8, 70)
        Me.Label581.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label581.Name = "Label581"
        Me.Label581.Size = New System.Drawing.Size(60, 22)
        Me.Label581.TabIndex = 2
        Me.Label581.Text = "梁"
        Me.Label581.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0905
        '
        Me.Txt_gm0905.Location = New System.Drawing.Point(72, 70)
        Me.Txt_gm0905.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0905.Name = "Txt_gm0905"
        Me.Txt_gm0905.Size = New System.Drawing.Size(120, 22)
        Me.Txt_gm0905.TabIndex = 3
        Me.Txt_gm0905.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Panel568)
        Me.GroupBox13.Location = New System.Drawing.Point(616, 24)
        Me.GroupBox13.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox13.Size = New System.Drawing.Size(314, 124)
        Me.GroupBox13.TabIndex = 2
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "かぶり"
        '
        'Panel568
        '
        Me.Panel568.Controls.Add(Me.Label826)
        Me.Panel568.Controls.Add(Me.Label824)
        Me.Panel568.Controls.Add(Me.Label373)
        Me.Panel568.Controls.Add(Me.Txt_gm0908)
        Me.Panel568.Controls.Add(Me.Txt_gm0909)
        Me.Panel568.Controls.Add(Me.Label583)
        Me.Panel568.Controls.Add(Me.Label370)
        Me.Panel568.Controls.Add(Me.Txt_gm0910)
        Me.Panel568.Controls.Add(Me.Txt_gm0911)
        Me.Panel568.Controls.Add(Me.Label567)
        Me.Panel568.Location = New System.Drawing.Point(6, 20)
        Me.Panel568.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel568.Name = "Panel568"
        Me.Panel568.Size = New System.Drawing.Size(302, 98)
        Me.Panel568.TabIndex = 0
        '
        'Label826
        '
        Me.Label826.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label826.Location = New System.Drawing.Point(122, 0)
        Me.Label826.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label826.Name = "Label826"
        Me.Label826.Size = New System.Drawing.Size(56, 22)
        Me.Label826.TabIndex = 0
        Me.Label826.Text = "床版"
        Me.Label826.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label824
        '
        Me.Label824.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label824.Location = New System.Drawing.Point(182, 0)
        Me.Label824.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label824.Name = "Label824"
        Me.Label824.Size = New System.Drawing.Size(56, 22)
        Me.Label824.TabIndex = 1
        Me.Label824.Text = "梁"
        Me.Label824.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label373
        '
        Me.Label373.Location = New System.Drawing.Point(0, 28)
        Me.Label373.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label373.Name = "Label373"
        Me.Label373.Size = New System.Drawing.Size(118, 22)
        Me.Label373.TabIndex = 2
        Me.Label373.Text = "かぶりの設計値"
        Me.Label373.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0908
        '
        Me.Txt_gm0908.Location = New System.Drawing.Point(122, 28)
        Me.Txt_gm0908.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0908.Name = "Txt_gm0908"
        Me.Txt_gm0908.Size = New System.Drawing.Size(56, 22)
        Me.Txt_gm0908.TabIndex = 3
        Me.Txt_gm0908.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0909
        '
        Me.Txt_gm0909.Location = New System.Drawing.Point(182, 28)
        Me.Txt_gm0909.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0909.Name = "Txt_gm0909"
        Me.Txt_gm0909.Size = New System.Drawing.Size(56, 22)
        Me.Txt_gm0909.TabIndex = 4
        Me.Txt_gm0909.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label583
        '
        Me.Label583.Location = New System.Drawing.Point(242, 28)
        Me.Label583.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label583.Name = "Label583"
        Me.Label583.Size = New System.Drawing.Size(56, 22)
        Me.Label583.TabIndex = 5
        Me.Label583.Text = "mm"
        Me.Label583.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label370
        '
        Me.Label370.Location = New System.Drawing.Point(0, 58)
        Me.Label370.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label370.Name = "Label370"
        Me.Label370.Size = New System.Drawing.Size(118, 22)
        Me.Label370.TabIndex = 6
        Me.Label370.Text = "施工誤差"
        Me.Label370.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0910
        '
        Me.Txt_gm0910.Location = New System.Drawing.Point(122, 58)
        Me.Txt_gm0910.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0910.Name = "Txt_gm0910"
        Me.Txt_gm0910.Size = New System.Drawing.Size(56, 22)
        Me.Txt_gm0910.TabIndex = 7
        Me.Txt_gm0910.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0911
        '
        Me.Txt_gm0911.Location = New System.Drawing.Point(182, 58)
        Me.Txt_gm0911.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0911.Name = "Txt_gm0911"
        Me.Txt_gm0911.Size = New System.Drawing.Size(56, 22)
        Me.Txt_gm0911.TabIndex = 8
        Me.Txt_gm0911.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label567
        '
        Me.Label567.Location = New System.Drawing.Point(242, 58)
        Me.Label567.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label567.Name = "Label567"
        Me.Label567.Size = New System.Drawing.Size(56, 22)
        Me.Label567.TabIndex = 9
        Me.Label567.Text = "mm"
        Me.Label567.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Gpb_gm0957
        '
        Me.Gpb_gm0957.Controls.Add(Me.Label568)
        Me.Gpb_gm0957.Controls.Add(Me.Label569)
        Me.Gpb_gm0957.Controls.Add(Me.Label570)
        Me.Gpb_gm0957.Controls.Add(Me.Txt_gm0912)
        Me.Gpb_gm0957.Controls.Add(Me.Txt_gm0913)
        Me.Gpb_gm0957.Controls.Add(Me.Label566)
        Me.Gpb_gm0957.Controls.Add(Me.Label573)
        Me.Gpb_gm0957.Controls.Add(Me.Txt_gm0914)
        Me.Gpb_gm0957.Controls.Add(Me.Txt_gm0915)
        Me.Gpb_gm0957.Controls.Add(Me.Label587)
        Me.Gpb_gm0957.Controls.Add(Me.Label574)
        Me.Gpb_gm0957.Controls.Add(Me.Txt_gm0916)
        Me.Gpb_gm0957.Controls.Add(Me.Txt_gm0917)
        Me.Gpb_gm0957.Controls.Add(Me.Label586)
        Me.Gpb_gm0957.Controls.Add(Me.Label575)
        Me.Gpb_gm0957.Controls.Add(Me.Txt_gm0918)
        Me.Gpb_gm0957.Controls.Add(Me.Txt_gm0919)
        Me.Gpb_gm0957.Controls.Add(Me.Label372)
        Me.Gpb_gm0957.Controls.Add(Me.Txt_gm0920)
        Me.Gpb_gm0957.Controls.Add(Me.Txt_gm0921)
        Me.Gpb_gm0957.Controls.Add(Me.Label588)
        Me.Gpb_gm0957.Location = New System.Drawing.Point(616, 154)
        Me.Gpb_gm0957.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0957.Name = "Gpb_gm0957"
        Me.Gpb_gm0957.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0957.Size = New System.Drawing.Size(314, 200)
        Me.Gpb_gm0957.TabIndex = 3
        Me.Gpb_gm0957.TabStop = False
        Me.Gpb_gm0957.Text = "中性化の検討"
        '
        'Label568
        '
        Me.Label568.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label568.Location = New System.Drawing.Point(128, 20)
        Me.Label568.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label568.Name = "Label568"
        Me.Label568.Size = New System.Drawing.Size(56, 22)
        Me.Label568.TabIndex = 0
        Me.Label568.Text = "床版"
        Me.Label568.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label569
        '
        Me.Label569.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label569.Location = New System.Drawing.Point(188, 20)
        Me.Label569.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label569.Name = "Label569"
        Me.Label569.Size = New System.Drawing.Size(56, 22)
        Me.Label569.TabIndex = 1
        Me.Label569.Text = "梁"
        Me.Label569.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label570
        '
        Me.Label570.Location = New System.Drawing.Point(8, 46)
        Me.Label570.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label570.Name = "Label570"
        Me.Label570.Size = New System.Drawing.Size(118, 22)
        Me.Label570.TabIndex = 2
        Me.Label570.Text = "有効水結合材比"
        Me.Label570.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0912
        '
        Me.Txt_gm0912.Location = New System.Drawing.Point(128, 46)
        Me.Txt_gm0912.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0912.Name = "Txt_gm0912"
        Me.Txt_gm0912.Size = New System.Drawing.Size(56, 22)
        Me.Txt_gm0912.TabIndex = 3
        Me.Txt_gm0912.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0913
        '
        Me.Txt_gm0913.Location = New System.Drawing.Point(188, 46)
        Me.Txt_gm0913.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0913.Name = "Txt_gm0913"
        Me.Txt_gm0913.Size = New System.Drawing.Size(56, 22)
        Me.Txt_gm0913.TabIndex = 4
        Me.Txt_gm0913.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label566
        '
        Me.Label566.Location = New System.Drawing.Point(248, 46)
        Me.Label566.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label566.Name = "Label566"
        Me.Label566.Size = New System.Drawing.Size(56, 22)
        Me.Label566.TabIndex = 5
        Me.Label566.Text = "%"
        Me.Label566.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label573
        '
        Me.Label573.Location = New System.Drawing.Point(8, 76)
        Me.Label573.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label573.Name = "Label573"
        Me.Label573.Size = New System.Drawing.Size(118, 22)
        Me.Label573.TabIndex = 6
        Me.Label573.Text = "部分係数 γcb"
        Me.Label573.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0914
        '
        Me.Txt_gm0914.Location = New System.Drawing.Point(128, 76)
        Me.Txt_gm0914.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0914.Name = "Txt_gm0914"
        Me.Txt_gm0914.Size = New System.Drawing.Size(56, 22)
        Me.Txt_gm0914.TabIndex = 7
        Me.Txt_gm0914.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0915
        '
        Me.Txt_gm0915.Location = New System.Drawing.Point(188, 76)
        Me.Txt_gm0915.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0915.Name = "Txt_gm0915"
        Me.Txt_gm0915.Size = New System.Drawing.Size(56, 22)
        Me.Txt_gm0915.TabIndex = 8
        Me.Txt_gm0915.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label587
        '
        Me.Label587.Location = New System.Drawing.Point(248, 76)
        Me.Label587.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label587.Name = "Label587"
        Me.Label587.Size = New System.Drawing.Size(56, 22)
        Me.Label587.TabIndex = 9
        Me.Label587.Text = "－"
        Me.Label587.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label574
        '
        Me.Label574.Location = New System.Drawing.Point(8, 106)
        Me.Label574.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label574.Name = "Label574"
        Me.Label574.Size = New System.Drawing.Size(118, 22)
        Me.Label574.TabIndex = 10
        Me.Label574.Text = "環境係数 βe"
        Me.Label574.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0916
        '
        Me.Txt_gm0916.Location = New System.Drawing.Point(128, 106)
        Me.Txt_gm0916.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0916.Name = "Txt_gm0916"
        Me.Txt_gm0916.Size = New System.Drawing.Size(56, 22)
        Me.Txt_gm0916.TabIndex = 11
        Me.Txt_gm0916.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0917
        '
        Me.Txt_gm0917.Location = New System.Drawing.Point(188, 106)
        Me.Txt_gm0917.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0917.Name = "Txt_gm0917"
        Me.Txt_gm0917.Size = New System.Drawing.Size(56, 22)
        Me.Txt_gm0917.TabIndex = 12
        Me.Txt_gm0917.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label586
        '
        Me.Label586.Location = New System.Drawing.Point(248, 106)
        Me.Label586.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label586.Name = "Label586"
        Me.Label586.Size = New System.Drawing.Size(56, 22)
        Me.Label586.TabIndex = 13
        Me.Label586.Text = "－"
        Me.Label586.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label575
        '
        Me.Label575.Location = New System.Drawing.Point(8, 136)
        Me.Label575.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label575.Name = "Label575"
        Me.Label575.Size = New System.Drawing.Size(118, 22)
        Me.Label575.TabIndex = 14
        Me.Label575.Text = "安全係数 γe"
        Me.Label575.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0918
        '
        Me.Txt_gm0918.Location = New System.Drawing.Point(128, 136)
        Me.Txt_gm0918.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0918.Name = "Txt_gm0918"
        Me.Txt_gm0918.Size = New System.Drawing.Size(56, 22)
        Me.Txt_gm0918.TabIndex = 15
        Me.Txt_gm0918.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0919
        '
        Me.Txt_gm0919.Location = New System.Drawing.Point(188, 136)
        Me.Txt_gm0919.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0919.Name = "Txt_gm0919"
        Me.Txt_gm0919.Size = New System.Drawing.Size(56, 22)
        Me.Txt_gm0919.TabIndex = 16
        Me.Txt_gm0919.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label372
        '
        Me.Label372.Location = New System.Drawing.Point(8, 166)
        Me.Label372.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label372.Name = "Label372"
        Me.Label372.Size = New System.Drawing.Size(118, 22)
        Me.Label372.TabIndex = 17
        Me.Label372.Text = "かぶりの設計値"
        Me.Label372.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0920
        '
        Me.Txt_gm0920.Location = New System.Drawing.Point(128, 166)
        Me.Txt_gm0920.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0920.Name = "Txt_gm0920"
        Me.Txt_gm0920.Size = New System.Drawing.Size(56, 22)
        Me.Txt_gm0920.TabIndex = 18
        Me.Txt_gm0920.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0921
        '
        Me.Txt_gm0921.Location = New System.Drawing.Point(188, 166)
        Me.Txt_gm0921.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0921.Name = "Txt_gm0921"
        Me.Txt_gm0921.Size = New System.Drawing.Size(56, 22)
        Me.Txt_gm0921.TabIndex = 19
        Me.Txt_gm0921.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label588
        '
        Me.Label588.Location = New System.Drawing.Point(248, 166)
        Me.Label588.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label588.Name = "Label588"
        Me.Label588.Size = New System.Drawing.Size(56, 22)
        Me.Label588.TabIndex = 20
        Me.Label588.Text = "mm"
        Me.Label588.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tab_P114
        '
        Me.Tab_P114.Controls.Add(Me.Bt_Help114)
        Me.Tab_P114.Controls.Add(Me.Gpb_gm0956)
        Me.Tab_P114.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P114.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P114.Name = "Tab_P114"
        Me.Tab_P114.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P114.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P114.TabIndex = 3
        Me.Tab_P114.Text = "塩化物イオン濃度"
        Me.Tab_P114.UseVisualStyleBackColor = True
        '
        'Bt_Help114
        '
        Me.Bt_Help114.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help114.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help114.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help114.Name = "Bt_Help114"
        Me.Bt_Help114.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help114.TabIndex = 0
        Me.Bt_Help114.Text = "ヘルプ"
        Me.Bt_Help114.UseVisualStyleBackColor = True
        '
        'Gpb_gm0956
        '
        Me.Gpb_gm0956.Controls.Add(Me.Gpb_gm0966)
        Me.Gpb_gm0956.Controls.Add(Me.Gpb_gm0960)
        Me.Gpb_gm0956.Controls.Add(Me.Gpb_gm0961)
        Me.Gpb_gm0956.Controls.Add(Me.Gpb_gm0958)
        Me.Gpb_gm0956.Controls.Add(Me.Gpb_gm0965)
        Me.Gpb_gm0956.Controls.Add(Me.Gpb_gm0959)
        Me.Gpb_gm0956.Controls.Add(Me.GroupBox11)
        Me.Gpb_gm0956.Controls.Add(Me.GroupBox12)
        Me.Gpb_gm0956.Controls.Add(Me.Panel567)
        Me.Gpb_gm0956.Location = New System.Drawing.Point(6, 24)
        Me.Gpb_gm0956.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0956.Name = "Gpb_gm0956"
        Me.Gpb_gm0956.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0956.Size = New System.Drawing.Size(924, 508)
        Me.Gpb_gm0956.TabIndex = 1
        Me.Gpb_gm0956.TabStop = False
        Me.Gpb_gm0956.Text = "性能の経時変化に対する検討"
        '
        'Gpb_gm0966
        '
        Me.Gpb_gm0966.Controls.Add(Me.Label309)
        Me.Gpb_gm0966.Controls.Add(Me.Txt_gm0922)
        Me.Gpb_gm0966.Controls.Add(Me.Label576)
        Me.Gpb_gm0966.Controls.Add(Me.Txt_gm0923)
        Me.Gpb_gm0966.Location = New System.Drawing.Point(8, 20)
        Me.Gpb_gm0966.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0966.Name = "Gpb_gm0966"
        Me.Gpb_gm0966.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0966.Size = New System.Drawing.Size(300, 58)
        Me.Gpb_gm0966.TabIndex = 0
        Me.Gpb_gm0966.TabStop = False
        Me.Gpb_gm0966.Text = "水セメント比 (%)"
        '
        'Label309
        '
        Me.Label309.Location = New System.Drawing.Point(10, 26)
        Me.Label309.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label309.Name = "Label309"
        Me.Label309.Size = New System.Drawing.Size(40, 22)
        Me.Label309.TabIndex = 0
        Me.Label309.Text = "床版"
        Me.Label309.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0922
        '
        Me.Txt_gm0922.Location = New System.Drawing.Point(54, 26)
        Me.Txt_gm0922.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0922.Name = "Txt_gm0922"
        Me.Txt_gm0922.Size = New System.Drawing.Size(70, 22)
        Me.Txt_gm0922.TabIndex = 1
        Me.Txt_gm0922.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label576
        '
        Me.Label576.Location = New System.Drawing.Point(140, 26)
        Me.Label576.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label576.Name = "Label576"
        Me.Label576.Size = New System.Drawing.Size(30, 22)
        Me.Label576.TabIndex = 2
        Me.Label576.Text = "梁"
        Me.Label576.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0923
        '
        Me.Txt_gm0923.Location = New System.Drawing.Point(174, 26)
        Me.Txt_gm0923.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0923.Name = "Txt_gm0923"
        Me.Txt_gm0923.Size = New System.Drawing.Size(70, 22)
        Me.Txt_gm0923.TabIndex = 3
        Me.Txt_gm0923.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0960
        '
        Me.Gpb_gm0960.Controls.Add(Me.Opt_gm0912)
        Me.Gpb_gm0960.Controls.Add(Me.Opt_gm0913)
        Me.Gpb_gm0960.Location = New System.Drawing.Point(8, 82)
        Me.Gpb_gm0960.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0960.Name = "Gpb_gm0960"
        Me.Gpb_gm0960.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0960.Size = New System.Drawing.Size(300, 60)
        Me.Gpb_gm0960.TabIndex = 1
        Me.Gpb_gm0960.TabStop = False
        Me.Gpb_gm0960.Text = "塩化物イオン濃度の照査方法"
        '
        'Opt_gm0912
        '
        Me.Opt_gm0912.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0912.Location = New System.Drawing.Point(10, 24)
        Me.Opt_gm0912.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0912.Name = "Opt_gm0912"
        Me.Opt_gm0912.Size = New System.Drawing.Size(136, 28)
        Me.Opt_gm0912.TabIndex = 0
        Me.Opt_gm0912.TabStop = True
        Me.Opt_gm0912.Text = "方法１"
        Me.Opt_gm0912.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0912.UseVisualStyleBackColor = True
        '
        'Opt_gm0913
        '
        Me.Opt_gm0913.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0913.Location = New System.Drawing.Point(152, 24)
        Me.Opt_gm0913.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0913.Name = "Opt_gm0913"
        Me.Opt_gm0913.Size = New System.Drawing.Size(136, 28)
        Me.Opt_gm0913.TabIndex = 1
        Me.Opt_gm0913.TabStop = True
        Me.Opt_gm0913.Text = "方法２"
        Me.Opt_gm0913.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0913.UseVisualStyleBackColor = True
        '
        'Gpb_gm0961
        '
        Me.Gpb_gm0961.Controls.Add(Me.Opt_gm0914)
        Me.Gpb_gm0961.Controls.Add(Me.Opt_gm0915)
        Me.Gpb_gm0961.Location = New System.Drawing.Point(8, 146)
        Me.Gpb_gm0961.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0961.Name = "Gpb_gm0961"
        Me.Gpb_gm0961.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0961.Size = New System.Drawing.Size(300, 84)
        Me.Gpb_gm0961.TabIndex = 2
        Me.Gpb_gm0961.TabStop = False
        Me.Gpb_gm0961.Text = "拡散係数 Dd の算定方法"
        '
        'Opt_gm0914
        '
        Me.Opt_gm0914.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0914.Location = New System.Drawing.Point(10, 20)
        Me.Opt_gm0914.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0914.Name = "Opt_gm0914"
        Me.Opt_gm0914.Size = New System.Drawing.Size(280, 28)
        Me.Opt_gm0914.TabIndex = 0
        Me.Opt_gm0914.TabStop = True
        Me.Opt_gm0914.Text = "ひび割れの影響を考慮して算定"
        Me.Opt_gm0914.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0914.UseVisualStyleBackColor = True
        '
        'Opt_gm0915
        '
        Me.Opt_gm0915.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0915.Location = New System.Drawing.Point(10, 52)
        Me.Opt_gm0915.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0915.Name = "Opt_gm0915"
        Me.Opt_gm0915.Size = New System.Drawing.Size(280, 28)
        Me.Opt_gm0915.TabIndex = 1
        Me.Opt_gm0915.TabStop = True
        Me.Opt_gm0915.Text = "水セメント比のみで算定"
        Me.Opt_gm0915.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0915.UseVisualStyleBackColor = True
        '
        'Gpb_gm0958
        '
        Me.Gpb_gm0958.Controls.Add(Me.Gpb_gm0962)
        Me.Gpb_gm0958.Controls.Add(Me.GroupBox62)
        Me.Gpb_gm0958.Location = New System.Drawing.Point(8, 234)
        Me.Gpb_gm0958.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0958.Name = "Gpb_gm0958"
        Me.Gpb_gm0958.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0958.Size = New System.Drawing.Size(300, 124)
        Me.Gpb_gm0958.TabIndex = 3
        Me.Gpb_gm0958.TabStop = False
        Me.Gpb_gm0958.Text = "使用するコンクリートの種類"
        '
        'Gpb_gm0962
        '
        Me.Gpb_gm0962.Controls.Add(Me.Opt_gm0916)
        Me.Gpb_gm0962.Controls.Add(Me.Opt_gm0917)
        Me.Gpb_gm0962.Location = New System.Drawing.Point(8, 20)
        Me.Gpb_gm0962.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0962.Name = "Gpb_gm0962"
        Me.Gpb_gm0962.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0962.Size = New System.Drawing.Size(284, 50)
        Me.Gpb_gm0962.TabIndex = 0
        Me.Gpb_gm0962.TabStop = False
        Me.Gpb_gm0962.Text = "床版"
        '
        'Opt_gm0916
        '
        Me.Opt_gm0916.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0916.Location = New System.Drawing.Point(8, 16)
        Me.Opt_gm0916.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0916.Name = "Opt_gm0916"
        Me.Opt_gm0916.Size = New System.Drawing.Size(132, 28)
        Me.Opt_gm0916.TabIndex = 0
        Me.Opt_gm0916.TabStop = True
        Me.Opt_gm0916.Text = "普通セメント"
        Me.Opt_gm0916.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0916.UseVisualStyleBackColor = True
        '
        'Opt_gm0917
        '
        Me.Opt_gm0917.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0917.Location = New System.Drawing.Point(144, 16)
        Me.Opt_gm0917.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0917.Name = "Opt_gm0917"
        Me.Opt_gm0917.Size = New System.Drawing.Size(132, 28)
        Me.Opt_gm0917.TabIndex = 1
        Me.Opt_gm0917.TabStop = True
        Me.Opt_gm0917.Text = "高炉セメント"
        Me.Opt_gm0917.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0917.UseVisualStyleBackColor = True
        '
        'GroupBox62
        '
        Me.GroupBox62.Controls.Add(Me.Opt_gm0932)
        Me.GroupBox62.Controls.Add(Me.Opt_gm0933)
        Me.GroupBox62.Location = New System.Drawing.Point(8, 72)
        Me.GroupBox62.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox62.Name = "GroupBox62"
        Me.GroupBox62.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox62.Size = New System.Drawing.Size(284, 50)
        Me.GroupBox62.TabIndex = 1
        Me.GroupBox62.TabStop = False
        Me.GroupBox62.Text = "梁"
        '
        'Opt_gm0932
        '
        Me.Opt_gm0932.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0932.Location = New System.Drawing.Point(8, 16)
        Me.Opt_gm0932.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0932.Name = "Opt_gm0932"
        Me.Opt_gm0932.Size = New System.Drawing.Size(132, 28)
        Me.Opt_gm0932.TabIndex = 0
        Me.Opt_gm0932.TabStop = True
        Me.Opt_gm0932.Text = "普通セメント"
        Me.Opt_gm0932.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0932.UseVisualStyleBackColor = True
        '
        'Opt_gm0933
        '
        Me.Opt_gm0933.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0933.Location = New System.Drawing.Point(144, 16)
        Me.Opt_gm0933.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0933.Name = "Opt_gm0933"
        Me.Opt_gm0933.Size = New System.Drawing.Size(132, 28)
        Me.Opt_gm0933.TabIndex = 1
        Me.Opt_gm0933.TabStop = True
        Me.Opt_gm0933.Text = "高炉セメント"
        Me.Opt_gm0933.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0933.UseVisualStyleBackColor = True
        '
        'Gpb_gm0965
        '
        Me.Gpb_gm0965.Controls.Add(Me.GroupBox9)
        Me.Gpb_gm0965.Controls.Add(Me.GroupBox10)
        Me.Gpb_gm0965.Location = New System.Drawing.Point(8, 362)
        Me.Gpb_gm0965.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0965.Name = "Gpb_gm0965"
        Me.Gpb_gm0965.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0965.Size = New System.Drawing.Size(300, 126)
        Me.Gpb_gm0965.TabIndex = 4
        Me.Gpb_gm0965.TabStop = False
        Me.Gpb_gm0965.Text = "鉄筋の防食"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Chk_gm0900)
        Me.GroupBox9.Controls.Add(Me.Chk_gm0901)
        Me.GroupBox9.Location = New System.Drawing.Point(8, 20)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox9.Size = New System.Drawing.Size(284, 52)
        Me.GroupBox9.TabIndex = 0
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "床版"
        '
        'Chk_gm0900
        '
        Me.Chk_gm0900.Location = New System.Drawing.Point(10, 22)
        Me.Chk_gm0900.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0900.Name = "Chk_gm0900"
        Me.Chk_gm0900.Size = New System.Drawing.Size(136, 24)
        Me.Chk_gm0900.TabIndex = 0
        Me.Chk_gm0900.Text = "エポキシ樹脂塗装"
        Me.Chk_gm0900.UseVisualStyleBackColor = True
        '
        'Chk_gm0901
        '
        Me.Chk_gm0901.Location = New System.Drawing.Point(150, 22)
        Me.Chk_gm0901.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0901.Name = "Chk_gm0901"
        Me.Chk_gm0901.Size = New System.Drawing.Size(126, 24)
        Me.Chk_gm0901.TabIndex = 1
        Me.Chk_gm0901.Text = "埋設型枠"
        Me.Chk_gm0901.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Chk_gm0902)
        Me.GroupBox10.Controls.Add(Me.Chk_gm0903)
        Me.GroupBox10.Location = New System.Drawing.Point(8, 74)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox10.Size = New System.Drawing.Size(284, 52)
        Me.GroupBox10.TabIndex = 1
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "梁"
        '
        'Chk_gm0902
        '
        Me.Chk_gm0902.Location = New System.Drawing.Point(10, 22)
        Me.Chk_gm0902.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0902.Name = "Chk_gm0902"
        Me.Chk_gm0902.Size = New System.Drawing.Size(136, 24)
        Me.Chk_gm0902.TabIndex = 0
        Me.Chk_gm0902.Text = "エポキシ樹脂塗装"
        Me.Chk_gm0902.UseVisualStyleBackColor = True
        '
        'Chk_gm0903
        '
        Me.Chk_gm0903.Location = New System.Drawing.Point(150, 22)
        Me.Chk_gm0903.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0903.Name = "Chk_gm0903"
        Me.Chk_gm0903.Size = New System.Drawing.Size(126, 24)
        Me.Chk_gm0903.TabIndex = 1
        Me.Chk_gm0903.Text = "埋設型枠"
        Me.Chk_gm0903.UseVisualStyleBackColor = True
        '
        'Gpb_gm0959
        '
        Me.Gpb_gm0959.Controls.Add(Me.Label562)
        Me.Gpb_gm0959.Controls.Add(Me.Label563)
        Me.Gpb_gm0959.Controls.Add(Me.Label564)
        Me.Gpb_gm0959.Controls.Add(Me.Txt_gm0924)
        Me.Gpb_gm0959.Controls.Add(Me.Txt_gm0925)
        Me.Gpb_gm0959.Controls.Add(Me.Label679)
        Me.Gpb_gm0959.Controls.Add(Me.Label565)
        Me.Gpb_gm0959.Controls.Add(Me.Txt_gm0926)
        Me.Gpb_gm0959.Controls.Add(Me.Txt_gm0927)
        Me.Gpb_gm0959.Controls.Add(Me.Label651)
        Me.Gpb_gm0959.Controls.Add(Me.Label821)
        Me.Gpb_gm0959.Controls.Add(Me.Txt_gm0928)
        Me.Gpb_gm0959.Controls.Add(Me.Txt_gm0929)
        Me.Gpb_gm0959.Controls.Add(Me.Label823)
        Me.Gpb_gm0959.Controls.Add(Me.Label579)
        Me.Gpb_gm0959.Controls.Add(Me.Txt_gm0930)
        Me.Gpb_gm0959.Controls.Add(Me.Txt_gm0931)
        Me.Gpb_gm0959.Controls.Add(Me.Gpb_gm0963)
        Me.Gpb_gm0959.Location = New System.Drawing.Point(316, 20)
        Me.Gpb_gm0959.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0959.Name = "Gpb_gm0959"
        Me.Gpb_gm0959.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0959.Size = New System.Drawing.Size(600, 288)
        Me.Gpb_gm0959.TabIndex = 5
        Me.Gpb_gm0959.TabStop = False
        Me.Gpb_gm0959.Text = "塩化物イオン濃度の諸元"
        '
        'Label562
        '
        Me.Label562.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label562.Location = New System.Drawing.Point(300, 20)
        Me.Label562.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label562.Name = "Label562"
        Me.Label562.Size = New System.Drawing.Size(90, 22)
        Me.Label562.TabIndex = 0
        Me.Label562.Text = "床版"
        Me.Label562.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label563
        '
        Me.Label563.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label563.Location = New System.Drawing.Point(396, 20)
        Me.Label563.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label563.Name = "Label563"
        Me.Label563.Size = New System.Drawing.Size(90, 22)
        Me.Label563.TabIndex = 1
        Me.Label563.Text = "梁"
        Me.Label563.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label564
        '
        Me.Label564.Location = New System.Drawing.Point(8, 46)
        Me.Label564.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label564.Name = "Label564"
        Me.Label564.Size = New System.Drawing.Size(288, 22)
        Me.Label564.TabIndex = 2
        Me.Label564.Text = "鉄筋腐食発生限界濃度 Clim"
        Me.Label564.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0924
        '
        Me.Txt_gm0924.Location = New System.Drawing.Point(300, 46)
        Me.Txt_gm0924.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0924.Name = "Txt_gm0924"
        Me.Txt_gm0924.Size = New System.Drawing.Size(90, 22)
        Me.Txt_gm0924.TabIndex = 3
        Me.Txt_gm0924.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0925
        '
        Me.Txt_gm0925.Location = New System.Drawing.Point(396, 46)
        Me.Txt_gm0925.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0925.Name = "Txt_gm0925"
        Me.Txt_gm0925.Size = New System.Drawing.Size(90, 22)
        Me.Txt_gm0925.TabIndex = 4
        Me.Txt_gm0925.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label679
        '
        Me.Label679.Location = New System.Drawing.Point(492, 46)
        Me.Label679.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label679.Name = "Label679"
        Me.Label679.Size = New System.Drawing.Size(100, 22)
        Me.Label679.TabIndex = 5
        Me.Label679.Text = "kg/m³"
        Me.Label679.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label565
        '
        Me.Label565.Location = New System.Drawing.Point(8, 76)
        Me.Label565.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label565.Name = "Label565"
        Me.Label565.Size = New System.Drawing.Size(288, 22)
        Me.Label565.TabIndex = 6
        Me.Label565.Text = "表面塩化物イオン濃度 C0"
        Me.Label565.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0926
        '
        Me.Txt_gm0926.Location = New System.Drawing.Point(300, 76)
        Me.Txt_gm0926.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0926.Name = "Txt_gm0926"
        Me.Txt_gm0926.Size = New System.Drawing.Size(90, 22)
        Me.Txt_gm0926.TabIndex = 7
        Me.Txt_gm0926.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0927
        '
        Me.Txt_gm0927.Location = New System.Drawing.Point(396, 76)
        Me.Txt_gm0927.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0927.Name = "Txt_gm0927"
        Me.Txt_gm0927.Size = New System.Drawing.Size(90, 22)
        Me.Txt_gm0927.TabIndex = 8
        Me.Txt_gm0927.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label651
        '
        Me.Label651.Location = New System.Drawing.Point(492, 76)
        Me.Label651.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label651.Name = "Label651"
        Me.Label651.Size = New System.Drawing.Size(100, 22)
        Me.Label651.TabIndex = 9
        Me.Label651.Text = "kg/m³"
        Me.Label651.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label821
        '
        Me.Label821.Location = New System.Drawing.Point(8, 106)
        Me.Label821.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label821.Name = "Label821"
        Me.Label821.Size = New System.Drawing.Size(288, 22)
        Me.Label821.TabIndex = 10
        Me.Label821.Text = "初期塩化物イオン濃度 Ci"
        Me.Label821.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0928
        '
        Me.Txt_gm0928.Location = New System.Drawing.Point(300, 106)
        Me.Txt_gm0928.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0928.Name = "Txt_gm0928"
        Me.Txt_gm0928.Size = New System.Drawing.Size(90, 22)
        Me.Txt_gm0928.TabIndex = 11
        Me.Txt_gm0928.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0929
        '
        Me.Txt_gm0929.Location = New System.Drawing.Point(396, 106)
        Me.Txt_gm0929.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0929.Name = "Txt_gm0929"
        Me.Txt_gm0929.Size = New System.Drawing.Size(90, 22)
        Me.Txt_gm0929.TabIndex = 12
        Me.Txt_gm0929.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label823
        '
        Me.Label823.Location = New System.Drawing.Point(492, 106)
        Me.Label823.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label823.Name = "Label823"
        Me.Label823.Size = New System.Drawing.Size(100, 22)
        Me.Label823.TabIndex = 13
        Me.Label823.Text = "kg/m³"
        Me.Label823.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label579
        '
        Me.Label579.Location = New System.Drawing.Point(8, 136)
        Me.Label579.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label579.Name = "Label579"
        Me.Label579.Size = New System.Drawing.Size(288, 22)
        Me.Label579.TabIndex = 14
        Me.Label579.Text = "ひび割れの影響を表す定数 D0"
        Me.Label579.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0930
        '
        Me.Txt_gm0930.Location = New System.Drawing.Point(300, 136)
        Me.Txt_gm0930.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0930.Name = "Txt_gm0930"
        Me.Txt_gm0930.Size = New System.Drawing.Size(90, 22)
        Me.Txt_gm0930.TabIndex = 15
        Me.Txt_gm0930.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0931
        '
        Me.Txt_gm0931.Location = New System.Drawing.Point(396, 136)
        Me.Txt_gm0931.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0931.Name = "Txt_gm0931"
        Me.Txt_gm0931.Size = New System.Drawing.Size(90, 22)
        Me.Txt_gm0931.TabIndex = 16
        Me.Txt_gm0931.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0963
        '
        Me.Gpb_gm0963.Controls.Add(Me.Opt_gm0918)
        Me.Gpb_gm0963.Controls.Add(Me.Opt_gm0919)
        Me.Gpb_gm0963.Controls.Add(Me.Label670)
        Me.Gpb_gm0963.Controls.Add(Me.Txt_gm0932)
        Me.Gpb_gm0963.Controls.Add(Me.Txt_gm0933)
        Me.Gpb_gm0963.Controls.Add(Me.Label559)
        Me.Gpb_gm0963.Controls.Add(Me.Txt_gm0934)
        Me.Gpb_gm0963.Controls.Add(Me.Txt_gm0935)
        Me.Gpb_gm0963.Controls.Add(Me.Label589)
        Me.Gpb_gm0963.Controls.Add(Me.Label560)
        Me.Gpb_gm0963.Controls.Add(Me.Txt_gm0936)
        Me.Gpb_gm0963.Controls.Add(Me.Txt_gm0937)
        Me.Gpb_gm0963.Controls.Add(Me.Label561)
        Me.Gpb_gm0963.Location = New System.Drawing.Point(8, 164)
        Me.Gpb_gm0963.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0963.Name = "Gpb_gm0963"
        Me.Gpb_gm0963.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0963.Size = New System.Drawing.Size(584, 118)
        Me.Gpb_gm0963.TabIndex = 17
        Me.Gpb_gm0963.TabStop = False
        Me.Gpb_gm0963.Text = "拡散係数の特性値 Dk"
        '
        'Opt_gm0918
        '
        Me.Opt_gm0918.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0918.Location = New System.Drawing.Point(8, 24)
        Me.Opt_gm0918.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0918.Name = "Opt_gm0918"
        Me.Opt_gm0918.Size = New System.Drawing.Size(190, 28)
        Me.Opt_gm0918.TabIndex = 0
        Me.Opt_gm0918.TabStop = True
        Me.Opt_gm0918.Text = "Dk を直接入力"
        Me.Opt_gm0918.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0918.UseVisualStyleBackColor = True
        '
        'Opt_gm0919
        '
        Me.Opt_gm0919.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0919.Location = New System.Drawing.Point(8, 60)
        Me.Opt_gm0919.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0919.Name = "Opt_gm0919"
        Me.Opt_gm0919.Size = New System.Drawing.Size(190, 28)
        Me.Opt_gm0919.TabIndex = 1
        Me.Opt_gm0919.TabStop = True
        Me.Opt_gm0919.Text = "係数により計算"
        Me.Opt_gm0919.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0919.UseVisualStyleBackColor = True
        '
        'Label670
        '
        Me.Label670.Location = New System.Drawing.Point(204, 24)
        Me.Label670.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label670.Name = "Label670"
        Me.Label670.Size = New System.Drawing.Size(84, 22)
        Me.Label670.TabIndex = 2
        Me.Label670.Text = "特性値 Dk"
        Me.Label670.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0932
        '
        Me.Txt_gm0932.Location = New System.Drawing.Point(292, 24)
        Me.Txt_gm0932.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0932.Name = "Txt_gm0932"
        Me.Txt_gm0932.Size = New System.Drawing.Size(90, 22)
        Me.Txt_gm0932.TabIndex = 3
        Me.Txt_gm0932.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0933
        '
        Me.Txt_gm0933.Location = New System.Drawing.Point(388, 24)
        Me.Txt_gm0933.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0933.Name = "Txt_gm0933"
        Me.Txt_gm0933.Size = New System.Drawing.Size(90, 22)
        Me.Txt_gm0933.TabIndex = 4
        Me.Txt_gm0933.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label559
        '
        Me.Label559.Location = New System.Drawing.Point(204, 56)
        Me.Label559.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label559.Name = "Label559"
        Me.Label559.Size = New System.Drawing.Size(84, 22)
        Me.Label559.TabIndex = 5
        Me.Label559.Text = "換算係数"
        Me.Label559.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0934
        '
        Me.Txt_gm0934.Location = New System.Drawing.Point(292, 56)
        Me.Txt_gm0934.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0934.Name = "Txt_gm0934"
        Me.Txt_gm0934.Size = New System.Drawing.Size(90, 22)
        Me.Txt_gm0934.TabIndex = 6
        Me.Txt_gm0934.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0935
        '
        Me.Txt_gm0935.Location = New System.Drawing.Point(388, 56)
        Me.Txt_gm0935.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0935.Name = "Txt_gm0935"
        Me.Txt_gm0935.Size = New System.Drawing.Size(90, 22)
        Me.Txt_gm0935.TabIndex = 7
        Me.Txt_gm0935.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label589
        '
        Me.Label589.Location = New System.Drawing.Point(484, 56)
        Me.Label589.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label589.Name = "Label589"
        Me.Label589.Size = New System.Drawing.Size(90, 22)
        Me.Label589.TabIndex = 8
        Me.Label589.Text = "－"
        Me.Label589.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label560
        '
        Me.Label560.Location = New System.Drawing.Point(204, 88)
        Me.Label560.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label560.Name = "Label560"
        Me.Label560.Size = New System.Drawing.Size(84, 22)
        Me.Label560.TabIndex = 9
        Me.Label560.Text = "安全係数"
        Me.Label560.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0936
        '
        Me.Txt_gm0936.Location = New System.Drawing.Point(292, 88)
        Me.Txt_gm0936.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0936.Name = "Txt_gm0936"
        Me.Txt_gm0936.Size = New System.Drawing.Size(90, 22)
        Me.Txt_gm0936.TabIndex = 10
        Me.Txt_gm0936.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0937
        '
        Me.Txt_gm0937.Location = New System.Drawing.Point(388, 88)
        Me.Txt_gm0937.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0937.Name = "Txt_gm0937"
        Me.Txt_gm0937.Size = New System.Drawing.Size(90, 22)
        Me.Txt_gm0937.TabIndex = 11
        Me.Txt_gm0937.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label561
        '
        Me.Label561.Location = New System.Drawing.Point(484, 88)
        Me.Label561.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label561.Name = "Label561"
        Me.Label561.Size = New System.Drawing.Size(90, 22)
        Me.Label561.TabIndex = 12
        Me.Label561.Text = "－"
        Me.Label561.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label336)
        Me.GroupBox11.Controls.Add(Me.Label344)
        Me.GroupBox11.Controls.Add(Me.Label346)
        Me.GroupBox11.Controls.Add(Me.Txt_gm0938)
        Me.GroupBox11.Controls.Add(Me.Txt_gm0939)
        Me.GroupBox11.Controls.Add(Me.Label369)
        Me.GroupBox11.Controls.Add(Me.Label367)
        Me.GroupBox11.Controls.Add(Me.Txt_gm0940)
        Me.GroupBox11.Controls.Add(Me.Txt_gm0941)
        Me.GroupBox11.Controls.Add(Me.Label345)
        Me.GroupBox11.Location = New System.Drawing.Point(316, 312)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox11.Size = New System.Drawing.Size(296, 140)
        Me.GroupBox11.TabIndex = 6
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "エポキシ樹脂塗装鉄筋"
        '
        'Label336
        '
        Me.Label336.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label336.Location = New System.Drawing.Point(108, 20)
        Me.Label336.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label336.Name = "Label336"
        Me.Label336.Size = New System.Drawing.Size(80, 22)
        Me.Label336.TabIndex = 0
        Me.Label336.Text = "床版"
        Me.Label336.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label344
        '
        Me.Label344.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label344.Location = New System.Drawing.Point(192, 20)
        Me.Label344.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label344.Name = "Label344"
        Me.Label344.Size = New System.Drawing.Size(80, 22)
        Me.Label344.TabIndex = 1
        Me.Label344.Text = "梁"
        Me.Label344.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label346
        '
        Me.Label346.Location = New System.Drawing.Point(8, 46)
        Me.Label346.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label346.Name = "Label346"
        Me.Label346.Size = New System.Drawing.Size(96, 22)
        Me.Label346.TabIndex = 2
        Me.Label346.Text = "塗膜の厚さ"
        Me.Label346.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0938
        '
        Me.Txt_gm0938.Location = New System.Drawing.Point(108, 44)
        Me.Txt_gm0938.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0938.Name = "Txt_gm0938"
        Me.Txt_gm0938.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm0938.TabIndex = 3
        Me.Txt_gm0938.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0939
        '
        Me.Txt_gm0939.Location = New System.Drawing.Point(192, 44)
        Me.Txt_gm0939.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0939.Name = "Txt_gm0939"
        Me.Txt_gm0939.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm0939.TabIndex = 4
        Me.Txt_gm0939.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label369
        '
        Me.Label369.Location = New System.Drawing.Point(8, 68)
        Me.Label369.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label369.Name = "Label369"
        Me.Label369.Size = New System.Drawing.Size(96, 18)
        Me.Label369.TabIndex = 5
        Me.Label369.Text = "(mm)"
        Me.Label369.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label367
        '
        Me.Label367.Location = New System.Drawing.Point(8, 94)
        Me.Label367.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label367.Name = "Label367"
        Me.Label367.Size = New System.Drawing.Size(96, 22)
        Me.Label367.TabIndex = 6
        Me.Label367.Text = "拡散係数"
        Me.Label367.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0940
        '
        Me.Txt_gm0940.Location = New System.Drawing.Point(108, 92)
        Me.Txt_gm0940.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0940.Name = "Txt_gm0940"
        Me.Txt_gm0940.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm0940.TabIndex = 7
        Me.Txt_gm0940.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0941
        '
        Me.Txt_gm0941.Location = New System.Drawing.Point(192, 92)
        Me.Txt_gm0941.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0941.Name = "Txt_gm0941"
        Me.Txt_gm0941.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm0941.TabIndex = 8
        Me.Txt_gm0941.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label345
        '
        Me.Label345.Location = New System.Drawing.Point(8, 116)
        Me.Label345.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label345.Name = "Label345"
        Me.Label345.Size = New System.Drawing.Size(96, 18)
        Me.Label345.TabIndex = 9
        Me.Label345.Text = "(cm²/年)"
        Me.Label345.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Label371)
        Me.GroupBox12.Controls.Add(Me.Label374)
        Me.GroupBox12.Controls.Add(Me.Label376)
        Me.GroupBox12.Controls.Add(Me.Txt_gm0942)
        Me.GroupBox12.Controls.Add(Me.Txt_gm0943)
        Me.GroupBox12.Controls.Add(Me.Label392)
        Me.GroupBox12.Controls.Add(Me.Label391)
        Me.GroupBox12.Controls.Add(Me.Txt_gm0944)
        Me.GroupBox12.Controls.Add(Me.Txt_gm0945)
        Me.GroupBox12.Controls.Add(Me.Label400)
        Me.GroupBox12.Location = New System.Drawing.Point(620, 312)
        Me.GroupBox12.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox12.Size = New System.Drawing.Size(296, 140)
        Me.GroupBox12.TabIndex = 7
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "埋設型枠"
        '
        'Label371
        '
        Me.Label371.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label371.Location = New System.Drawing.Point(108, 20)
        Me.Label371.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label371.Name = "Label371"
        Me.Label371.Size = New System.Drawing.Size(80, 22)
        Me.Label371.TabIndex = 0
        Me.Label371.Text = "床版"
        Me.Label371.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label374
        '
        Me.Label374.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label374.Location = New System.Drawing.Point(192, 20)
        Me.Label374.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label374.Name = "Label374"
        Me.Label374.Size = New System.Drawing.Size(80, 22)
        Me.Label374.TabIndex = 1
        Me.Label374.Text = "梁"
        Me.Label374.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label376
        '
        Me.Label376.Location = New System.Drawing.Point(8, 46)
        Me.Label376.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label376.Name = "Label376"
        Me.Label376.Size = New System.Drawing.Size(96, 22)
        Me.Label376.TabIndex = 2
        Me.Label376.Text = "型枠の厚さ"
        Me.Label376.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0942
        '
        Me.Txt_gm0942.Location = New System.Drawing.Point(108, 44)
        Me.Txt_gm0942.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0942.Name = "Txt_gm0942"
        Me.Txt_gm0942.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm0942.TabIndex = 3
        Me.Txt_gm0942.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0943
        '
        Me.Txt_gm0943.Location = New System.Drawing.Point(192, 44)
        Me.Txt_gm0943.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0943.Name = "Txt_gm0943"
        Me.Txt_gm0943.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm0943.TabIndex = 4
        Me.Txt_gm0943.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label392
        '
        Me.Label392.Location = New System.Drawing.Point(8, 68)
        Me.Label392.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label392.Name = "Label392"
        Me.Label392.Size = New System.Drawing.Size(96, 18)
        Me.Label392.TabIndex = 5
        Me.Label392.Text = "(mm)"
        Me.Label392.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label391
        '
        Me.Label391.Location = New System.Drawing.Point(8, 94)
        Me.Label391.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label391.Name = "Label391"
        Me.Label391.Size = New System.Drawing.Size(96, 22)
        Me.Label391.TabIndex = 6
        Me.Label391.Text = "拡散係数"
        Me.Label391.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0944
        '
        Me.Txt_gm0944.Location = New System.Drawing.Point(108, 92)
        Me.Txt_gm0944.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0944.Name = "Txt_gm0944"
        Me.Txt_gm0944.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm0944.TabIndex = 7
        Me.Txt_gm0944.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0945
        '
        Me.Txt_gm0945.Location = New System.Drawing.Point(192, 92)
        Me.Txt_gm0945.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0945.Name = "Txt_gm0945"
        Me.Txt_gm0945.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm0945.TabIndex = 8
        Me.Txt_gm0945.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label400
        '
        Me.Label400.Location = New System.Drawing.Point(8, 116)
        Me.Label400.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label400.Name = "Label400"
        Me.Label400.Size = New System.Drawing.Size(96, 18)
        Me.Label400.TabIndex = 9
        Me.Label400.Text = "(cm²/年)"
        Me.Label400.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel567
        '
        Me.Panel567.Controls.Add(Me.Label558)
        Me.Panel567.Controls.Add(Me.Label590)
        Me.Panel567.Controls.Add(Me.Label557)
        Me.Panel567.Controls.Add(Me.Txt_gm0946)
        Me.Panel567.Location = New System.Drawing.Point(316, 456)
        Me.Panel567.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel567.Name = "Panel567"
        Me.Panel567.Size = New System.Drawing.Size(600, 48)
        Me.Panel567.TabIndex = 8
        '
        'Label558
        '
        Me.Label558.Location = New System.Drawing.Point(0, 2)
        Me.Label558.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label558.Name = "Label558"
        Me.Label558.Size = New System.Drawing.Size(420, 20)
        Me.Label558.TabIndex = 0
        Me.Label558.Text = "鋼材位置における塩化物イオン濃度の設計用値の"
        Me.Label558.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label590
        '
        Me.Label590.Location = New System.Drawing.Point(0, 26)
        Me.Label590.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label590.Name = "Label590"
        Me.Label590.Size = New System.Drawing.Size(420, 20)
        Me.Label590.TabIndex = 1
        Me.Label590.Text = "ばらつきを考慮した安全係数"
        Me.Label590.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label557
        '
        Me.Label557.Location = New System.Drawing.Point(430, 16)
        Me.Label557.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label557.Name = "Label557"
        Me.Label557.Size = New System.Drawing.Size(40, 22)
        Me.Label557.TabIndex = 2
        Me.Label557.Text = "γcl"
        Me.Label557.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0946
        '
        Me.Txt_gm0946.Location = New System.Drawing.Point(474, 14)
        Me.Txt_gm0946.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0946.Name = "Txt_gm0946"
        Me.Txt_gm0946.Size = New System.Drawing.Size(80, 22)
        Me.Txt_gm0946.TabIndex = 3
        Me.Txt_gm0946.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Tab_P113
        '
        Me.Tab_P113.Controls.Add(Me.Bt_Help113)
        Me.Tab_P113.Controls.Add(Me.Gpb_gm0970)
        Me.Tab_P113.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P113.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P113.Name = "Tab_P113"
        Me.Tab_P113.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P113.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P113.TabIndex = 4
        Me.Tab_P113.Text = "疲労限界"
        Me.Tab_P113.UseVisualStyleBackColor = True
        '
        'Bt_Help113
        '
        Me.Bt_Help113.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help113.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help113.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help113.Name = "Bt_Help113"
        Me.Bt_Help113.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help113.TabIndex = 0
        Me.Bt_Help113.Text = "ヘルプ"
        Me.Bt_Help113.UseVisualStyleBackColor = True
        '
        'Gpb_gm0970
        '
        Me.Gpb_gm0970.Controls.Add(Me.Gpb_gm0971)
        Me.Gpb_gm0970.Controls.Add(Me.Gpb_gm0972)
        Me.Gpb_gm0970.Controls.Add(Me.Gpb_gm0973)
        Me.Gpb_gm0970.Location = New System.Drawing.Point(6, 26)
        Me.Gpb_gm0970.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0970.Name = "Gpb_gm0970"
        Me.Gpb_gm0970.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0970.Size = New System.Drawing.Size(924, 300)
        Me.Gpb_gm0970.TabIndex = 1
        Me.Gpb_gm0970.TabStop = False
        Me.Gpb_gm0970.Text = "疲労限界の検討"
        '
        'Gpb_gm0971
        '
        Me.Gpb_gm0971.Controls.Add(Me.Opt_gm0920)
        Me.Gpb_gm0971.Controls.Add(Me.Opt_gm0921)
        Me.Gpb_gm0971.Location = New System.Drawing.Point(8, 22)
        Me.Gpb_gm0971.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0971.Name = "Gpb_gm0971"
        Me.Gpb_gm0971.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0971.Size = New System.Drawing.Size(300, 62)
        Me.Gpb_gm0971.TabIndex = 0
        Me.Gpb_gm0971.TabStop = False
        Me.Gpb_gm0971.Text = "鉄筋の採用方法"
        '
        'Opt_gm0920
        '
        Me.Opt_gm0920.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0920.Location = New System.Drawing.Point(10, 24)
        Me.Opt_gm0920.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0920.Name = "Opt_gm0920"
        Me.Opt_gm0920.Size = New System.Drawing.Size(136, 28)
        Me.Opt_gm0920.TabIndex = 0
        Me.Opt_gm0920.TabStop = True
        Me.Opt_gm0920.Text = "公称値"
        Me.Opt_gm0920.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0920.UseVisualStyleBackColor = True
        '
        'Opt_gm0921
        '
        Me.Opt_gm0921.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0921.Location = New System.Drawing.Point(152, 24)
        Me.Opt_gm0921.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0921.Name = "Opt_gm0921"
        Me.Opt_gm0921.Size = New System.Drawing.Size(136, 28)
        Me.Opt_gm0921.TabIndex = 1
        Me.Opt_gm0921.TabStop = True
        Me.Opt_gm0921.Text = "呼び径"
        Me.Opt_gm0921.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0921.UseVisualStyleBackColor = True
        '
        'Gpb_gm0972
        '
        Me.Gpb_gm0972.Controls.Add(Me.Label591)
        Me.Gpb_gm0972.Controls.Add(Me.Txt_gm0948)
        Me.Gpb_gm0972.Controls.Add(Me.Label592)
        Me.Gpb_gm0972.Controls.Add(Me.Label593)
        Me.Gpb_gm0972.Controls.Add(Me.Txt_gm0949)
        Me.Gpb_gm0972.Controls.Add(Me.Label594)
        Me.Gpb_gm0972.Location = New System.Drawing.Point(8, 90)
        Me.Gpb_gm0972.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0972.Name = "Gpb_gm0972"
        Me.Gpb_gm0972.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0972.Size = New System.Drawing.Size(400, 96)
        Me.Gpb_gm0972.TabIndex = 1
        Me.Gpb_gm0972.TabStop = False
        Me.Gpb_gm0972.Text = "取扱量"
        '
        'Label591
        '
        Me.Label591.Location = New System.Drawing.Point(10, 28)
        Me.Label591.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label591.Name = "Label591"
        Me.Label591.Size = New System.Drawing.Size(140, 22)
        Me.Label591.TabIndex = 0
        Me.Label591.Text = "取扱総貨物量"
        Me.Label591.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0948
        '
        Me.Txt_gm0948.Location = New System.Drawing.Point(154, 28)
        Me.Txt_gm0948.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0948.Name = "Txt_gm0948"
        Me.Txt_gm0948.Size = New System.Drawing.Size(120, 22)
        Me.Txt_gm0948.TabIndex = 1
        Me.Txt_gm0948.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label592
        '
        Me.Label592.Location = New System.Drawing.Point(278, 28)
        Me.Label592.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label592.Name = "Label592"
        Me.Label592.Size = New System.Drawing.Size(60, 22)
        Me.Label592.TabIndex = 2
        Me.Label592.Text = "t"
        Me.Label592.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label593
        '
        Me.Label593.Location = New System.Drawing.Point(10, 60)
        Me.Label593.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label593.Name = "Label593"
        Me.Label593.Size = New System.Drawing.Size(140, 22)
        Me.Label593.TabIndex = 3
        Me.Label593.Text = "総取扱コンテナ数"
        Me.Label593.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_gm0949
        '
        Me.Txt_gm0949.Location = New System.Drawing.Point(154, 60)
        Me.Txt_gm0949.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0949.Name = "Txt_gm0949"
        Me.Txt_gm0949.Size = New System.Drawing.Size(120, 22)
        Me.Txt_gm0949.TabIndex = 4
        Me.Txt_gm0949.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label594
        '
        Me.Label594.Location = New System.Drawing.Point(278, 60)
        Me.Label594.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label594.Name = "Label594"
        Me.Label594.Size = New System.Drawing.Size(60, 22)
        Me.Label594.TabIndex = 5
        Me.Label594.Text = "個"
        Me.Label594.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Gpb_gm0973
        '
        Me.Gpb_gm0973.Controls.Add(Me.Gpb_gm0974)
        Me.Gpb_gm0973.Controls.Add(Me.Gpb_gm0975)
        Me.Gpb_gm0973.Location = New System.Drawing.Point(416, 22)
        Me.Gpb_gm0973.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0973.Name = "Gpb_gm0973"
        Me.Gpb_gm0973.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0973.Size = New System.Drawing.Size(500, 232)
        Me.Gpb_gm0973.TabIndex = 2
        Me.Gpb_gm0973.TabStop = False
        Me.Gpb_gm0973.Text = "クレーンの移動方法"
        '
        'Gpb_gm0974
        '
        Me.Gpb_gm0974.Controls.Add(Me.Opt_gm0922)
        Me.Gpb_gm0974.Controls.Add(Me.Opt_gm0923)
        Me.Gpb_gm0974.Location = New System.Drawing.Point(8, 22)
        Me.Gpb_gm0974.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0974.Name = "Gpb_gm0974"
        Me.Gpb_gm0974.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0974.Size = New System.Drawing.Size(484, 58)
        Me.Gpb_gm0974.TabIndex = 0
        Me.Gpb_gm0974.TabStop = False
        Me.Gpb_gm0974.Text = "床版"
        '
        'Opt_gm0922
        '
        Me.Opt_gm0922.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0922.Location = New System.Drawing.Point(8, 16)
        Me.Opt_gm0922.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0922.Name = "Opt_gm0922"
        Me.Opt_gm0922.Size = New System.Drawing.Size(222, 30)
        Me.Opt_gm0922.TabIndex = 0
        Me.Opt_gm0922.TabStop = True
        Me.Opt_gm0922.Text = "コンテナ数から算定"
        Me.Opt_gm0922.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0922.UseVisualStyleBackColor = True
        '
        'Opt_gm0923
        '
        Me.Opt_gm0923.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0923.Location = New System.Drawing.Point(236, 16)
        Me.Opt_gm0923.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0923.Name = "Opt_gm0923"
        Me.Opt_gm0923.Size = New System.Drawing.Size(222, 30)
        Me.Opt_gm0923.TabIndex = 1
        Me.Opt_gm0923.TabStop = True
        Me.Opt_gm0923.Text = "耐用年数から算定"
        Me.Opt_gm0923.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0923.UseVisualStyleBackColor = True
        '
        'Gpb_gm0975
        '
        Me.Gpb_gm0975.Controls.Add(Me.Gpb_gm0976)
        Me.Gpb_gm0975.Controls.Add(Me.Gpb_gm0977)
        Me.Gpb_gm0975.Location = New System.Drawing.Point(8, 86)
        Me.Gpb_gm0975.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0975.Name = "Gpb_gm0975"
        Me.Gpb_gm0975.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0975.Size = New System.Drawing.Size(484, 138)
        Me.Gpb_gm0975.TabIndex = 1
        Me.Gpb_gm0975.TabStop = False
        Me.Gpb_gm0975.Text = "梁"
        '
        'Gpb_gm0976
        '
        Me.Gpb_gm0976.Controls.Add(Me.Opt_gm0924)
        Me.Gpb_gm0976.Controls.Add(Me.Opt_gm0925)
        Me.Gpb_gm0976.Location = New System.Drawing.Point(8, 22)
        Me.Gpb_gm0976.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0976.Name = "Gpb_gm0976"
        Me.Gpb_gm0976.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0976.Size = New System.Drawing.Size(468, 54)
        Me.Gpb_gm0976.TabIndex = 0
        Me.Gpb_gm0976.TabStop = False
        Me.Gpb_gm0976.Text = "法線平行方向"
        '
        'Opt_gm0924
        '
        Me.Opt_gm0924.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0924.Location = New System.Drawing.Point(8, 16)
        Me.Opt_gm0924.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0924.Name = "Opt_gm0924"
        Me.Opt_gm0924.Size = New System.Drawing.Size(222, 30)
        Me.Opt_gm0924.TabIndex = 0
        Me.Opt_gm0924.TabStop = True
        Me.Opt_gm0924.Text = "コンテナ数から算定"
        Me.Opt_gm0924.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0924.UseVisualStyleBackColor = True
        '
        'Opt_gm0925
        '
        Me.Opt_gm0925.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0925.Location = New System.Drawing.Point(236, 16)
        Me.Opt_gm0925.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0925.Name = "Opt_gm0925"
        Me.Opt_gm0925.Size = New System.Drawing.Size(222, 30)
        Me.Opt_gm0925.TabIndex = 1
        Me.Opt_gm0925.TabStop = True
        Me.Opt_gm0925.Text = "耐用年数から算定"
        Me.Opt_gm0925.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0925.UseVisualStyleBackColor = True
        '
        'Gpb_gm0977
        '
        Me.Gpb_gm0977.Controls.Add(Me.Opt_gm0926)
        Me.Gpb_gm0977.Controls.Add(Me.Opt_gm0927)
        Me.Gpb_gm0977.Location = New System.Drawing.Point(8, 78)
        Me.Gpb_gm0977.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0977.Name = "Gpb_gm0977"
        Me.Gpb_gm0977.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0977.Size = New System.Drawing.Size(468, 54)
        Me.Gpb_gm0977.TabIndex = 1
        Me.Gpb_gm0977.TabStop = False
        Me.Gpb_gm0977.Text = "法線直角方向"
        '
        'Opt_gm0926
        '
        Me.Opt_gm0926.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0926.Location = New System.Drawing.Point(8, 16)
        Me.Opt_gm0926.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0926.Name = "Opt_gm0926"
        Me.Opt_gm0926.Size = New System.Drawing.Size(222, 30)
        Me.Opt_gm0926.TabIndex = 0
        Me.Opt_gm0926.TabStop = True
        Me.Opt_gm0926.Text = "コンテナ数から算定"
        Me.Opt_gm0926.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0926.UseVisualStyleBackColor = True
        '
        'Opt_gm0927
        '
        Me.Opt_gm0927.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0927.Location = New System.Drawing.Point(236, 16)
        Me.Opt_gm0927.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0927.Name = "Opt_gm0927"
        Me.Opt_gm0927.Size = New System.Drawing.Size(222, 30)
        Me.Opt_gm0927.TabIndex = 1
        Me.Opt_gm0927.TabStop = True
        Me.Opt_gm0927.Text = "耐用年数から算定"
        Me.Opt_gm0927.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0927.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        ' チェックボックス用の画像 0:off 1:on (四角枠と、チェック印付きの四角枠)
        Dim Img_Chk(1) As System.Drawing.Bitmap
        For i As Integer = 0 To 1
            Img_Chk(i) = New System.Drawing.Bitmap(16, 16)
            Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(Img_Chk(i))
                g.Clear(System.Drawing.Color.Transparent)
                g.FillRectangle(System.Drawing.Brushes.White, 2, 2, 12, 12)
                g.DrawRectangle(System.Drawing.Pens.Black, 2, 2, 11, 11)
                If i = 1 Then
                    Using pn As New System.Drawing.Pen(System.Drawing.Color.Black, 2)
                        g.DrawLines(pn, New System.Drawing.Point() {New System.Drawing.Point(4, 8), New System.Drawing.Point(7, 11), New System.Drawing.Point(12, 4)})
                    End Using
                End If
            End Using
        Next i
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.Add("check_off.png", Img_Chk(0))
        Me.ImageList1.Images.Add("check_onn.png", Img_Chk(1))
        '
        'frmM_GnkJkn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1067, 760)
        Me.Controls.Add(Me.Tab_C011)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmM_GnkJkn"
        Me.Text = "frmM_GnkJkn"
        CType(Me.GridofGnkEg_Fb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofGnkEg_Hr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofGnkSg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofGnkHg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofGnkTg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_C011.ResumeLayout(False)
        Me.Tab_P110.ResumeLayout(False)
        Me.Tab_P110.PerformLayout()
        Me.Gpb_gm0850.ResumeLayout(False)
        Me.Gpb_gm0850.PerformLayout()
        Me.Gpb_gm0851.ResumeLayout(False)
        Me.Gpb_gm0851.PerformLayout()
        Me.Gpb_gm0852.ResumeLayout(False)
        Me.Gpb_gm0852.PerformLayout()
        Me.Gpb_gm0853.ResumeLayout(False)
        Me.Gpb_gm0853.PerformLayout()
        Me.Gpb_gm0854.ResumeLayout(False)
        Me.Gpb_gm0854.PerformLayout()
        Me.Gpb_gm0855.ResumeLayout(False)
        Me.Gpb_gm0855.PerformLayout()
        Me.Tab_P111.ResumeLayout(False)
        Me.Tab_P111.PerformLayout()
        Me.Gpb_gm0856.ResumeLayout(False)
        Me.Gpb_gm0856.PerformLayout()
        Me.Gpb_gm0857.ResumeLayout(False)
        Me.Gpb_gm0857.PerformLayout()
        Me.Gpb_gm0858.ResumeLayout(False)
        Me.Gpb_gm0858.PerformLayout()
        Me.Gpb_gm0859.ResumeLayout(False)
        Me.Gpb_gm0859.PerformLayout()
        Me.GroupBox59.ResumeLayout(False)
        Me.GroupBox59.PerformLayout()
        Me.GroupBox49.ResumeLayout(False)
        Me.GroupBox49.PerformLayout()
        Me.Tab_P112.ResumeLayout(False)
        Me.Tab_P112.PerformLayout()
        Me.Gpb_gm0950.ResumeLayout(False)
        Me.Gpb_gm0950.PerformLayout()
        Me.Gpb_gm0951.ResumeLayout(False)
        Me.Gpb_gm0951.PerformLayout()
        Me.Panel48.ResumeLayout(False)
        Me.Panel48.PerformLayout()
        Me.Gpb_gm0964.ResumeLayout(False)
        Me.Gpb_gm0964.PerformLayout()
        Me.GroupBox60.ResumeLayout(False)
        Me.GroupBox60.PerformLayout()
        Me.Gpb_gm0952.ResumeLayout(False)
        Me.Gpb_gm0952.PerformLayout()
        Me.Gpb_gm0953.ResumeLayout(False)
        Me.Gpb_gm0953.PerformLayout()
        Me.Gpb_gm0954.ResumeLayout(False)
        Me.Gpb_gm0954.PerformLayout()
        Me.Gpb_gm0955.ResumeLayout(False)
        Me.Gpb_gm0955.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.Panel568.ResumeLayout(False)
        Me.Panel568.PerformLayout()
        Me.Gpb_gm0957.ResumeLayout(False)
        Me.Gpb_gm0957.PerformLayout()
        Me.Tab_P114.ResumeLayout(False)
        Me.Tab_P114.PerformLayout()
        Me.Gpb_gm0956.ResumeLayout(False)
        Me.Gpb_gm0956.PerformLayout()
        Me.Gpb_gm0966.ResumeLayout(False)
        Me.Gpb_gm0966.PerformLayout()
        Me.Gpb_gm0960.ResumeLayout(False)
        Me.Gpb_gm0960.PerformLayout()
        Me.Gpb_gm0961.ResumeLayout(False)
        Me.Gpb_gm0961.PerformLayout()
        Me.Gpb_gm0958.ResumeLayout(False)
        Me.Gpb_gm0958.PerformLayout()
        Me.Gpb_gm0962.ResumeLayout(False)
        Me.Gpb_gm0962.PerformLayout()
        Me.GroupBox62.ResumeLayout(False)
        Me.GroupBox62.PerformLayout()
        Me.Gpb_gm0965.ResumeLayout(False)
        Me.Gpb_gm0965.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.Gpb_gm0959.ResumeLayout(False)
        Me.Gpb_gm0959.PerformLayout()
        Me.Gpb_gm0963.ResumeLayout(False)
        Me.Gpb_gm0963.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.Panel567.ResumeLayout(False)
        Me.Panel567.PerformLayout()
        Me.Tab_P113.ResumeLayout(False)
        Me.Tab_P113.PerformLayout()
        Me.Gpb_gm0970.ResumeLayout(False)
        Me.Gpb_gm0970.PerformLayout()
        Me.Gpb_gm0971.ResumeLayout(False)
        Me.Gpb_gm0971.PerformLayout()
        Me.Gpb_gm0972.ResumeLayout(False)
        Me.Gpb_gm0972.PerformLayout()
        Me.Gpb_gm0973.ResumeLayout(False)
        Me.Gpb_gm0973.PerformLayout()
        Me.Gpb_gm0974.ResumeLayout(False)
        Me.Gpb_gm0974.PerformLayout()
        Me.Gpb_gm0975.ResumeLayout(False)
        Me.Gpb_gm0975.PerformLayout()
        Me.Gpb_gm0976.ResumeLayout(False)
        Me.Gpb_gm0976.PerformLayout()
        Me.Gpb_gm0977.ResumeLayout(False)
        Me.Gpb_gm0977.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
