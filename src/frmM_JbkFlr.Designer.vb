Partial Class frmM_JbkFlr
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle77 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle78 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Tab_C002 = New System.Windows.Forms.TabControl()
        Me.Tab_P020 = New System.Windows.Forms.TabPage()
        Me.Bt_Help020 = New System.Windows.Forms.Button()
        Me.Gpb_gm0221 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0228 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0226 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0225 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0227 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0202 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0200 = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Txt_gm0202 = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Txt_gm0201 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0201 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0209 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0216 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0211 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0210 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0209 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0215 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0208 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0207 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0206 = New System.Windows.Forms.RadioButton()
        Me.GridofJBKSun3 = New BRIRITRO.GARDENIA_GRID()
        Me.GridofJBKSun2 = New BRIRITRO.GARDENIA_GRID()
        Me.Gpb_gm0203 = New System.Windows.Forms.GroupBox()
        Me.Label697 = New System.Windows.Forms.Label()
        Me.Gpb_gm0205 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0207 = New System.Windows.Forms.TextBox()
        Me.Label603 = New System.Windows.Forms.Label()
        Me.Label604 = New System.Windows.Forms.Label()
        Me.Txt_gm0206 = New System.Windows.Forms.TextBox()
        Me.Label601 = New System.Windows.Forms.Label()
        Me.Label602 = New System.Windows.Forms.Label()
        Me.Txt_gm0205 = New System.Windows.Forms.TextBox()
        Me.Label599 = New System.Windows.Forms.Label()
        Me.Label600 = New System.Windows.Forms.Label()
        Me.Txt_gm0204 = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Gpb_gm0204 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0203 = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Gpb_gm0206 = New System.Windows.Forms.GroupBox()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Txt_gm0212 = New System.Windows.Forms.TextBox()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Txt_gm0211 = New System.Windows.Forms.TextBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Txt_gm0210 = New System.Windows.Forms.TextBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Txt_gm0209 = New System.Windows.Forms.TextBox()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Txt_gm0208 = New System.Windows.Forms.TextBox()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Gpb_gm0200 = New System.Windows.Forms.GroupBox()
        Me.GridofJBKSun1 = New BRIRITRO.GARDENIA_GRID()
        Me.GridofJBKSun0 = New BRIRITRO.GARDENIA_GRID()
        Me.Gpb_gm0208 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0214 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0205 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0204 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0203 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0213 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0202 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0201 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0200 = New System.Windows.Forms.RadioButton()
        Me.Pic_gm0200 = New System.Windows.Forms.PictureBox()
        Me.Tab_P021 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0230 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0229 = New System.Windows.Forms.RadioButton()
        Me.GroupBox61 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0217 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0216 = New System.Windows.Forms.RadioButton()
        Me.GroupBox57 = New System.Windows.Forms.GroupBox()
        Me.Btn_gm0220 = New System.Windows.Forms.Button()
        Me.Btn_gm0224 = New System.Windows.Forms.Button()
        Me.Btn_gm0221 = New System.Windows.Forms.Button()
        Me.Btn_gm0223 = New System.Windows.Forms.Button()
        Me.Btn_gm0222 = New System.Windows.Forms.Button()
        Me.Gpb_gm0219 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0220 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0224 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0223 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0222 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0221 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0220 = New System.Windows.Forms.RadioButton()
        Me.Panel408 = New System.Windows.Forms.Panel()
        Me.Cmb_gm0201 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0210 = New System.Windows.Forms.Button()
        Me.Btn_gm0211 = New System.Windows.Forms.Button()
        Me.Btn_gm0212 = New System.Windows.Forms.Button()
        Me.Btn_gm0213 = New System.Windows.Forms.Button()
        Me.Pic_gm0202 = New System.Windows.Forms.PictureBox()
        Me.Bt_Help021 = New System.Windows.Forms.Button()
        Me.Gpb_gm0211 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0213 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0212 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0212 = New System.Windows.Forms.GroupBox()
        Me.GridofGKbJoken = New BRIRITRO.GARDENIA_GRID()
        Me.GridofSHrJoken = New BRIRITRO.GARDENIA_GRID()
        Me.Tab_P022 = New System.Windows.Forms.TabPage()
        Me.GroupBox58 = New System.Windows.Forms.GroupBox()
        Me.Btn_gm0204 = New System.Windows.Forms.Button()
        Me.Btn_gm0205 = New System.Windows.Forms.Button()
        Me.Btn_gm0208 = New System.Windows.Forms.Button()
        Me.Btn_gm0206 = New System.Windows.Forms.Button()
        Me.Btn_gm0207 = New System.Windows.Forms.Button()
        Me.Bt_Help022 = New System.Windows.Forms.Button()
        Me.Pic_gm0201 = New System.Windows.Forms.PictureBox()
        Me.Gpb_gm0210 = New System.Windows.Forms.GroupBox()
        Me.Panel406 = New System.Windows.Forms.Panel()
        Me.Chk_gm0200 = New System.Windows.Forms.CheckBox()
        Me.Gpb_gm0218 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0215 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0214 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0217 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0213 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0214 = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Chk_gm0201 = New System.Windows.Forms.CheckBox()
        Me.Panel407 = New System.Windows.Forms.Panel()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Cmb_TK0201 = New BRIRITRO.GARDENIA_ComboBox()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Cmb_gm0200 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0200 = New System.Windows.Forms.Button()
        Me.Btn_gm0201 = New System.Windows.Forms.Button()
        Me.Btn_gm0202 = New System.Windows.Forms.Button()
        Me.Btn_gm0203 = New System.Windows.Forms.Button()
        Me.Cmb_TK0200 = New BRIRITRO.GARDENIA_ComboBox()
        Me.GridofFB_Edit = New BRIRITRO.GARDENIA_GRID()
        Me.Tab_C002.SuspendLayout()
        Me.Tab_P020.SuspendLayout()
        Me.Gpb_gm0221.SuspendLayout()
        Me.Gpb_gm0202.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Gpb_gm0201.SuspendLayout()
        Me.Gpb_gm0209.SuspendLayout()
        Me.Gpb_gm0216.SuspendLayout()
        Me.Gpb_gm0215.SuspendLayout()
        CType(Me.GridofJBKSun3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofJBKSun2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0203.SuspendLayout()
        Me.Gpb_gm0205.SuspendLayout()
        Me.Gpb_gm0204.SuspendLayout()
        Me.Gpb_gm0206.SuspendLayout()
        Me.Gpb_gm0200.SuspendLayout()
        CType(Me.GridofJBKSun1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofJBKSun0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0208.SuspendLayout()
        Me.Gpb_gm0214.SuspendLayout()
        Me.Gpb_gm0213.SuspendLayout()
        CType(Me.Pic_gm0200, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_P021.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox61.SuspendLayout()
        Me.GroupBox57.SuspendLayout()
        Me.Gpb_gm0219.SuspendLayout()
        Me.Gpb_gm0220.SuspendLayout()
        Me.Panel408.SuspendLayout()
        CType(Me.Pic_gm0202, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0211.SuspendLayout()
        Me.Gpb_gm0212.SuspendLayout()
        CType(Me.GridofGKbJoken, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofSHrJoken, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_P022.SuspendLayout()
        Me.GroupBox58.SuspendLayout()
        CType(Me.Pic_gm0201, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0210.SuspendLayout()
        Me.Panel406.SuspendLayout()
        Me.Gpb_gm0218.SuspendLayout()
        Me.Gpb_gm0217.SuspendLayout()
        Me.Panel407.SuspendLayout()
        Me.Panel13.SuspendLayout()
        CType(Me.GridofFB_Edit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tab_C002
        '
        Me.Tab_C002.Controls.Add(Me.Tab_P020)
        Me.Tab_C002.Controls.Add(Me.Tab_P021)
        Me.Tab_C002.Controls.Add(Me.Tab_P022)
        Me.Tab_C002.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C002.Location = New System.Drawing.Point(61, 372)
        Me.Tab_C002.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C002.Name = "Tab_C002"
        Me.Tab_C002.SelectedIndex = 0
        Me.Tab_C002.Size = New System.Drawing.Size(944, 566)
        Me.Tab_C002.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C002.TabIndex = 7
        '
        'Tab_P020
        '
        Me.Tab_P020.Controls.Add(Me.Bt_Help020)
        Me.Tab_P020.Controls.Add(Me.Gpb_gm0221)
        Me.Tab_P020.Controls.Add(Me.Gpb_gm0202)
        Me.Tab_P020.Controls.Add(Me.Gpb_gm0201)
        Me.Tab_P020.Controls.Add(Me.Gpb_gm0203)
        Me.Tab_P020.Controls.Add(Me.Gpb_gm0206)
        Me.Tab_P020.Controls.Add(Me.Gpb_gm0200)
        Me.Tab_P020.Controls.Add(Me.Pic_gm0200)
        Me.Tab_P020.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P020.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P020.Name = "Tab_P020"
        Me.Tab_P020.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P020.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P020.TabIndex = 0
        Me.Tab_P020.Text = "上部工諸元"
        Me.Tab_P020.UseVisualStyleBackColor = True
        '
        'Bt_Help020
        '
        Me.Bt_Help020.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help020.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help020.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help020.Name = "Bt_Help020"
        Me.Bt_Help020.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help020.TabIndex = 20
        Me.Bt_Help020.Text = "ヘルプ"
        Me.Bt_Help020.UseVisualStyleBackColor = True
        '
        'Gpb_gm0221
        '
        Me.Gpb_gm0221.Controls.Add(Me.Opt_gm0228)
        Me.Gpb_gm0221.Controls.Add(Me.Opt_gm0226)
        Me.Gpb_gm0221.Controls.Add(Me.Opt_gm0225)
        Me.Gpb_gm0221.Controls.Add(Me.Opt_gm0227)
        Me.Gpb_gm0221.Location = New System.Drawing.Point(607, 332)
        Me.Gpb_gm0221.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0221.Name = "Gpb_gm0221"
        Me.Gpb_gm0221.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0221.Size = New System.Drawing.Size(296, 49)
        Me.Gpb_gm0221.TabIndex = 4
        Me.Gpb_gm0221.TabStop = False
        Me.Gpb_gm0221.Text = "小梁の荷重分担"
        '
        'Opt_gm0228
        '
        Me.Opt_gm0228.AutoSize = True
        Me.Opt_gm0228.Location = New System.Drawing.Point(268, 40)
        Me.Opt_gm0228.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0228.Name = "Opt_gm0228"
        Me.Opt_gm0228.Size = New System.Drawing.Size(81, 19)
        Me.Opt_gm0228.TabIndex = 3
        Me.Opt_gm0228.TabStop = True
        Me.Opt_gm0228.Text = "パターンＤ"
        Me.Opt_gm0228.UseVisualStyleBackColor = True
        '
        'Opt_gm0226
        '
        Me.Opt_gm0226.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0226.Location = New System.Drawing.Point(13, 18)
        Me.Opt_gm0226.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0226.Name = "Opt_gm0226"
        Me.Opt_gm0226.Size = New System.Drawing.Size(115, 24)
        Me.Opt_gm0226.TabIndex = 0
        Me.Opt_gm0226.TabStop = True
        Me.Opt_gm0226.Text = "分担幅－梁幅"
        Me.Opt_gm0226.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0226.UseVisualStyleBackColor = True
        '
        'Opt_gm0225
        '
        Me.Opt_gm0225.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0225.Location = New System.Drawing.Point(127, 18)
        Me.Opt_gm0225.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0225.Name = "Opt_gm0225"
        Me.Opt_gm0225.Size = New System.Drawing.Size(115, 24)
        Me.Opt_gm0225.TabIndex = 1
        Me.Opt_gm0225.TabStop = True
        Me.Opt_gm0225.Text = "床版より算定"
        Me.Opt_gm0225.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0225.UseVisualStyleBackColor = True
        '
        'Opt_gm0227
        '
        Me.Opt_gm0227.AutoSize = True
        Me.Opt_gm0227.Location = New System.Drawing.Point(268, 18)
        Me.Opt_gm0227.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0227.Name = "Opt_gm0227"
        Me.Opt_gm0227.Size = New System.Drawing.Size(81, 19)
        Me.Opt_gm0227.TabIndex = 2
        Me.Opt_gm0227.TabStop = True
        Me.Opt_gm0227.Text = "パターンＣ"
        Me.Opt_gm0227.UseVisualStyleBackColor = True
        '
        'Gpb_gm0202
        '
        Me.Gpb_gm0202.Controls.Add(Me.GroupBox1)
        Me.Gpb_gm0202.Controls.Add(Me.Label58)
        Me.Gpb_gm0202.Controls.Add(Me.Label59)
        Me.Gpb_gm0202.Controls.Add(Me.Txt_gm0201)
        Me.Gpb_gm0202.Location = New System.Drawing.Point(607, 20)
        Me.Gpb_gm0202.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0202.Name = "Gpb_gm0202"
        Me.Gpb_gm0202.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0202.Size = New System.Drawing.Size(296, 114)
        Me.Gpb_gm0202.TabIndex = 2
        Me.Gpb_gm0202.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Txt_gm0200)
        Me.GroupBox1.Controls.Add(Me.Label57)
        Me.GroupBox1.Controls.Add(Me.Label60)
        Me.GroupBox1.Controls.Add(Me.Txt_gm0202)
        Me.GroupBox1.Controls.Add(Me.Label62)
        Me.GroupBox1.Controls.Add(Me.Label61)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 40)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(280, 70)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "単位体積重量"
        '
        'Txt_gm0200
        '
        Me.Txt_gm0200.Location = New System.Drawing.Point(116, 15)
        Me.Txt_gm0200.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0200.Name = "Txt_gm0200"
        Me.Txt_gm0200.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0200.TabIndex = 0
        Me.Txt_gm0200.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(21, 48)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(37, 15)
        Me.Label57.TabIndex = 53
        Me.Label57.Text = "舗装"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(21, 21)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(52, 15)
        Me.Label60.TabIndex = 47
        Me.Label60.Text = "上部工"
        '
        'Txt_gm0202
        '
        Me.Txt_gm0202.Location = New System.Drawing.Point(116, 41)
        Me.Txt_gm0202.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0202.Name = "Txt_gm0202"
        Me.Txt_gm0202.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0202.TabIndex = 1
        Me.Txt_gm0202.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(202, 21)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(57, 15)
        Me.Label62.TabIndex = 48
        Me.Label62.Text = "(kN/m³)"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(202, 47)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(57, 15)
        Me.Label61.TabIndex = 54
        Me.Label61.Text = "(kN/m³)"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(210, 20)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(28, 15)
        Me.Label58.TabIndex = 51
        Me.Label58.Text = "(m)"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(25, 19)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(52, 15)
        Me.Label59.TabIndex = 50
        Me.Label59.Text = "舗装厚"
        '
        'Txt_gm0201
        '
        Me.Txt_gm0201.Location = New System.Drawing.Point(124, 15)
        Me.Txt_gm0201.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0201.Name = "Txt_gm0201"
        Me.Txt_gm0201.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0201.TabIndex = 0
        Me.Txt_gm0201.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0201
        '
        Me.Gpb_gm0201.Controls.Add(Me.Gpb_gm0209)
        Me.Gpb_gm0201.Controls.Add(Me.GridofJBKSun3)
        Me.Gpb_gm0201.Controls.Add(Me.GridofJBKSun2)
        Me.Gpb_gm0201.Location = New System.Drawing.Point(312, 259)
        Me.Gpb_gm0201.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0201.Name = "Gpb_gm0201"
        Me.Gpb_gm0201.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0201.Size = New System.Drawing.Size(288, 265)
        Me.Gpb_gm0201.TabIndex = 1
        Me.Gpb_gm0201.TabStop = False
        Me.Gpb_gm0201.Text = "上部工形状(m)－法線直角方向"
        '
        'Gpb_gm0209
        '
        Me.Gpb_gm0209.Controls.Add(Me.Gpb_gm0216)
        Me.Gpb_gm0209.Controls.Add(Me.Gpb_gm0215)
        Me.Gpb_gm0209.Location = New System.Drawing.Point(16, 151)
        Me.Gpb_gm0209.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0209.Name = "Gpb_gm0209"
        Me.Gpb_gm0209.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0209.Size = New System.Drawing.Size(254, 110)
        Me.Gpb_gm0209.TabIndex = 2
        Me.Gpb_gm0209.TabStop = False
        Me.Gpb_gm0209.Text = "小梁の形状"
        '
        'Gpb_gm0216
        '
        Me.Gpb_gm0216.Controls.Add(Me.Opt_gm0211)
        Me.Gpb_gm0216.Controls.Add(Me.Opt_gm0210)
        Me.Gpb_gm0216.Controls.Add(Me.Opt_gm0209)
        Me.Gpb_gm0216.Location = New System.Drawing.Point(128, 18)
        Me.Gpb_gm0216.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0216.Name = "Gpb_gm0216"
        Me.Gpb_gm0216.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0216.Size = New System.Drawing.Size(121, 88)
        Me.Gpb_gm0216.TabIndex = 1
        Me.Gpb_gm0216.TabStop = False
        Me.Gpb_gm0216.Text = "陸側"
        '
        'Opt_gm0211
        '
        Me.Opt_gm0211.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0211.Location = New System.Drawing.Point(9, 61)
        Me.Opt_gm0211.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0211.Name = "Opt_gm0211"
        Me.Opt_gm0211.Size = New System.Drawing.Size(100, 24)
        Me.Opt_gm0211.TabIndex = 2
        Me.Opt_gm0211.TabStop = True
        Me.Opt_gm0211.Text = "パターンC"
        Me.Opt_gm0211.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0211.UseVisualStyleBackColor = True
        '
        'Opt_gm0210
        '
        Me.Opt_gm0210.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0210.Location = New System.Drawing.Point(9, 38)
        Me.Opt_gm0210.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0210.Name = "Opt_gm0210"
        Me.Opt_gm0210.Size = New System.Drawing.Size(100, 24)
        Me.Opt_gm0210.TabIndex = 1
        Me.Opt_gm0210.TabStop = True
        Me.Opt_gm0210.Text = "パターンB"
        Me.Opt_gm0210.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0210.UseVisualStyleBackColor = True
        '
        'Opt_gm0209
        '
        Me.Opt_gm0209.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0209.Location = New System.Drawing.Point(9, 15)
        Me.Opt_gm0209.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0209.Name = "Opt_gm0209"
        Me.Opt_gm0209.Size = New System.Drawing.Size(100, 24)
        Me.Opt_gm0209.TabIndex = 0
        Me.Opt_gm0209.TabStop = True
        Me.Opt_gm0209.Text = "パターンA"
        Me.Opt_gm0209.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0209.UseVisualStyleBackColor = True
        '
        'Gpb_gm0215
        '
        Me.Gpb_gm0215.Controls.Add(Me.Opt_gm0208)
        Me.Gpb_gm0215.Controls.Add(Me.Opt_gm0207)
        Me.Gpb_gm0215.Controls.Add(Me.Opt_gm0206)
        Me.Gpb_gm0215.Location = New System.Drawing.Point(4, 18)
        Me.Gpb_gm0215.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0215.Name = "Gpb_gm0215"
        Me.Gpb_gm0215.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0215.Size = New System.Drawing.Size(121, 88)
        Me.Gpb_gm0215.TabIndex = 0
        Me.Gpb_gm0215.TabStop = False
        Me.Gpb_gm0215.Text = "海側"
        '
        'Opt_gm0208
        '
        Me.Opt_gm0208.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0208.Location = New System.Drawing.Point(9, 61)
        Me.Opt_gm0208.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0208.Name = "Opt_gm0208"
        Me.Opt_gm0208.Size = New System.Drawing.Size(100, 24)
        Me.Opt_gm0208.TabIndex = 2
        Me.Opt_gm0208.TabStop = True
        Me.Opt_gm0208.Text = "パターンC"
        Me.Opt_gm0208.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0208.UseVisualStyleBackColor = True
        '
        'Opt_gm0207
        '
        Me.Opt_gm0207.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0207.Location = New System.Drawing.Point(9, 38)
        Me.Opt_gm0207.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0207.Name = "Opt_gm0207"
        Me.Opt_gm0207.Size = New System.Drawing.Size(100, 24)
        Me.Opt_gm0207.TabIndex = 1
        Me.Opt_gm0207.TabStop = True
        Me.Opt_gm0207.Text = "パターンB"
        Me.Opt_gm0207.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0207.UseVisualStyleBackColor = True
        '
        'Opt_gm0206
        '
        Me.Opt_gm0206.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0206.Location = New System.Drawing.Point(9, 15)
        Me.Opt_gm0206.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0206.Name = "Opt_gm0206"
        Me.Opt_gm0206.Size = New System.Drawing.Size(100, 24)
        Me.Opt_gm0206.TabIndex = 0
        Me.Opt_gm0206.TabStop = True
        Me.Opt_gm0206.Text = "パターンA"
        Me.Opt_gm0206.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0206.UseVisualStyleBackColor = True
        '
        'GridofJBKSun3
        '
        Me.GridofJBKSun3.GARDENIA_Cell_Col_Flg = True
        Me.GridofJBKSun3.GARDENIA_Cell_EditFlg = True
        Me.GridofJBKSun3.GARDENIA_Cell_MAX_Value = 0
        Me.GridofJBKSun3.GARDENIA_Cell_MIN_Value = 0
        Me.GridofJBKSun3.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofJBKSun3.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofJBKSun3.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofJBKSun3.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofJBKSun3.GARDENIA_EnterFlg = False
        Me.GridofJBKSun3.GARDENIA_GridName = ""
        Me.GridofJBKSun3.GARDENIA_Gyo_CFlg = False
        Me.GridofJBKSun3.GARDENIA_Gyo_Nmax = 0
        Me.GridofJBKSun3.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofJBKSun3.GARDENIA_HelpMsgFlag = False
        Me.GridofJBKSun3.Gardenia_Img_Click_Flg = True
        Me.GridofJBKSun3.GARDENIA_Img_Enb_Change = 0
        Me.GridofJBKSun3.GARDENIA_KeyCmdDelFlg = False
        Me.GridofJBKSun3.GARDENIA_LeaveEv_Flg = 0
        Me.GridofJBKSun3.GARDENIA_LineMenuFlag = False
        Me.GridofJBKSun3.GARDENIA_LineNoFlag = False
        Me.GridofJBKSun3.GARDENIA_ReadOnly_Flg = False
        Me.GridofJBKSun3.GARDENIA_RowCount = 0
        Me.GridofJBKSun3.GARDENIA_SelectCellColor_Flg = False
        Me.GridofJBKSun3.GARDENIA_Txt_Enb_Change = 0
        Me.GridofJBKSun3.AllowUserToAddRows = False
        Me.GridofJBKSun3.AllowUserToDeleteRows = False
        Me.GridofJBKSun3.AllowUserToResizeColumns = False
        Me.GridofJBKSun3.AllowUserToResizeRows = False
        Me.GridofJBKSun3.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle77.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle77.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle77.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle77.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle77.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle77.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle77.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofJBKSun3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle77
        Me.GridofJBKSun3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle78.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle78.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle78.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle78.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle78.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle78.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle78.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofJBKSun3.DefaultCellStyle = DataGridViewCellStyle78
        Me.GridofJBKSun3.Location = New System.Drawing.Point(157, 19)
        Me.GridofJBKSun3.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofJBKSun3.Name = "GridofJBKSun3"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofJBKSun3.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofJBKSun3.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofJBKSun3.RowTemplate.Height = 18
        Me.GridofJBKSun3.ShowCellToolTips = False
        Me.GridofJBKSun3.Size = New System.Drawing.Size(113, 129)
        Me.GridofJBKSun3.TabIndex = 1
        '
        'GridofJBKSun2
        '
        Me.GridofJBKSun2.GARDENIA_Cell_Col_Flg = True
        Me.GridofJBKSun2.GARDENIA_Cell_EditFlg = True
        Me.GridofJBKSun2.GARDENIA_Cell_MAX_Value = 0
        Me.GridofJBKSun2.GARDENIA_Cell_MIN_Value = 0
        Me.GridofJBKSun2.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofJBKSun2.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofJBKSun2.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofJBKSun2.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofJBKSun2.GARDENIA_EnterFlg = False
        Me.GridofJBKSun2.GARDENIA_GridName = ""
        Me.GridofJBKSun2.GARDENIA_Gyo_CFlg = False
        Me.GridofJBKSun2.GARDENIA_Gyo_Nmax = 0
        Me.GridofJBKSun2.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofJBKSun2.GARDENIA_HelpMsgFlag = False
        Me.GridofJBKSun2.Gardenia_Img_Click_Flg = True
        Me.GridofJBKSun2.GARDENIA_Img_Enb_Change = 0
        Me.GridofJBKSun2.GARDENIA_KeyCmdDelFlg = False
        Me.GridofJBKSun2.GARDENIA_LeaveEv_Flg = 0
        Me.GridofJBKSun2.GARDENIA_LineMenuFlag = False
        Me.GridofJBKSun2.GARDENIA_LineNoFlag = False
        Me.GridofJBKSun2.GARDENIA_ReadOnly_Flg = False
        Me.GridofJBKSun2.GARDENIA_RowCount = 0
        Me.GridofJBKSun2.GARDENIA_SelectCellColor_Flg = False
        Me.GridofJBKSun2.GARDENIA_Txt_Enb_Change = 0
        Me.GridofJBKSun2.AllowUserToAddRows = False
        Me.GridofJBKSun2.AllowUserToDeleteRows = False
        Me.GridofJBKSun2.AllowUserToResizeColumns = False
        Me.GridofJBKSun2.AllowUserToResizeRows = False
        Me.GridofJBKSun2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofJBKSun2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofJBKSun2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofJBKSun2.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofJBKSun2.Location = New System.Drawing.Point(16, 19)
        Me.GridofJBKSun2.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofJBKSun2.Name = "GridofJBKSun2"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofJBKSun2.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofJBKSun2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofJBKSun2.RowTemplate.Height = 18
        Me.GridofJBKSun2.ShowCellToolTips = False
        Me.GridofJBKSun2.Size = New System.Drawing.Size(130, 129)
        Me.GridofJBKSun2.TabIndex = 0
        '
        'Gpb_gm0203
        '
        Me.Gpb_gm0203.Controls.Add(Me.Label697)
        Me.Gpb_gm0203.Controls.Add(Me.Gpb_gm0205)
        Me.Gpb_gm0203.Controls.Add(Me.Gpb_gm0204)
        Me.Gpb_gm0203.Location = New System.Drawing.Point(607, 138)
        Me.Gpb_gm0203.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0203.Name = "Gpb_gm0203"
        Me.Gpb_gm0203.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0203.Size = New System.Drawing.Size(296, 191)
        Me.Gpb_gm0203.TabIndex = 3
        Me.Gpb_gm0203.TabStop = False
        Me.Gpb_gm0203.Text = "上部工版厚（床版厚）"
        '
        'Label697
        '
        Me.Label697.AutoSize = True
        Me.Label697.ForeColor = System.Drawing.Color.Blue
        Me.Label697.Location = New System.Drawing.Point(168, 12)
        Me.Label697.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label697.Name = "Label697"
        Me.Label697.Size = New System.Drawing.Size(79, 15)
        Me.Label697.TabIndex = 44
        Me.Label697.Text = "※舗装含む"
        '
        'Gpb_gm0205
        '
        Me.Gpb_gm0205.Controls.Add(Me.Txt_gm0207)
        Me.Gpb_gm0205.Controls.Add(Me.Label603)
        Me.Gpb_gm0205.Controls.Add(Me.Label604)
        Me.Gpb_gm0205.Controls.Add(Me.Txt_gm0206)
        Me.Gpb_gm0205.Controls.Add(Me.Label601)
        Me.Gpb_gm0205.Controls.Add(Me.Label602)
        Me.Gpb_gm0205.Controls.Add(Me.Txt_gm0205)
        Me.Gpb_gm0205.Controls.Add(Me.Label599)
        Me.Gpb_gm0205.Controls.Add(Me.Label600)
        Me.Gpb_gm0205.Controls.Add(Me.Txt_gm0204)
        Me.Gpb_gm0205.Controls.Add(Me.Label54)
        Me.Gpb_gm0205.Controls.Add(Me.Label53)
        Me.Gpb_gm0205.Location = New System.Drawing.Point(13, 69)
        Me.Gpb_gm0205.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0205.Name = "Gpb_gm0205"
        Me.Gpb_gm0205.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0205.Size = New System.Drawing.Size(268, 118)
        Me.Gpb_gm0205.TabIndex = 1
        Me.Gpb_gm0205.TabStop = False
        Me.Gpb_gm0205.Text = "端部"
        '
        'Txt_gm0207
        '
        Me.Txt_gm0207.Location = New System.Drawing.Point(111, 90)
        Me.Txt_gm0207.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0207.Name = "Txt_gm0207"
        Me.Txt_gm0207.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0207.TabIndex = 3
        Me.Txt_gm0207.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label603
        '
        Me.Label603.AutoSize = True
        Me.Label603.Location = New System.Drawing.Point(12, 94)
        Me.Label603.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label603.Name = "Label603"
        Me.Label603.Size = New System.Drawing.Size(77, 15)
        Me.Label603.TabIndex = 51
        Me.Label603.Text = "法平　右側"
        '
        'Label604
        '
        Me.Label604.AutoSize = True
        Me.Label604.Location = New System.Drawing.Point(197, 95)
        Me.Label604.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label604.Name = "Label604"
        Me.Label604.Size = New System.Drawing.Size(28, 15)
        Me.Label604.TabIndex = 52
        Me.Label604.Text = "(m)"
        '
        'Txt_gm0206
        '
        Me.Txt_gm0206.Location = New System.Drawing.Point(111, 65)
        Me.Txt_gm0206.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0206.Name = "Txt_gm0206"
        Me.Txt_gm0206.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0206.TabIndex = 2
        Me.Txt_gm0206.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label601
        '
        Me.Label601.AutoSize = True
        Me.Label601.Location = New System.Drawing.Point(12, 69)
        Me.Label601.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label601.Name = "Label601"
        Me.Label601.Size = New System.Drawing.Size(77, 15)
        Me.Label601.TabIndex = 48
        Me.Label601.Text = "法平　左側"
        '
        'Label602
        '
        Me.Label602.AutoSize = True
        Me.Label602.Location = New System.Drawing.Point(197, 70)
        Me.Label602.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label602.Name = "Label602"
        Me.Label602.Size = New System.Drawing.Size(28, 15)
        Me.Label602.TabIndex = 49
        Me.Label602.Text = "(m)"
        '
        'Txt_gm0205
        '
        Me.Txt_gm0205.Location = New System.Drawing.Point(111, 40)
        Me.Txt_gm0205.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0205.Name = "Txt_gm0205"
        Me.Txt_gm0205.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0205.TabIndex = 1
        Me.Txt_gm0205.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label599
        '
        Me.Label599.AutoSize = True
        Me.Label599.Location = New System.Drawing.Point(12, 44)
        Me.Label599.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label599.Name = "Label599"
        Me.Label599.Size = New System.Drawing.Size(77, 15)
        Me.Label599.TabIndex = 45
        Me.Label599.Text = "法直　陸側"
        '
        'Label600
        '
        Me.Label600.AutoSize = True
        Me.Label600.Location = New System.Drawing.Point(197, 45)
        Me.Label600.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label600.Name = "Label600"
        Me.Label600.Size = New System.Drawing.Size(28, 15)
        Me.Label600.TabIndex = 46
        Me.Label600.Text = "(m)"
        '
        'Txt_gm0204
        '
        Me.Txt_gm0204.Location = New System.Drawing.Point(111, 15)
        Me.Txt_gm0204.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0204.Name = "Txt_gm0204"
        Me.Txt_gm0204.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0204.TabIndex = 0
        Me.Txt_gm0204.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(12, 19)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(77, 15)
        Me.Label54.TabIndex = 42
        Me.Label54.Text = "法直　海側"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(197, 20)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(28, 15)
        Me.Label53.TabIndex = 43
        Me.Label53.Text = "(m)"
        '
        'Gpb_gm0204
        '
        Me.Gpb_gm0204.Controls.Add(Me.Txt_gm0203)
        Me.Gpb_gm0204.Controls.Add(Me.Label51)
        Me.Gpb_gm0204.Location = New System.Drawing.Point(13, 24)
        Me.Gpb_gm0204.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0204.Name = "Gpb_gm0204"
        Me.Gpb_gm0204.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0204.Size = New System.Drawing.Size(268, 42)
        Me.Gpb_gm0204.TabIndex = 0
        Me.Gpb_gm0204.TabStop = False
        Me.Gpb_gm0204.Text = "内部"
        '
        'Txt_gm0203
        '
        Me.Txt_gm0203.Location = New System.Drawing.Point(111, 14)
        Me.Txt_gm0203.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0203.Name = "Txt_gm0203"
        Me.Txt_gm0203.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0203.TabIndex = 0
        Me.Txt_gm0203.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(197, 18)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(28, 15)
        Me.Label51.TabIndex = 40
        Me.Label51.Text = "(m)"
        '
        'Gpb_gm0206
        '
        Me.Gpb_gm0206.Controls.Add(Me.Label115)
        Me.Gpb_gm0206.Controls.Add(Me.Label116)
        Me.Gpb_gm0206.Controls.Add(Me.Txt_gm0212)
        Me.Gpb_gm0206.Controls.Add(Me.Label109)
        Me.Gpb_gm0206.Controls.Add(Me.Txt_gm0211)
        Me.Gpb_gm0206.Controls.Add(Me.Label106)
        Me.Gpb_gm0206.Controls.Add(Me.Label107)
        Me.Gpb_gm0206.Controls.Add(Me.Txt_gm0210)
        Me.Gpb_gm0206.Controls.Add(Me.Label105)
        Me.Gpb_gm0206.Controls.Add(Me.Txt_gm0209)
        Me.Gpb_gm0206.Controls.Add(Me.Label102)
        Me.Gpb_gm0206.Controls.Add(Me.Label103)
        Me.Gpb_gm0206.Controls.Add(Me.Txt_gm0208)
        Me.Gpb_gm0206.Controls.Add(Me.Label108)
        Me.Gpb_gm0206.Controls.Add(Me.Label104)
        Me.Gpb_gm0206.Location = New System.Drawing.Point(607, 402)
        Me.Gpb_gm0206.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0206.Name = "Gpb_gm0206"
        Me.Gpb_gm0206.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0206.Size = New System.Drawing.Size(296, 124)
        Me.Gpb_gm0206.TabIndex = 5
        Me.Gpb_gm0206.TabStop = False
        Me.Gpb_gm0206.Text = "渡版諸元"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(219, 142)
        Me.Label115.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(25, 15)
        Me.Label115.TabIndex = 43
        Me.Label115.Text = "(%)"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(24, 139)
        Me.Label116.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(67, 15)
        Me.Label116.TabIndex = 42
        Me.Label116.Text = "渡版勾配"
        '
        'Txt_gm0212
        '
        Me.Txt_gm0212.Location = New System.Drawing.Point(123, 134)
        Me.Txt_gm0212.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0212.Name = "Txt_gm0212"
        Me.Txt_gm0212.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0212.TabIndex = 41
        Me.Txt_gm0212.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(19, 96)
        Me.Label109.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(67, 15)
        Me.Label109.TabIndex = 39
        Me.Label109.Text = "舗装自重"
        '
        'Txt_gm0211
        '
        Me.Txt_gm0211.Location = New System.Drawing.Point(124, 91)
        Me.Txt_gm0211.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0211.Name = "Txt_gm0211"
        Me.Txt_gm0211.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0211.TabIndex = 3
        Me.Txt_gm0211.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(210, 72)
        Me.Label106.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(28, 15)
        Me.Label106.TabIndex = 37
        Me.Label106.Text = "(m)"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(19, 71)
        Me.Label107.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(52, 15)
        Me.Label107.TabIndex = 36
        Me.Label107.Text = "舗装厚"
        '
        'Txt_gm0210
        '
        Me.Txt_gm0210.Location = New System.Drawing.Point(124, 66)
        Me.Txt_gm0210.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0210.Name = "Txt_gm0210"
        Me.Txt_gm0210.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0210.TabIndex = 2
        Me.Txt_gm0210.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(19, 46)
        Me.Label105.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(37, 15)
        Me.Label105.TabIndex = 33
        Me.Label105.Text = "自重"
        '
        'Txt_gm0209
        '
        Me.Txt_gm0209.Location = New System.Drawing.Point(124, 41)
        Me.Txt_gm0209.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0209.Name = "Txt_gm0209"
        Me.Txt_gm0209.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0209.TabIndex = 1
        Me.Txt_gm0209.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(210, 22)
        Me.Label102.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(28, 15)
        Me.Label102.TabIndex = 31
        Me.Label102.Text = "(m)"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(19, 21)
        Me.Label103.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(32, 15)
        Me.Label103.TabIndex = 30
        Me.Label103.Text = "厚さ"
        '
        'Txt_gm0208
        '
        Me.Txt_gm0208.Location = New System.Drawing.Point(124, 16)
        Me.Txt_gm0208.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0208.Name = "Txt_gm0208"
        Me.Txt_gm0208.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0208.TabIndex = 0
        Me.Txt_gm0208.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(210, 97)
        Me.Label108.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(57, 15)
        Me.Label108.TabIndex = 40
        Me.Label108.Text = "(kN/m³)"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(210, 47)
        Me.Label104.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(57, 15)
        Me.Label104.TabIndex = 34
        Me.Label104.Text = "(kN/m³)"
        '
        'Gpb_gm0200
        '
        Me.Gpb_gm0200.Controls.Add(Me.GridofJBKSun1)
        Me.Gpb_gm0200.Controls.Add(Me.GridofJBKSun0)
        Me.Gpb_gm0200.Controls.Add(Me.Gpb_gm0208)
        Me.Gpb_gm0200.Location = New System.Drawing.Point(20, 259)
        Me.Gpb_gm0200.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0200.Name = "Gpb_gm0200"
        Me.Gpb_gm0200.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0200.Size = New System.Drawing.Size(288, 265)
        Me.Gpb_gm0200.TabIndex = 0
        Me.Gpb_gm0200.TabStop = False
        Me.Gpb_gm0200.Text = "上部工形状(m)－法線平行方向"
        '
        'GridofJBKSun1
        '
        Me.GridofJBKSun1.GARDENIA_Cell_Col_Flg = True
        Me.GridofJBKSun1.GARDENIA_Cell_EditFlg = True
        Me.GridofJBKSun1.GARDENIA_Cell_MAX_Value = 0
        Me.GridofJBKSun1.GARDENIA_Cell_MIN_Value = 0
        Me.GridofJBKSun1.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofJBKSun1.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofJBKSun1.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofJBKSun1.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofJBKSun1.GARDENIA_EnterFlg = False
        Me.GridofJBKSun1.GARDENIA_GridName = ""
        Me.GridofJBKSun1.GARDENIA_Gyo_CFlg = False
        Me.GridofJBKSun1.GARDENIA_Gyo_Nmax = 0
        Me.GridofJBKSun1.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofJBKSun1.GARDENIA_HelpMsgFlag = False
        Me.GridofJBKSun1.Gardenia_Img_Click_Flg = True
        Me.GridofJBKSun1.GARDENIA_Img_Enb_Change = 0
        Me.GridofJBKSun1.GARDENIA_KeyCmdDelFlg = False
        Me.GridofJBKSun1.GARDENIA_LeaveEv_Flg = 0
        Me.GridofJBKSun1.GARDENIA_LineMenuFlag = False
        Me.GridofJBKSun1.GARDENIA_LineNoFlag = False
        Me.GridofJBKSun1.GARDENIA_ReadOnly_Flg = False
        Me.GridofJBKSun1.GARDENIA_RowCount = 0
        Me.GridofJBKSun1.GARDENIA_SelectCellColor_Flg = False
        Me.GridofJBKSun1.GARDENIA_Txt_Enb_Change = 0
        Me.GridofJBKSun1.AllowUserToAddRows = False
        Me.GridofJBKSun1.AllowUserToDeleteRows = False
        Me.GridofJBKSun1.AllowUserToResizeColumns = False
        Me.GridofJBKSun1.AllowUserToResizeRows = False
        Me.GridofJBKSun1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofJBKSun1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridofJBKSun1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofJBKSun1.DefaultCellStyle = DataGridViewCellStyle8
        Me.GridofJBKSun1.Location = New System.Drawing.Point(157, 19)
        Me.GridofJBKSun1.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofJBKSun1.Name = "GridofJBKSun1"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofJBKSun1.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridofJBKSun1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofJBKSun1.RowTemplate.Height = 18
        Me.GridofJBKSun1.ShowCellToolTips = False
        Me.GridofJBKSun1.Size = New System.Drawing.Size(113, 129)
        Me.GridofJBKSun1.TabIndex = 1
        '
        'GridofJBKSun0
        '
        Me.GridofJBKSun0.GARDENIA_Cell_Col_Flg = True
        Me.GridofJBKSun0.GARDENIA_Cell_EditFlg = True
        Me.GridofJBKSun0.GARDENIA_Cell_MAX_Value = 0
        Me.GridofJBKSun0.GARDENIA_Cell_MIN_Value = 0
        Me.GridofJBKSun0.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofJBKSun0.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofJBKSun0.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofJBKSun0.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofJBKSun0.GARDENIA_EnterFlg = False
        Me.GridofJBKSun0.GARDENIA_GridName = ""
        Me.GridofJBKSun0.GARDENIA_Gyo_CFlg = False
        Me.GridofJBKSun0.GARDENIA_Gyo_Nmax = 0
        Me.GridofJBKSun0.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofJBKSun0.GARDENIA_HelpMsgFlag = False
        Me.GridofJBKSun0.Gardenia_Img_Click_Flg = True
        Me.GridofJBKSun0.GARDENIA_Img_Enb_Change = 0
        Me.GridofJBKSun0.GARDENIA_KeyCmdDelFlg = False
        Me.GridofJBKSun0.GARDENIA_LeaveEv_Flg = 0
        Me.GridofJBKSun0.GARDENIA_LineMenuFlag = False
        Me.GridofJBKSun0.GARDENIA_LineNoFlag = False
        Me.GridofJBKSun0.GARDENIA_ReadOnly_Flg = False
        Me.GridofJBKSun0.GARDENIA_RowCount = 0
        Me.GridofJBKSun0.GARDENIA_SelectCellColor_Flg = False
        Me.GridofJBKSun0.GARDENIA_Txt_Enb_Change = 0
        Me.GridofJBKSun0.AllowUserToAddRows = False
        Me.GridofJBKSun0.AllowUserToDeleteRows = False
        Me.GridofJBKSun0.AllowUserToResizeColumns = False
        Me.GridofJBKSun0.AllowUserToResizeRows = False
        Me.GridofJBKSun0.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofJBKSun0.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GridofJBKSun0.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofJBKSun0.DefaultCellStyle = DataGridViewCellStyle11
        Me.GridofJBKSun0.Location = New System.Drawing.Point(16, 19)
        Me.GridofJBKSun0.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofJBKSun0.Name = "GridofJBKSun0"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofJBKSun0.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.GridofJBKSun0.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofJBKSun0.RowTemplate.Height = 18
        Me.GridofJBKSun0.ShowCellToolTips = False
        Me.GridofJBKSun0.Size = New System.Drawing.Size(130, 129)
        Me.GridofJBKSun0.TabIndex = 0
        '
        'Gpb_gm0208
        '
        Me.Gpb_gm0208.Controls.Add(Me.Gpb_gm0214)
        Me.Gpb_gm0208.Controls.Add(Me.Gpb_gm0213)
        Me.Gpb_gm0208.Location = New System.Drawing.Point(16, 151)
        Me.Gpb_gm0208.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0208.Name = "Gpb_gm0208"
        Me.Gpb_gm0208.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0208.Size = New System.Drawing.Size(254, 110)
        Me.Gpb_gm0208.TabIndex = 2
        Me.Gpb_gm0208.TabStop = False
        Me.Gpb_gm0208.Text = "小梁の形状"
        '
        'Gpb_gm0214
        '
        Me.Gpb_gm0214.Controls.Add(Me.Opt_gm0205)
        Me.Gpb_gm0214.Controls.Add(Me.Opt_gm0204)
        Me.Gpb_gm0214.Controls.Add(Me.Opt_gm0203)
        Me.Gpb_gm0214.Location = New System.Drawing.Point(128, 18)
        Me.Gpb_gm0214.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0214.Name = "Gpb_gm0214"
        Me.Gpb_gm0214.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0214.Size = New System.Drawing.Size(121, 88)
        Me.Gpb_gm0214.TabIndex = 1
        Me.Gpb_gm0214.TabStop = False
        Me.Gpb_gm0214.Text = "右側"
        '
        'Opt_gm0205
        '
        Me.Opt_gm0205.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0205.Location = New System.Drawing.Point(9, 61)
        Me.Opt_gm0205.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0205.Name = "Opt_gm0205"
        Me.Opt_gm0205.Size = New System.Drawing.Size(100, 24)
        Me.Opt_gm0205.TabIndex = 2
        Me.Opt_gm0205.TabStop = True
        Me.Opt_gm0205.Text = "パターンC"
        Me.Opt_gm0205.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0205.UseVisualStyleBackColor = True
        '
        'Opt_gm0204
        '
        Me.Opt_gm0204.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0204.Location = New System.Drawing.Point(9, 38)
        Me.Opt_gm0204.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0204.Name = "Opt_gm0204"
        Me.Opt_gm0204.Size = New System.Drawing.Size(100, 24)
        Me.Opt_gm0204.TabIndex = 1
        Me.Opt_gm0204.TabStop = True
        Me.Opt_gm0204.Text = "パターンB"
        Me.Opt_gm0204.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0204.UseVisualStyleBackColor = True
        '
        'Opt_gm0203
        '
        Me.Opt_gm0203.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0203.Location = New System.Drawing.Point(9, 15)
        Me.Opt_gm0203.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0203.Name = "Opt_gm0203"
        Me.Opt_gm0203.Size = New System.Drawing.Size(100, 24)
        Me.Opt_gm0203.TabIndex = 0
        Me.Opt_gm0203.TabStop = True
        Me.Opt_gm0203.Text = "パターンA"
        Me.Opt_gm0203.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0203.UseVisualStyleBackColor = True
        '
        'Gpb_gm0213
        '
        Me.Gpb_gm0213.Controls.Add(Me.Opt_gm0202)
        Me.Gpb_gm0213.Controls.Add(Me.Opt_gm0201)
        Me.Gpb_gm0213.Controls.Add(Me.Opt_gm0200)
        Me.Gpb_gm0213.Location = New System.Drawing.Point(4, 18)
        Me.Gpb_gm0213.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0213.Name = "Gpb_gm0213"
        Me.Gpb_gm0213.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0213.Size = New System.Drawing.Size(121, 88)
        Me.Gpb_gm0213.TabIndex = 0
        Me.Gpb_gm0213.TabStop = False
        Me.Gpb_gm0213.Text = "左側"
        '
        'Opt_gm0202
        '
        Me.Opt_gm0202.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0202.Location = New System.Drawing.Point(9, 61)
        Me.Opt_gm0202.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0202.Name = "Opt_gm0202"
        Me.Opt_gm0202.Size = New System.Drawing.Size(100, 24)
        Me.Opt_gm0202.TabIndex = 2
        Me.Opt_gm0202.TabStop = True
        Me.Opt_gm0202.Text = "パターンC"
        Me.Opt_gm0202.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0202.UseVisualStyleBackColor = True
        '
        'Opt_gm0201
        '
        Me.Opt_gm0201.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0201.Location = New System.Drawing.Point(9, 38)
        Me.Opt_gm0201.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0201.Name = "Opt_gm0201"
        Me.Opt_gm0201.Size = New System.Drawing.Size(100, 24)
        Me.Opt_gm0201.TabIndex = 1
        Me.Opt_gm0201.TabStop = True
        Me.Opt_gm0201.Text = "パターンB"
        Me.Opt_gm0201.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0201.UseVisualStyleBackColor = True
        '
        'Opt_gm0200
        '
        Me.Opt_gm0200.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0200.Location = New System.Drawing.Point(9, 15)
        Me.Opt_gm0200.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0200.Name = "Opt_gm0200"
        Me.Opt_gm0200.Size = New System.Drawing.Size(100, 24)
        Me.Opt_gm0200.TabIndex = 0
        Me.Opt_gm0200.TabStop = True
        Me.Opt_gm0200.Text = "パターンA"
        Me.Opt_gm0200.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0200.UseVisualStyleBackColor = True
        '
        'Pic_gm0200
        '
        Me.Pic_gm0200.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0200.Location = New System.Drawing.Point(20, 12)
        Me.Pic_gm0200.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0200.Name = "Pic_gm0200"
        Me.Pic_gm0200.Size = New System.Drawing.Size(580, 238)
        Me.Pic_gm0200.TabIndex = 0
        Me.Pic_gm0200.TabStop = False
        '
        'Tab_P021
        '
        Me.Tab_P021.Controls.Add(Me.GroupBox2)
        Me.Tab_P021.Controls.Add(Me.GroupBox61)
        Me.Tab_P021.Controls.Add(Me.GroupBox57)
        Me.Tab_P021.Controls.Add(Me.Gpb_gm0219)
        Me.Tab_P021.Controls.Add(Me.Pic_gm0202)
        Me.Tab_P021.Controls.Add(Me.Bt_Help021)
        Me.Tab_P021.Controls.Add(Me.Gpb_gm0211)
        Me.Tab_P021.Controls.Add(Me.Gpb_gm0212)
        Me.Tab_P021.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P021.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P021.Name = "Tab_P021"
        Me.Tab_P021.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P021.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P021.TabIndex = 0
        Me.Tab_P021.Text = "床版の設定"
        Me.Tab_P021.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Opt_gm0230)
        Me.GroupBox2.Controls.Add(Me.Opt_gm0229)
        Me.GroupBox2.Location = New System.Drawing.Point(20, 413)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(265, 72)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "床版の計算手法"
        '
        'Opt_gm0230
        '
        Me.Opt_gm0230.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0230.Location = New System.Drawing.Point(17, 42)
        Me.Opt_gm0230.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0230.Name = "Opt_gm0230"
        Me.Opt_gm0230.Size = New System.Drawing.Size(232, 24)
        Me.Opt_gm0230.TabIndex = 1
        Me.Opt_gm0230.TabStop = True
        Me.Opt_gm0230.Text = "FEM解析"
        Me.Opt_gm0230.UseVisualStyleBackColor = True
        '
        'Opt_gm0229
        '
        Me.Opt_gm0229.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0229.Location = New System.Drawing.Point(17, 19)
        Me.Opt_gm0229.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0229.Name = "Opt_gm0229"
        Me.Opt_gm0229.Size = New System.Drawing.Size(232, 24)
        Me.Opt_gm0229.TabIndex = 0
        Me.Opt_gm0229.TabStop = True
        Me.Opt_gm0229.Text = "係数分配表・単純支持長方形版"
        Me.Opt_gm0229.UseVisualStyleBackColor = True
        '
        'GroupBox61
        '
        Me.GroupBox61.Controls.Add(Me.Opt_gm0217)
        Me.GroupBox61.Controls.Add(Me.Opt_gm0216)
        Me.GroupBox61.Location = New System.Drawing.Point(20, 329)
        Me.GroupBox61.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox61.Name = "GroupBox61"
        Me.GroupBox61.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox61.Size = New System.Drawing.Size(265, 72)
        Me.GroupBox61.TabIndex = 1
        Me.GroupBox61.TabStop = False
        Me.GroupBox61.Text = "三辺固定一辺自由版の分配係数"
        '
        'Opt_gm0217
        '
        Me.Opt_gm0217.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0217.Location = New System.Drawing.Point(17, 42)
        Me.Opt_gm0217.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0217.Name = "Opt_gm0217"
        Me.Opt_gm0217.Size = New System.Drawing.Size(232, 24)
        Me.Opt_gm0217.TabIndex = 1
        Me.Opt_gm0217.TabStop = True
        Me.Opt_gm0217.Text = "支点・支間での最大値で設定"
        Me.Opt_gm0217.UseVisualStyleBackColor = True
        '
        'Opt_gm0216
        '
        Me.Opt_gm0216.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0216.Location = New System.Drawing.Point(17, 19)
        Me.Opt_gm0216.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0216.Name = "Opt_gm0216"
        Me.Opt_gm0216.Size = New System.Drawing.Size(232, 24)
        Me.Opt_gm0216.TabIndex = 0
        Me.Opt_gm0216.TabStop = True
        Me.Opt_gm0216.Text = "固定位置で設定"
        Me.Opt_gm0216.UseVisualStyleBackColor = True
        '
        'GroupBox57
        '
        Me.GroupBox57.Controls.Add(Me.Btn_gm0220)
        Me.GroupBox57.Controls.Add(Me.Btn_gm0224)
        Me.GroupBox57.Controls.Add(Me.Btn_gm0221)
        Me.GroupBox57.Controls.Add(Me.Btn_gm0223)
        Me.GroupBox57.Controls.Add(Me.Btn_gm0222)
        Me.GroupBox57.Location = New System.Drawing.Point(617, 256)
        Me.GroupBox57.Name = "GroupBox57"
        Me.GroupBox57.Size = New System.Drawing.Size(298, 265)
        Me.GroupBox57.TabIndex = 3
        Me.GroupBox57.TabStop = False
        Me.GroupBox57.Text = "床板計算方法一括コピー"
        '
        'Btn_gm0220
        '
        Me.Btn_gm0220.Location = New System.Drawing.Point(8, 20)
        Me.Btn_gm0220.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0220.Name = "Btn_gm0220"
        Me.Btn_gm0220.Size = New System.Drawing.Size(283, 45)
        Me.Btn_gm0220.TabIndex = 2
        Me.Btn_gm0220.Text = "床板全体"
        Me.Btn_gm0220.UseVisualStyleBackColor = True
        '
        'Btn_gm0224
        '
        Me.Btn_gm0224.Location = New System.Drawing.Point(8, 212)
        Me.Btn_gm0224.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0224.Name = "Btn_gm0224"
        Me.Btn_gm0224.Size = New System.Drawing.Size(283, 45)
        Me.Btn_gm0224.TabIndex = 6
        Me.Btn_gm0224.Text = "隅 角 部"
        Me.Btn_gm0224.UseVisualStyleBackColor = True
        '
        'Btn_gm0221
        '
        Me.Btn_gm0221.Location = New System.Drawing.Point(8, 68)
        Me.Btn_gm0221.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0221.Name = "Btn_gm0221"
        Me.Btn_gm0221.Size = New System.Drawing.Size(283, 45)
        Me.Btn_gm0221.TabIndex = 3
        Me.Btn_gm0221.Text = "内　 　部"
        Me.Btn_gm0221.UseVisualStyleBackColor = True
        '
        'Btn_gm0223
        '
        Me.Btn_gm0223.Location = New System.Drawing.Point(8, 164)
        Me.Btn_gm0223.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0223.Name = "Btn_gm0223"
        Me.Btn_gm0223.Size = New System.Drawing.Size(283, 45)
        Me.Btn_gm0223.TabIndex = 5
        Me.Btn_gm0223.Text = "端部－法線直角方向"
        Me.Btn_gm0223.UseVisualStyleBackColor = True
        '
        'Btn_gm0222
        '
        Me.Btn_gm0222.Location = New System.Drawing.Point(8, 116)
        Me.Btn_gm0222.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0222.Name = "Btn_gm0222"
        Me.Btn_gm0222.Size = New System.Drawing.Size(283, 45)
        Me.Btn_gm0222.TabIndex = 4
        Me.Btn_gm0222.Text = "端部－法線平行方向"
        Me.Btn_gm0222.UseVisualStyleBackColor = True
        '
        'Gpb_gm0219
        '
        Me.Gpb_gm0219.Controls.Add(Me.Gpb_gm0220)
        Me.Gpb_gm0219.Controls.Add(Me.Panel408)
        Me.Gpb_gm0219.Location = New System.Drawing.Point(341, 264)
        Me.Gpb_gm0219.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0219.Name = "Gpb_gm0219"
        Me.Gpb_gm0219.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0219.Size = New System.Drawing.Size(259, 257)
        Me.Gpb_gm0219.TabIndex = 2
        Me.Gpb_gm0219.TabStop = False
        Me.Gpb_gm0219.Text = "床版－検討箇所の設定"
        '
        'Gpb_gm0220
        '
        Me.Gpb_gm0220.Controls.Add(Me.Opt_gm0224)
        Me.Gpb_gm0220.Controls.Add(Me.Opt_gm0223)
        Me.Gpb_gm0220.Controls.Add(Me.Opt_gm0222)
        Me.Gpb_gm0220.Controls.Add(Me.Opt_gm0221)
        Me.Gpb_gm0220.Controls.Add(Me.Opt_gm0220)
        Me.Gpb_gm0220.Location = New System.Drawing.Point(15, 109)
        Me.Gpb_gm0220.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0220.Name = "Gpb_gm0220"
        Me.Gpb_gm0220.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0220.Size = New System.Drawing.Size(228, 140)
        Me.Gpb_gm0220.TabIndex = 1
        Me.Gpb_gm0220.TabStop = False
        Me.Gpb_gm0220.Text = "床版の計算方法"
        '
        'Opt_gm0224
        '
        Me.Opt_gm0224.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0224.Location = New System.Drawing.Point(17, 111)
        Me.Opt_gm0224.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0224.Name = "Opt_gm0224"
        Me.Opt_gm0224.Size = New System.Drawing.Size(195, 24)
        Me.Opt_gm0224.TabIndex = 4
        Me.Opt_gm0224.TabStop = True
        Me.Opt_gm0224.Text = "片持ち梁"
        Me.Opt_gm0224.UseVisualStyleBackColor = True
        '
        'Opt_gm0223
        '
        Me.Opt_gm0223.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0223.Location = New System.Drawing.Point(17, 88)
        Me.Opt_gm0223.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0223.Name = "Opt_gm0223"
        Me.Opt_gm0223.Size = New System.Drawing.Size(195, 24)
        Me.Opt_gm0223.TabIndex = 3
        Me.Opt_gm0223.TabStop = True
        Me.Opt_gm0223.Text = "三辺固定一辺自由版(法直)"
        Me.Opt_gm0223.UseVisualStyleBackColor = True
        '
        'Opt_gm0222
        '
        Me.Opt_gm0222.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0222.Location = New System.Drawing.Point(17, 65)
        Me.Opt_gm0222.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0222.Name = "Opt_gm0222"
        Me.Opt_gm0222.Size = New System.Drawing.Size(195, 24)
        Me.Opt_gm0222.TabIndex = 2
        Me.Opt_gm0222.TabStop = True
        Me.Opt_gm0222.Text = "三辺固定一辺自由版(法平)"
        Me.Opt_gm0222.UseVisualStyleBackColor = True
        '
        'Opt_gm0221
        '
        Me.Opt_gm0221.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0221.Location = New System.Drawing.Point(17, 42)
        Me.Opt_gm0221.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0221.Name = "Opt_gm0221"
        Me.Opt_gm0221.Size = New System.Drawing.Size(195, 24)
        Me.Opt_gm0221.TabIndex = 1
        Me.Opt_gm0221.TabStop = True
        Me.Opt_gm0221.Text = "四辺固定版"
        Me.Opt_gm0221.UseVisualStyleBackColor = True
        '
        'Opt_gm0220
        '
        Me.Opt_gm0220.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0220.Location = New System.Drawing.Point(17, 19)
        Me.Opt_gm0220.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0220.Name = "Opt_gm0220"
        Me.Opt_gm0220.Size = New System.Drawing.Size(195, 24)
        Me.Opt_gm0220.TabIndex = 0
        Me.Opt_gm0220.TabStop = True
        Me.Opt_gm0220.Text = "検討しない"
        Me.Opt_gm0220.UseVisualStyleBackColor = True
        '
        'Panel408
        '
        Me.Panel408.BackColor = System.Drawing.Color.Transparent
        Me.Panel408.Controls.Add(Me.Cmb_gm0201)
        Me.Panel408.Controls.Add(Me.Btn_gm0210)
        Me.Panel408.Controls.Add(Me.Btn_gm0211)
        Me.Panel408.Controls.Add(Me.Btn_gm0212)
        Me.Panel408.Controls.Add(Me.Btn_gm0213)
        Me.Panel408.Location = New System.Drawing.Point(13, 22)
        Me.Panel408.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel408.Name = "Panel408"
        Me.Panel408.Size = New System.Drawing.Size(173, 60)
        Me.Panel408.TabIndex = 0
        '
        'Cmb_gm0201
        '
        Me.Cmb_gm0201.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0201.FormattingEnabled = True
        Me.Cmb_gm0201.Location = New System.Drawing.Point(1, 2)
        Me.Cmb_gm0201.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0201.Name = "Cmb_gm0201"
        Me.Cmb_gm0201.Size = New System.Drawing.Size(142, 23)
        Me.Cmb_gm0201.TabIndex = 0
        '
        'Btn_gm0210
        '
        Me.Btn_gm0210.Location = New System.Drawing.Point(0, 29)
        Me.Btn_gm0210.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0210.Name = "Btn_gm0210"
        Me.Btn_gm0210.Size = New System.Drawing.Size(36, 28)
        Me.Btn_gm0210.TabIndex = 1
        Me.Btn_gm0210.Text = "<<"
        Me.Btn_gm0210.UseVisualStyleBackColor = True
        '
        'Btn_gm0211
        '
        Me.Btn_gm0211.Location = New System.Drawing.Point(36, 29)
        Me.Btn_gm0211.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0211.Name = "Btn_gm0211"
        Me.Btn_gm0211.Size = New System.Drawing.Size(36, 28)
        Me.Btn_gm0211.TabIndex = 2
        Me.Btn_gm0211.Text = "<"
        Me.Btn_gm0211.UseVisualStyleBackColor = True
        '
        'Btn_gm0212
        '
        Me.Btn_gm0212.Location = New System.Drawing.Point(72, 29)
        Me.Btn_gm0212.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0212.Name = "Btn_gm0212"
        Me.Btn_gm0212.Size = New System.Drawing.Size(36, 28)
        Me.Btn_gm0212.TabIndex = 3
        Me.Btn_gm0212.Text = ">"
        Me.Btn_gm0212.UseVisualStyleBackColor = True
        '
        'Btn_gm0213
        '
        Me.Btn_gm0213.Location = New System.Drawing.Point(108, 29)
        Me.Btn_gm0213.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0213.Name = "Btn_gm0213"
        Me.Btn_gm0213.Size = New System.Drawing.Size(36, 28)
        Me.Btn_gm0213.TabIndex = 4
        Me.Btn_gm0213.Text = ">>"
        Me.Btn_gm0213.UseVisualStyleBackColor = True
        '
        'Pic_gm0202
        '
        Me.Pic_gm0202.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0202.Location = New System.Drawing.Point(20, 12)
        Me.Pic_gm0202.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0202.Name = "Pic_gm0202"
        Me.Pic_gm0202.Size = New System.Drawing.Size(580, 238)
        Me.Pic_gm0202.TabIndex = 4
        Me.Pic_gm0202.TabStop = False
        '
        'Bt_Help021
        '
        Me.Bt_Help021.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help021.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help021.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help021.Name = "Bt_Help021"
        Me.Bt_Help021.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help021.TabIndex = 7
        Me.Bt_Help021.Text = "ヘルプ"
        Me.Bt_Help021.UseVisualStyleBackColor = True
        '
        'Gpb_gm0211
        '
        Me.Gpb_gm0211.Controls.Add(Me.Opt_gm0213)
        Me.Gpb_gm0211.Controls.Add(Me.Opt_gm0212)
        Me.Gpb_gm0211.Location = New System.Drawing.Point(20, 264)
        Me.Gpb_gm0211.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0211.Name = "Gpb_gm0211"
        Me.Gpb_gm0211.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0211.Size = New System.Drawing.Size(265, 57)
        Me.Gpb_gm0211.TabIndex = 0
        Me.Gpb_gm0211.TabStop = False
        Me.Gpb_gm0211.Text = "床版のスパン長"
        '
        'Opt_gm0213
        '
        Me.Opt_gm0213.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0213.Location = New System.Drawing.Point(134, 19)
        Me.Opt_gm0213.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0213.Name = "Opt_gm0213"
        Me.Opt_gm0213.Size = New System.Drawing.Size(115, 24)
        Me.Opt_gm0213.TabIndex = 1
        Me.Opt_gm0213.TabStop = True
        Me.Opt_gm0213.Text = "梁縁端間距離"
        Me.Opt_gm0213.UseVisualStyleBackColor = True
        '
        'Opt_gm0212
        '
        Me.Opt_gm0212.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0212.Location = New System.Drawing.Point(17, 19)
        Me.Opt_gm0212.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0212.Name = "Opt_gm0212"
        Me.Opt_gm0212.Size = New System.Drawing.Size(115, 24)
        Me.Opt_gm0212.TabIndex = 0
        Me.Opt_gm0212.TabStop = True
        Me.Opt_gm0212.Text = "梁中心間距離"
        Me.Opt_gm0212.UseVisualStyleBackColor = True
        '
        'Gpb_gm0212
        '
        Me.Gpb_gm0212.Controls.Add(Me.GridofGKbJoken)
        Me.Gpb_gm0212.Controls.Add(Me.GridofSHrJoken)
        Me.Gpb_gm0212.Enabled = False
        Me.Gpb_gm0212.Location = New System.Drawing.Point(953, 114)
        Me.Gpb_gm0212.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0212.Name = "Gpb_gm0212"
        Me.Gpb_gm0212.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0212.Size = New System.Drawing.Size(328, 320)
        Me.Gpb_gm0212.TabIndex = 2
        Me.Gpb_gm0212.TabStop = False
        Me.Gpb_gm0212.Text = "床版端部・隅角部－検討箇所の一律設定"
        Me.Gpb_gm0212.Visible = False
        '
        'GridofGKbJoken
        '
        Me.GridofGKbJoken.GARDENIA_Cell_Col_Flg = True
        Me.GridofGKbJoken.GARDENIA_Cell_EditFlg = True
        Me.GridofGKbJoken.GARDENIA_Cell_MAX_Value = 0
        Me.GridofGKbJoken.GARDENIA_Cell_MIN_Value = 0
        Me.GridofGKbJoken.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGKbJoken.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGKbJoken.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGKbJoken.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofGKbJoken.GARDENIA_EnterFlg = False
        Me.GridofGKbJoken.GARDENIA_GridName = ""
        Me.GridofGKbJoken.GARDENIA_Gyo_CFlg = False
        Me.GridofGKbJoken.GARDENIA_Gyo_Nmax = 0
        Me.GridofGKbJoken.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofGKbJoken.GARDENIA_HelpMsgFlag = False
        Me.GridofGKbJoken.Gardenia_Img_Click_Flg = True
        Me.GridofGKbJoken.GARDENIA_Img_Enb_Change = 0
        Me.GridofGKbJoken.GARDENIA_KeyCmdDelFlg = False
        Me.GridofGKbJoken.GARDENIA_LeaveEv_Flg = 0
        Me.GridofGKbJoken.GARDENIA_LineMenuFlag = False
        Me.GridofGKbJoken.GARDENIA_LineNoFlag = False
        Me.GridofGKbJoken.GARDENIA_ReadOnly_Flg = False
        Me.GridofGKbJoken.GARDENIA_RowCount = 0
        Me.GridofGKbJoken.GARDENIA_SelectCellColor_Flg = False
        Me.GridofGKbJoken.GARDENIA_Txt_Enb_Change = 0
        Me.GridofGKbJoken.AllowUserToAddRows = False
        Me.GridofGKbJoken.AllowUserToDeleteRows = False
        Me.GridofGKbJoken.AllowUserToResizeColumns = False
        Me.GridofGKbJoken.AllowUserToResizeRows = False
        Me.GridofGKbJoken.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGKbJoken.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.GridofGKbJoken.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGKbJoken.DefaultCellStyle = DataGridViewCellStyle14
        Me.GridofGKbJoken.Location = New System.Drawing.Point(11, 145)
        Me.GridofGKbJoken.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGKbJoken.Name = "GridofGKbJoken"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGKbJoken.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.GridofGKbJoken.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGKbJoken.RowTemplate.Height = 18
        Me.GridofGKbJoken.ShowCellToolTips = False
        Me.GridofGKbJoken.Size = New System.Drawing.Size(309, 168)
        Me.GridofGKbJoken.StandardTab = True
        Me.GridofGKbJoken.TabIndex = 1
        '
        'GridofSHrJoken
        '
        Me.GridofSHrJoken.GARDENIA_Cell_Col_Flg = True
        Me.GridofSHrJoken.GARDENIA_Cell_EditFlg = True
        Me.GridofSHrJoken.GARDENIA_Cell_MAX_Value = 0
        Me.GridofSHrJoken.GARDENIA_Cell_MIN_Value = 0
        Me.GridofSHrJoken.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofSHrJoken.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofSHrJoken.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofSHrJoken.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofSHrJoken.GARDENIA_EnterFlg = False
        Me.GridofSHrJoken.GARDENIA_GridName = ""
        Me.GridofSHrJoken.GARDENIA_Gyo_CFlg = False
        Me.GridofSHrJoken.GARDENIA_Gyo_Nmax = 0
        Me.GridofSHrJoken.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofSHrJoken.GARDENIA_HelpMsgFlag = False
        Me.GridofSHrJoken.Gardenia_Img_Click_Flg = True
        Me.GridofSHrJoken.GARDENIA_Img_Enb_Change = 0
        Me.GridofSHrJoken.GARDENIA_KeyCmdDelFlg = False
        Me.GridofSHrJoken.GARDENIA_LeaveEv_Flg = 0
        Me.GridofSHrJoken.GARDENIA_LineMenuFlag = False
        Me.GridofSHrJoken.GARDENIA_LineNoFlag = False
        Me.GridofSHrJoken.GARDENIA_ReadOnly_Flg = False
        Me.GridofSHrJoken.GARDENIA_RowCount = 0
        Me.GridofSHrJoken.GARDENIA_SelectCellColor_Flg = False
        Me.GridofSHrJoken.GARDENIA_Txt_Enb_Change = 0
        Me.GridofSHrJoken.AllowUserToAddRows = False
        Me.GridofSHrJoken.AllowUserToDeleteRows = False
        Me.GridofSHrJoken.AllowUserToResizeColumns = False
        Me.GridofSHrJoken.AllowUserToResizeRows = False
        Me.GridofSHrJoken.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofSHrJoken.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.GridofSHrJoken.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofSHrJoken.DefaultCellStyle = DataGridViewCellStyle17
        Me.GridofSHrJoken.Location = New System.Drawing.Point(11, 22)
        Me.GridofSHrJoken.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofSHrJoken.Name = "GridofSHrJoken"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofSHrJoken.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.GridofSHrJoken.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofSHrJoken.RowTemplate.Height = 18
        Me.GridofSHrJoken.ShowCellToolTips = False
        Me.GridofSHrJoken.Size = New System.Drawing.Size(309, 118)
        Me.GridofSHrJoken.StandardTab = True
        Me.GridofSHrJoken.TabIndex = 0
        '
        'Tab_P022
        '
        Me.Tab_P022.Controls.Add(Me.GroupBox58)
        Me.Tab_P022.Controls.Add(Me.Bt_Help022)
        Me.Tab_P022.Controls.Add(Me.Pic_gm0201)
        Me.Tab_P022.Controls.Add(Me.Gpb_gm0210)
        Me.Tab_P022.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P022.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P022.Name = "Tab_P022"
        Me.Tab_P022.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P022.TabIndex = 1
        Me.Tab_P022.Text = "床版諸元"
        Me.Tab_P022.UseVisualStyleBackColor = True
        '
        'GroupBox58
        '
        Me.GroupBox58.Controls.Add(Me.Btn_gm0204)
        Me.GroupBox58.Controls.Add(Me.Btn_gm0205)
        Me.GroupBox58.Controls.Add(Me.Btn_gm0208)
        Me.GroupBox58.Controls.Add(Me.Btn_gm0206)
        Me.GroupBox58.Controls.Add(Me.Btn_gm0207)
        Me.GroupBox58.Location = New System.Drawing.Point(617, 256)
        Me.GroupBox58.Name = "GroupBox58"
        Me.GroupBox58.Size = New System.Drawing.Size(299, 265)
        Me.GroupBox58.TabIndex = 7
        Me.GroupBox58.TabStop = False
        Me.GroupBox58.Text = "床板諸元一括コピー"
        '
        'Btn_gm0204
        '
        Me.Btn_gm0204.Location = New System.Drawing.Point(8, 20)
        Me.Btn_gm0204.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0204.Name = "Btn_gm0204"
        Me.Btn_gm0204.Size = New System.Drawing.Size(283, 45)
        Me.Btn_gm0204.TabIndex = 1
        Me.Btn_gm0204.Text = "床版全体"
        Me.Btn_gm0204.UseVisualStyleBackColor = True
        '
        'Btn_gm0205
        '
        Me.Btn_gm0205.Location = New System.Drawing.Point(8, 68)
        Me.Btn_gm0205.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0205.Name = "Btn_gm0205"
        Me.Btn_gm0205.Size = New System.Drawing.Size(283, 45)
        Me.Btn_gm0205.TabIndex = 2
        Me.Btn_gm0205.Text = "内　 　部"
        Me.Btn_gm0205.UseVisualStyleBackColor = True
        '
        'Btn_gm0208
        '
        Me.Btn_gm0208.Location = New System.Drawing.Point(8, 212)
        Me.Btn_gm0208.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0208.Name = "Btn_gm0208"
        Me.Btn_gm0208.Size = New System.Drawing.Size(283, 45)
        Me.Btn_gm0208.TabIndex = 5
        Me.Btn_gm0208.Text = "隅 角 部"
        Me.Btn_gm0208.UseVisualStyleBackColor = True
        '
        'Btn_gm0206
        '
        Me.Btn_gm0206.Location = New System.Drawing.Point(8, 116)
        Me.Btn_gm0206.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0206.Name = "Btn_gm0206"
        Me.Btn_gm0206.Size = New System.Drawing.Size(283, 45)
        Me.Btn_gm0206.TabIndex = 3
        Me.Btn_gm0206.Text = "端部－法線平行方向"
        Me.Btn_gm0206.UseVisualStyleBackColor = True
        '
        'Btn_gm0207
        '
        Me.Btn_gm0207.Location = New System.Drawing.Point(8, 164)
        Me.Btn_gm0207.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0207.Name = "Btn_gm0207"
        Me.Btn_gm0207.Size = New System.Drawing.Size(283, 45)
        Me.Btn_gm0207.TabIndex = 4
        Me.Btn_gm0207.Text = "端部－法線直角方向"
        Me.Btn_gm0207.UseVisualStyleBackColor = True
        '
        'Bt_Help022
        '
        Me.Bt_Help022.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help022.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help022.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help022.Name = "Bt_Help022"
        Me.Bt_Help022.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help022.TabIndex = 6
        Me.Bt_Help022.Text = "ヘルプ"
        Me.Bt_Help022.UseVisualStyleBackColor = True
        '
        'Pic_gm0201
        '
        Me.Pic_gm0201.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0201.Location = New System.Drawing.Point(20, 12)
        Me.Pic_gm0201.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0201.Name = "Pic_gm0201"
        Me.Pic_gm0201.Size = New System.Drawing.Size(580, 238)
        Me.Pic_gm0201.TabIndex = 1
        Me.Pic_gm0201.TabStop = False
        '
        'Gpb_gm0210
        '
        Me.Gpb_gm0210.Controls.Add(Me.Panel406)
        Me.Gpb_gm0210.Controls.Add(Me.Panel407)
        Me.Gpb_gm0210.Location = New System.Drawing.Point(20, 256)
        Me.Gpb_gm0210.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0210.Name = "Gpb_gm0210"
        Me.Gpb_gm0210.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0210.Size = New System.Drawing.Size(580, 265)
        Me.Gpb_gm0210.TabIndex = 0
        Me.Gpb_gm0210.TabStop = False
        Me.Gpb_gm0210.Text = "床版諸元"
        '
        'Panel406
        '
        Me.Panel406.Controls.Add(Me.Chk_gm0200)
        Me.Panel406.Controls.Add(Me.Gpb_gm0218)
        Me.Panel406.Controls.Add(Me.Gpb_gm0217)
        Me.Panel406.Controls.Add(Me.Chk_gm0201)
        Me.Panel406.Location = New System.Drawing.Point(374, 15)
        Me.Panel406.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel406.Name = "Panel406"
        Me.Panel406.Size = New System.Drawing.Size(202, 238)
        Me.Panel406.TabIndex = 4
        '
        'Chk_gm0200
        '
        Me.Chk_gm0200.AutoSize = True
        Me.Chk_gm0200.Location = New System.Drawing.Point(11, 11)
        Me.Chk_gm0200.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0200.Name = "Chk_gm0200"
        Me.Chk_gm0200.Size = New System.Drawing.Size(133, 19)
        Me.Chk_gm0200.TabIndex = 1
        Me.Chk_gm0200.Text = "鉄筋の設定を行う"
        Me.Chk_gm0200.UseVisualStyleBackColor = True
        '
        'Gpb_gm0218
        '
        Me.Gpb_gm0218.Controls.Add(Me.Opt_gm0215)
        Me.Gpb_gm0218.Controls.Add(Me.Opt_gm0214)
        Me.Gpb_gm0218.Location = New System.Drawing.Point(3, 165)
        Me.Gpb_gm0218.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0218.Name = "Gpb_gm0218"
        Me.Gpb_gm0218.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0218.Size = New System.Drawing.Size(195, 70)
        Me.Gpb_gm0218.TabIndex = 4
        Me.Gpb_gm0218.TabStop = False
        Me.Gpb_gm0218.Text = "移動荷重による等分布荷重"
        '
        'Opt_gm0215
        '
        Me.Opt_gm0215.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0215.Location = New System.Drawing.Point(13, 17)
        Me.Opt_gm0215.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0215.Name = "Opt_gm0215"
        Me.Opt_gm0215.Size = New System.Drawing.Size(169, 24)
        Me.Opt_gm0215.TabIndex = 0
        Me.Opt_gm0215.TabStop = True
        Me.Opt_gm0215.Text = "P、C共1台で算定"
        Me.Opt_gm0215.UseVisualStyleBackColor = True
        '
        'Opt_gm0214
        '
        Me.Opt_gm0214.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0214.Location = New System.Drawing.Point(13, 40)
        Me.Opt_gm0214.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0214.Name = "Opt_gm0214"
        Me.Opt_gm0214.Size = New System.Drawing.Size(169, 24)
        Me.Opt_gm0214.TabIndex = 1
        Me.Opt_gm0214.TabStop = True
        Me.Opt_gm0214.Text = "P複数台、C1台で算定"
        Me.Opt_gm0214.UseVisualStyleBackColor = True
        '
        'Gpb_gm0217
        '
        Me.Gpb_gm0217.Controls.Add(Me.Txt_gm0213)
        Me.Gpb_gm0217.Controls.Add(Me.Txt_gm0214)
        Me.Gpb_gm0217.Controls.Add(Me.Label70)
        Me.Gpb_gm0217.Controls.Add(Me.Label69)
        Me.Gpb_gm0217.Location = New System.Drawing.Point(3, 66)
        Me.Gpb_gm0217.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0217.Name = "Gpb_gm0217"
        Me.Gpb_gm0217.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0217.Size = New System.Drawing.Size(195, 75)
        Me.Gpb_gm0217.TabIndex = 3
        Me.Gpb_gm0217.TabStop = False
        Me.Gpb_gm0217.Text = "断面力の算定に関する係数"
        '
        'Txt_gm0213
        '
        Me.Txt_gm0213.Location = New System.Drawing.Point(101, 19)
        Me.Txt_gm0213.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0213.Name = "Txt_gm0213"
        Me.Txt_gm0213.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0213.TabIndex = 0
        Me.Txt_gm0213.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0214
        '
        Me.Txt_gm0214.Location = New System.Drawing.Point(101, 44)
        Me.Txt_gm0214.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0214.Name = "Txt_gm0214"
        Me.Txt_gm0214.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0214.TabIndex = 1
        Me.Txt_gm0214.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(7, 22)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(64, 15)
        Me.Label70.TabIndex = 29
        Me.Label70.Text = "梁の考慮"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(7, 48)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(82, 15)
        Me.Label69.TabIndex = 31
        Me.Label69.Text = "補正係数η"
        '
        'Chk_gm0201
        '
        Me.Chk_gm0201.AutoSize = True
        Me.Chk_gm0201.Location = New System.Drawing.Point(11, 34)
        Me.Chk_gm0201.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0201.Name = "Chk_gm0201"
        Me.Chk_gm0201.Size = New System.Drawing.Size(151, 19)
        Me.Chk_gm0201.TabIndex = 2
        Me.Chk_gm0201.Text = "ハンチ1/3を考慮する"
        Me.Chk_gm0201.UseVisualStyleBackColor = True
        '
        'Panel407
        '
        Me.Panel407.Controls.Add(Me.Label48)
        Me.Panel407.Controls.Add(Me.Label63)
        Me.Panel407.Controls.Add(Me.Label65)
        Me.Panel407.Controls.Add(Me.Label66)
        Me.Panel407.Controls.Add(Me.Label46)
        Me.Panel407.Controls.Add(Me.Label47)
        Me.Panel407.Controls.Add(Me.Label44)
        Me.Panel407.Controls.Add(Me.Label43)
        Me.Panel407.Controls.Add(Me.Label64)
        Me.Panel407.Controls.Add(Me.Label45)
        Me.Panel407.Controls.Add(Me.Label42)
        Me.Panel407.Controls.Add(Me.Label37)
        Me.Panel407.Controls.Add(Me.Label40)
        Me.Panel407.Controls.Add(Me.Label41)
        Me.Panel407.Controls.Add(Me.Label39)
        Me.Panel407.Controls.Add(Me.Label38)
        Me.Panel407.Controls.Add(Me.Cmb_TK0201)
        Me.Panel407.Controls.Add(Me.Panel13)
        Me.Panel407.Controls.Add(Me.Cmb_TK0200)
        Me.Panel407.Controls.Add(Me.GridofFB_Edit)
        Me.Panel407.Location = New System.Drawing.Point(4, 15)
        Me.Panel407.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel407.Name = "Panel407"
        Me.Panel407.Size = New System.Drawing.Size(370, 238)
        Me.Panel407.TabIndex = 0
        '
        'Label48
        '
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label48.Location = New System.Drawing.Point(43, 211)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(108, 22)
        Me.Label48.TabIndex = 37
        Me.Label48.Text = "配筋ピッチ(mm)"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label63
        '
        Me.Label63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label63.Location = New System.Drawing.Point(43, 190)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(108, 22)
        Me.Label63.TabIndex = 38
        Me.Label63.Text = "有効かぶり(mm)"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label65
        '
        Me.Label65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label65.Location = New System.Drawing.Point(43, 169)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(108, 22)
        Me.Label65.TabIndex = 39
        Me.Label65.Text = "副筋"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label66.Location = New System.Drawing.Point(43, 148)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(108, 22)
        Me.Label66.TabIndex = 40
        Me.Label66.Text = "主筋"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label46.Location = New System.Drawing.Point(43, 127)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(108, 22)
        Me.Label46.TabIndex = 0
        Me.Label46.Text = "配筋ピッチ(mm)"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label47
        '
        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label47.Location = New System.Drawing.Point(43, 106)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(108, 22)
        Me.Label47.TabIndex = 0
        Me.Label47.Text = "有効かぶり(mm)"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label44.Location = New System.Drawing.Point(43, 85)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(108, 22)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "副筋"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label43.Location = New System.Drawing.Point(43, 64)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(108, 22)
        Me.Label43.TabIndex = 0
        Me.Label43.Text = "主筋"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label64
        '
        Me.Label64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label64.Location = New System.Drawing.Point(4, 148)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(40, 85)
        Me.Label64.TabIndex = 0
        Me.Label64.Text = "下側"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label45.Location = New System.Drawing.Point(4, 64)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(40, 85)
        Me.Label45.TabIndex = 0
        Me.Label45.Text = "上側"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label42
        '
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label42.Location = New System.Drawing.Point(258, 5)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(109, 31)
        Me.Label42.TabIndex = 0
        Me.Label42.Text = "法線直角方向"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Location = New System.Drawing.Point(150, 5)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(109, 31)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "法線平行方向"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Location = New System.Drawing.Point(312, 35)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(55, 30)
        Me.Label40.TabIndex = 0
        Me.Label40.Text = "支間部"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.Location = New System.Drawing.Point(258, 35)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(55, 30)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "支点部"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Location = New System.Drawing.Point(204, 35)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(55, 30)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "支間部"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label38.Location = New System.Drawing.Point(150, 35)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(55, 30)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "支点部"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Cmb_TK0201
        '
        Me.Cmb_TK0201.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_TK0201.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_TK0201.FormattingEnabled = True
        Me.Cmb_TK0201.ItemHeight = 16
        Me.Cmb_TK0201.Location = New System.Drawing.Point(301, 106)
        Me.Cmb_TK0201.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_TK0201.Name = "Cmb_TK0201"
        Me.Cmb_TK0201.Size = New System.Drawing.Size(61, 22)
        Me.Cmb_TK0201.TabIndex = 36
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.Transparent
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.Cmb_gm0200)
        Me.Panel13.Controls.Add(Me.Btn_gm0200)
        Me.Panel13.Controls.Add(Me.Btn_gm0201)
        Me.Panel13.Controls.Add(Me.Btn_gm0202)
        Me.Panel13.Controls.Add(Me.Btn_gm0203)
        Me.Panel13.Location = New System.Drawing.Point(4, 5)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(147, 60)
        Me.Panel13.TabIndex = 0
        '
        'Cmb_gm0200
        '
        Me.Cmb_gm0200.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0200.FormattingEnabled = True
        Me.Cmb_gm0200.Location = New System.Drawing.Point(2, 2)
        Me.Cmb_gm0200.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0200.Name = "Cmb_gm0200"
        Me.Cmb_gm0200.Size = New System.Drawing.Size(142, 23)
        Me.Cmb_gm0200.TabIndex = 0
        '
        'Btn_gm0200
        '
        Me.Btn_gm0200.Location = New System.Drawing.Point(1, 29)
        Me.Btn_gm0200.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0200.Name = "Btn_gm0200"
        Me.Btn_gm0200.Size = New System.Drawing.Size(36, 28)
        Me.Btn_gm0200.TabIndex = 1
        Me.Btn_gm0200.Text = "<<"
        Me.Btn_gm0200.UseVisualStyleBackColor = True
        '
        'Btn_gm0201
        '
        Me.Btn_gm0201.Location = New System.Drawing.Point(37, 29)
        Me.Btn_gm0201.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0201.Name = "Btn_gm0201"
        Me.Btn_gm0201.Size = New System.Drawing.Size(36, 28)
        Me.Btn_gm0201.TabIndex = 2
        Me.Btn_gm0201.Text = "<"
        Me.Btn_gm0201.UseVisualStyleBackColor = True
        '
        'Btn_gm0202
        '
        Me.Btn_gm0202.Location = New System.Drawing.Point(73, 29)
        Me.Btn_gm0202.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0202.Name = "Btn_gm0202"
        Me.Btn_gm0202.Size = New System.Drawing.Size(36, 28)
        Me.Btn_gm0202.TabIndex = 3
        Me.Btn_gm0202.Text = ">"
        Me.Btn_gm0202.UseVisualStyleBackColor = True
        '
        'Btn_gm0203
        '
        Me.Btn_gm0203.Location = New System.Drawing.Point(109, 29)
        Me.Btn_gm0203.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0203.Name = "Btn_gm0203"
        Me.Btn_gm0203.Size = New System.Drawing.Size(36, 28)
        Me.Btn_gm0203.TabIndex = 4
        Me.Btn_gm0203.Text = ">>"
        Me.Btn_gm0203.UseVisualStyleBackColor = True
        '
        'Cmb_TK0200
        '
        Me.Cmb_TK0200.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_TK0200.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_TK0200.FormattingEnabled = True
        Me.Cmb_TK0200.ItemHeight = 16
        Me.Cmb_TK0200.Location = New System.Drawing.Point(304, 155)
        Me.Cmb_TK0200.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_TK0200.Name = "Cmb_TK0200"
        Me.Cmb_TK0200.Size = New System.Drawing.Size(61, 22)
        Me.Cmb_TK0200.TabIndex = 35
        '
        'GridofFB_Edit
        '
        Me.GridofFB_Edit.GARDENIA_Cell_Col_Flg = True
        Me.GridofFB_Edit.GARDENIA_Cell_EditFlg = True
        Me.GridofFB_Edit.GARDENIA_Cell_MAX_Value = 0
        Me.GridofFB_Edit.GARDENIA_Cell_MIN_Value = 0
        Me.GridofFB_Edit.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofFB_Edit.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofFB_Edit.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofFB_Edit.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofFB_Edit.GARDENIA_EnterFlg = False
        Me.GridofFB_Edit.GARDENIA_GridName = ""
        Me.GridofFB_Edit.GARDENIA_Gyo_CFlg = False
        Me.GridofFB_Edit.GARDENIA_Gyo_Nmax = 0
        Me.GridofFB_Edit.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofFB_Edit.GARDENIA_HelpMsgFlag = False
        Me.GridofFB_Edit.Gardenia_Img_Click_Flg = True
        Me.GridofFB_Edit.GARDENIA_Img_Enb_Change = 0
        Me.GridofFB_Edit.GARDENIA_KeyCmdDelFlg = False
        Me.GridofFB_Edit.GARDENIA_LeaveEv_Flg = 0
        Me.GridofFB_Edit.GARDENIA_LineMenuFlag = False
        Me.GridofFB_Edit.GARDENIA_LineNoFlag = False
        Me.GridofFB_Edit.GARDENIA_ReadOnly_Flg = False
        Me.GridofFB_Edit.GARDENIA_RowCount = 0
        Me.GridofFB_Edit.GARDENIA_SelectCellColor_Flg = False
        Me.GridofFB_Edit.GARDENIA_Txt_Enb_Change = 0
        Me.GridofFB_Edit.AllowUserToAddRows = False
        Me.GridofFB_Edit.AllowUserToDeleteRows = False
        Me.GridofFB_Edit.AllowUserToResizeColumns = False
        Me.GridofFB_Edit.AllowUserToResizeRows = False
        Me.GridofFB_Edit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GridofFB_Edit.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofFB_Edit.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.GridofFB_Edit.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle20.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofFB_Edit.DefaultCellStyle = DataGridViewCellStyle20
        Me.GridofFB_Edit.Location = New System.Drawing.Point(150, 64)
        Me.GridofFB_Edit.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofFB_Edit.Name = "GridofFB_Edit"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofFB_Edit.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.GridofFB_Edit.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofFB_Edit.RowTemplate.Height = 18
        Me.GridofFB_Edit.ShowCellToolTips = False
        Me.GridofFB_Edit.Size = New System.Drawing.Size(217, 170)
        Me.GridofFB_Edit.StandardTab = True
        Me.GridofFB_Edit.TabIndex = 2
        '
        'frmM_JbkFlr
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1067, 1310)
        Me.Controls.Add(Me.Tab_C002)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmM_JbkFlr"
        Me.Text = "frmM_JbkFlr"
        Me.Tab_C002.ResumeLayout(False)
        Me.Tab_P020.ResumeLayout(False)
        Me.Gpb_gm0221.ResumeLayout(False)
        Me.Gpb_gm0221.PerformLayout()
        Me.Gpb_gm0202.ResumeLayout(False)
        Me.Gpb_gm0202.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Gpb_gm0201.ResumeLayout(False)
        Me.Gpb_gm0209.ResumeLayout(False)
        Me.Gpb_gm0216.ResumeLayout(False)
        Me.Gpb_gm0215.ResumeLayout(False)
        CType(Me.GridofJBKSun3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofJBKSun2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0203.ResumeLayout(False)
        Me.Gpb_gm0203.PerformLayout()
        Me.Gpb_gm0205.ResumeLayout(False)
        Me.Gpb_gm0205.PerformLayout()
        Me.Gpb_gm0204.ResumeLayout(False)
        Me.Gpb_gm0204.PerformLayout()
        Me.Gpb_gm0206.ResumeLayout(False)
        Me.Gpb_gm0206.PerformLayout()
        Me.Gpb_gm0200.ResumeLayout(False)
        CType(Me.GridofJBKSun1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofJBKSun0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0208.ResumeLayout(False)
        Me.Gpb_gm0214.ResumeLayout(False)
        Me.Gpb_gm0213.ResumeLayout(False)
        CType(Me.Pic_gm0200, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_P021.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox61.ResumeLayout(False)
        Me.GroupBox57.ResumeLayout(False)
        Me.Gpb_gm0219.ResumeLayout(False)
        Me.Gpb_gm0220.ResumeLayout(False)
        Me.Panel408.ResumeLayout(False)
        CType(Me.Pic_gm0202, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0211.ResumeLayout(False)
        Me.Gpb_gm0212.ResumeLayout(False)
        CType(Me.GridofGKbJoken, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofSHrJoken, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_P022.ResumeLayout(False)
        Me.GroupBox58.ResumeLayout(False)
        CType(Me.Pic_gm0201, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0210.ResumeLayout(False)
        Me.Panel406.ResumeLayout(False)
        Me.Panel406.PerformLayout()
        Me.Gpb_gm0218.ResumeLayout(False)
        Me.Gpb_gm0217.ResumeLayout(False)
        Me.Gpb_gm0217.PerformLayout()
        Me.Panel407.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        CType(Me.GridofFB_Edit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
