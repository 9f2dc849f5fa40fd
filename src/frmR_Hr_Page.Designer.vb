Partial Class frmR_Hr_Page
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Tab_C001 = New System.Windows.Forms.TabControl()
        Me.Tab_P010 = New System.Windows.Forms.TabPage()
        Me.Gpb_Hr003 = New System.Windows.Forms.GroupBox()
        Me.Pnl_Hr007 = New System.Windows.Forms.Panel()
        Me.GridofGnk_Hr007 = New BRIRITRO.AEC_GRID()
        Me.Panel75 = New System.Windows.Forms.Panel()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Panel76 = New System.Windows.Forms.Panel()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Panel74 = New System.Windows.Forms.Panel()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Panel73 = New System.Windows.Forms.Panel()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Panel65 = New System.Windows.Forms.Panel()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Pnl_Hr008 = New System.Windows.Forms.Panel()
        Me.GridofGnk_Hr008 = New BRIRITRO.AEC_GRID()
        Me.Panel83 = New System.Windows.Forms.Panel()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Panel82 = New System.Windows.Forms.Panel()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.Panel81 = New System.Windows.Forms.Panel()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Panel80 = New System.Windows.Forms.Panel()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Panel66 = New System.Windows.Forms.Panel()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Gpb_Hr002 = New System.Windows.Forms.GroupBox()
        Me.Pnl_Hr005 = New System.Windows.Forms.Panel()
        Me.GridofGnk_Hr006 = New BRIRITRO.AEC_GRID()
        Me.Lbl_Hr000 = New System.Windows.Forms.Label()
        Me.Lbl_Hr010 = New System.Windows.Forms.Label()
        Me.Panel64 = New System.Windows.Forms.Panel()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Panel72 = New System.Windows.Forms.Panel()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Panel71 = New System.Windows.Forms.Panel()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Panel70 = New System.Windows.Forms.Panel()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Pnl_Hr006 = New System.Windows.Forms.Panel()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Pic_Hr000 = New System.Windows.Forms.PictureBox()
        Me.Pnl_Hr004 = New System.Windows.Forms.Panel()
        Me.GridofGnk_Hr005 = New BRIRITRO.AEC_GRID()
        Me.Panel69 = New System.Windows.Forms.Panel()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Panel68 = New System.Windows.Forms.Panel()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Panel67 = New System.Windows.Forms.Panel()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Panel63 = New System.Windows.Forms.Panel()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Gpb_Hr001 = New System.Windows.Forms.GroupBox()
        Me.Pnl_Hr009 = New System.Windows.Forms.Panel()
        Me.GridofGnk_Hr009 = New BRIRITRO.AEC_GRID()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Pnl_Hr002 = New System.Windows.Forms.Panel()
        Me.GridofGnk_Hr003 = New BRIRITRO.AEC_GRID()
        Me.Panel52 = New System.Windows.Forms.Panel()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Panel51 = New System.Windows.Forms.Panel()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Panel48 = New System.Windows.Forms.Panel()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Pnl_Hr003 = New System.Windows.Forms.Panel()
        Me.GridofGnk_Hr004 = New BRIRITRO.AEC_GRID()
        Me.Panel58 = New System.Windows.Forms.Panel()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Panel57 = New System.Windows.Forms.Panel()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Panel56 = New System.Windows.Forms.Panel()
        Me.Panel55 = New System.Windows.Forms.Panel()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Gpb_Hr000 = New System.Windows.Forms.GroupBox()
        Me.Pnl_Hr000 = New System.Windows.Forms.Panel()
        Me.GridofGnk_Hr000 = New BRIRITRO.AEC_GRID()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Pnl_Hr001 = New System.Windows.Forms.Panel()
        Me.GridofGnk_Hr002 = New BRIRITRO.AEC_GRID()
        Me.GridofGnk_Hr001 = New BRIRITRO.AEC_GRID()
        Me.Panel46 = New System.Windows.Forms.Panel()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Panel45 = New System.Windows.Forms.Panel()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Panel44 = New System.Windows.Forms.Panel()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Panel43 = New System.Windows.Forms.Panel()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Panel42 = New System.Windows.Forms.Panel()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Panel41 = New System.Windows.Forms.Panel()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Panel40 = New System.Windows.Forms.Panel()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Panel39 = New System.Windows.Forms.Panel()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Cmb_EdH010 = New BRIRITRO.AEC_ComboBox()
        Me.Txt_EdH000 = New System.Windows.Forms.TextBox()
        Me.Cmb_EdH000 = New BRIRITRO.AEC_ComboBox()
        Me.Cmb_Hr000 = New System.Windows.Forms.ComboBox()
        Me.Btn_Hr000 = New System.Windows.Forms.Button()
        Me.Btn_Hr001 = New System.Windows.Forms.Button()
        Me.Btn_Hr002 = New System.Windows.Forms.Button()
        Me.Btn_Hr003 = New System.Windows.Forms.Button()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GridofTK_Hr000 = New BRIRITRO.AEC_GRID()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridofTK_HrH000 = New BRIRITRO.AEC_GRID()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tab_C003 = New System.Windows.Forms.TabControl()
        Me.Tab_P030 = New System.Windows.Forms.TabPage()
        Me.Panel289 = New System.Windows.Forms.Panel()
        Me.Panel302 = New System.Windows.Forms.Panel()
        Me.Label780 = New System.Windows.Forms.Label()
        Me.Label781 = New System.Windows.Forms.Label()
        Me.Panel308 = New System.Windows.Forms.Panel()
        Me.Label782 = New System.Windows.Forms.Label()
        Me.Label783 = New System.Windows.Forms.Label()
        Me.Panel314 = New System.Windows.Forms.Panel()
        Me.Label784 = New System.Windows.Forms.Label()
        Me.Label785 = New System.Windows.Forms.Label()
        Me.Panel319 = New System.Windows.Forms.Panel()
        Me.Label786 = New System.Windows.Forms.Label()
        Me.Label787 = New System.Windows.Forms.Label()
        Me.Panel320 = New System.Windows.Forms.Panel()
        Me.Label788 = New System.Windows.Forms.Label()
        Me.Label789 = New System.Windows.Forms.Label()
        Me.Panel325 = New System.Windows.Forms.Panel()
        Me.Label790 = New System.Windows.Forms.Label()
        Me.Label791 = New System.Windows.Forms.Label()
        Me.Panel331 = New System.Windows.Forms.Panel()
        Me.Label792 = New System.Windows.Forms.Label()
        Me.Label793 = New System.Windows.Forms.Label()
        Me.Panel337 = New System.Windows.Forms.Panel()
        Me.Label794 = New System.Windows.Forms.Label()
        Me.Label795 = New System.Windows.Forms.Label()
        Me.Txt_EdH100 = New System.Windows.Forms.TextBox()
        Me.Cmb_EdH110 = New BRIRITRO.AEC_ComboBox()
        Me.Cmb_EdH100 = New BRIRITRO.AEC_ComboBox()
        Me.GridofTK_HrH100 = New BRIRITRO.AEC_GRID()
        Me.Column21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridofTK_Hr100 = New BRIRITRO.AEC_GRID()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cmb_Hr100 = New System.Windows.Forms.ComboBox()
        Me.Btn_Hr100 = New System.Windows.Forms.Button()
        Me.Btn_Hr101 = New System.Windows.Forms.Button()
        Me.Btn_Hr102 = New System.Windows.Forms.Button()
        Me.Btn_Hr103 = New System.Windows.Forms.Button()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.Panel367 = New System.Windows.Forms.Panel()
        Me.GridofKyy_Hr001 = New BRIRITRO.AEC_GRID()
        Me.Panel396 = New System.Windows.Forms.Panel()
        Me.Label264 = New System.Windows.Forms.Label()
        Me.Label265 = New System.Windows.Forms.Label()
        Me.Panel363 = New System.Windows.Forms.Panel()
        Me.Label798 = New System.Windows.Forms.Label()
        Me.Label799 = New System.Windows.Forms.Label()
        Me.Panel364 = New System.Windows.Forms.Panel()
        Me.Label800 = New System.Windows.Forms.Label()
        Me.Label801 = New System.Windows.Forms.Label()
        Me.Panel344 = New System.Windows.Forms.Panel()
        Me.Label796 = New System.Windows.Forms.Label()
        Me.Panel370 = New System.Windows.Forms.Panel()
        Me.Label802 = New System.Windows.Forms.Label()
        Me.Label803 = New System.Windows.Forms.Label()
        Me.Panel362 = New System.Windows.Forms.Panel()
        Me.Label797 = New System.Windows.Forms.Label()
        Me.Panel371 = New System.Windows.Forms.Panel()
        Me.Label804 = New System.Windows.Forms.Label()
        Me.Panel374 = New System.Windows.Forms.Panel()
        Me.Label805 = New System.Windows.Forms.Label()
        Me.Panel376 = New System.Windows.Forms.Panel()
        Me.GridofKyy_Hr000 = New BRIRITRO.AEC_GRID()
        Me.Panel394 = New System.Windows.Forms.Panel()
        Me.Label260 = New System.Windows.Forms.Label()
        Me.Label261 = New System.Windows.Forms.Label()
        Me.Panel395 = New System.Windows.Forms.Panel()
        Me.Label262 = New System.Windows.Forms.Label()
        Me.Label263 = New System.Windows.Forms.Label()
        Me.Panel386 = New System.Windows.Forms.Panel()
        Me.Label810 = New System.Windows.Forms.Label()
        Me.Panel387 = New System.Windows.Forms.Panel()
        Me.Label811 = New System.Windows.Forms.Label()
        Me.Panel388 = New System.Windows.Forms.Panel()
        Me.Label812 = New System.Windows.Forms.Label()
        Me.Label813 = New System.Windows.Forms.Label()
        Me.Panel389 = New System.Windows.Forms.Panel()
        Me.Label814 = New System.Windows.Forms.Label()
        Me.Label815 = New System.Windows.Forms.Label()
        Me.Panel390 = New System.Windows.Forms.Panel()
        Me.Label816 = New System.Windows.Forms.Label()
        Me.Label817 = New System.Windows.Forms.Label()
        Me.Panel391 = New System.Windows.Forms.Panel()
        Me.Label818 = New System.Windows.Forms.Label()
        Me.Label819 = New System.Windows.Forms.Label()
        Me.Panel392 = New System.Windows.Forms.Panel()
        Me.Label820 = New System.Windows.Forms.Label()
        Me.Label821 = New System.Windows.Forms.Label()
        Me.Panel393 = New System.Windows.Forms.Panel()
        Me.Label822 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Tab_C001.SuspendLayout()
        Me.Tab_P010.SuspendLayout()
        Me.Gpb_Hr003.SuspendLayout()
        Me.Pnl_Hr007.SuspendLayout()
        CType(Me.GridofGnk_Hr007, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel75.SuspendLayout()
        Me.Panel76.SuspendLayout()
        Me.Panel74.SuspendLayout()
        Me.Panel73.SuspendLayout()
        Me.Panel65.SuspendLayout()
        Me.Pnl_Hr008.SuspendLayout()
        CType(Me.GridofGnk_Hr008, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel83.SuspendLayout()
        Me.Panel82.SuspendLayout()
        Me.Panel81.SuspendLayout()
        Me.Panel80.SuspendLayout()
        Me.Panel66.SuspendLayout()
        Me.Gpb_Hr002.SuspendLayout()
        Me.Pnl_Hr005.SuspendLayout()
        CType(Me.GridofGnk_Hr006, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel64.SuspendLayout()
        Me.Panel72.SuspendLayout()
        Me.Panel71.SuspendLayout()
        Me.Panel70.SuspendLayout()
        Me.Pnl_Hr006.SuspendLayout()
        CType(Me.Pic_Hr000, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_Hr004.SuspendLayout()
        CType(Me.GridofGnk_Hr005, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel69.SuspendLayout()
        Me.Panel68.SuspendLayout()
        Me.Panel67.SuspendLayout()
        Me.Panel63.SuspendLayout()
        Me.Gpb_Hr001.SuspendLayout()
        Me.Pnl_Hr009.SuspendLayout()
        CType(Me.GridofGnk_Hr009, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Pnl_Hr002.SuspendLayout()
        CType(Me.GridofGnk_Hr003, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel52.SuspendLayout()
        Me.Panel51.SuspendLayout()
        Me.Panel48.SuspendLayout()
        Me.Pnl_Hr003.SuspendLayout()
        CType(Me.GridofGnk_Hr004, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel58.SuspendLayout()
        Me.Panel57.SuspendLayout()
        Me.Panel56.SuspendLayout()
        Me.Panel55.SuspendLayout()
        Me.Gpb_Hr000.SuspendLayout()
        Me.Pnl_Hr000.SuspendLayout()
        CType(Me.GridofGnk_Hr000, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel36.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Pnl_Hr001.SuspendLayout()
        CType(Me.GridofGnk_Hr002, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofGnk_Hr001, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel46.SuspendLayout()
        Me.Panel45.SuspendLayout()
        Me.Panel44.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel14.SuspendLayout()
        CType(Me.GridofTK_Hr000, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofTK_HrH000, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_C003.SuspendLayout()
        Me.Tab_P030.SuspendLayout()
        Me.Panel289.SuspendLayout()
        Me.Panel302.SuspendLayout()
        Me.Panel308.SuspendLayout()
        Me.Panel314.SuspendLayout()
        Me.Panel319.SuspendLayout()
        Me.Panel320.SuspendLayout()
        Me.Panel325.SuspendLayout()
        Me.Panel331.SuspendLayout()
        Me.Panel337.SuspendLayout()
        CType(Me.GridofTK_HrH100, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofTK_Hr100, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox25.SuspendLayout()
        Me.Panel367.SuspendLayout()
        CType(Me.GridofKyy_Hr001, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel396.SuspendLayout()
        Me.Panel363.SuspendLayout()
        Me.Panel364.SuspendLayout()
        Me.Panel344.SuspendLayout()
        Me.Panel370.SuspendLayout()
        Me.Panel362.SuspendLayout()
        Me.Panel371.SuspendLayout()
        Me.Panel374.SuspendLayout()
        Me.Panel376.SuspendLayout()
        CType(Me.GridofKyy_Hr000, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel394.SuspendLayout()
        Me.Panel395.SuspendLayout()
        Me.Panel386.SuspendLayout()
        Me.Panel387.SuspendLayout()
        Me.Panel388.SuspendLayout()
        Me.Panel389.SuspendLayout()
        Me.Panel390.SuspendLayout()
        Me.Panel391.SuspendLayout()
        Me.Panel392.SuspendLayout()
        Me.Panel393.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C001
        '
        Me.Tab_C001.Controls.Add(Me.Tab_P010)
        Me.Tab_C001.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C001.Location = New System.Drawing.Point(13, 621)
        Me.Tab_C001.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C001.Name = "Tab_C001"
        Me.Tab_C001.SelectedIndex = 0
        Me.Tab_C001.Size = New System.Drawing.Size(944, 600)
        Me.Tab_C001.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C001.TabIndex = 5
        '
        'Tab_P010
        '
        Me.Tab_P010.Controls.Add(Me.Gpb_Hr003)
        Me.Tab_P010.Controls.Add(Me.Gpb_Hr002)
        Me.Tab_P010.Controls.Add(Me.Gpb_Hr001)
        Me.Tab_P010.Controls.Add(Me.Gpb_Hr000)
        Me.Tab_P010.Controls.Add(Me.Panel19)
        Me.Tab_P010.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P010.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P010.Name = "Tab_P010"
        Me.Tab_P010.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P010.Size = New System.Drawing.Size(936, 568)
        Me.Tab_P010.TabIndex = 0
        Me.Tab_P010.Text = "梁－法線平行方向１"
        Me.Tab_P010.UseVisualStyleBackColor = True
        '
        'Gpb_Hr003
        '
        Me.Gpb_Hr003.Controls.Add(Me.Pnl_Hr007)
        Me.Gpb_Hr003.Controls.Add(Me.Pnl_Hr008)
        Me.Gpb_Hr003.Location = New System.Drawing.Point(615, 4)
        Me.Gpb_Hr003.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_Hr003.Name = "Gpb_Hr003"
        Me.Gpb_Hr003.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_Hr003.Size = New System.Drawing.Size(317, 240)
        Me.Gpb_Hr003.TabIndex = 174
        Me.Gpb_Hr003.TabStop = False
        Me.Gpb_Hr003.Text = "疲労限界状態の検討"
        '
        'Pnl_Hr007
        '
        Me.Pnl_Hr007.Controls.Add(Me.GridofGnk_Hr007)
        Me.Pnl_Hr007.Controls.Add(Me.Panel75)
        Me.Pnl_Hr007.Controls.Add(Me.Panel76)
        Me.Pnl_Hr007.Controls.Add(Me.Panel74)
        Me.Pnl_Hr007.Controls.Add(Me.Panel73)
        Me.Pnl_Hr007.Controls.Add(Me.Panel65)
        Me.Pnl_Hr007.Location = New System.Drawing.Point(1, 16)
        Me.Pnl_Hr007.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Hr007.Name = "Pnl_Hr007"
        Me.Pnl_Hr007.Size = New System.Drawing.Size(312, 109)
        Me.Pnl_Hr007.TabIndex = 169
        '
        'GridofGnk_Hr007
        '
        Me.GridofGnk_Hr007.AEC_Cell_Col_Flg = True
        Me.GridofGnk_Hr007.AEC_Cell_EditFlg = True
        Me.GridofGnk_Hr007.AEC_Cell_MAX_Value = 0.0R
        Me.GridofGnk_Hr007.AEC_Cell_MIN_Value = 0.0R
        Me.GridofGnk_Hr007.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGnk_Hr007.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGnk_Hr007.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGnk_Hr007.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGnk_Hr007.AEC_EnterFlg = False
        Me.GridofGnk_Hr007.AEC_GridName = ""
        Me.GridofGnk_Hr007.AEC_Gyo_CFlg = False
        Me.GridofGnk_Hr007.AEC_Gyo_Nmax = 0
        Me.GridofGnk_Hr007.AEC_HelpMsgCtl = Nothing
        Me.GridofGnk_Hr007.AEC_HelpMsgFlag = False
        Me.GridofGnk_Hr007.Aec_Img_Click_Flg = True
        Me.GridofGnk_Hr007.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofGnk_Hr007.AEC_KeyCmdDelFlg = False
        Me.GridofGnk_Hr007.AEC_LeaveEv_Flg = CType(0, Short)
        Me.GridofGnk_Hr007.AEC_LineMenuFlag = False
        Me.GridofGnk_Hr007.AEC_LineNoFlag = False
        Me.GridofGnk_Hr007.AEC_ReadOnly_Flg = False
        Me.GridofGnk_Hr007.AEC_RowCount = 0
        Me.GridofGnk_Hr007.AEC_SelectCellColor_Flg = False
        Me.GridofGnk_Hr007.AEC_Txt_Enb_Change = CType(0, Short)
        Me.GridofGnk_Hr007.AllowUserToAddRows = False
        Me.GridofGnk_Hr007.AllowUserToDeleteRows = False
        Me.GridofGnk_Hr007.AllowUserToResizeColumns = False
        Me.GridofGnk_Hr007.AllowUserToResizeRows = False
        Me.GridofGnk_Hr007.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle36.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle36.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle36.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle36.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle36.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle36.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_Hr007.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle36
        Me.GridofGnk_Hr007.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle37.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle37.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGnk_Hr007.DefaultCellStyle = DataGridViewCellStyle37
        Me.GridofGnk_Hr007.Location = New System.Drawing.Point(149, 2)
        Me.GridofGnk_Hr007.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGnk_Hr007.Name = "GridofGnk_Hr007"
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle38.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle38.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle38.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle38.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle38.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle38.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_Hr007.RowHeadersDefaultCellStyle = DataGridViewCellStyle38
        Me.GridofGnk_Hr007.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGnk_Hr007.RowTemplate.Height = 18
        Me.GridofGnk_Hr007.ShowCellToolTips = False
        Me.GridofGnk_Hr007.Size = New System.Drawing.Size(161, 103)
        Me.GridofGnk_Hr007.TabIndex = 0
        Me.GridofGnk_Hr007.TabStop = False
        '
        'Panel75
        '
        Me.Panel75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel75.Controls.Add(Me.Label132)
        Me.Panel75.Controls.Add(Me.Label133)
        Me.Panel75.Controls.Add(Me.Label134)
        Me.Panel75.Controls.Add(Me.Label135)
        Me.Panel75.Controls.Add(Me.Label136)
        Me.Panel75.Location = New System.Drawing.Point(2, 84)
        Me.Panel75.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel75.Name = "Panel75"
        Me.Panel75.Size = New System.Drawing.Size(148, 21)
        Me.Panel75.TabIndex = 167
        '
        'Label132
        '
        Me.Label132.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label132.Location = New System.Drawing.Point(118, 8)
        Me.Label132.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(7, 11)
        Me.Label132.TabIndex = 166
        Me.Label132.Text = "b"
        '
        'Label133
        '
        Me.Label133.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label133.Location = New System.Drawing.Point(78, 8)
        Me.Label133.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(20, 11)
        Me.Label133.TabIndex = 159
        Me.Label133.Text = "crd"
        '
        'Label134
        '
        Me.Label134.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label134.Location = New System.Drawing.Point(42, 8)
        Me.Label134.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(14, 11)
        Me.Label134.TabIndex = 158
        Me.Label134.Text = "rd"
        '
        'Label135
        '
        Me.Label135.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label135.Location = New System.Drawing.Point(13, 8)
        Me.Label135.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(7, 11)
        Me.Label135.TabIndex = 157
        Me.Label135.Text = "i"
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(0, 1)
        Me.Label136.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(136, 15)
        Me.Label136.TabIndex = 3
        Me.Label136.Text = "γ ・σ   /(f    /γ )"
        '
        'Panel76
        '
        Me.Panel76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel76.Controls.Add(Me.Label137)
        Me.Panel76.Controls.Add(Me.Label138)
        Me.Panel76.Location = New System.Drawing.Point(2, 64)
        Me.Panel76.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel76.Name = "Panel76"
        Me.Panel76.Size = New System.Drawing.Size(148, 21)
        Me.Panel76.TabIndex = 166
        '
        'Label137
        '
        Me.Label137.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label137.Location = New System.Drawing.Point(118, 8)
        Me.Label137.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(20, 11)
        Me.Label137.TabIndex = 157
        Me.Label137.Text = "crd"
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(15, 2)
        Me.Label138.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(107, 15)
        Me.Label138.TabIndex = 3
        Me.Label138.Text = "設計疲労強度 f"
        '
        'Panel74
        '
        Me.Panel74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel74.Controls.Add(Me.Label131)
        Me.Panel74.Controls.Add(Me.Label127)
        Me.Panel74.Controls.Add(Me.Label128)
        Me.Panel74.Controls.Add(Me.Label129)
        Me.Panel74.Controls.Add(Me.Label130)
        Me.Panel74.Location = New System.Drawing.Point(2, 44)
        Me.Panel74.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel74.Name = "Panel74"
        Me.Panel74.Size = New System.Drawing.Size(148, 21)
        Me.Panel74.TabIndex = 165
        '
        'Label131
        '
        Me.Label131.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label131.Location = New System.Drawing.Point(118, 8)
        Me.Label131.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(7, 11)
        Me.Label131.TabIndex = 166
        Me.Label131.Text = "b"
        '
        'Label127
        '
        Me.Label127.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label127.Location = New System.Drawing.Point(78, 8)
        Me.Label127.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(20, 11)
        Me.Label127.TabIndex = 159
        Me.Label127.Text = "srd"
        '
        'Label128
        '
        Me.Label128.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label128.Location = New System.Drawing.Point(42, 8)
        Me.Label128.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(14, 11)
        Me.Label128.TabIndex = 158
        Me.Label128.Text = "rd"
        '
        'Label129
        '
        Me.Label129.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label129.Location = New System.Drawing.Point(13, 8)
        Me.Label129.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(7, 11)
        Me.Label129.TabIndex = 157
        Me.Label129.Text = "i"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(0, 1)
        Me.Label130.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(136, 15)
        Me.Label130.TabIndex = 3
        Me.Label130.Text = "γ ・σ   /(f    /γ )"
        '
        'Panel73
        '
        Me.Panel73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel73.Controls.Add(Me.Label125)
        Me.Panel73.Controls.Add(Me.Label126)
        Me.Panel73.Location = New System.Drawing.Point(2, 24)
        Me.Panel73.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel73.Name = "Panel73"
        Me.Panel73.Size = New System.Drawing.Size(148, 21)
        Me.Panel73.TabIndex = 164
        '
        'Label125
        '
        Me.Label125.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label125.Location = New System.Drawing.Point(118, 8)
        Me.Label125.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(20, 11)
        Me.Label125.TabIndex = 157
        Me.Label125.Text = "srd"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(15, 2)
        Me.Label126.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(107, 15)
        Me.Label126.TabIndex = 3
        Me.Label126.Text = "設計疲労強度 f"
        '
        'Panel65
        '
        Me.Panel65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel65.Controls.Add(Me.Label109)
        Me.Panel65.Location = New System.Drawing.Point(2, 2)
        Me.Panel65.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(148, 23)
        Me.Panel65.TabIndex = 161
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(41, 3)
        Me.Label109.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(76, 15)
        Me.Label109.TabIndex = 3
        Me.Label109.Text = "曲げの検討"
        '
        'Pnl_Hr008
        '
        Me.Pnl_Hr008.Controls.Add(Me.GridofGnk_Hr008)
        Me.Pnl_Hr008.Controls.Add(Me.Panel83)
        Me.Pnl_Hr008.Controls.Add(Me.Panel82)
        Me.Pnl_Hr008.Controls.Add(Me.Panel81)
        Me.Pnl_Hr008.Controls.Add(Me.Panel80)
        Me.Pnl_Hr008.Controls.Add(Me.Panel66)
        Me.Pnl_Hr008.Location = New System.Drawing.Point(2, 128)
        Me.Pnl_Hr008.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Hr008.Name = "Pnl_Hr008"
        Me.Pnl_Hr008.Size = New System.Drawing.Size(313, 109)
        Me.Pnl_Hr008.TabIndex = 170
        '
        'GridofGnk_Hr008
        '
        Me.GridofGnk_Hr008.AEC_Cell_Col_Flg = True
        Me.GridofGnk_Hr008.AEC_Cell_EditFlg = True
        Me.GridofGnk_Hr008.AEC_Cell_MAX_Value = 0.0R
        Me.GridofGnk_Hr008.AEC_Cell_MIN_Value = 0.0R
        Me.GridofGnk_Hr008.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGnk_Hr008.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGnk_Hr008.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGnk_Hr008.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGnk_Hr008.AEC_EnterFlg = False
        Me.GridofGnk_Hr008.AEC_GridName = ""
        Me.GridofGnk_Hr008.AEC_Gyo_CFlg = False
        Me.GridofGnk_Hr008.AEC_Gyo_Nmax = 0
        Me.GridofGnk_Hr008.AEC_HelpMsgCtl = Nothing
        Me.GridofGnk_Hr008.AEC_HelpMsgFlag = False
        Me.GridofGnk_Hr008.Aec_Img_Click_Flg = True
        Me.GridofGnk_Hr008.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofGnk_Hr008.AEC_KeyCmdDelFlg = False
        Me.GridofGnk_Hr008.AEC_LeaveEv_Flg = CType(0, Short)
        Me.GridofGnk_Hr008.AEC_LineMenuFlag = False
        Me.GridofGnk_Hr008.AEC_LineNoFlag = False
        Me.GridofGnk_Hr008.AEC_ReadOnly_Flg = False
        Me.GridofGnk_Hr008.AEC_RowCount = 0
        Me.GridofGnk_Hr008.AEC_SelectCellColor_Flg = False
        Me.GridofGnk_Hr008.AEC_Txt_Enb_Change = CType(0, Short)
        Me.GridofGnk_Hr008.AllowUserToAddRows = False
        Me.GridofGnk_Hr008.AllowUserToDeleteRows = False
        Me.GridofGnk_Hr008.AllowUserToResizeColumns = False
        Me.GridofGnk_Hr008.AllowUserToResizeRows = False
        Me.GridofGnk_Hr008.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle39.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle39.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle39.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle39.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle39.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle39.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_Hr008.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle39
        Me.GridofGnk_Hr008.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGnk_Hr008.DefaultCellStyle = DataGridViewCellStyle1
        Me.GridofGnk_Hr008.Location = New System.Drawing.Point(149, 2)
        Me.GridofGnk_Hr008.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGnk_Hr008.Name = "GridofGnk_Hr008"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_Hr008.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GridofGnk_Hr008.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGnk_Hr008.RowTemplate.Height = 18
        Me.GridofGnk_Hr008.ShowCellToolTips = False
        Me.GridofGnk_Hr008.Size = New System.Drawing.Size(161, 103)
        Me.GridofGnk_Hr008.TabIndex = 0
        Me.GridofGnk_Hr008.TabStop = False
        '
        'Panel83
        '
        Me.Panel83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel83.Controls.Add(Me.Label154)
        Me.Panel83.Controls.Add(Me.Label155)
        Me.Panel83.Controls.Add(Me.Label156)
        Me.Panel83.Controls.Add(Me.Label157)
        Me.Panel83.Controls.Add(Me.Label158)
        Me.Panel83.Location = New System.Drawing.Point(2, 84)
        Me.Panel83.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel83.Name = "Panel83"
        Me.Panel83.Size = New System.Drawing.Size(148, 21)
        Me.Panel83.TabIndex = 168
        '
        'Label154
        '
        Me.Label154.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label154.Location = New System.Drawing.Point(126, 8)
        Me.Label154.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(7, 11)
        Me.Label154.TabIndex = 166
        Me.Label154.Text = "b"
        '
        'Label155
        '
        Me.Label155.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label155.Location = New System.Drawing.Point(84, 8)
        Me.Label155.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(20, 11)
        Me.Label155.TabIndex = 159
        Me.Label155.Text = "srd"
        '
        'Label156
        '
        Me.Label156.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label156.Location = New System.Drawing.Point(42, 8)
        Me.Label156.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(21, 11)
        Me.Label156.TabIndex = 158
        Me.Label156.Text = "wrd"
        '
        'Label157
        '
        Me.Label157.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label157.Location = New System.Drawing.Point(13, 8)
        Me.Label157.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(7, 11)
        Me.Label157.TabIndex = 157
        Me.Label157.Text = "i"
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(0, 1)
        Me.Label158.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(144, 15)
        Me.Label158.TabIndex = 3
        Me.Label158.Text = "γ ・σ    /(f'    /γ )"
        '
        'Panel82
        '
        Me.Panel82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel82.Controls.Add(Me.Label152)
        Me.Panel82.Controls.Add(Me.Label153)
        Me.Panel82.Location = New System.Drawing.Point(2, 64)
        Me.Panel82.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel82.Name = "Panel82"
        Me.Panel82.Size = New System.Drawing.Size(148, 21)
        Me.Panel82.TabIndex = 167
        '
        'Label152
        '
        Me.Label152.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label152.Location = New System.Drawing.Point(118, 8)
        Me.Label152.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(25, 11)
        Me.Label152.TabIndex = 157
        Me.Label152.Text = "srd"
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(15, 2)
        Me.Label153.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(110, 15)
        Me.Label153.TabIndex = 3
        Me.Label153.Text = "設計疲労強度 f'"
        '
        'Panel81
        '
        Me.Panel81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel81.Controls.Add(Me.Label147)
        Me.Panel81.Controls.Add(Me.Label148)
        Me.Panel81.Controls.Add(Me.Label149)
        Me.Panel81.Controls.Add(Me.Label150)
        Me.Panel81.Controls.Add(Me.Label151)
        Me.Panel81.Location = New System.Drawing.Point(2, 44)
        Me.Panel81.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel81.Name = "Panel81"
        Me.Panel81.Size = New System.Drawing.Size(148, 21)
        Me.Panel81.TabIndex = 166
        '
        'Label147
        '
        Me.Label147.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label147.Location = New System.Drawing.Point(120, 8)
        Me.Label147.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(7, 11)
        Me.Label147.TabIndex = 166
        Me.Label147.Text = "b"
        '
        'Label148
        '
        Me.Label148.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label148.Location = New System.Drawing.Point(78, 8)
        Me.Label148.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(20, 11)
        Me.Label148.TabIndex = 159
        Me.Label148.Text = "rcd"
        '
        'Label149
        '
        Me.Label149.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label149.Location = New System.Drawing.Point(40, 8)
        Me.Label149.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(14, 11)
        Me.Label149.TabIndex = 158
        Me.Label149.Text = "rd"
        '
        'Label150
        '
        Me.Label150.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label150.Location = New System.Drawing.Point(13, 8)
        Me.Label150.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(7, 11)
        Me.Label150.TabIndex = 157
        Me.Label150.Text = "i"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Location = New System.Drawing.Point(0, 1)
        Me.Label151.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(139, 15)
        Me.Label151.TabIndex = 3
        Me.Label151.Text = "γ ・V   /(V     /γ )"
        '
        'Panel80
        '
        Me.Panel80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel80.Controls.Add(Me.Label145)
        Me.Panel80.Controls.Add(Me.Label146)
        Me.Panel80.Location = New System.Drawing.Point(2, 24)
        Me.Panel80.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel80.Name = "Panel80"
        Me.Panel80.Size = New System.Drawing.Size(148, 21)
        Me.Panel80.TabIndex = 165
        '
        'Label145
        '
        Me.Label145.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label145.Location = New System.Drawing.Point(118, 8)
        Me.Label145.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(20, 11)
        Me.Label145.TabIndex = 157
        Me.Label145.Text = "rcd"
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(2, 2)
        Me.Label146.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(121, 15)
        Me.Label146.TabIndex = 3
        Me.Label146.Text = "設計せん断耐力 V"
        '
        'Panel66
        '
        Me.Panel66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel66.Controls.Add(Me.Label110)
        Me.Panel66.Location = New System.Drawing.Point(2, 2)
        Me.Panel66.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(148, 23)
        Me.Panel66.TabIndex = 161
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(33, 3)
        Me.Label110.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(89, 15)
        Me.Label110.TabIndex = 3
        Me.Label110.Text = "せん断の検討"
        '
        'Gpb_Hr002
        '
        Me.Gpb_Hr002.Controls.Add(Me.Pnl_Hr005)
        Me.Gpb_Hr002.Controls.Add(Me.Pnl_Hr006)
        Me.Gpb_Hr002.Controls.Add(Me.Pnl_Hr004)
        Me.Gpb_Hr002.Location = New System.Drawing.Point(326, 243)
        Me.Gpb_Hr002.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_Hr002.Name = "Gpb_Hr002"
        Me.Gpb_Hr002.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_Hr002.Size = New System.Drawing.Size(605, 320)
        Me.Gpb_Hr002.TabIndex = 173
        Me.Gpb_Hr002.TabStop = False
        Me.Gpb_Hr002.Text = "性能の経時変化の検討"
        '
        'Pnl_Hr005
        '
        Me.Pnl_Hr005.Controls.Add(Me.GridofGnk_Hr006)
        Me.Pnl_Hr005.Controls.Add(Me.Lbl_Hr000)
        Me.Pnl_Hr005.Controls.Add(Me.Lbl_Hr010)
        Me.Pnl_Hr005.Controls.Add(Me.Panel64)
        Me.Pnl_Hr005.Controls.Add(Me.Panel72)
        Me.Pnl_Hr005.Controls.Add(Me.Panel71)
        Me.Pnl_Hr005.Controls.Add(Me.Panel70)
        Me.Pnl_Hr005.Location = New System.Drawing.Point(2, 105)
        Me.Pnl_Hr005.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Hr005.Name = "Pnl_Hr005"
        Me.Pnl_Hr005.Size = New System.Drawing.Size(211, 129)
        Me.Pnl_Hr005.TabIndex = 175
        '
        'GridofGnk_Hr006
        '
        Me.GridofGnk_Hr006.AEC_Cell_Col_Flg = True
        Me.GridofGnk_Hr006.AEC_Cell_EditFlg = True
        Me.GridofGnk_Hr006.AEC_Cell_MAX_Value = 0.0R
        Me.GridofGnk_Hr006.AEC_Cell_MIN_Value = 0.0R
        Me.GridofGnk_Hr006.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGnk_Hr006.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGnk_Hr006.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGnk_Hr006.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGnk_Hr006.AEC_EnterFlg = False
        Me.GridofGnk_Hr006.AEC_GridName = ""
        Me.GridofGnk_Hr006.AEC_Gyo_CFlg = False
        Me.GridofGnk_Hr006.AEC_Gyo_Nmax = 0
        Me.GridofGnk_Hr006.AEC_HelpMsgCtl = Nothing
        Me.GridofGnk_Hr006.AEC_HelpMsgFlag = False
        Me.GridofGnk_Hr006.Aec_Img_Click_Flg = True
        Me.GridofGnk_Hr006.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofGnk_Hr006.AEC_KeyCmdDelFlg = False
        Me.GridofGnk_Hr006.AEC_LeaveEv_Flg = CType(0, Short)
        Me.GridofGnk_Hr006.AEC_LineMenuFlag = False
        Me.GridofGnk_Hr006.AEC_LineNoFlag = False
        Me.GridofGnk_Hr006.AEC_ReadOnly_Flg = False
        Me.GridofGnk_Hr006.AEC_RowCount = 0
        Me.GridofGnk_Hr006.AEC_SelectCellColor_Flg = False
        Me.GridofGnk_Hr006.AEC_Txt_Enb_Change = CType(0, Short)
        Me.GridofGnk_Hr006.AllowUserToAddRows = False
        Me.GridofGnk_Hr006.AllowUserToDeleteRows = False
        Me.GridofGnk_Hr006.AllowUserToResizeColumns = False
        Me.GridofGnk_Hr006.AllowUserToResizeRows = False
        Me.GridofGnk_Hr006.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_Hr006.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofGnk_Hr006.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGnk_Hr006.DefaultCellStyle = DataGridViewCellStyle4
        Me.GridofGnk_Hr006.Location = New System.Drawing.Point(128, 24)
        Me.GridofGnk_Hr006.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGnk_Hr006.Name = "GridofGnk_Hr006"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_Hr006.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.GridofGnk_Hr006.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGnk_Hr006.RowTemplate.Height = 18
        Me.GridofGnk_Hr006.ShowCellToolTips = False
        Me.GridofGnk_Hr006.Size = New System.Drawing.Size(81, 61)
        Me.GridofGnk_Hr006.TabIndex = 0
        Me.GridofGnk_Hr006.TabStop = False
        '
        'Lbl_Hr000
        '
        Me.Lbl_Hr000.AutoSize = True
        Me.Lbl_Hr000.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Hr000.Location = New System.Drawing.Point(139, 106)
        Me.Lbl_Hr000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Hr000.Name = "Lbl_Hr000"
        Me.Lbl_Hr000.Size = New System.Drawing.Size(64, 15)
        Me.Lbl_Hr000.TabIndex = 180
        Me.Lbl_Hr000.Text = "77.7年後"
        '
        'Lbl_Hr010
        '
        Me.Lbl_Hr010.AutoSize = True
        Me.Lbl_Hr010.Location = New System.Drawing.Point(2, 89)
        Me.Lbl_Hr010.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Hr010.Name = "Lbl_Hr010"
        Me.Lbl_Hr010.Size = New System.Drawing.Size(207, 15)
        Me.Lbl_Hr010.TabIndex = 179
        Me.Lbl_Hr010.Text = "鉄筋の腐食限界濃度発生時期："
        '
        'Panel64
        '
        Me.Panel64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel64.Controls.Add(Me.Label108)
        Me.Panel64.Location = New System.Drawing.Point(2, 2)
        Me.Panel64.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(207, 23)
        Me.Panel64.TabIndex = 162
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(7, 2)
        Me.Label108.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(127, 15)
        Me.Label108.TabIndex = 3
        Me.Label108.Text = "塩化物イオンの検討"
        '
        'Panel72
        '
        Me.Panel72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel72.Controls.Add(Me.Label123)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
