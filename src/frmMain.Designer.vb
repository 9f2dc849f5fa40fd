Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.F_ToolStripMenuItem00 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_New = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Open = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Save = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_SaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Import = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_ImportRecentFile00 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_ImportRecentFile01 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_ImportRecentFile02 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_ImportRecentFile03 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_ImportRecentFile04 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem_RecentFile00 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RecentFile01 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RecentFile02 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RecentFile03 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RecentFile04 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem_Exit = New System.Windows.Forms.ToolStripMenuItem()
        Me.F_ToolStripMenuItem01 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input000 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input001 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input003 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input002 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input004 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input005 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input006 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input007 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input008 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input009 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input010 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input011 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Dsp_KuiPos = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Dsp_KuiPos_00 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Dsp_KuiPos_01 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Dsp_KuiPos_02 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Dsp_KuiPos_03 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Dsp_Moshiki = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Dsp_Moshiki_00 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Dsp_Moshiki_01 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Dsp_Moshiki_02 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Dsp_Moshiki_03 = New System.Windows.Forms.ToolStripMenuItem()
        Me.F_ToolStripMenuItem02 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_CalRun = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RstDisp = New System.Windows.Forms.ToolStripMenuItem()
        Me.F_ToolStripMenuItem03 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_HelpM = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_HelpN = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_FAQ = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem_HelpV = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem_User_Page = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RevRec = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Update = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_NewVer = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.Tool_Bt00 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt01 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt03 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt02 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt04 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt05 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt06 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt07 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt09 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt08 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt10 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt11 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tool_Ds00 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Ds01 = New System.Windows.Forms.ToolStripButton()
        Me.Tab_C000 = New System.Windows.Forms.TabControl()
        Me.Tab_P000 = New System.Windows.Forms.TabPage()
        Me.Gpb_gm0001 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm0001 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0000 = New System.Windows.Forms.CheckBox()
        Me.Gpb_gm0002 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0002 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0001 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0000 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0006 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0013 = New System.Windows.Forms.TextBox()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Gpb_gm0003 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0025 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0024 = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Txt_gm0005 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Txt_gm0004 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Txt_gm0003 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt_gm0002 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txt_gm0001 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0004 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Txt_gm0009 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Txt_gm0008 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Txt_gm0007 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Txt_gm0006 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0000 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0000 = New System.Windows.Forms.TextBox()
        Me.Pic_gm0000 = New System.Windows.Forms.PictureBox()
        Me.Bt_Help000 = New System.Windows.Forms.Button()
        Me.Tab_P001 = New System.Windows.Forms.TabPage()
        Me.Bt_Help001 = New System.Windows.Forms.Button()
        Me.Pic_gm0001 = New System.Windows.Forms.PictureBox()
        Me.Gpb_gm0005 = New System.Windows.Forms.GroupBox()
        Me.GridofPile1 = New BRIRITRO.GARDENIA_GRID()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridofPile0 = New BRIRITRO.GARDENIA_GRID()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Txt_gm0011 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0010 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Tab_P002 = New System.Windows.Forms.TabPage()
        Me.Bt_Help002 = New System.Windows.Forms.Button()
        Me.Gpb_gm0010 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0012 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0019 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Txt_gm0018 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Txt_gm0017 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Txt_gm0016 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Gpb_gm0011 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0014 = New System.Windows.Forms.TextBox()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Txt_gm0015 = New System.Windows.Forms.TextBox()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0012 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0007 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0009 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0008 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0011 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0010 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0008 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0009 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Cmb_gm0001 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0002 = New System.Windows.Forms.ComboBox()
        Me.Pic_gm0002 = New System.Windows.Forms.PictureBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Tab_C007 = New System.Windows.Forms.TabControl()
        Me.Tab_P070 = New System.Windows.Forms.TabPage()
        Me.Bt_Help070 = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.Tab_C000.SuspendLayout()
        Me.Tab_P000.SuspendLayout()
        Me.Gpb_gm0001.SuspendLayout()
        Me.Gpb_gm0002.SuspendLayout()
        Me.Gpb_gm0006.SuspendLayout()
        Me.Gpb_gm0003.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Gpb_gm0004.SuspendLayout()
        Me.Gpb_gm0000.SuspendLayout()
        CType(Me.Pic_gm0000, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_P001.SuspendLayout()
        CType(Me.Pic_gm0001, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0005.SuspendLayout()
        CType(Me.GridofPile1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofPile0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_P002.SuspendLayout()
        Me.Gpb_gm0010.SuspendLayout()
        Me.Gpb_gm0012.SuspendLayout()
        Me.Gpb_gm0011.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Gpb_gm0007.SuspendLayout()
        Me.Gpb_gm0008.SuspendLayout()
        Me.Gpb_gm0009.SuspendLayout()
        CType(Me.Pic_gm0002, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.Tab_C007.SuspendLayout()
        Me.Tab_P070.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.F_ToolStripMenuItem00, Me.F_ToolStripMenuItem01, Me.F_ToolStripMenuItem02, Me.F_ToolStripMenuItem03})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(2245, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'F_ToolStripMenuItem00
        '
        Me.F_ToolStripMenuItem00.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_New, Me.MenuItem_Open, Me.MenuItem_Save, Me.MenuItem_SaveAs, Me.MenuItem_Import, Me.ToolStripSeparator1, Me.MenuItem_Print, Me.ToolStripSeparator2, Me.MenuItem_RecentFile00, Me.MenuItem_RecentFile01, Me.MenuItem_RecentFile02, Me.MenuItem_RecentFile03, Me.MenuItem_RecentFile04, Me.ToolStripSeparator3, Me.MenuItem_Exit})
        Me.F_ToolStripMenuItem00.Name = "F_ToolStripMenuItem00"
        Me.F_ToolStripMenuItem00.Size = New System.Drawing.Size(67, 20)
        Me.F_ToolStripMenuItem00.Text = "ファイル(&F)"
        '
        'MenuItem_New
        '
        Me.MenuItem_New.Name = "MenuItem_New"
        Me.MenuItem_New.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_New.Text = "新規(&N)"
        '
        'MenuItem_Open
        '
        Me.MenuItem_Open.Name = "MenuItem_Open"
        Me.MenuItem_Open.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_Open.Text = "開く(&O)"
        '
        'MenuItem_Save
        '
        Me.MenuItem_Save.Name = "MenuItem_Save"
        Me.MenuItem_Save.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_Save.Text = "上書き保存(&S)"
        '
        'MenuItem_SaveAs
        '
        Me.MenuItem_SaveAs.Name = "MenuItem_SaveAs"
        Me.MenuItem_SaveAs.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_SaveAs.Text = "名前を付けて保存(&A)"
        '
        'MenuItem_Import
        '
        Me.MenuItem_Import.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_ImportRecentFile00, Me.MenuItem_ImportRecentFile01, Me.MenuItem_ImportRecentFile02, Me.MenuItem_ImportRecentFile03, Me.MenuItem_ImportRecentFile04})
        Me.MenuItem_Import.Name = "MenuItem_Import"
        Me.MenuItem_Import.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_Import.Text = "桟橋データのインポート(&I)"
        '
        'MenuItem_ImportRecentFile00
        '
        Me.MenuItem_ImportRecentFile00.Name = "MenuItem_ImportRecentFile00"
        Me.MenuItem_ImportRecentFile00.Size = New System.Drawing.Size(169, 22)
        Me.MenuItem_ImportRecentFile00.Text = "ImportRecentFile0"
        '
        'MenuItem_ImportRecentFile01
        '
        Me.MenuItem_ImportRecentFile01.Name = "MenuItem_ImportRecentFile01"
        Me.MenuItem_ImportRecentFile01.Size = New System.Drawing.Size(169, 22)
        Me.MenuItem_ImportRecentFile01.Text = "ImportRecentFile1"
        '
        'MenuItem_ImportRecentFile02
        '
        Me.MenuItem_ImportRecentFile02.Name = "MenuItem_ImportRecentFile02"
        Me.MenuItem_ImportRecentFile02.Size = New System.Drawing.Size(169, 22)
        Me.MenuItem_ImportRecentFile02.Text = "ImportRecentFile2"
        '
        'MenuItem_ImportRecentFile03
        '
        Me.MenuItem_ImportRecentFile03.Name = "MenuItem_ImportRecentFile03"
        Me.MenuItem_ImportRecentFile03.Size = New System.Drawing.Size(169, 22)
        Me.MenuItem_ImportRecentFile03.Text = "ImportRecentFile3"
        '
        'MenuItem_ImportRecentFile04
        '
        Me.MenuItem_ImportRecentFile04.Name = "MenuItem_ImportRecentFile04"
        Me.MenuItem_ImportRecentFile04.Size = New System.Drawing.Size(169, 22)
        Me.MenuItem_ImportRecentFile04.Text = "ImportRecentFile4"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(186, 6)
        '
        'MenuItem_Print
        '
        Me.MenuItem_Print.Name = "MenuItem_Print"
        Me.MenuItem_Print.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_Print.Text = "帳票印刷(&P)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(186, 6)
        '
        'MenuItem_RecentFile00
        '
        Me.MenuItem_RecentFile00.Name = "MenuItem_RecentFile00"
        Me.MenuItem_RecentFile00.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_RecentFile00.Text = "RecentFile0"
        '
        'MenuItem_RecentFile01
        '
        Me.MenuItem_RecentFile01.Name = "MenuItem_RecentFile01"
        Me.MenuItem_RecentFile01.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_RecentFile01.Text = "RecentFile1"
        '
        'MenuItem_RecentFile02
        '
        Me.MenuItem_RecentFile02.Name = "MenuItem_RecentFile02"
        Me.MenuItem_RecentFile02.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_RecentFile02.Text = "RecentFile2"
        '
        'MenuItem_RecentFile03
        '
        Me.MenuItem_RecentFile03.Name = "MenuItem_RecentFile03"
        Me.MenuItem_RecentFile03.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_RecentFile03.Text = "RecentFile3"
        '
        'MenuItem_RecentFile04
        '
        Me.MenuItem_RecentFile04.Name = "MenuItem_RecentFile04"
        Me.MenuItem_RecentFile04.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_RecentFile04.Text = "RecentFile4"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(186, 6)
        '
        'MenuItem_Exit
        '
        Me.MenuItem_Exit.Name = "MenuItem_Exit"
        Me.MenuItem_Exit.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_Exit.Text = "終了(&E)"
        '
        'F_ToolStripMenuItem01
        '
        Me.F_ToolStripMenuItem01.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_Input000, Me.MenuItem_Input001, Me.MenuItem_Input003, Me.MenuItem_Input002, Me.MenuItem_Input004, Me.MenuItem_Input005, Me.MenuItem_Input006, Me.MenuItem_Input007, Me.MenuItem_Input008, Me.MenuItem_Input009, Me.MenuItem_Input010, Me.MenuItem_Input011, Me.MenuItem_Dsp_KuiPos, Me.MenuItem_Dsp_Moshiki})
        Me.F_ToolStripMenuItem01.Name = "F_ToolStripMenuItem01"
        Me.F_ToolStripMenuItem01.Size = New System.Drawing.Size(80, 20)
        Me.F_ToolStripMenuItem01.Text = "データ入力(&I)"
        '
        'MenuItem_Input000
        '
        Me.MenuItem_Input000.Name = "MenuItem_Input000"
        Me.MenuItem_Input000.Size = New System.Drawing.Size(168, 22)
        Me.MenuItem_Input000.Text = "データ01"
        '
        'MenuItem_Input001
        '
        Me.MenuItem_Input001.Name = "MenuItem_Input001"
        Me.MenuItem_Input001.Size = New System.Drawing.Size(168, 22)
        Me.MenuItem_Input001.Text = "データ02"
        '
        'MenuItem_Input003
        '
        Me.MenuItem_Input003.Name = "MenuItem_Input003"
        Me.MenuItem_Input003.Size = New System.Drawing.Size(168, 22)
        Me.MenuItem_Input003.Text = "データ04"
        '
        'MenuItem_Input002
        '
        Me.MenuItem_Input002.Name = "MenuItem_Input002"
        Me.MenuItem_Input002.Size = New System.Drawing.Size(168, 22)
        Me.MenuItem_Input002.Text = "データ03"
        '
        'MenuItem_Input004
        '
        Me.MenuItem_Input004.Name = "MenuItem_Input004"
        Me.MenuItem_Input004.Size = New System.Drawing.Size(168, 22)
        Me.MenuItem_Input004.Text = "データ05"
        '
        'MenuItem_Input005
        '
        Me.MenuItem_Input005.Name = "MenuItem_Input005"
        Me.MenuItem_Input005.Size = New System.Drawing.Size(168, 22)
        Me.MenuItem_Input005.Text = "データ06"
        '
        'MenuItem_Input006
        '
        Me.MenuItem_Input006.Name = "MenuItem_Input006"
        Me.MenuItem_Input006.Size = New System.Drawing.Size(168, 22)
        Me.MenuItem_Input006.Text = "データ07"
        '
        'MenuItem_Input007
        '
        Me.MenuItem_Input007.Name = "MenuItem_Input007"
        Me.MenuItem_Input007.Size = New System.Drawing.Size(168, 22)
        Me.MenuItem_Input007.Text = "データ08"
        '
        'MenuItem_Input008
        '
        Me.MenuItem_Input008.Name = "MenuItem_Input008"
        Me.MenuItem_Input008.Size = New System.Drawing.Size(168, 22)
        Me.MenuItem_Input008.Text = "データ09"
        '
        'MenuItem_Input009
        '
        Me.MenuItem_Input009.Name = "MenuItem_Input009"
        Me.MenuItem_Input009.Size = New System.Drawing.Size(168, 22)
        Me.MenuItem_Input009.Text = "データ10"
        '
        'MenuItem_Input010
        '
        Me.MenuItem_Input010.Name = "MenuItem_Input010"
        Me.MenuItem_Input010.Size = New System.Drawing.Size(168, 22)
        Me.MenuItem_Input010.Text = "データ11"
        '
        'MenuItem_Input011
        '
        Me.MenuItem_Input011.Name = "MenuItem_Input011"
        Me.MenuItem_Input011.Size = New System.Drawing.Size(168, 22)
        Me.MenuItem_Input011.Text = "データ12"
        '
        'MenuItem_Dsp_KuiPos
        '
        Me.MenuItem_Dsp_KuiPos.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_Dsp_KuiPos_00, Me.MenuItem_Dsp_KuiPos_01, Me.MenuItem_Dsp_KuiPos_02, Me.MenuItem_Dsp_KuiPos_03})
        Me.MenuItem_Dsp_KuiPos.Name = "MenuItem_Dsp_KuiPos"
        Me.MenuItem_Dsp_KuiPos.Size = New System.Drawing.Size(168, 22)
        Me.MenuItem_Dsp_KuiPos.Text = "杭配置位置の表示"
        '
        'MenuItem_Dsp_KuiPos_00
        '
        Me.MenuItem_Dsp_KuiPos_00.Name = "MenuItem_Dsp_KuiPos_00"
        Me.MenuItem_Dsp_KuiPos_00.Size = New System.Drawing.Size(110, 22)
        Me.MenuItem_Dsp_KuiPos_00.Text = "上固定"
        '
        'MenuItem_Dsp_KuiPos_01
        '
        Me.MenuItem_Dsp_KuiPos_01.Name = "MenuItem_Dsp_KuiPos_01"
        Me.MenuItem_Dsp_KuiPos_01.Size = New System.Drawing.Size(110, 22)
        Me.MenuItem_Dsp_KuiPos_01.Text = "下固定"
        '
        'MenuItem_Dsp_KuiPos_02
        '
        Me.MenuItem_Dsp_KuiPos_02.Name = "MenuItem_Dsp_KuiPos_02"
        Me.MenuItem_Dsp_KuiPos_02.Size = New System.Drawing.Size(110, 22)
        Me.MenuItem_Dsp_KuiPos_02.Text = "左固定"
        '
        'MenuItem_Dsp_KuiPos_03
        '
        Me.MenuItem_Dsp_KuiPos_03.Name = "MenuItem_Dsp_KuiPos_03"
        Me.MenuItem_Dsp_KuiPos_03.Size = New System.Drawing.Size(110, 22)
        Me.MenuItem_Dsp_KuiPos_03.Text = "右固定"
        '
        'MenuItem_Dsp_Moshiki
        '
        Me.MenuItem_Dsp_Moshiki.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_Dsp_Moshiki_00, Me.MenuItem_Dsp_Moshiki_01, Me.MenuItem_Dsp_Moshiki_02, Me.MenuItem_Dsp_Moshiki_03})
        Me.MenuItem_Dsp_Moshiki.Name = "MenuItem_Dsp_Moshiki"
        Me.MenuItem_Dsp_Moshiki.Size = New System.Drawing.Size(168, 22)
        Me.MenuItem_Dsp_Moshiki.Text = "検討模式図の表示"
        '
        'MenuItem_Dsp_Moshiki_00
        '
        Me.MenuItem_Dsp_Moshiki_00.Name = "MenuItem_Dsp_Moshiki_00"
        Me.MenuItem_Dsp_Moshiki_00.Size = New System.Drawing.Size(110, 22)
        Me.MenuItem_Dsp_Moshiki_00.Text = "上固定"
        '
        'MenuItem_Dsp_Moshiki_01
        '
        Me.MenuItem_Dsp_Moshiki_01.Name = "MenuItem_Dsp_Moshiki_01"
        Me.MenuItem_Dsp_Moshiki_01.Size = New System.Drawing.Size(110, 22)
        Me.MenuItem_Dsp_Moshiki_01.Text = "下固定"
        '
        'MenuItem_Dsp_Moshiki_02
        '
        Me.MenuItem_Dsp_Moshiki_02.Name = "MenuItem_Dsp_Moshiki_02"
        Me.MenuItem_Dsp_Moshiki_02.Size = New System.Drawing.Size(110, 22)
        Me.MenuItem_Dsp_Moshiki_02.Text = "左固定"
        '
        'MenuItem_Dsp_Moshiki_03
        '
        Me.MenuItem_Dsp_Moshiki_03.Name = "MenuItem_Dsp_Moshiki_03"
        Me.MenuItem_Dsp_Moshiki_03.Size = New System.Drawing.Size(110, 22)
        Me.MenuItem_Dsp_Moshiki_03.Text = "右固定"
        '
        'F_ToolStripMenuItem02
        '
        Me.F_ToolStripMenuItem02.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_CalRun, Me.MenuItem_RstDisp})
        Me.F_ToolStripMenuItem02.Name = "F_ToolStripMenuItem02"
        Me.F_ToolStripMenuItem02.Size = New System.Drawing.Size(58, 20)
        Me.F_ToolStripMenuItem02.Text = "計算(&C)"
        '
        'MenuItem_CalRun
        '
        Me.MenuItem_CalRun.Name = "MenuItem_CalRun"
        Me.MenuItem_CalRun.Size = New System.Drawing.Size(138, 22)
        Me.MenuItem_CalRun.Text = "実行(&S)"
        '
        'MenuItem_RstDisp
        '
        Me.MenuItem_RstDisp.Name = "MenuItem_RstDisp"
        Me.MenuItem_RstDisp.Size = New System.Drawing.Size(138, 22)
        Me.MenuItem_RstDisp.Text = "結果表示(&D)"
        '
        'F_ToolStripMenuItem03
        '
        Me.F_ToolStripMenuItem03.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_HelpM, Me.MenuItem_HelpN, Me.MenuItem_FAQ, Me.ToolStripSeparator4, Me.MenuItem_HelpV, Me.ToolStripSeparator5, Me.MenuItem_User_Page, Me.MenuItem_RevRec, Me.MenuItem_Update, Me.MenuItem_NewVer})
        Me.F_ToolStripMenuItem03.Name = "F_ToolStripMenuItem03"
        Me.F_ToolStripMenuItem03.Size = New System.Drawing.Size(65, 20)
        Me.F_ToolStripMenuItem03.Text = "ヘルプ(&H)"
        '
        'MenuItem_HelpM
        '
        Me.MenuItem_HelpM.Name = "MenuItem_HelpM"
        Me.MenuItem_HelpM.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_HelpM.Text = "操作説明(&M)"
        '
        'MenuItem_HelpN
        '
        Me.MenuItem_HelpN.Name = "MenuItem_HelpN"
        Me.MenuItem_HelpN.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_HelpN.Text = "商品概説(&N)"
        '
        'MenuItem_FAQ
        '
        Me.MenuItem_FAQ.Name = "MenuItem_FAQ"
        Me.MenuItem_FAQ.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_FAQ.Text = "よくあるご質問(&Q)"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(241, 6)
        '
        'MenuItem_HelpV
        '
        Me.MenuItem_HelpV.Name = "MenuItem_HelpV"
        Me.MenuItem_HelpV.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_HelpV.Text = "バージョン情報(&A)"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(241, 6)
        '
        'MenuItem_User_Page
        '
        Me.MenuItem_User_Page.Name = "MenuItem_User_Page"
        Me.MenuItem_User_Page.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_User_Page.Text = "ライセンス認証ユーザーページ(&W)"
        '
        'MenuItem_RevRec
        '
        Me.MenuItem_RevRec.Name = "MenuItem_RevRec"
        Me.MenuItem_RevRec.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_RevRec.Text = "更新履歴の確認(&R)"
        '
        'MenuItem_Update
        '
        Me.MenuItem_Update.Name = "MenuItem_Update"
        Me.MenuItem_Update.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_Update.Text = "最新バージョンの確認(&U)"
        '
        'MenuItem_NewVer
        '
        Me.MenuItem_NewVer.Name = "MenuItem_NewVer"
        Me.MenuItem_NewVer.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_NewVer.Text = "起動時に最新バージョンをチェック(&V)"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripSeparator6, Me.ToolStripButton4, Me.ToolStripButton5, Me.ToolStripSeparator7, Me.ToolStripButton6})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(2245, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "新規作成"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "開く"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "上書き保存"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "実行"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton5.Text = "帳票出力"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton6.Text = "操作説明"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Font = New System.Drawing.Font("Yu Gothic UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tool_Bt00, Me.Tool_Bt01, Me.Tool_Bt03, Me.Tool_Bt02, Me.Tool_Bt04, Me.Tool_Bt05, Me.Tool_Bt06, Me.Tool_Bt07, Me.Tool_Bt09, Me.Tool_Bt08, Me.Tool_Bt10, Me.Tool_Bt11, Me.ToolStripSeparator8, Me.Tool_Ds00, Me.Tool_Ds01})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 49)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(2245, 43)
        Me.ToolStrip2.TabIndex = 2
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'Tool_Bt00
        '
        Me.Tool_Bt00.AutoSize = False
        Me.Tool_Bt00.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt00.Image = CType(resources.GetObject("Tool_Bt00.Image"), System.Drawing.Image)
        Me.Tool_Bt00.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt00.Name = "Tool_Bt00"
        Me.Tool_Bt00.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt00.Text = "基本条件"
        Me.Tool_Bt00.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Tool_Bt00.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt01
        '
        Me.Tool_Bt01.AutoSize = False
        Me.Tool_Bt01.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt01.Image = CType(resources.GetObject("Tool_Bt01.Image"), System.Drawing.Image)
        Me.Tool_Bt01.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt01.Name = "Tool_Bt01"
        Me.Tool_Bt01.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt01.Text = "杭寸法"
        Me.Tool_Bt01.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Tool_Bt01.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt03
        '
        Me.Tool_Bt03.AutoSize = False
        Me.Tool_Bt03.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt03.Image = CType(resources.GetObject("Tool_Bt03.Image"), System.Drawing.Image)
        Me.Tool_Bt03.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt03.Name = "Tool_Bt03"
        Me.Tool_Bt03.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt03.Text = "格点式ST"
        Me.Tool_Bt03.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Tool_Bt03.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt02
        '
        Me.Tool_Bt02.AutoSize = False
        Me.Tool_Bt02.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt02.Image = CType(resources.GetObject("Tool_Bt02.Image"), System.Drawing.Image)
        Me.Tool_Bt02.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt02.Name = "Tool_Bt02"
        Me.Tool_Bt02.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt02.Text = "上部工"
        Me.Tool_Bt02.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Tool_Bt02.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt04
        '
        Me.Tool_Bt04.AutoSize = False
        Me.Tool_Bt04.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt04.Image = CType(resources.GetObject("Tool_Bt04.Image"), System.Drawing.Image)
        Me.Tool_Bt04.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt04.Name = "Tool_Bt04"
        Me.Tool_Bt04.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt04.Text = "梁"
        Me.Tool_Bt04.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Tool_Bt04.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt05
        '
        Me.Tool_Bt05.AutoSize = False
        Me.Tool_Bt05.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt05.Image = CType(resources.GetObject("Tool_Bt05.Image"), System.Drawing.Image)
        Me.Tool_Bt05.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt05.Name = "Tool_Bt05"
        Me.Tool_Bt05.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt05.Text = "土質条件"
        Me.Tool_Bt05.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Tool_Bt05.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt06
        '
        Me.Tool_Bt06.AutoSize = False
        Me.Tool_Bt06.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt06.Image = CType(resources.GetObject("Tool_Bt06.Image"), System.Drawing.Image)
        Me.Tool_Bt06.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt06.Name = "Tool_Bt06"
        Me.Tool_Bt06.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt06.Text = "他外力"
        Me.Tool_Bt06.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Tool_Bt06.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt07
        '
        Me.Tool_Bt07.AutoSize = False
        Me.Tool_Bt07.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt07.Image = CType(resources.GetObject("Tool_Bt07.Image"), System.Drawing.Image)
        Me.Tool_Bt07.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt07.Name = "Tool_Bt07"
        Me.Tool_Bt07.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt07.Text = "模式図"
        Me.Tool_Bt07.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Tool_Bt07.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt09
        '
        Me.Tool_Bt09.AutoSize = False
        Me.Tool_Bt09.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt09.Image = CType(resources.GetObject("Tool_Bt09.Image"), System.Drawing.Image)
        Me.Tool_Bt09.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt09.Name = "Tool_Bt09"
        Me.Tool_Bt09.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt09.Text = "組合せ"
        Me.Tool_Bt09.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Tool_Bt09.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt08
        '
        Me.Tool_Bt08.AutoSize = False
        Me.Tool_Bt08.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt08.Image = CType(resources.GetObject("Tool_Bt08.Image"), System.Drawing.Image)
        Me.Tool_Bt08.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt08.Name = "Tool_Bt08"
        Me.Tool_Bt08.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt08.Text = "計算条件"
        Me.Tool_Bt08.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Tool_Bt08.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt10
        '
        Me.Tool_Bt10.AutoSize = False
        Me.Tool_Bt10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt10.Image = CType(resources.GetObject("Tool_Bt10.Image"), System.Drawing.Image)
        Me.Tool_Bt10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt10.Name = "Tool_Bt10"
        Me.Tool_Bt10.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt10.Text = "影響線"
        Me.Tool_Bt10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Tool_Bt10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt11
        '
        Me.Tool_Bt11.AutoSize = False
        Me.Tool_Bt11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt11.Image = CType(resources.GetObject("Tool_Bt11.Image"), System.Drawing.Image)
        Me.Tool_Bt11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt11.Name = "Tool_Bt11"
        Me.Tool_Bt11.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt11.Text = "限界状態"
        Me.Tool_Bt11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Tool_Bt11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 43)
        '
        'Tool_Ds00
        '
        Me.Tool_Ds00.AutoSize = False
        Me.Tool_Ds00.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Ds00.Image = CType(resources.GetObject("Tool_Ds00.Image"), System.Drawing.Image)
        Me.Tool_Ds00.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Ds00.Name = "Tool_Ds00"
        Me.Tool_Ds00.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Ds00.Text = "杭配置図"
        Me.Tool_Ds00.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Ds01
        '
        Me.Tool_Ds01.AutoSize = False
        Me.Tool_Ds01.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Ds01.Image = CType(resources.GetObject("Tool_Ds01.Image"), System.Drawing.Image)
        Me.Tool_Ds01.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Ds01.Name = "Tool_Ds01"
        Me.Tool_Ds01.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Ds01.Text = "模式図"
        Me.Tool_Ds01.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tab_C000
        '
        Me.Tab_C000.Controls.Add(Me.Tab_P000)
        Me.Tab_C000.Controls.Add(Me.Tab_P001)
        Me.Tab_C000.Controls.Add(Me.Tab_P002)
        Me.Tab_C000.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C000.Location = New System.Drawing.Point(24, 229)
        Me.Tab_C000.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C000.Name = "Tab_C000"
        Me.Tab_C000.SelectedIndex = 0
        Me.Tab_C000.Size = New System.Drawing.Size(944, 566)
        Me.Tab_C000.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C000.TabIndex = 3
        '
        'Tab_P000
        '
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0001)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0002)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0006)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0003)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0004)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0000)
        Me.Tab_P000.Controls.Add(Me.Pic_gm0000)
        Me.Tab_P000.Controls.Add(Me.Bt_Help000)
        Me.Tab_P000.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P000.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P000.Name = "Tab_P000"
        Me.Tab_P000.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P000.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P000.TabIndex = 0
        Me.Tab_P000.Text = "条件その１"
        Me.Tab_P000.UseVisualStyleBackColor = True
        '
        'Gpb_gm0001
        '
        Me.Gpb_gm0001.Controls.Add(Me.Chk_gm0001)
        Me.Gpb_gm0001.Controls.Add(Me.Chk_gm0000)
        Me.Gpb_gm0001.Location = New System.Drawing.Point(27, 82)
        Me.Gpb_gm0001.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0001.Name = "Gpb_gm0001"
        Me.Gpb_gm0001.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0001.Size = New System.Drawing.Size(200, 81)
        Me.Gpb_gm0001.TabIndex = 1
        Me.Gpb_gm0001.TabStop = False
        Me.Gpb_gm0001.Text = "上部工の設計"
        '
        'Chk_gm0001
        '
        Me.Chk_gm0001.AutoSize = True
        Me.Chk_gm0001.Location = New System.Drawing.Point(18, 49)
        Me.Chk_gm0001.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0001.Name = "Chk_gm0001"
        Me.Chk_gm0001.Size = New System.Drawing.Size(98, 19)
        Me.Chk_gm0001.TabIndex = 1
        Me.Chk_gm0001.Text = "  梁 の設計"
        Me.Chk_gm0001.UseVisualStyleBackColor = True
        '
        'Chk_gm0000
        '
        Me.Chk_gm0000.AutoSize = True
        Me.Chk_gm0000.Location = New System.Drawing.Point(18, 25)
        Me.Chk_gm0000.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0000.Name = "Chk_gm0000"
        Me.Chk_gm0000.Size = New System.Drawing.Size(98, 19)
        Me.Chk_gm0000.TabIndex = 0
        Me.Chk_gm0000.Text = "床版の設計"
        Me.Chk_gm0000.UseVisualStyleBackColor = True
        '
        'Gpb_gm0002
        '
        Me.Gpb_gm0002.Controls.Add(Me.Opt_gm0002)
        Me.Gpb_gm0002.Controls.Add(Me.Opt_gm0001)
        Me.Gpb_gm0002.Controls.Add(Me.Opt_gm0000)
        Me.Gpb_gm0002.Location = New System.Drawing.Point(236, 76)
        Me.Gpb_gm0002.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0002.Name = "Gpb_gm0002"
        Me.Gpb_gm0002.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0002.Size = New System.Drawing.Size(241, 100)
        Me.Gpb_gm0002.TabIndex = 2
        Me.Gpb_gm0002.TabStop = False
        Me.Gpb_gm0002.Text = "設計法"
        '
        'Opt_gm0002
        '
        Me.Opt_gm0002.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0002.Location = New System.Drawing.Point(21, 67)
        Me.Opt_gm0002.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0002.Name = "Opt_gm0002"
        Me.Opt_gm0002.Size = New System.Drawing.Size(196, 24)
        Me.Opt_gm0002.TabIndex = 2
        Me.Opt_gm0002.TabStop = True
        Me.Opt_gm0002.Text = "限界状態設計法(港湾H30)"
        Me.Opt_gm0002.UseVisualStyleBackColor = True
        '
        'Opt_gm0001
        '
        Me.Opt_gm0001.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0001.Location = New System.Drawing.Point(21, 43)
        Me.Opt_gm0001.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0001.Name = "Opt_gm0001"
        Me.Opt_gm0001.Size = New System.Drawing.Size(196, 24)
        Me.Opt_gm0001.TabIndex = 1
        Me.Opt_gm0001.TabStop = True
        Me.Opt_gm0001.Text = "限界状態設計法"
        Me.Opt_gm0001.UseVisualStyleBackColor = True
        '
        'Opt_gm0000
        '
        Me.Opt_gm0000.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0000.Location = New System.Drawing.Point(21, 19)
        Me.Opt_gm0000.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0000.Name = "Opt_gm0000"
        Me.Opt_gm0000.Size = New System.Drawing.Size(196, 24)
        Me.Opt_gm0000.TabIndex = 0
        Me.Opt_gm0000.TabStop = True
        Me.Opt_gm0000.Text = "許容応力度法"
        Me.Opt_gm0000.UseVisualStyleBackColor = True
        '
        'Gpb_gm0006
        '
        Me.Gpb_gm0006.Controls.Add(Me.Txt_gm0013)
        Me.Gpb_gm0006.Controls.Add(Me.Label142)
        Me.Gpb_gm0006.Location = New System.Drawing.Point(27, 466)
        Me.Gpb_gm0006.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0006.Name = "Gpb_gm0006"
        Me.Gpb_gm0006.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0006.Size = New System.Drawing.Size(450, 46)
        Me.Gpb_gm0006.TabIndex = 5
        Me.Gpb_gm0006.TabStop = False
        Me.Gpb_gm0006.Text = "設計潮位"
        '
        'Txt_gm0013
        '
        Me.Txt_gm0013.Location = New System.Drawing.Point(322, 15)
        Me.Txt_gm0013.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0013.Name = "Txt_gm0013"
        Me.Txt_gm0013.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0013.TabIndex = 0
        Me.Txt_gm0013.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(407, 21)
        Me.Label142.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(28, 15)
        Me.Label142.TabIndex = 15
        Me.Label142.Text = "(m)"
        '
        'Gpb_gm0003
        '
        Me.Gpb_gm0003.Controls.Add(Me.Label10)
        Me.Gpb_gm0003.Controls.Add(Me.Label11)
        Me.Gpb_gm0003.Controls.Add(Me.Txt_gm0005)
        Me.Gpb_gm0003.Controls.Add(Me.Label7)
        Me.Gpb_gm0003.Controls.Add(Me.Label8)
        Me.Gpb_gm0003.Controls.Add(Me.Txt_gm0004)
        Me.Gpb_gm0003.Controls.Add(Me.Label5)
        Me.Gpb_gm0003.Controls.Add(Me.Label6)
        Me.Gpb_gm0003.Controls.Add(Me.Txt_gm0003)
        Me.Gpb_gm0003.Controls.Add(Me.Label3)
        Me.Gpb_gm0003.Controls.Add(Me.Label4)
        Me.Gpb_gm0003.Controls.Add(Me.Txt_gm0002)
        Me.Gpb_gm0003.Controls.Add(Me.Label2)
        Me.Gpb_gm0003.Controls.Add(Me.Label1)
        Me.Gpb_gm0003.Controls.Add(Me.Txt_gm0001)
        Me.Gpb_gm0003.Location = New System.Drawing.Point(27, 175)
        Me.Gpb_gm0003.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0003.Name = "Gpb_gm0003"
        Me.Gpb_gm0003.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0003.Size = New System.Drawing.Size(450, 152)
        Me.Gpb_gm0003.TabIndex = 3
        Me.Gpb_gm0003.TabStop = False
        Me.Gpb_gm0003.Text = "上部工形状"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Opt_gm0025)
        Me.GroupBox1.Controls.Add(Me.Opt_gm0024)
        Me.GroupBox1.Location = New System.Drawing.Point(87, 130)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(206, 70)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Visible = False
        '
        'Opt_gm0025
        '
        Me.Opt_gm0025.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0025.Location = New System.Drawing.Point(13, 40)
        Me.Opt_gm0025.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0025.Name = "Opt_gm0025"
        Me.Opt_gm0025.Size = New System.Drawing.Size(178, 24)
        Me.Opt_gm0025.TabIndex = 1
        Me.Opt_gm0025.TabStop = True
        Me.Opt_gm0025.Text = "法線平行方向"
        Me.Opt_gm0025.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0025.UseVisualStyleBackColor = True
        '
        'Opt_gm0024
        '
        Me.Opt_gm0024.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0024.Location = New System.Drawing.Point(13, 14)
        Me.Opt_gm0024.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0024.Name = "Opt_gm0024"
        Me.Opt_gm0024.Size = New System.Drawing.Size(178, 24)
        Me.Opt_gm0024.TabIndex = 0
        Me.Opt_gm0024.TabStop = True
        Me.Opt_gm0024.Text = "法線直角方向"
        Me.Opt_gm0024.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0024.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(407, 125)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(28, 15)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "(m)"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(20, 124)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(52, 15)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "渡版幅"
        '
        'Txt_gm0005
        '
        Me.Txt_gm0005.Location = New System.Drawing.Point(322, 119)
        Me.Txt_gm0005.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0005.Name = "Txt_gm0005"
        Me.Txt_gm0005.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0005.TabIndex = 4
        Me.Txt_gm0005.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(407, 99)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 15)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "(m)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(20, 98)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(97, 15)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "上部工下端高"
        '
        'Txt_gm0004
        '
        Me.Txt_gm0004.Location = New System.Drawing.Point(322, 94)
        Me.Txt_gm0004.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0004.Name = "Txt_gm0004"
        Me.Txt_gm0004.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0004.TabIndex = 3
        Me.Txt_gm0004.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(407, 75)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 15)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "(m)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 72)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(97, 15)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "上部工天端高"
        '
        'Txt_gm0003
        '
        Me.Txt_gm0003.Location = New System.Drawing.Point(322, 69)
        Me.Txt_gm0003.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0003.Name = "Txt_gm0003"
        Me.Txt_gm0003.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0003.TabIndex = 2
        Me.Txt_gm0003.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(407, 49)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 15)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "(m)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 48)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 15)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "幅"
        '
        'Txt_gm0002
        '
        Me.Txt_gm0002.Location = New System.Drawing.Point(322, 44)
        Me.Txt_gm0002.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0002.Name = "Txt_gm0002"
        Me.Txt_gm0002.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0002.TabIndex = 1
        Me.Txt_gm0002.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(407, 25)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "(m)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 22)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "延長"
        '
        'Txt_gm0001
        '
        Me.Txt_gm0001.Location = New System.Drawing.Point(322, 19)
        Me.Txt_gm0001.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0001.Name = "Txt_gm0001"
        Me.Txt_gm0001.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0001.TabIndex = 0
        Me.Txt_gm0001.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0004
        '
        Me.Gpb_gm0004.Controls.Add(Me.Label13)
        Me.Gpb_gm0004.Controls.Add(Me.Label14)
        Me.Gpb_gm0004.Controls.Add(Me.Txt_gm0009)
        Me.Gpb_gm0004.Controls.Add(Me.Label15)
        Me.Gpb_gm0004.Controls.Add(Me.Label16)
        Me.Gpb_gm0004.Controls.Add(Me.Txt_gm0008)
        Me.Gpb_gm0004.Controls.Add(Me.Label17)
        Me.Gpb_gm0004.Controls.Add(Me.Label18)
        Me.Gpb_gm0004.Controls.Add(Me.Txt_gm0007)
        Me.Gpb_gm0004.Controls.Add(Me.Label19)
        Me.Gpb_gm0004.Controls.Add(Me.Label20)
        Me.Gpb_gm0004.Controls.Add(Me.Txt_gm0006)
        Me.Gpb_gm0004.Location = New System.Drawing.Point(27, 336)
        Me.Gpb_gm0004.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0004.Name = "Gpb_gm0004"
        Me.Gpb_gm0004.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0004.Size = New System.Drawing.Size(450, 122)
        Me.Gpb_gm0004.TabIndex = 4
        Me.Gpb_gm0004.TabStop = False
        Me.Gpb_gm0004.Text = "地表面の設定"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(407, 97)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(28, 15)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "(m)"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(17, 95)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(112, 15)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "法勾配終点位置"
        '
        'Txt_gm0009
        '
        Me.Txt_gm0009.Location = New System.Drawing.Point(322, 91)
        Me.Txt_gm0009.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0009.Name = "Txt_gm0009"
        Me.Txt_gm0009.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0009.TabIndex = 3
        Me.Txt_gm0009.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(407, 72)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(28, 15)
        Me.Label15.TabIndex = 20
        Me.Label15.Text = "(m)"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(17, 70)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(112, 15)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "法勾配開始位置"
        '
        'Txt_gm0008
        '
        Me.Txt_gm0008.Location = New System.Drawing.Point(322, 66)
        Me.Txt_gm0008.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0008.Name = "Txt_gm0008"
        Me.Txt_gm0008.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0008.TabIndex = 2
        Me.Txt_gm0008.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(407, 47)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(28, 15)
        Me.Label17.TabIndex = 17
        Me.Label17.Text = "(m)"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(17, 45)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(107, 15)
        Me.Label18.TabIndex = 16
        Me.Label18.Text = "設計水深　背面"
        '
        'Txt_gm0007
        '
        Me.Txt_gm0007.Location = New System.Drawing.Point(322, 41)
        Me.Txt_gm0007.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0007.Name = "Txt_gm0007"
        Me.Txt_gm0007.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0007.TabIndex = 1
        Me.Txt_gm0007.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(407, 22)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(28, 15)
        Me.Label19.TabIndex = 14
        Me.Label19.Text = "(m)"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(17, 20)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(107, 15)
        Me.Label20.TabIndex = 13
        Me.Label20.Text = "設計水深　前面"
        '
        'Txt_gm0006
        '
        Me.Txt_gm0006.Location = New System.Drawing.Point(322, 16)
        Me.Txt_gm0006.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0006.Name = "Txt_gm0006"
        Me.Txt_gm0006.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0006.TabIndex = 0
        Me.Txt_gm0006.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0000
        '
        Me.Gpb_gm0000.Controls.Add(Me.Txt_gm0000)
        Me.Gpb_gm0000.Location = New System.Drawing.Point(27, 21)
        Me.Gpb_gm0000.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0000.Name = "Gpb_gm0000"
        Me.Gpb_gm0000.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0000.Size = New System.Drawing.Size(450, 50)
        Me.Gpb_gm0000.TabIndex = 0
        Me.Gpb_gm0000.TabStop = False
        Me.Gpb_gm0000.Text = "業務名称　（３０文字まで）"
        '
        'Txt_gm0000
        '
        Me.Txt_gm0000.Location = New System.Drawing.Point(13, 20)
        Me.Txt_gm0000.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0000.MaxLength = 30
        Me.Txt_gm0000.Name = "Txt_gm0000"
        Me.Txt_gm0000.Size = New System.Drawing.Size(428, 22)
        Me.Txt_gm0000.TabIndex = 0
        '
        'Pic_gm0000
        '
        Me.Pic_gm0000.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0000.Image = CType(resources.GetObject("Pic_gm0000.Image"), System.Drawing.Image)
        Me.Pic_gm0000.Location = New System.Drawing.Point(494, 29)
        Me.Pic_gm0000.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0000.Name = "Pic_gm0000"
        Me.Pic_gm0000.Size = New System.Drawing.Size(427, 484)
        Me.Pic_gm0000.TabIndex = 31
        Me.Pic_gm0000.TabStop = False
        '
        'Bt_Help000
        '
        Me.Bt_Help000.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help000.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help000.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help000.Name = "Bt_Help000"
        Me.Bt_Help000.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help000.TabIndex = 5
        Me.Bt_Help000.Text = "ヘルプ"
        Me.Bt_Help000.UseVisualStyleBackColor = True
        '
        'Tab_P001
        '
        Me.Tab_P001.Controls.Add(Me.Bt_Help001)
        Me.Tab_P001.Controls.Add(Me.Pic_gm0001)
        Me.Tab_P001.Controls.Add(Me.Gpb_gm0005)
        Me.Tab_P001.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P001.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P001.Name = "Tab_P001"
        Me.Tab_P001.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P001.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P001.TabIndex = 1
        Me.Tab_P001.Text = "条件その２"
        Me.Tab_P001.UseVisualStyleBackColor = True
        '
        'Bt_Help001
        '
        Me.Bt_Help001.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help001.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help001.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help001.Name = "Bt_Help001"
        Me.Bt_Help001.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help001.TabIndex = 1
        Me.Bt_Help001.Text = "ヘルプ"
        Me.Bt_Help001.UseVisualStyleBackColor = True
        '
        'Pic_gm0001
        '
        Me.Pic_gm0001.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0001.Location = New System.Drawing.Point(494, 29)
        Me.Pic_gm0001.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0001.Name = "Pic_gm0001"
        Me.Pic_gm0001.Size = New System.Drawing.Size(427, 484)
        Me.Pic_gm0001.TabIndex = 24
        Me.Pic_gm0001.TabStop = False
        '
        'Gpb_gm0005
        '
        Me.Gpb_gm0005.Controls.Add(Me.GridofPile1)
        Me.Gpb_gm0005.Controls.Add(Me.GridofPile0)
        Me.Gpb_gm0005.Controls.Add(Me.Label22)
        Me.Gpb_gm0005.Controls.Add(Me.Label21)
        Me.Gpb_gm0005.Controls.Add(Me.Txt_gm0011)
        Me.Gpb_gm0005.Controls.Add(Me.Txt_gm0010)
        Me.Gpb_gm0005.Controls.Add(Me.Label24)
        Me.Gpb_gm0005.Controls.Add(Me.Label23)
        Me.Gpb_gm0005.Location = New System.Drawing.Point(27, 29)
        Me.Gpb_gm0005.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0005.Name = "Gpb_gm0005"
        Me.Gpb_gm0005.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0005.Size = New System.Drawing.Size(450, 324)
        Me.Gpb_gm0005.TabIndex = 0
        Me.Gpb_gm0005.TabStop = False
        Me.Gpb_gm0005.Text = "杭配置位置"
        '
        'GridofPile1
        '
        Me.GridofPile1.GARDENIA_Cell_Col_Flg = True
        Me.GridofPile1.GARDENIA_Cell_EditFlg = True
        Me.GridofPile1.GARDENIA_Cell_MAX_Value = 0
        Me.GridofPile1.GARDENIA_Cell_MIN_Value = 0
        Me.GridofPile1.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofPile1.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofPile1.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofPile1.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofPile1.GARDENIA_EnterFlg = False
        Me.GridofPile1.GARDENIA_GridName = ""
        Me.GridofPile1.GARDENIA_Gyo_CFlg = False
        Me.GridofPile1.GARDENIA_Gyo_Nmax = 0
        Me.GridofPile1.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofPile1.GARDENIA_HelpMsgFlag = False
        Me.GridofPile1.Gardenia_Img_Click_Flg = True
        Me.GridofPile1.GARDENIA_Img_Enb_Change = 0
        Me.GridofPile1.GARDENIA_KeyCmdDelFlg = False
        Me.GridofPile1.GARDENIA_LeaveEv_Flg = 0
        Me.GridofPile1.GARDENIA_LineMenuFlag = False
        Me.GridofPile1.GARDENIA_LineNoFlag = False
        Me.GridofPile1.GARDENIA_ReadOnly_Flg = False
        Me.GridofPile1.GARDENIA_RowCount = 0
        Me.GridofPile1.GARDENIA_SelectCellColor_Flg = False
        Me.GridofPile1.GARDENIA_Txt_Enb_Change = 0
        Me.GridofPile1.AllowUserToAddRows = False
        Me.GridofPile1.AllowUserToDeleteRows = False
        Me.GridofPile1.AllowUserToResizeColumns = False
        Me.GridofPile1.AllowUserToResizeRows = False
        Me.GridofPile1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofPile1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofPile1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridofPile1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofPile1.DefaultCellStyle = DataGridViewCellStyle1
        Me.GridofPile1.Location = New System.Drawing.Point(239, 130)
        Me.GridofPile1.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofPile1.Name = "GridofPile1"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofPile1.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GridofPile1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofPile1.RowTemplate.Height = 18
        Me.GridofPile1.ShowCellToolTips = False
        Me.GridofPile1.Size = New System.Drawing.Size(172, 179)
        Me.GridofPile1.TabIndex = 3
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn1.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GridofPile0
        '
        Me.GridofPile0.GARDENIA_Cell_Col_Flg = True
        Me.GridofPile0.GARDENIA_Cell_EditFlg = True
        Me.GridofPile0.GARDENIA_Cell_MAX_Value = 0
        Me.GridofPile0.GARDENIA_Cell_MIN_Value = 0
        Me.GridofPile0.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofPile0.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofPile0.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofPile0.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofPile0.GARDENIA_EnterFlg = False
        Me.GridofPile0.GARDENIA_GridName = ""
        Me.GridofPile0.GARDENIA_Gyo_CFlg = False
        Me.GridofPile0.GARDENIA_Gyo_Nmax = 0
        Me.GridofPile0.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofPile0.GARDENIA_HelpMsgFlag = False
        Me.GridofPile0.Gardenia_Img_Click_Flg = True
        Me.GridofPile0.GARDENIA_Img_Enb_Change = 0
        Me.GridofPile0.GARDENIA_KeyCmdDelFlg = False
        Me.GridofPile0.GARDENIA_LeaveEv_Flg = 0
        Me.GridofPile0.GARDENIA_LineMenuFlag = False
        Me.GridofPile0.GARDENIA_LineNoFlag = False
        Me.GridofPile0.GARDENIA_ReadOnly_Flg = False
        Me.GridofPile0.GARDENIA_RowCount = 0
        Me.GridofPile0.GARDENIA_SelectCellColor_Flg = False
        Me.GridofPile0.GARDENIA_Txt_Enb_Change = 0
        Me.GridofPile0.AllowUserToAddRows = False
        Me.GridofPile0.AllowUserToDeleteRows = False
        Me.GridofPile0.AllowUserToResizeColumns = False
        Me.GridofPile0.AllowUserToResizeRows = False
        Me.GridofPile0.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofPile0.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofPile0.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridofPile0.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofPile0.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofPile0.Location = New System.Drawing.Point(28, 130)
        Me.GridofPile0.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofPile0.Name = "GridofPile0"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofPile0.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.GridofPile0.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofPile0.RowTemplate.Height = 18
        Me.GridofPile0.ShowCellToolTips = False
        Me.GridofPile0.Size = New System.Drawing.Size(172, 179)
        Me.GridofPile0.TabIndex = 2
        '
        'Column1
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(57, 60)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(213, 15)
        Me.Label22.TabIndex = 14
        Me.Label22.Text = "法線直角方向の杭の列数（本）"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(57, 34)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(213, 15)
        Me.Label21.TabIndex = 13
        Me.Label21.Text = "法線平行方向の杭の列数（本）"
        '
        'Txt_gm0011
        '
        Me.Txt_gm0011.Location = New System.Drawing.Point(296, 56)
        Me.Txt_gm0011.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0011.Name = "Txt_gm0011"
        Me.Txt_gm0011.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0011.TabIndex = 1
        Me.Txt_gm0011.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0010
        '
        Me.Txt_gm0010.Location = New System.Drawing.Point(296, 30)
        Me.Txt_gm0010.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0010.Name = "Txt_gm0010"
        Me.Txt_gm0010.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0010.TabIndex = 0
        Me.Txt_gm0010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(227, 111)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(97, 15)
        Me.Label24.TabIndex = 8
        Me.Label24.Text = "法線直角方向"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(15, 111)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(97, 15)
        Me.Label23.TabIndex = 7
        Me.Label23.Text = "法線平行方向"
        '
        'Tab_P002
        '
        Me.Tab_P002.Controls.Add(Me.Bt_Help002)
        Me.Tab_P002.Controls.Add(Me.Gpb_gm0010)
        Me.Tab_P002.Controls.Add(Me.GroupBox2)
        Me.Tab_P002.Controls.Add(Me.Gpb_gm0007)
        Me.Tab_P002.Controls.Add(Me.Gpb_gm0009)
        Me.Tab_P002.Controls.Add(Me.Pic_gm0002)
        Me.Tab_P002.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P002.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P002.Name = "Tab_P002"
        Me.Tab_P002.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P002.TabIndex = 2
        Me.Tab_P002.Text = "条件その３"
        Me.Tab_P002.UseVisualStyleBackColor = True
        '
        'Bt_Help002
        '
        Me.Bt_Help002.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help002.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help002.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help002.Name = "Bt_Help002"
        Me.Bt_Help002.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help002.TabIndex = 4
        Me.Bt_Help002.Text = "ヘルプ"
        Me.Bt_Help002.UseVisualStyleBackColor = True
        '
        'Gpb_gm0010
        '
        Me.Gpb_gm0010.Controls.Add(Me.Gpb_gm0012)
        Me.Gpb_gm0010.Controls.Add(Me.Gpb_gm0011)
        Me.Gpb_gm0010.Location = New System.Drawing.Point(27, 285)
        Me.Gpb_gm0010.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0010.Name = "Gpb_gm0010"
        Me.Gpb_gm0010.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0010.Size = New System.Drawing.Size(450, 231)
        Me.Gpb_gm0010.TabIndex = 3
        Me.Gpb_gm0010.TabStop = False
        Me.Gpb_gm0010.Text = "上部工コンクリート諸元"
        '
        'Gpb_gm0012
        '
        Me.Gpb_gm0012.Controls.Add(Me.Txt_gm0019)
        Me.Gpb_gm0012.Controls.Add(Me.Label34)
        Me.Gpb_gm0012.Controls.Add(Me.Label36)
        Me.Gpb_gm0012.Controls.Add(Me.Txt_gm0018)
        Me.Gpb_gm0012.Controls.Add(Me.Label31)
        Me.Gpb_gm0012.Controls.Add(Me.Label33)
        Me.Gpb_gm0012.Controls.Add(Me.Txt_gm0017)
        Me.Gpb_gm0012.Controls.Add(Me.Label25)
        Me.Gpb_gm0012.Controls.Add(Me.Txt_gm0016)
        Me.Gpb_gm0012.Controls.Add(Me.Label28)
        Me.Gpb_gm0012.Controls.Add(Me.Label29)
        Me.Gpb_gm0012.Controls.Add(Me.Label30)
        Me.Gpb_gm0012.Location = New System.Drawing.Point(11, 100)
        Me.Gpb_gm0012.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0012.Name = "Gpb_gm0012"
        Me.Gpb_gm0012.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0012.Size = New System.Drawing.Size(429, 122)
        Me.Gpb_gm0012.TabIndex = 1
        Me.Gpb_gm0012.TabStop = False
        Me.Gpb_gm0012.Text = "鉄筋"
        '
        'Txt_gm0019
        '
        Me.Txt_gm0019.Location = New System.Drawing.Point(226, 90)
        Me.Txt_gm0019.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0019.Name = "Txt_gm0019"
        Me.Txt_gm0019.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0019.TabIndex = 3
        Me.Txt_gm0019.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(23, 94)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(82, 15)
        Me.Label34.TabIndex = 28
        Me.Label34.Text = "降伏応力度"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(323, 98)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(61, 15)
        Me.Label36.TabIndex = 29
        Me.Label36.Text = "(N/mm²)"
        '
        'Txt_gm0018
        '
        Me.Txt_gm0018.Location = New System.Drawing.Point(226, 65)
        Me.Txt_gm0018.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0018.Name = "Txt_gm0018"
        Me.Txt_gm0018.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0018.TabIndex = 2
        Me.Txt_gm0018.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(23, 69)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(67, 15)
        Me.Label31.TabIndex = 24
        Me.Label31.Text = "引張強度"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(323, 72)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(61, 15)
        Me.Label33.TabIndex = 25
        Me.Label33.Text = "(N/mm²)"
        '
        'Txt_gm0017
        '
        Me.Txt_gm0017.Location = New System.Drawing.Point(226, 40)
        Me.Txt_gm0017.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0017.Name = "Txt_gm0017"
        Me.Txt_gm0017.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0017.TabIndex = 1
        Me.Txt_gm0017.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(23, 44)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(97, 15)
        Me.Label25.TabIndex = 12
        Me.Label25.Text = "引張降伏強度"
        '
        'Txt_gm0016
        '
        Me.Txt_gm0016.Location = New System.Drawing.Point(226, 15)
        Me.Txt_gm0016.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0016.Name = "Txt_gm0016"
        Me.Txt_gm0016.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0016.TabIndex = 0
        Me.Txt_gm0016.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(23, 19)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(72, 15)
        Me.Label28.TabIndex = 20
        Me.Label28.Text = "ヤング係数"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(323, 48)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(61, 15)
        Me.Label29.TabIndex = 13
        Me.Label29.Text = "(N/mm²)"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(323, 22)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(68, 15)
        Me.Label30.TabIndex = 21
        Me.Label30.Text = "(kN/mm²)"
        '
        'Gpb_gm0011
        '
        Me.Gpb_gm0011.Controls.Add(Me.Txt_gm0014)
        Me.Gpb_gm0011.Controls.Add(Me.Label112)
        Me.Gpb_gm0011.Controls.Add(Me.Txt_gm0015)
        Me.Gpb_gm0011.Controls.Add(Me.Label119)
        Me.Gpb_gm0011.Controls.Add(Me.Label113)
        Me.Gpb_gm0011.Controls.Add(Me.Label120)
        Me.Gpb_gm0011.Location = New System.Drawing.Point(11, 20)
        Me.Gpb_gm0011.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0011.Name = "Gpb_gm0011"
        Me.Gpb_gm0011.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0011.Size = New System.Drawing.Size(429, 72)
        Me.Gpb_gm0011.TabIndex = 0
        Me.Gpb_gm0011.TabStop = False
        Me.Gpb_gm0011.Text = "コンクリート"
        '
        'Txt_gm0014
        '
        Me.Txt_gm0014.Location = New System.Drawing.Point(227, 16)
        Me.Txt_gm0014.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0014.Name = "Txt_gm0014"
        Me.Txt_gm0014.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0014.TabIndex = 0
        Me.Txt_gm0014.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(24, 20)
        Me.Label112.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(97, 15)
        Me.Label112.TabIndex = 12
        Me.Label112.Text = "設計基準強度"
        '
        'Txt_gm0015
        '
        Me.Txt_gm0015.Location = New System.Drawing.Point(227, 41)
        Me.Txt_gm0015.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0015.Name = "Txt_gm0015"
        Me.Txt_gm0015.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0015.TabIndex = 1
        Me.Txt_gm0015.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(24, 45)
        Me.Label119.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(72, 15)
        Me.Label119.TabIndex = 20
        Me.Label119.Text = "ヤング係数"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(324, 24)
        Me.Label113.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(61, 15)
        Me.Label113.TabIndex = 13
        Me.Label113.Text = "(N/mm²)"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(324, 49)
        Me.Label120.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(68, 15)
        Me.Label120.TabIndex = 21
        Me.Label120.Text = "(kN/mm²)"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Txt_gm0012)
        Me.GroupBox2.Location = New System.Drawing.Point(27, 26)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(220, 46)
        Me.GroupBox2.TabIndex = 37
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "設計震度"
        '
        'Txt_gm0012
        '
        Me.Txt_gm0012.Location = New System.Drawing.Point(92, 15)
        Me.Txt_gm0012.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0012.Name = "Txt_gm0012"
        Me.Txt_gm0012.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0012.TabIndex = 14
        Me.Txt_gm0012.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0007
        '
        Me.Gpb_gm0007.Controls.Add(Me.Opt_gm0009)
        Me.Gpb_gm0007.Controls.Add(Me.Gpb_gm0008)
        Me.Gpb_gm0007.Controls.Add(Me.Opt_gm0008)
        Me.Gpb_gm0007.Location = New System.Drawing.Point(27, 85)
        Me.Gpb_gm0007.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0007.Name = "Gpb_gm0007"
        Me.Gpb_gm0007.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0007.Size = New System.Drawing.Size(450, 75)
        Me.Gpb_gm0007.TabIndex = 1
        Me.Gpb_gm0007.TabStop = False
        Me.Gpb_gm0007.Text = "渡版の考え方"
        '
        'Opt_gm0009
        '
        Me.Opt_gm0009.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0009.Location = New System.Drawing.Point(19, 42)
        Me.Opt_gm0009.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0009.Name = "Opt_gm0009"
        Me.Opt_gm0009.Size = New System.Drawing.Size(117, 24)
        Me.Opt_gm0009.TabIndex = 1
        Me.Opt_gm0009.TabStop = True
        Me.Opt_gm0009.Text = "部材として計算"
        Me.Opt_gm0009.UseVisualStyleBackColor = True
        '
        'Gpb_gm0008
        '
        Me.Gpb_gm0008.Controls.Add(Me.Opt_gm0011)
        Me.Gpb_gm0008.Controls.Add(Me.Opt_gm0010)
        Me.Gpb_gm0008.Location = New System.Drawing.Point(240, 17)
        Me.Gpb_gm0008.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0008.Name = "Gpb_gm0008"
        Me.Gpb_gm0008.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0008.Size = New System.Drawing.Size(169, 51)
        Me.Gpb_gm0008.TabIndex = 2
        Me.Gpb_gm0008.TabStop = False
        Me.Gpb_gm0008.Text = "渡版－上載荷重の作用"
        '
        'Opt_gm0011
        '
        Me.Opt_gm0011.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0011.Location = New System.Drawing.Point(78, 20)
        Me.Opt_gm0011.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0011.Name = "Opt_gm0011"
        Me.Opt_gm0011.Size = New System.Drawing.Size(62, 24)
        Me.Opt_gm0011.TabIndex = 1
        Me.Opt_gm0011.TabStop = True
        Me.Opt_gm0011.Text = "しない"
        Me.Opt_gm0011.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0011.UseVisualStyleBackColor = True
        '
        'Opt_gm0010
        '
        Me.Opt_gm0010.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0010.Location = New System.Drawing.Point(16, 20)
        Me.Opt_gm0010.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0010.Name = "Opt_gm0010"
        Me.Opt_gm0010.Size = New System.Drawing.Size(62, 24)
        Me.Opt_gm0010.TabIndex = 0
        Me.Opt_gm0010.TabStop = True
        Me.Opt_gm0010.Text = "する"
        Me.Opt_gm0010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0010.UseVisualStyleBackColor = True
        '
        'Opt_gm0008
        '
        Me.Opt_gm0008.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0008.Location = New System.Drawing.Point(19, 19)
        Me.Opt_gm0008.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0008.Name = "Opt_gm0008"
        Me.Opt_gm0008.Size = New System.Drawing.Size(117, 24)
        Me.Opt_gm0008.TabIndex = 0
        Me.Opt_gm0008.TabStop = True
        Me.Opt_gm0008.Text = "荷重として計算"
        Me.Opt_gm0008.UseVisualStyleBackColor = True
        '
        'Gpb_gm0009
        '
        Me.Gpb_gm0009.Controls.Add(Me.Label9)
        Me.Gpb_gm0009.Controls.Add(Me.Label12)
        Me.Gpb_gm0009.Controls.Add(Me.Cmb_gm0001)
        Me.Gpb_gm0009.Controls.Add(Me.Cmb_gm0002)
        Me.Gpb_gm0009.Location = New System.Drawing.Point(27, 189)
        Me.Gpb_gm0009.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0009.Name = "Gpb_gm0009"
        Me.Gpb_gm0009.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0009.Size = New System.Drawing.Size(450, 75)
        Me.Gpb_gm0009.TabIndex = 2
        Me.Gpb_gm0009.TabStop = False
        Me.Gpb_gm0009.Text = "結合条件"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(28, 20)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(124, 15)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "上部工の結合条件"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(28, 46)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(124, 15)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "渡　 版の結合条件"
        '
        'Cmb_gm0001
        '
        Me.Cmb_gm0001.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0001.FormattingEnabled = True
        Me.Cmb_gm0001.Location = New System.Drawing.Point(240, 15)
        Me.Cmb_gm0001.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0001.Name = "Cmb_gm0001"
        Me.Cmb_gm0001.Size = New System.Drawing.Size(140, 23)
        Me.Cmb_gm0001.TabIndex = 0
        '
        'Cmb_gm0002
        '
        Me.Cmb_gm0002.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0002.FormattingEnabled = True
        Me.Cmb_gm0002.Location = New System.Drawing.Point(240, 41)
        Me.Cmb_gm0002.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0002.Name = "Cmb_gm0002"
        Me.Cmb_gm0002.Size = New System.Drawing.Size(140, 23)
        Me.Cmb_gm0002.TabIndex = 1
        '
        'Pic_gm0002
        '
        Me.Pic_gm0002.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0002.Location = New System.Drawing.Point(494, 29)
        Me.Pic_gm0002.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0002.Name = "Pic_gm0002"
        Me.Pic_gm0002.Size = New System.Drawing.Size(427, 484)
        Me.Pic_gm0002.TabIndex = 31
        Me.Pic_gm0002.TabStop = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 1568)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(2245, 22)
        Me.StatusStrip1.TabIndex = 4
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(119, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'Tab_C007
        '
        Me.Tab_C007.Controls.Add(Me.Tab_P070)
        Me.Tab_C007.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C007.Location = New System.Drawing.Point(670, 765)
        Me.Tab_C007.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C007.Name = "Tab_C007"
        Me.Tab_C007.SelectedIndex = 0
        Me.Tab_C007.Size = New System.Drawing.Size(944, 566)
        Me.Tab_C007.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C007.TabIndex = 11
        '
        'Tab_P070
        '
        Me.Tab_P070.Controls.Add(Me.Bt_Help070)
        Me.Tab_P070.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P070.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P070.Name = "Tab_P070"
        Me.Tab_P070.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P070.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P070.TabIndex = 0
        Me.Tab_P070.Text = "検討模式図"
        Me.Tab_P070.UseVisualStyleBackColor = True
        '
        'Bt_Help070
        '
        Me.Bt_Help070.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help070.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help070.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help070.Name = "Bt_Help070"
        Me.Bt_Help070.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help070.TabIndex = 6
        Me.Bt_Help070.Text = "ヘルプ"
        Me.Bt_Help070.UseVisualStyleBackColor = True
        Me.Bt_Help070.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn9.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(2245, 1590)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Tab_C000)
        Me.Controls.Add(Me.Tab_C007)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmMain"
        Me.Text = "Form1"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.Tab_C000.ResumeLayout(False)
        Me.Tab_P000.ResumeLayout(False)
        Me.Gpb_gm0001.ResumeLayout(False)
        Me.Gpb_gm0001.PerformLayout()
        Me.Gpb_gm0002.ResumeLayout(False)
        Me.Gpb_gm0006.ResumeLayout(False)
        Me.Gpb_gm0006.PerformLayout()
        Me.Gpb_gm0003.ResumeLayout(False)
        Me.Gpb_gm0003.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.Gpb_gm0004.ResumeLayout(False)
        Me.Gpb_gm0004.PerformLayout()
        Me.Gpb_gm0000.ResumeLayout(False)
        Me.Gpb_gm0000.PerformLayout()
        CType(Me.Pic_gm0000, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_P001.ResumeLayout(False)
        CType(Me.Pic_gm0001, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0005.ResumeLayout(False)
        Me.Gpb_gm0005.PerformLayout()
        CType(Me.GridofPile1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofPile0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_P002.ResumeLayout(False)
        Me.Gpb_gm0010.ResumeLayout(False)
        Me.Gpb_gm0012.ResumeLayout(False)
        Me.Gpb_gm0012.PerformLayout()
        Me.Gpb_gm0011.ResumeLayout(False)
        Me.Gpb_gm0011.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Gpb_gm0007.ResumeLayout(False)
        Me.Gpb_gm0008.ResumeLayout(False)
        Me.Gpb_gm0009.ResumeLayout(False)
        Me.Gpb_gm0009.PerformLayout()
        CType(Me.Pic_gm0002, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Tab_C007.ResumeLayout(False)
        Me.Tab_P070.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
