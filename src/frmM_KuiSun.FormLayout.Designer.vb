Partial Class frmM_KuiSun
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle86 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle87 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle88 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle107 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle108 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle109 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle110 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle111 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle112 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle113 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle114 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle115 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Tab_C001 = New System.Windows.Forms.TabControl()
        Me.Tab_P010 = New System.Windows.Forms.TabPage()
        Me.Panel47 = New System.Windows.Forms.Panel()
        Me.Gpb_gm0100 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0100 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0101 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0101 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0103 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0102 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0102 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0104 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0105 = New System.Windows.Forms.RadioButton()
        Me.Chk_gm0100 = New System.Windows.Forms.CheckBox()
        Me.Pnl_gm0102 = New System.Windows.Forms.Panel()
        Me.Cmb_gm0100 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0100 = New System.Windows.Forms.Button()
        Me.Btn_gm0101 = New System.Windows.Forms.Button()
        Me.Btn_gm0102 = New System.Windows.Forms.Button()
        Me.Btn_gm0103 = New System.Windows.Forms.Button()
        Me.Btn_gm0104 = New System.Windows.Forms.Button()
        Me.Panel392 = New System.Windows.Forms.Panel()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Panel290 = New System.Windows.Forms.Panel()
        Me.Label613 = New System.Windows.Forms.Label()
        Me.Panel292 = New System.Windows.Forms.Panel()
        Me.Label615 = New System.Windows.Forms.Label()
        Me.Label614 = New System.Windows.Forms.Label()
        Me.Panel311 = New System.Windows.Forms.Panel()
        Me.Label616 = New System.Windows.Forms.Label()
        Me.Label617 = New System.Windows.Forms.Label()
        Me.Panel312 = New System.Windows.Forms.Panel()
        Me.Label618 = New System.Windows.Forms.Label()
        Me.Label619 = New System.Windows.Forms.Label()
        Me.Panel391 = New System.Windows.Forms.Panel()
        Me.Label634 = New System.Windows.Forms.Label()
        Me.Label635 = New System.Windows.Forms.Label()
        Me.Panel338 = New System.Windows.Forms.Panel()
        Me.Label620 = New System.Windows.Forms.Label()
        Me.Label621 = New System.Windows.Forms.Label()
        Me.Panel390 = New System.Windows.Forms.Panel()
        Me.Label633 = New System.Windows.Forms.Label()
        Me.Panel340 = New System.Windows.Forms.Panel()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Label622 = New System.Windows.Forms.Label()
        Me.Label623 = New System.Windows.Forms.Label()
        Me.Panel389 = New System.Windows.Forms.Panel()
        Me.Label631 = New System.Windows.Forms.Label()
        Me.Panel359 = New System.Windows.Forms.Panel()
        Me.Label625 = New System.Windows.Forms.Label()
        Me.Panel382 = New System.Windows.Forms.Panel()
        Me.Label629 = New System.Windows.Forms.Label()
        Me.Label628 = New System.Windows.Forms.Label()
        Me.Panel360 = New System.Windows.Forms.Panel()
        Me.Label626 = New System.Windows.Forms.Label()
        Me.Label627 = New System.Windows.Forms.Label()
        Me.Bt_Help010 = New System.Windows.Forms.Button()
        Me.Tab_P011 = New System.Windows.Forms.TabPage()
        Me.Chk_gm0101 = New System.Windows.Forms.CheckBox()
        Me.Pnl_gm0103 = New System.Windows.Forms.Panel()
        Me.Cmb_gm0101 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0110 = New System.Windows.Forms.Button()
        Me.Btn_gm0111 = New System.Windows.Forms.Button()
        Me.Btn_gm0114 = New System.Windows.Forms.Button()
        Me.Btn_gm0112 = New System.Windows.Forms.Button()
        Me.Btn_gm0113 = New System.Windows.Forms.Button()
        Me.Panel409 = New System.Windows.Forms.Panel()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Panel458 = New System.Windows.Forms.Panel()
        Me.Label695 = New System.Windows.Forms.Label()
        Me.Label696 = New System.Windows.Forms.Label()
        Me.Panel410 = New System.Windows.Forms.Panel()
        Me.Label666 = New System.Windows.Forms.Label()
        Me.Panel411 = New System.Windows.Forms.Panel()
        Me.Label667 = New System.Windows.Forms.Label()
        Me.Label668 = New System.Windows.Forms.Label()
        Me.Panel413 = New System.Windows.Forms.Panel()
        Me.Label671 = New System.Windows.Forms.Label()
        Me.Label672 = New System.Windows.Forms.Label()
        Me.Panel414 = New System.Windows.Forms.Panel()
        Me.Label673 = New System.Windows.Forms.Label()
        Me.Label674 = New System.Windows.Forms.Label()
        Me.Panel415 = New System.Windows.Forms.Panel()
        Me.Label675 = New System.Windows.Forms.Label()
        Me.Label676 = New System.Windows.Forms.Label()
        Me.Panel416 = New System.Windows.Forms.Panel()
        Me.Label677 = New System.Windows.Forms.Label()
        Me.Panel420 = New System.Windows.Forms.Panel()
        Me.Label682 = New System.Windows.Forms.Label()
        Me.Label684 = New System.Windows.Forms.Label()
        Me.Panel421 = New System.Windows.Forms.Panel()
        Me.Label686 = New System.Windows.Forms.Label()
        Me.Label687 = New System.Windows.Forms.Label()
        Me.Bt_Help011 = New System.Windows.Forms.Button()
        Me.Tab_P012 = New System.Windows.Forms.TabPage()
        Me.Bt_Help012 = New System.Windows.Forms.Button()
        Me.Gpb_gm0103 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm0103 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0102 = New System.Windows.Forms.CheckBox()
        Me.Pnl_gm0105 = New System.Windows.Forms.Panel()
        Me.Cmb_gm0103 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0135 = New System.Windows.Forms.Button()
        Me.Btn_gm0134 = New System.Windows.Forms.Button()
        Me.Btn_gm0130 = New System.Windows.Forms.Button()
        Me.Btn_gm0131 = New System.Windows.Forms.Button()
        Me.Btn_gm0132 = New System.Windows.Forms.Button()
        Me.Btn_gm0133 = New System.Windows.Forms.Button()
        Me.Pnl_gm0104 = New System.Windows.Forms.Panel()
        Me.Btn_gm0125 = New System.Windows.Forms.Button()
        Me.Cmb_gm0102 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0124 = New System.Windows.Forms.Button()
        Me.Btn_gm0120 = New System.Windows.Forms.Button()
        Me.Btn_gm0123 = New System.Windows.Forms.Button()
        Me.Btn_gm0122 = New System.Windows.Forms.Button()
        Me.Btn_gm0121 = New System.Windows.Forms.Button()
        Me.Gpb_gm0105 = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm0101 = New System.Windows.Forms.Panel()
        Me.Label607 = New System.Windows.Forms.Label()
        Me.Txt_gm0103 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0105 = New System.Windows.Forms.TextBox()
        Me.Label609 = New System.Windows.Forms.Label()
        Me.Label608 = New System.Windows.Forms.Label()
        Me.Txt_gm0104 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0104 = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm0100 = New System.Windows.Forms.Panel()
        Me.Label606 = New System.Windows.Forms.Label()
        Me.Txt_gm0100 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0102 = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label605 = New System.Windows.Forms.Label()
        Me.Txt_gm0101 = New System.Windows.Forms.TextBox()
        Me.GridofKuiSun = New GARDENIA_GRID()
        Me.GridofKuiHky = New GARDENIA_GRID()
        Me.GridofKuiFsk1 = New GARDENIA_GRID()
        Me.GridofKuiFsk0 = New GARDENIA_GRID()
        Me.Tab_C001.SuspendLayout()
        Me.Tab_P010.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.Gpb_gm0100.SuspendLayout()
        Me.Gpb_gm0101.SuspendLayout()
        Me.Gpb_gm0102.SuspendLayout()
        Me.Pnl_gm0102.SuspendLayout()
        Me.Panel392.SuspendLayout()
        Me.Panel290.SuspendLayout()
        Me.Panel292.SuspendLayout()
        Me.Panel311.SuspendLayout()
        Me.Panel312.SuspendLayout()
        Me.Panel391.SuspendLayout()
        Me.Panel338.SuspendLayout()
        Me.Panel390.SuspendLayout()
        Me.Panel340.SuspendLayout()
        Me.Panel389.SuspendLayout()
        Me.Panel359.SuspendLayout()
        Me.Panel382.SuspendLayout()
        Me.Panel360.SuspendLayout()
        Me.Tab_P011.SuspendLayout()
        Me.Pnl_gm0103.SuspendLayout()
        Me.Panel409.SuspendLayout()
        Me.Panel458.SuspendLayout()
        Me.Panel410.SuspendLayout()
        Me.Panel411.SuspendLayout()
        Me.Panel413.SuspendLayout()
        Me.Panel414.SuspendLayout()
        Me.Panel415.SuspendLayout()
        Me.Panel416.SuspendLayout()
        Me.Panel420.SuspendLayout()
        Me.Panel421.SuspendLayout()
        Me.Tab_P012.SuspendLayout()
        Me.Gpb_gm0103.SuspendLayout()
        Me.Pnl_gm0105.SuspendLayout()
        Me.Pnl_gm0104.SuspendLayout()
        Me.Gpb_gm0105.SuspendLayout()
        Me.Pnl_gm0101.SuspendLayout()
        Me.Gpb_gm0104.SuspendLayout()
        Me.Pnl_gm0100.SuspendLayout()
        CType(Me.GridofKuiSun, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofKuiHky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofKuiFsk1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofKuiFsk0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tab_C001
        '
        Me.Tab_C001.Controls.Add(Me.Tab_P010)
        Me.Tab_C001.Controls.Add(Me.Tab_P011)
        Me.Tab_C001.Controls.Add(Me.Tab_P012)
        Me.Tab_C001.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C001.Location = New System.Drawing.Point(27, 26)
        Me.Tab_C001.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C001.Name = "Tab_C001"
        Me.Tab_C001.SelectedIndex = 0
        Me.Tab_C001.Size = New System.Drawing.Size(944, 566)
        Me.Tab_C001.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C001.TabIndex = 6
        '
        'Tab_P010
        '
        Me.Tab_P010.Controls.Add(Me.Panel47)
        Me.Tab_P010.Controls.Add(Me.Chk_gm0100)
        Me.Tab_P010.Controls.Add(Me.Pnl_gm0102)
        Me.Tab_P010.Controls.Add(Me.Panel392)
        Me.Tab_P010.Controls.Add(Me.GridofKuiSun)
        Me.Tab_P010.Controls.Add(Me.Bt_Help010)
        Me.Tab_P010.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P010.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P010.Name = "Tab_P010"
        Me.Tab_P010.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P010.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P010.TabIndex = 0
        Me.Tab_P010.Text = "杭寸法"
        Me.Tab_P010.UseVisualStyleBackColor = True
        '
        'Panel47
        '
        Me.Panel47.Controls.Add(Me.Gpb_gm0100)
        Me.Panel47.Controls.Add(Me.Gpb_gm0101)
        Me.Panel47.Controls.Add(Me.Gpb_gm0102)
        Me.Panel47.Location = New System.Drawing.Point(14, 327)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(911, 86)
        Me.Panel47.TabIndex = 145
        '
        'Gpb_gm0100
        '
        Me.Gpb_gm0100.Controls.Add(Me.Opt_gm0100)
        Me.Gpb_gm0100.Controls.Add(Me.Opt_gm0101)
        Me.Gpb_gm0100.Location = New System.Drawing.Point(4, 5)
        Me.Gpb_gm0100.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0100.Name = "Gpb_gm0100"
        Me.Gpb_gm0100.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0100.Size = New System.Drawing.Size(192, 75)
        Me.Gpb_gm0100.TabIndex = 0
        Me.Gpb_gm0100.TabStop = False
        Me.Gpb_gm0100.Text = "杭頭位置の設定"
        '
        'Opt_gm0100
        '
        Me.Opt_gm0100.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0100.Location = New System.Drawing.Point(17, 19)
        Me.Opt_gm0100.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0100.Name = "Opt_gm0100"
        Me.Opt_gm0100.Size = New System.Drawing.Size(158, 24)
        Me.Opt_gm0100.TabIndex = 0
        Me.Opt_gm0100.TabStop = True
        Me.Opt_gm0100.Text = "上部工厚の1/2の高さ"
        Me.Opt_gm0100.UseVisualStyleBackColor = True
        '
        'Opt_gm0101
        '
        Me.Opt_gm0101.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0101.Location = New System.Drawing.Point(17, 44)
        Me.Opt_gm0101.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0101.Name = "Opt_gm0101"
        Me.Opt_gm0101.Size = New System.Drawing.Size(158, 24)
        Me.Opt_gm0101.TabIndex = 1
        Me.Opt_gm0101.TabStop = True
        Me.Opt_gm0101.Text = "上部工下端"
        Me.Opt_gm0101.UseVisualStyleBackColor = True
        '
        'Gpb_gm0101
        '
        Me.Gpb_gm0101.Controls.Add(Me.Opt_gm0103)
        Me.Gpb_gm0101.Controls.Add(Me.Opt_gm0102)
        Me.Gpb_gm0101.Location = New System.Drawing.Point(204, 5)
        Me.Gpb_gm0101.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0101.Name = "Gpb_gm0101"
        Me.Gpb_gm0101.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0101.Size = New System.Drawing.Size(312, 75)
        Me.Gpb_gm0101.TabIndex = 1
        Me.Gpb_gm0101.TabStop = False
        Me.Gpb_gm0101.Text = "杭長の設定"
        '
        'Opt_gm0103
        '
        Me.Opt_gm0103.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0103.Location = New System.Drawing.Point(17, 19)
        Me.Opt_gm0103.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0103.Name = "Opt_gm0103"
        Me.Opt_gm0103.Size = New System.Drawing.Size(278, 24)
        Me.Opt_gm0103.TabIndex = 0
        Me.Opt_gm0103.TabStop = True
        Me.Opt_gm0103.Text = "上部工下端～杭先端までの長さ"
        Me.Opt_gm0103.UseVisualStyleBackColor = True
        '
        'Opt_gm0102
        '
        Me.Opt_gm0102.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0102.Location = New System.Drawing.Point(17, 44)
        Me.Opt_gm0102.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0102.Name = "Opt_gm0102"
        Me.Opt_gm0102.Size = New System.Drawing.Size(278, 24)
        Me.Opt_gm0102.TabIndex = 1
        Me.Opt_gm0102.TabStop = True
        Me.Opt_gm0102.Text = "上部工厚の1/2の高さ～杭先端までの長さ"
        Me.Opt_gm0102.UseVisualStyleBackColor = True
        '
        'Gpb_gm0102
        '
        Me.Gpb_gm0102.Controls.Add(Me.Opt_gm0104)
        Me.Gpb_gm0102.Controls.Add(Me.Opt_gm0105)
        Me.Gpb_gm0102.Location = New System.Drawing.Point(524, 5)
        Me.Gpb_gm0102.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0102.Name = "Gpb_gm0102"
        Me.Gpb_gm0102.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0102.Size = New System.Drawing.Size(98, 75)
        Me.Gpb_gm0102.TabIndex = 2
        Me.Gpb_gm0102.TabStop = False
        Me.Gpb_gm0102.Text = "杭の補強"
        '
        'Opt_gm0104
        '
        Me.Opt_gm0104.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0104.Location = New System.Drawing.Point(17, 19)
        Me.Opt_gm0104.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0104.Name = "Opt_gm0104"
        Me.Opt_gm0104.Size = New System.Drawing.Size(61, 24)
        Me.Opt_gm0104.TabIndex = 0
        Me.Opt_gm0104.TabStop = True
        Me.Opt_gm0104.Text = "しない"
        Me.Opt_gm0104.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0104.UseVisualStyleBackColor = True
        '
        'Opt_gm0105
        '
        Me.Opt_gm0105.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0105.Location = New System.Drawing.Point(17, 44)
        Me.Opt_gm0105.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0105.Name = "Opt_gm0105"
        Me.Opt_gm0105.Size = New System.Drawing.Size(61, 24)
        Me.Opt_gm0105.TabIndex = 1
        Me.Opt_gm0105.TabStop = True
        Me.Opt_gm0105.Text = "する"
        Me.Opt_gm0105.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0105.UseVisualStyleBackColor = True
        '
        'Chk_gm0100
        '
        Me.Chk_gm0100.Location = New System.Drawing.Point(17, 15)
        Me.Chk_gm0100.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0100.Name = "Chk_gm0100"
        Me.Chk_gm0100.Size = New System.Drawing.Size(188, 20)
        Me.Chk_gm0100.TabIndex = 144
        Me.Chk_gm0100.Text = "法線平行方向毎に設定"
        Me.Chk_gm0100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0100.UseVisualStyleBackColor = True
        '
        'Pnl_gm0102
        '
        Me.Pnl_gm0102.Controls.Add(Me.Cmb_gm0100)
        Me.Pnl_gm0102.Controls.Add(Me.Btn_gm0100)
        Me.Pnl_gm0102.Controls.Add(Me.Btn_gm0101)
        Me.Pnl_gm0102.Controls.Add(Me.Btn_gm0102)
        Me.Pnl_gm0102.Controls.Add(Me.Btn_gm0103)
        Me.Pnl_gm0102.Controls.Add(Me.Btn_gm0104)
        Me.Pnl_gm0102.Location = New System.Drawing.Point(236, 11)
        Me.Pnl_gm0102.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0102.Name = "Pnl_gm0102"
        Me.Pnl_gm0102.Size = New System.Drawing.Size(626, 28)
        Me.Pnl_gm0102.TabIndex = 143
        '
        'Cmb_gm0100
        '
        Me.Cmb_gm0100.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0100.FormattingEnabled = True
        Me.Cmb_gm0100.Location = New System.Drawing.Point(1, 3)
        Me.Cmb_gm0100.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0100.Name = "Cmb_gm0100"
        Me.Cmb_gm0100.Size = New System.Drawing.Size(256, 23)
        Me.Cmb_gm0100.TabIndex = 3
        '
        'Btn_gm0100
        '
        Me.Btn_gm0100.Location = New System.Drawing.Point(263, 2)
        Me.Btn_gm0100.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0100.Name = "Btn_gm0100"
        Me.Btn_gm0100.Size = New System.Drawing.Size(40, 25)
        Me.Btn_gm0100.TabIndex = 4
        Me.Btn_gm0100.Text = "<<"
        Me.Btn_gm0100.UseVisualStyleBackColor = True
        '
        'Btn_gm0101
        '
        Me.Btn_gm0101.Location = New System.Drawing.Point(302, 2)
        Me.Btn_gm0101.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0101.Name = "Btn_gm0101"
        Me.Btn_gm0101.Size = New System.Drawing.Size(40, 25)
        Me.Btn_gm0101.TabIndex = 5
        Me.Btn_gm0101.Text = "<"
        Me.Btn_gm0101.UseVisualStyleBackColor = True
        '
        'Btn_gm0102
        '
        Me.Btn_gm0102.Location = New System.Drawing.Point(341, 2)
        Me.Btn_gm0102.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0102.Name = "Btn_gm0102"
        Me.Btn_gm0102.Size = New System.Drawing.Size(40, 25)
        Me.Btn_gm0102.TabIndex = 6
        Me.Btn_gm0102.Text = ">"
        Me.Btn_gm0102.UseVisualStyleBackColor = True
        '
        'Btn_gm0103
        '
        Me.Btn_gm0103.Location = New System.Drawing.Point(380, 2)
        Me.Btn_gm0103.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0103.Name = "Btn_gm0103"
        Me.Btn_gm0103.Size = New System.Drawing.Size(40, 25)
        Me.Btn_gm0103.TabIndex = 7
        Me.Btn_gm0103.Text = ">>"
        Me.Btn_gm0103.UseVisualStyleBackColor = True
        '
        'Btn_gm0104
        '
        Me.Btn_gm0104.Location = New System.Drawing.Point(420, 2)
        Me.Btn_gm0104.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0104.Name = "Btn_gm0104"
        Me.Btn_gm0104.Size = New System.Drawing.Size(199, 25)
        Me.Btn_gm0104.TabIndex = 8
        Me.Btn_gm0104.Text = "法線平行方向一括コピー"
        Me.Btn_gm0104.UseVisualStyleBackColor = True
        '
        'Panel392
        '
        Me.Panel392.Controls.Add(Me.Label79)
        Me.Panel392.Controls.Add(Me.Panel290)
        Me.Panel392.Controls.Add(Me.Panel292)
        Me.Panel392.Controls.Add(Me.Panel311)
        Me.Panel392.Controls.Add(Me.Panel312)
        Me.Panel392.Controls.Add(Me.Panel391)
        Me.Panel392.Controls.Add(Me.Panel338)
        Me.Panel392.Controls.Add(Me.Panel390)
        Me.Panel392.Controls.Add(Me.Panel340)
        Me.Panel392.Controls.Add(Me.Panel389)
        Me.Panel392.Controls.Add(Me.Panel359)
        Me.Panel392.Controls.Add(Me.Panel382)
        Me.Panel392.Controls.Add(Me.Panel360)
        Me.Panel392.Location = New System.Drawing.Point(14, 38)
        Me.Panel392.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel392.Name = "Panel392"
        Me.Panel392.Size = New System.Drawing.Size(223, 286)
        Me.Panel392.TabIndex = 142
        '
        'Label79
        '
        Me.Label79.ForeColor = System.Drawing.Color.Blue
        Me.Label79.Location = New System.Drawing.Point(7, 250)
        Me.Label79.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(204, 33)
        Me.Label79.TabIndex = 145
        Me.Label79.Text = "※杭諸元をダブルクリックする事で" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   編集が可能です"
        '
        'Panel290
        '
        Me.Panel290.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel290.Controls.Add(Me.Label613)
        Me.Panel290.Location = New System.Drawing.Point(4, 4)
        Me.Panel290.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel290.Name = "Panel290"
        Me.Panel290.Size = New System.Drawing.Size(219, 24)
        Me.Panel290.TabIndex = 127
        '
        'Label613
        '
        Me.Label613.AutoSize = True
        Me.Label613.Location = New System.Drawing.Point(19, 2)
        Me.Label613.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label613.Name = "Label613"
        Me.Label613.Size = New System.Drawing.Size(97, 15)
        Me.Label613.TabIndex = 3
        Me.Label613.Text = "法線直角方向"
        '
        'Panel292
        '
        Me.Panel292.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel292.Controls.Add(Me.Label615)
        Me.Panel292.Controls.Add(Me.Label614)
        Me.Panel292.Location = New System.Drawing.Point(4, 27)
        Me.Panel292.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel292.Name = "Panel292"
        Me.Panel292.Size = New System.Drawing.Size(219, 21)
        Me.Panel292.TabIndex = 128
        '
        'Label615
        '
        Me.Label615.AutoSize = True
        Me.Label615.Location = New System.Drawing.Point(177, 4)
        Me.Label615.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label615.Name = "Label615"
        Me.Label615.Size = New System.Drawing.Size(28, 15)
        Me.Label615.TabIndex = 4
        Me.Label615.Text = "(m)"
        '
        'Label614
        '
        Me.Label614.AutoSize = True
        Me.Label614.Location = New System.Drawing.Point(19, 2)
        Me.Label614.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label614.Name = "Label614"
        Me.Label614.Size = New System.Drawing.Size(37, 15)
        Me.Label614.TabIndex = 3
        Me.Label614.Text = "杭長"
        '
        'Panel311
        '
        Me.Panel311.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel311.Controls.Add(Me.Label616)
        Me.Panel311.Controls.Add(Me.Label617)
        Me.Panel311.Location = New System.Drawing.Point(4, 47)
        Me.Panel311.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel311.Name = "Panel311"
        Me.Panel311.Size = New System.Drawing.Size(219, 21)
        Me.Panel311.TabIndex = 129
        '
        'Label616
        '
        Me.Label616.AutoSize = True
        Me.Label616.Location = New System.Drawing.Point(173, 2)
        Me.Label616.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label616.Name = "Label616"
        Me.Label616.Size = New System.Drawing.Size(32, 15)
        Me.Label616.TabIndex = 4
        Me.Label616.Text = "(度)"
        '
        'Label617
        '
        Me.Label617.AutoSize = True
        Me.Label617.Location = New System.Drawing.Point(19, 2)
        Me.Label617.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label617.Name = "Label617"
        Me.Label617.Size = New System.Drawing.Size(52, 15)
        Me.Label617.TabIndex = 3
        Me.Label617.Text = "傾斜角"
        '
        'Panel312
        '
        Me.Panel312.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel312.Controls.Add(Me.Label618)
        Me.Panel312.Controls.Add(Me.Label619)
        Me.Panel312.Location = New System.Drawing.Point(4, 87)
        Me.Panel312.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel312.Name = "Panel312"
        Me.Panel312.Size = New System.Drawing.Size(219, 21)
        Me.Panel312.TabIndex = 130
        '
        'Label618
        '
        Me.Label618.AutoSize = True
        Me.Label618.Location = New System.Drawing.Point(165, 2)
        Me.Label618.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label618.Name = "Label618"
        Me.Label618.Size = New System.Drawing.Size(39, 15)
        Me.Label618.TabIndex = 4
        Me.Label618.Text = "(mm)"
        '
        'Label619
        '
        Me.Label619.AutoSize = True
        Me.Label619.Location = New System.Drawing.Point(19, 2)
        Me.Label619.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label619.Name = "Label619"
        Me.Label619.Size = New System.Drawing.Size(57, 15)
        Me.Label619.TabIndex = 3
        Me.Label619.Text = "杭厚さ１"
        '
        'Panel391
        '
        Me.Panel391.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel391.Controls.Add(Me.Label634)
        Me.Panel391.Controls.Add(Me.Label635)
        Me.Panel391.Location = New System.Drawing.Point(4, 67)
        Me.Panel391.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel391.Name = "Panel391"
        Me.Panel391.Size = New System.Drawing.Size(219, 21)
        Me.Panel391.TabIndex = 138
        '
        'Label634
        '
        Me.Label634.AutoSize = True
        Me.Label634.Location = New System.Drawing.Point(165, 4)
        Me.Label634.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label634.Name = "Label634"
        Me.Label634.Size = New System.Drawing.Size(39, 15)
        Me.Label634.TabIndex = 4
        Me.Label634.Text = "(mm)"
        '
        'Label635
        '
        Me.Label635.AutoSize = True
        Me.Label635.Location = New System.Drawing.Point(19, 2)
        Me.Label635.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label635.Name = "Label635"
        Me.Label635.Size = New System.Drawing.Size(37, 15)
        Me.Label635.TabIndex = 3
        Me.Label635.Text = "杭径"
        '
        'Panel338
        '
        Me.Panel338.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel338.Controls.Add(Me.Label620)
        Me.Panel338.Controls.Add(Me.Label621)
        Me.Panel338.Location = New System.Drawing.Point(4, 107)
        Me.Panel338.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel338.Name = "Panel338"
        Me.Panel338.Size = New System.Drawing.Size(219, 21)
        Me.Panel338.TabIndex = 131
        '
        'Label620
        '
        Me.Label620.AutoSize = True
        Me.Label620.Location = New System.Drawing.Point(176, 2)
        Me.Label620.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label620.Name = "Label620"
        Me.Label620.Size = New System.Drawing.Size(28, 15)
        Me.Label620.TabIndex = 4
        Me.Label620.Text = "(m)"
        '
        'Label621
        '
        Me.Label621.AutoSize = True
        Me.Label621.Location = New System.Drawing.Point(19, 2)
        Me.Label621.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label621.Name = "Label621"
        Me.Label621.Size = New System.Drawing.Size(107, 15)
        Me.Label621.TabIndex = 3
        Me.Label621.Text = "継杭－上杭長さ"
        '
        'Panel390
        '
        Me.Panel390.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel390.Controls.Add(Me.Label633)
        Me.Panel390.Location = New System.Drawing.Point(4, 227)
        Me.Panel390.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel390.Name = "Panel390"
        Me.Panel390.Size = New System.Drawing.Size(219, 21)
        Me.Panel390.TabIndex = 137
        '
        'Label633
        '
        Me.Label633.AutoSize = True
        Me.Label633.Location = New System.Drawing.Point(19, 2)
        Me.Label633.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label633.Name = "Label633"
        Me.Label633.Size = New System.Drawing.Size(66, 15)
        Me.Label633.TabIndex = 3
        Me.Label633.Text = "カタログ値"
        '
        'Panel340
        '
        Me.Panel340.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel340.Controls.Add(Me.Label154)
        Me.Panel340.Controls.Add(Me.Label622)
        Me.Panel340.Controls.Add(Me.Label623)
        Me.Panel340.Location = New System.Drawing.Point(4, 127)
        Me.Panel340.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel340.Name = "Panel340"
        Me.Panel340.Size = New System.Drawing.Size(219, 21)
        Me.Panel340.TabIndex = 132
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Location = New System.Drawing.Point(165, 4)
        Me.Label154.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(39, 15)
        Me.Label154.TabIndex = 5
        Me.Label154.Text = "(mm)"
        '
        'Label622
        '
        Me.Label622.AutoSize = True
        Me.Label622.Location = New System.Drawing.Point(363, 92)
        Me.Label622.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label622.Name = "Label622"
        Me.Label622.Size = New System.Drawing.Size(39, 15)
        Me.Label622.TabIndex = 4
        Me.Label622.Text = "(mm)"
        '
        'Label623
        '
        Me.Label623.AutoSize = True
        Me.Label623.Location = New System.Drawing.Point(19, 2)
        Me.Label623.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label623.Name = "Label623"
        Me.Label623.Size = New System.Drawing.Size(57, 15)
        Me.Label623.TabIndex = 3
        Me.Label623.Text = "杭厚さ２"
        '
        'Panel389
        '
        Me.Panel389.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel389.Controls.Add(Me.Label631)
        Me.Panel389.Location = New System.Drawing.Point(4, 207)
        Me.Panel389.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel389.Name = "Panel389"
        Me.Panel389.Size = New System.Drawing.Size(219, 21)
        Me.Panel389.TabIndex = 136
        '
        'Label631
        '
        Me.Label631.AutoSize = True
        Me.Label631.Location = New System.Drawing.Point(19, 2)
        Me.Label631.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label631.Name = "Label631"
        Me.Label631.Size = New System.Drawing.Size(150, 15)
        Me.Label631.TabIndex = 3
        Me.Label631.Text = "中空部に充填材を注入"
        '
        'Panel359
        '
        Me.Panel359.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel359.Controls.Add(Me.Label625)
        Me.Panel359.Location = New System.Drawing.Point(4, 147)
        Me.Panel359.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel359.Name = "Panel359"
        Me.Panel359.Size = New System.Drawing.Size(219, 21)
        Me.Panel359.TabIndex = 133
        '
        'Label625
        '
        Me.Label625.AutoSize = True
        Me.Label625.Location = New System.Drawing.Point(19, 2)
        Me.Label625.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label625.Name = "Label625"
        Me.Label625.Size = New System.Drawing.Size(124, 15)
        Me.Label625.TabIndex = 3
        Me.Label625.Text = "杭自重の計算方法"
        '
        'Panel382
        '
        Me.Panel382.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel382.Controls.Add(Me.Label629)
        Me.Panel382.Controls.Add(Me.Label628)
        Me.Panel382.Location = New System.Drawing.Point(4, 187)
        Me.Panel382.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel382.Name = "Panel382"
        Me.Panel382.Size = New System.Drawing.Size(219, 21)
        Me.Panel382.TabIndex = 135
        '
        'Label629
        '
        Me.Label629.AutoSize = True
        Me.Label629.Location = New System.Drawing.Point(19, 2)
        Me.Label629.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label629.Name = "Label629"
        Me.Label629.Size = New System.Drawing.Size(72, 15)
        Me.Label629.TabIndex = 3
        Me.Label629.Text = "ヤング係数"
        '
        'Label628
        '
        Me.Label628.AutoSize = True
        Me.Label628.Location = New System.Drawing.Point(127, 2)
        Me.Label628.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label628.Name = "Label628"
        Me.Label628.Size = New System.Drawing.Size(68, 15)
        Me.Label628.TabIndex = 4
        Me.Label628.Text = "(kN/mm²)"
        '
        'Panel360
        '
        Me.Panel360.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel360.Controls.Add(Me.Label626)
        Me.Panel360.Controls.Add(Me.Label627)
        Me.Panel360.Location = New System.Drawing.Point(4, 167)
        Me.Panel360.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel360.Name = "Panel360"
        Me.Panel360.Size = New System.Drawing.Size(219, 21)
        Me.Panel360.TabIndex = 134
        '
        'Label626
        '
        Me.Label626.AutoSize = True
        Me.Label626.Location = New System.Drawing.Point(144, 4)
        Me.Label626.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label626.Name = "Label626"
        Me.Label626.Size = New System.Drawing.Size(57, 15)
        Me.Label626.TabIndex = 4
        Me.Label626.Text = "(kN/m³)"
        '
        'Label627
        '
        Me.Label627.AutoSize = True
        Me.Label627.Location = New System.Drawing.Point(19, 2)
        Me.Label627.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label627.Name = "Label627"
        Me.Label627.Size = New System.Drawing.Size(124, 15)
        Me.Label627.TabIndex = 3
        Me.Label627.Text = "杭の単位体積重量"
        '
        'Bt_Help010
        '
        Me.Bt_Help010.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help010.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help010.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help010.Name = "Bt_Help010"
        Me.Bt_Help010.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help010.TabIndex = 10
        Me.Bt_Help010.Text = "ヘルプ"
        Me.Bt_Help010.UseVisualStyleBackColor = True
        '
        'Tab_P011
        '
        Me.Tab_P011.Controls.Add(Me.Chk_gm0101)
        Me.Tab_P011.Controls.Add(Me.Pnl_gm0103)
        Me.Tab_P011.Controls.Add(Me.Panel409)
        Me.Tab_P011.Controls.Add(Me.Bt_Help011)
        Me.Tab_P011.Controls.Add(Me.GridofKuiHky)
        Me.Tab_P011.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P011.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P011.Name = "Tab_P011"
        Me.Tab_P011.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P011.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P011.TabIndex = 1
        Me.Tab_P011.Text = "補強"
        Me.Tab_P011.UseVisualStyleBackColor = True
        '
        'Chk_gm0101
        '
        Me.Chk_gm0101.Location = New System.Drawing.Point(17, 15)
        Me.Chk_gm0101.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0101.Name = "Chk_gm0101"
        Me.Chk_gm0101.Size = New System.Drawing.Size(188, 20)
        Me.Chk_gm0101.TabIndex = 145
        Me.Chk_gm0101.Text = "法線平行方向毎に設定"
        Me.Chk_gm0101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0101.UseVisualStyleBackColor = True
        '
        'Pnl_gm0103
        '
        Me.Pnl_gm0103.Controls.Add(Me.Cmb_gm0101)
        Me.Pnl_gm0103.Controls.Add(Me.Btn_gm0110)
        Me.Pnl_gm0103.Controls.Add(Me.Btn_gm0111)
        Me.Pnl_gm0103.Controls.Add(Me.Btn_gm0114)
        Me.Pnl_gm0103.Controls.Add(Me.Btn_gm0112)
        Me.Pnl_gm0103.Controls.Add(Me.Btn_gm0113)
        Me.Pnl_gm0103.Location = New System.Drawing.Point(236, 11)
        Me.Pnl_gm0103.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0103.Name = "Pnl_gm0103"
        Me.Pnl_gm0103.Size = New System.Drawing.Size(626, 28)
        Me.Pnl_gm0103.TabIndex = 144
        '
        'Cmb_gm0101
        '
        Me.Cmb_gm0101.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0101.FormattingEnabled = True
        Me.Cmb_gm0101.Location = New System.Drawing.Point(1, 3)
        Me.Cmb_gm0101.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0101.Name = "Cmb_gm0101"
        Me.Cmb_gm0101.Size = New System.Drawing.Size(256, 23)
        Me.Cmb_gm0101.TabIndex = 0
        '
        'Btn_gm0110
        '
        Me.Btn_gm0110.Location = New System.Drawing.Point(263, 2)
        Me.Btn_gm0110.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0110.Name = "Btn_gm0110"
        Me.Btn_gm0110.Size = New System.Drawing.Size(40, 25)
        Me.Btn_gm0110.TabIndex = 1
        Me.Btn_gm0110.Text = "<<"
        Me.Btn_gm0110.UseVisualStyleBackColor = True
        '
        'Btn_gm0111
        '
        Me.Btn_gm0111.Location = New System.Drawing.Point(302, 2)
        Me.Btn_gm0111.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0111.Name = "Btn_gm0111"
        Me.Btn_gm0111.Size = New System.Drawing.Size(40, 25)
        Me.Btn_gm0111.TabIndex = 2
        Me.Btn_gm0111.Text = "<"
        Me.Btn_gm0111.UseVisualStyleBackColor = True
        '
        'Btn_gm0114
        '
        Me.Btn_gm0114.Location = New System.Drawing.Point(420, 2)
        Me.Btn_gm0114.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0114.Name = "Btn_gm0114"
        Me.Btn_gm0114.Size = New System.Drawing.Size(199, 25)
        Me.Btn_gm0114.TabIndex = 5
        Me.Btn_gm0114.Text = "法線平行方向一括コピー"
        Me.Btn_gm0114.UseVisualStyleBackColor = True
        '
        'Btn_gm0112
        '
        Me.Btn_gm0112.Location = New System.Drawing.Point(341, 2)
        Me.Btn_gm0112.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0112.Name = "Btn_gm0112"
        Me.Btn_gm0112.Size = New System.Drawing.Size(40, 25)
        Me.Btn_gm0112.TabIndex = 3
        Me.Btn_gm0112.Text = ">"
        Me.Btn_gm0112.UseVisualStyleBackColor = True
        '
        'Btn_gm0113
        '
        Me.Btn_gm0113.Location = New System.Drawing.Point(380, 2)
        Me.Btn_gm0113.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0113.Name = "Btn_gm0113"
        Me.Btn_gm0113.Size = New System.Drawing.Size(40, 25)
        Me.Btn_gm0113.TabIndex = 4
        Me.Btn_gm0113.Text = ">>"
        Me.Btn_gm0113.UseVisualStyleBackColor = True
        '
        'Panel409
        '
        Me.Panel409.Controls.Add(Me.Label80)
        Me.Panel409.Controls.Add(Me.Panel458)
        Me.Panel409.Controls.Add(Me.Panel410)
        Me.Panel409.Controls.Add(Me.Panel411)
        Me.Panel409.Controls.Add(Me.Panel413)
        Me.Panel409.Controls.Add(Me.Panel414)
        Me.Panel409.Controls.Add(Me.Panel415)
        Me.Panel409.Controls.Add(Me.Panel416)
        Me.Panel409.Controls.Add(Me.Panel420)
        Me.Panel409.Controls.Add(Me.Panel421)
        Me.Panel409.Location = New System.Drawing.Point(14, 38)
        Me.Panel409.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel409.Name = "Panel409"
        Me.Panel409.Size = New System.Drawing.Size(223, 288)
        Me.Panel409.TabIndex = 143
        '
        'Label80
        '
        Me.Label80.ForeColor = System.Drawing.Color.Blue
        Me.Label80.Location = New System.Drawing.Point(7, 190)
        Me.Label80.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(204, 30)
        Me.Label80.TabIndex = 151
        Me.Label80.Text = "※杭諸元をダブルクリックする事で" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   編集が可能です "
        '
        'Panel458
        '
        Me.Panel458.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel458.Controls.Add(Me.Label695)
        Me.Panel458.Controls.Add(Me.Label696)
        Me.Panel458.Location = New System.Drawing.Point(4, 107)
        Me.Panel458.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel458.Name = "Panel458"
        Me.Panel458.Size = New System.Drawing.Size(219, 21)
        Me.Panel458.TabIndex = 139
        '
        'Label695
        '
        Me.Label695.AutoSize = True
        Me.Label695.Location = New System.Drawing.Point(165, 2)
        Me.Label695.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label695.Name = "Label695"
        Me.Label695.Size = New System.Drawing.Size(39, 15)
        Me.Label695.TabIndex = 4
        Me.Label695.Text = "(mm)"
        '
        'Label696
        '
        Me.Label696.AutoSize = True
        Me.Label696.Location = New System.Drawing.Point(19, 2)
        Me.Label696.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label696.Name = "Label696"
        Me.Label696.Size = New System.Drawing.Size(52, 15)
        Me.Label696.TabIndex = 3
        Me.Label696.Text = "鋼板径"
        '
        'Panel410
        '
        Me.Panel410.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel410.Controls.Add(Me.Label666)
        Me.Panel410.Location = New System.Drawing.Point(4, 4)
        Me.Panel410.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel410.Name = "Panel410"
        Me.Panel410.Size = New System.Drawing.Size(219, 24)
        Me.Panel410.TabIndex = 127
        '
        'Label666
        '
        Me.Label666.AutoSize = True
        Me.Label666.Location = New System.Drawing.Point(19, 2)
        Me.Label666.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label666.Name = "Label666"
        Me.Label666.Size = New System.Drawing.Size(97, 15)
        Me.Label666.TabIndex = 3
        Me.Label666.Text = "法線直角方向"
        '
        'Panel411
        '
        Me.Panel411.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel411.Controls.Add(Me.Label667)
        Me.Panel411.Controls.Add(Me.Label668)
        Me.Panel411.Location = New System.Drawing.Point(4, 47)
        Me.Panel411.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel411.Name = "Panel411"
        Me.Panel411.Size = New System.Drawing.Size(219, 21)
        Me.Panel411.TabIndex = 128
        '
        'Label667
        '
        Me.Label667.AutoSize = True
        Me.Label667.Location = New System.Drawing.Point(177, 4)
        Me.Label667.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label667.Name = "Label667"
        Me.Label667.Size = New System.Drawing.Size(28, 15)
        Me.Label667.TabIndex = 4
        Me.Label667.Text = "(m)"
        '
        'Label668
        '
        Me.Label668.AutoSize = True
        Me.Label668.Location = New System.Drawing.Point(19, 2)
        Me.Label668.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label668.Name = "Label668"
        Me.Label668.Size = New System.Drawing.Size(107, 15)
        Me.Label668.TabIndex = 3
        Me.Label668.Text = "補強位置　上限"
        '
        'Panel413
        '
        Me.Panel413.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel413.Controls.Add(Me.Label671)
        Me.Panel413.Controls.Add(Me.Label672)
        Me.Panel413.Location = New System.Drawing.Point(4, 127)
        Me.Panel413.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel413.Name = "Panel413"
        Me.Panel413.Size = New System.Drawing.Size(219, 21)
        Me.Panel413.TabIndex = 130
        '
        'Label671
        '
        Me.Label671.AutoSize = True
        Me.Label671.Location = New System.Drawing.Point(165, 2)
        Me.Label671.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label671.Name = "Label671"
        Me.Label671.Size = New System.Drawing.Size(39, 15)
        Me.Label671.TabIndex = 4
        Me.Label671.Text = "(mm)"
        '
        'Label672
        '
        Me.Label672.AutoSize = True
        Me.Label672.Location = New System.Drawing.Point(19, 2)
        Me.Label672.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label672.Name = "Label672"
        Me.Label672.Size = New System.Drawing.Size(52, 15)
        Me.Label672.TabIndex = 3
        Me.Label672.Text = "鋼板厚"
        '
        'Panel414
        '
        Me.Panel414.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel414.Controls.Add(Me.Label673)
        Me.Panel414.Controls.Add(Me.Label674)
        Me.Panel414.Location = New System.Drawing.Point(4, 87)
        Me.Panel414.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel414.Name = "Panel414"
        Me.Panel414.Size = New System.Drawing.Size(219, 21)
        Me.Panel414.TabIndex = 138
        '
        'Label673
        '
        Me.Label673.AutoSize = True
        Me.Label673.Location = New System.Drawing.Point(165, 4)
        Me.Label673.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label673.Name = "Label673"
        Me.Label673.Size = New System.Drawing.Size(39, 15)
        Me.Label673.TabIndex = 4
        Me.Label673.Text = "(mm)"
        '
        'Label674
        '
        Me.Label674.AutoSize = True
        Me.Label674.Location = New System.Drawing.Point(19, 2)
        Me.Label674.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label674.Name = "Label674"
        Me.Label674.Size = New System.Drawing.Size(85, 15)
        Me.Label674.TabIndex = 3
        Me.Label674.Text = "コンクリート厚"
        '
        'Panel415
        '
        Me.Panel415.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel415.Controls.Add(Me.Label675)
        Me.Panel415.Controls.Add(Me.Label676)
        Me.Panel415.Location = New System.Drawing.Point(4, 67)
        Me.Panel415.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel415.Name = "Panel415"
        Me.Panel415.Size = New System.Drawing.Size(219, 21)
        Me.Panel415.TabIndex = 131
        '
        'Label675
        '
        Me.Label675.AutoSize = True
        Me.Label675.Location = New System.Drawing.Point(176, 2)
        Me.Label675.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label675.Name = "Label675"
        Me.Label675.Size = New System.Drawing.Size(28, 15)
        Me.Label675.TabIndex = 4
        Me.Label675.Text = "(m)"
        '
        'Label676
        '
        Me.Label676.AutoSize = True
        Me.Label676.Location = New System.Drawing.Point(19, 2)
        Me.Label676.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label676.Name = "Label676"
        Me.Label676.Size = New System.Drawing.Size(107, 15)
        Me.Label676.TabIndex = 3
        Me.Label676.Text = "補強位置　下限"
        '
        'Panel416
        '
        Me.Panel416.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel416.Controls.Add(Me.Label677)
        Me.Panel416.Location = New System.Drawing.Point(4, 27)
        Me.Panel416.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel416.Name = "Panel416"
        Me.Panel416.Size = New System.Drawing.Size(219, 21)
        Me.Panel416.TabIndex = 137
        '
        'Label677
        '
        Me.Label677.AutoSize = True
        Me.Label677.Location = New System.Drawing.Point(19, 2)
        Me.Label677.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label677.Name = "Label677"
        Me.Label677.Size = New System.Drawing.Size(67, 15)
        Me.Label677.TabIndex = 3
        Me.Label677.Text = "補強方法"
        '
        'Panel420
        '
        Me.Panel420.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel420.Controls.Add(Me.Label682)
        Me.Panel420.Controls.Add(Me.Label684)
        Me.Panel420.Location = New System.Drawing.Point(4, 167)
        Me.Panel420.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel420.Name = "Panel420"
        Me.Panel420.Size = New System.Drawing.Size(219, 21)
        Me.Panel420.TabIndex = 135
        '
        'Label682
        '
        Me.Label682.AutoSize = True
        Me.Label682.Location = New System.Drawing.Point(19, 2)
        Me.Label682.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label682.Name = "Label682"
        Me.Label682.Size = New System.Drawing.Size(72, 15)
        Me.Label682.TabIndex = 3
        Me.Label682.Text = "ヤング係数"
        '
        'Label684
        '
        Me.Label684.AutoSize = True
        Me.Label684.Location = New System.Drawing.Point(133, 2)
        Me.Label684.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label684.Name = "Label684"
        Me.Label684.Size = New System.Drawing.Size(68, 15)
        Me.Label684.TabIndex = 4
        Me.Label684.Text = "(kN/mm²)"
        '
        'Panel421
        '
        Me.Panel421.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel421.Controls.Add(Me.Label686)
        Me.Panel421.Controls.Add(Me.Label687)
        Me.Panel421.Location = New System.Drawing.Point(4, 147)
        Me.Panel421.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel421.Name = "Panel421"
        Me.Panel421.Size = New System.Drawing.Size(219, 21)
        Me.Panel421.TabIndex = 134
        '
        'Label686
        '
        Me.Label686.AutoSize = True
        Me.Label686.Location = New System.Drawing.Point(144, 4)
        Me.Label686.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label686.Name = "Label686"
        Me.Label686.Size = New System.Drawing.Size(57, 15)
        Me.Label686.TabIndex = 4
        Me.Label686.Text = "(kN/m³)"
        '
        'Label687
        '
        Me.Label687.AutoSize = True
        Me.Label687.Location = New System.Drawing.Point(19, 2)
        Me.Label687.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label687.Name = "Label687"
        Me.Label687.Size = New System.Drawing.Size(97, 15)
        Me.Label687.TabIndex = 3
        Me.Label687.Text = "単位体積重量"
        '
        'Bt_Help011
        '
        Me.Bt_Help011.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help011.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help011.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help011.Name = "Bt_Help011"
        Me.Bt_Help011.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help011.TabIndex = 7
        Me.Bt_Help011.Text = "ヘルプ"
        Me.Bt_Help011.UseVisualStyleBackColor = True
        '
        'Tab_P012
        '
        Me.Tab_P012.Controls.Add(Me.Bt_Help012)
        Me.Tab_P012.Controls.Add(Me.Gpb_gm0103)
        Me.Tab_P012.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P012.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P012.Name = "Tab_P012"
        Me.Tab_P012.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P012.TabIndex = 2
        Me.Tab_P012.Text = "腐食"
        Me.Tab_P012.UseVisualStyleBackColor = True
        '
        'Bt_Help012
        '
        Me.Bt_Help012.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help012.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help012.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help012.Name = "Bt_Help012"
        Me.Bt_Help012.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help012.TabIndex = 1
        Me.Bt_Help012.Text = "ヘルプ"
        Me.Bt_Help012.UseVisualStyleBackColor = True
        '
        'Gpb_gm0103
        '
        Me.Gpb_gm0103.Controls.Add(Me.Chk_gm0103)
        Me.Gpb_gm0103.Controls.Add(Me.Chk_gm0102)
        Me.Gpb_gm0103.Controls.Add(Me.Pnl_gm0105)
        Me.Gpb_gm0103.Controls.Add(Me.Pnl_gm0104)
        Me.Gpb_gm0103.Controls.Add(Me.Gpb_gm0105)
        Me.Gpb_gm0103.Controls.Add(Me.Gpb_gm0104)
        Me.Gpb_gm0103.Location = New System.Drawing.Point(33, 34)
        Me.Gpb_gm0103.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0103.Name = "Gpb_gm0103"
        Me.Gpb_gm0103.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0103.Size = New System.Drawing.Size(826, 425)
        Me.Gpb_gm0103.TabIndex = 0
        Me.Gpb_gm0103.TabStop = False
        Me.Gpb_gm0103.Text = "腐食の設定"
        '
        'Chk_gm0103
        '
        Me.Chk_gm0103.Location = New System.Drawing.Point(13, 108)
        Me.Chk_gm0103.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0103.Name = "Chk_gm0103"
        Me.Chk_gm0103.Size = New System.Drawing.Size(188, 20)
        Me.Chk_gm0103.TabIndex = 17
        Me.Chk_gm0103.Text = "法線直角方向毎に設定"
        Me.Chk_gm0103.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0103.UseVisualStyleBackColor = True
        '
        'Chk_gm0102
        '
        Me.Chk_gm0102.Location = New System.Drawing.Point(13, 42)
        Me.Chk_gm0102.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0102.Name = "Chk_gm0102"
        Me.Chk_gm0102.Size = New System.Drawing.Size(188, 20)
        Me.Chk_gm0102.TabIndex = 16
        Me.Chk_gm0102.Text = "法線平行方向毎に設定"
        Me.Chk_gm0102.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0102.UseVisualStyleBackColor = True
        '
        'Pnl_gm0105
        '
        Me.Pnl_gm0105.Controls.Add(Me.Cmb_gm0103)
        Me.Pnl_gm0105.Controls.Add(Me.Btn_gm0135)
        Me.Pnl_gm0105.Controls.Add(Me.Btn_gm0134)
        Me.Pnl_gm0105.Controls.Add(Me.Btn_gm0130)
        Me.Pnl_gm0105.Controls.Add(Me.Btn_gm0131)
        Me.Pnl_gm0105.Controls.Add(Me.Btn_gm0132)
        Me.Pnl_gm0105.Controls.Add(Me.Btn_gm0133)
        Me.Pnl_gm0105.Location = New System.Drawing.Point(203, 82)
        Me.Pnl_gm0105.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0105.Name = "Pnl_gm0105"
        Me.Pnl_gm0105.Size = New System.Drawing.Size(588, 55)
        Me.Pnl_gm0105.TabIndex = 3
        '
        'Cmb_gm0103
        '
        Me.Cmb_gm0103.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0103.FormattingEnabled = True
        Me.Cmb_gm0103.Location = New System.Drawing.Point(3, 2)
        Me.Cmb_gm0103.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0103.Name = "Cmb_gm0103"
        Me.Cmb_gm0103.Size = New System.Drawing.Size(221, 23)
        Me.Cmb_gm0103.TabIndex = 7
        '
        'Btn_gm0135
        '
        Me.Btn_gm0135.Location = New System.Drawing.Point(227, 2)
        Me.Btn_gm0135.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0135.Name = "Btn_gm0135"
        Me.Btn_gm0135.Size = New System.Drawing.Size(255, 25)
        Me.Btn_gm0135.TabIndex = 12
        Me.Btn_gm0135.Text = "耐用期間 法線直角方向一括コピー"
        Me.Btn_gm0135.UseVisualStyleBackColor = True
        '
        'Btn_gm0134
        '
        Me.Btn_gm0134.Location = New System.Drawing.Point(227, 29)
        Me.Btn_gm0134.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0134.Name = "Btn_gm0134"
        Me.Btn_gm0134.Size = New System.Drawing.Size(255, 25)
        Me.Btn_gm0134.TabIndex = 13
        Me.Btn_gm0134.Text = "現状 法線直角方向一括コピー"
        Me.Btn_gm0134.UseVisualStyleBackColor = True
        '
        'Btn_gm0130
        '
        Me.Btn_gm0130.Location = New System.Drawing.Point(1, 29)
        Me.Btn_gm0130.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0130.Name = "Btn_gm0130"
        Me.Btn_gm0130.Size = New System.Drawing.Size(57, 25)
        Me.Btn_gm0130.TabIndex = 8
        Me.Btn_gm0130.Text = "<<"
        Me.Btn_gm0130.UseVisualStyleBackColor = True
        '
        'Btn_gm0131
        '
        Me.Btn_gm0131.Location = New System.Drawing.Point(57, 29)
        Me.Btn_gm0131.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0131.Name = "Btn_gm0131"
        Me.Btn_gm0131.Size = New System.Drawing.Size(57, 25)
        Me.Btn_gm0131.TabIndex = 9
        Me.Btn_gm0131.Text = "<"
        Me.Btn_gm0131.UseVisualStyleBackColor = True
        '
        'Btn_gm0132
        '
        Me.Btn_gm0132.Location = New System.Drawing.Point(113, 29)
        Me.Btn_gm0132.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0132.Name = "Btn_gm0132"
        Me.Btn_gm0132.Size = New System.Drawing.Size(57, 25)
        Me.Btn_gm0132.TabIndex = 10
        Me.Btn_gm0132.Text = ">"
        Me.Btn_gm0132.UseVisualStyleBackColor = True
        '
        'Btn_gm0133
        '
        Me.Btn_gm0133.Location = New System.Drawing.Point(169, 29)
        Me.Btn_gm0133.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0133.Name = "Btn_gm0133"
        Me.Btn_gm0133.Size = New System.Drawing.Size(57, 25)
        Me.Btn_gm0133.TabIndex = 11
        Me.Btn_gm0133.Text = ">>"
        Me.Btn_gm0133.UseVisualStyleBackColor = True
        '
        'Pnl_gm0104
        '
        Me.Pnl_gm0104.Controls.Add(Me.Btn_gm0125)
        Me.Pnl_gm0104.Controls.Add(Me.Cmb_gm0102)
        Me.Pnl_gm0104.Controls.Add(Me.Btn_gm0124)
        Me.Pnl_gm0104.Controls.Add(Me.Btn_gm0120)
        Me.Pnl_gm0104.Controls.Add(Me.Btn_gm0123)
        Me.Pnl_gm0104.Controls.Add(Me.Btn_gm0122)
        Me.Pnl_gm0104.Controls.Add(Me.Btn_gm0121)
        Me.Pnl_gm0104.Location = New System.Drawing.Point(203, 18)
        Me.Pnl_gm0104.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0104.Name = "Pnl_gm0104"
        Me.Pnl_gm0104.Size = New System.Drawing.Size(588, 55)
        Me.Pnl_gm0104.TabIndex = 2
        '
        'Btn_gm0125
        '
        Me.Btn_gm0125.Location = New System.Drawing.Point(227, 2)
        Me.Btn_gm0125.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0125.Name = "Btn_gm0125"
        Me.Btn_gm0125.Size = New System.Drawing.Size(255, 25)
        Me.Btn_gm0125.TabIndex = 5
        Me.Btn_gm0125.Text = "耐用期間 法線平行方向一括コピー"
        Me.Btn_gm0125.UseVisualStyleBackColor = True
        '
        'Cmb_gm0102
        '
        Me.Cmb_gm0102.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0102.FormattingEnabled = True
        Me.Cmb_gm0102.Location = New System.Drawing.Point(3, 2)
        Me.Cmb_gm0102.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0102.Name = "Cmb_gm0102"
        Me.Cmb_gm0102.Size = New System.Drawing.Size(221, 23)
        Me.Cmb_gm0102.TabIndex = 0
        '
        'Btn_gm0124
        '
        Me.Btn_gm0124.Location = New System.Drawing.Point(227, 29)
        Me.Btn_gm0124.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0124.Name = "Btn_gm0124"
        Me.Btn_gm0124.Size = New System.Drawing.Size(255, 25)
        Me.Btn_gm0124.TabIndex = 6
        Me.Btn_gm0124.Text = "現状 法線平行方向一括コピー"
        Me.Btn_gm0124.UseVisualStyleBackColor = True
        '
        'Btn_gm0120
        '
        Me.Btn_gm0120.Location = New System.Drawing.Point(1, 29)
        Me.Btn_gm0120.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0120.Name = "Btn_gm0120"
        Me.Btn_gm0120.Size = New System.Drawing.Size(57, 25)
        Me.Btn_gm0120.TabIndex = 1
        Me.Btn_gm0120.Text = "<<"
        Me.Btn_gm0120.UseVisualStyleBackColor = True
        '
        'Btn_gm0123
        '
        Me.Btn_gm0123.Location = New System.Drawing.Point(169, 29)
        Me.Btn_gm0123.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0123.Name = "Btn_gm0123"
        Me.Btn_gm0123.Size = New System.Drawing.Size(57, 25)
        Me.Btn_gm0123.TabIndex = 4
        Me.Btn_gm0123.Text = ">>"
        Me.Btn_gm0123.UseVisualStyleBackColor = True
        '
        'Btn_gm0122
        '
        Me.Btn_gm0122.Location = New System.Drawing.Point(113, 29)
        Me.Btn_gm0122.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0122.Name = "Btn_gm0122"
        Me.Btn_gm0122.Size = New System.Drawing.Size(57, 25)
        Me.Btn_gm0122.TabIndex = 3
        Me.Btn_gm0122.Text = ">"
        Me.Btn_gm0122.UseVisualStyleBackColor = True
        '
        'Btn_gm0121
        '
        Me.Btn_gm0121.Location = New System.Drawing.Point(57, 29)
        Me.Btn_gm0121.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0121.Name = "Btn_gm0121"
        Me.Btn_gm0121.Size = New System.Drawing.Size(57, 25)
        Me.Btn_gm0121.TabIndex = 2
        Me.Btn_gm0121.Text = "<"
        Me.Btn_gm0121.UseVisualStyleBackColor = True
        '
        'Gpb_gm0105
        '
        Me.Gpb_gm0105.Controls.Add(Me.Pnl_gm0101)
        Me.Gpb_gm0105.Controls.Add(Me.GridofKuiFsk1)
        Me.Gpb_gm0105.Location = New System.Drawing.Point(8, 150)
        Me.Gpb_gm0105.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0105.Name = "Gpb_gm0105"
        Me.Gpb_gm0105.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0105.Size = New System.Drawing.Size(376, 263)
        Me.Gpb_gm0105.TabIndex = 14
        Me.Gpb_gm0105.TabStop = False
        Me.Gpb_gm0105.Text = "耐用期間"
        '
        'Pnl_gm0101
        '
        Me.Pnl_gm0101.Controls.Add(Me.Label607)
        Me.Pnl_gm0101.Controls.Add(Me.Txt_gm0103)
        Me.Pnl_gm0101.Controls.Add(Me.Txt_gm0105)
        Me.Pnl_gm0101.Controls.Add(Me.Label609)
        Me.Pnl_gm0101.Controls.Add(Me.Label608)
        Me.Pnl_gm0101.Controls.Add(Me.Txt_gm0104)
        Me.Pnl_gm0101.Location = New System.Drawing.Point(12, 171)
        Me.Pnl_gm0101.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0101.Name = "Pnl_gm0101"
        Me.Pnl_gm0101.Size = New System.Drawing.Size(327, 85)
        Me.Pnl_gm0101.TabIndex = 1
        '
        'Label607
        '
        Me.Label607.AutoSize = True
        Me.Label607.Location = New System.Drawing.Point(12, 60)
        Me.Label607.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label607.Name = "Label607"
        Me.Label607.Size = New System.Drawing.Size(98, 15)
        Me.Label607.TabIndex = 66
        Me.Label607.Text = "耐用年数（年）"
        '
        'Txt_gm0103
        '
        Me.Txt_gm0103.Location = New System.Drawing.Point(228, 4)
        Me.Txt_gm0103.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0103.Name = "Txt_gm0103"
        Me.Txt_gm0103.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0103.TabIndex = 0
        Me.Txt_gm0103.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0105
        '
        Me.Txt_gm0105.Location = New System.Drawing.Point(228, 56)
        Me.Txt_gm0105.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0105.Name = "Txt_gm0105"
        Me.Txt_gm0105.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0105.TabIndex = 2
        Me.Txt_gm0105.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label609
        '
        Me.Label609.AutoSize = True
        Me.Label609.Location = New System.Drawing.Point(12, 8)
        Me.Label609.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label609.Name = "Label609"
        Me.Label609.Size = New System.Drawing.Size(82, 15)
        Me.Label609.TabIndex = 62
        Me.Label609.Text = "電気防食率"
        '
        'Label608
        '
        Me.Label608.AutoSize = True
        Me.Label608.Location = New System.Drawing.Point(12, 34)
        Me.Label608.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label608.Name = "Label608"
        Me.Label608.Size = New System.Drawing.Size(158, 15)
        Me.Label608.TabIndex = 64
        Me.Label608.Text = "電気防食有効年数（年）"
        '
        'Txt_gm0104
        '
        Me.Txt_gm0104.Location = New System.Drawing.Point(228, 30)
        Me.Txt_gm0104.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0104.Name = "Txt_gm0104"
        Me.Txt_gm0104.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0104.TabIndex = 1
        Me.Txt_gm0104.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0104
        '
        Me.Gpb_gm0104.Controls.Add(Me.GridofKuiFsk0)
        Me.Gpb_gm0104.Controls.Add(Me.Pnl_gm0100)
        Me.Gpb_gm0104.Location = New System.Drawing.Point(435, 150)
        Me.Gpb_gm0104.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0104.Name = "Gpb_gm0104"
        Me.Gpb_gm0104.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0104.Size = New System.Drawing.Size(376, 263)
        Me.Gpb_gm0104.TabIndex = 15
        Me.Gpb_gm0104.TabStop = False
        Me.Gpb_gm0104.Text = "現状"
        '
        'Pnl_gm0100
        '
        Me.Pnl_gm0100.Controls.Add(Me.Label606)
        Me.Pnl_gm0100.Controls.Add(Me.Txt_gm0100)
        Me.Pnl_gm0100.Controls.Add(Me.Txt_gm0102)
        Me.Pnl_gm0100.Controls.Add(Me.Label52)
        Me.Pnl_gm0100.Controls.Add(Me.Label605)
        Me.Pnl_gm0100.Controls.Add(Me.Txt_gm0101)
        Me.Pnl_gm0100.Location = New System.Drawing.Point(12, 171)
        Me.Pnl_gm0100.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0100.Name = "Pnl_gm0100"
        Me.Pnl_gm0100.Size = New System.Drawing.Size(327, 85)
        Me.Pnl_gm0100.TabIndex = 1
        '
        'Label606
        '
        Me.Label606.AutoSize = True
        Me.Label606.Location = New System.Drawing.Point(12, 60)
        Me.Label606.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label606.Name = "Label606"
        Me.Label606.Size = New System.Drawing.Size(128, 15)
        Me.Label606.TabIndex = 60
        Me.Label606.Text = "施工経過年数（年）"
        '
        'Txt_gm0100
        '
        Me.Txt_gm0100.Location = New System.Drawing.Point(228, 4)
        Me.Txt_gm0100.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0100.Name = "Txt_gm0100"
        Me.Txt_gm0100.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0100.TabIndex = 0
        Me.Txt_gm0100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0102
        '
        Me.Txt_gm0102.Location = New System.Drawing.Point(228, 56)
        Me.Txt_gm0102.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0102.Name = "Txt_gm0102"
        Me.Txt_gm0102.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0102.TabIndex = 2
        Me.Txt_gm0102.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(12, 8)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(82, 15)
        Me.Label52.TabIndex = 56
        Me.Label52.Text = "電気防食率"
        '
        'Label605
        '
        Me.Label605.AutoSize = True
        Me.Label605.Location = New System.Drawing.Point(12, 34)
        Me.Label605.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label605.Name = "Label605"
        Me.Label605.Size = New System.Drawing.Size(158, 15)
        Me.Label605.TabIndex = 58
        Me.Label605.Text = "電気防食有効年数（年）"
        '
        'Txt_gm0101
        '
        Me.Txt_gm0101.Location = New System.Drawing.Point(228, 30)
        Me.Txt_gm0101.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0101.Name = "Txt_gm0101"
        Me.Txt_gm0101.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0101.TabIndex = 1
        Me.Txt_gm0101.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GridofKuiSun
        '
        Me.GridofKuiSun.GARDENIA_Cell_Col_Flg = True
        Me.GridofKuiSun.GARDENIA_Cell_EditFlg = True
        Me.GridofKuiSun.GARDENIA_Cell_MAX_Value = 0R
        Me.GridofKuiSun.GARDENIA_Cell_MIN_Value = 0R
        Me.GridofKuiSun.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKuiSun.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKuiSun.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKuiSun.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofKuiSun.GARDENIA_EnterFlg = False
        Me.GridofKuiSun.GARDENIA_GridName = ""
        Me.GridofKuiSun.GARDENIA_Gyo_CFlg = False
        Me.GridofKuiSun.GARDENIA_Gyo_Nmax = 0R
        Me.GridofKuiSun.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofKuiSun.GARDENIA_HelpMsgFlag = False
        Me.GridofKuiSun.Gardenia_Img_Click_Flg = True
        Me.GridofKuiSun.GARDENIA_Img_Enb_Change = CType(0, Short)
        Me.GridofKuiSun.GARDENIA_KeyCmdDelFlg = False
        Me.GridofKuiSun.GARDENIA_LeaveEv_Flg = 0R
        Me.GridofKuiSun.GARDENIA_LineMenuFlag = False
        Me.GridofKuiSun.GARDENIA_LineNoFlag = False
        Me.GridofKuiSun.GARDENIA_ReadOnly_Flg = False
        Me.GridofKuiSun.GARDENIA_RowCount = 0
        Me.GridofKuiSun.GARDENIA_SelectCellColor_Flg = False
        Me.GridofKuiSun.GARDENIA_Txt_Enb_Change = CType(0, Short)
        Me.GridofKuiSun.AllowUserToAddRows = False
        Me.GridofKuiSun.AllowUserToDeleteRows = False
        Me.GridofKuiSun.AllowUserToResizeColumns = False
        Me.GridofKuiSun.AllowUserToResizeRows = False
        Me.GridofKuiSun.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle86.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle86.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle86.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle86.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle86.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle86.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle86.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiSun.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle86
        Me.GridofKuiSun.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle87.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle87.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle87.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle87.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle87.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle87.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle87.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKuiSun.DefaultCellStyle = DataGridViewCellStyle87
        Me.GridofKuiSun.Location = New System.Drawing.Point(236, 42)
        Me.GridofKuiSun.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKuiSun.Name = "GridofKuiSun"
        DataGridViewCellStyle88.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle88.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle88.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle88.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle88.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle88.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle88.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiSun.RowHeadersDefaultCellStyle = DataGridViewCellStyle88
        Me.GridofKuiSun.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKuiSun.RowTemplate.Height = 18
        Me.GridofKuiSun.ShowCellToolTips = False
        Me.GridofKuiSun.Size = New System.Drawing.Size(689, 245)
        Me.GridofKuiSun.StandardTab = True
        Me.GridofKuiSun.TabIndex = 9
        '
        'GridofKuiHky
        '
        Me.GridofKuiHky.GARDENIA_Cell_Col_Flg = True
        Me.GridofKuiHky.GARDENIA_Cell_EditFlg = True
        Me.GridofKuiHky.GARDENIA_Cell_MAX_Value = 0R
        Me.GridofKuiHky.GARDENIA_Cell_MIN_Value = 0R
        Me.GridofKuiHky.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKuiHky.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKuiHky.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKuiHky.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofKuiHky.GARDENIA_EnterFlg = False
        Me.GridofKuiHky.GARDENIA_GridName = ""
        Me.GridofKuiHky.GARDENIA_Gyo_CFlg = False
        Me.GridofKuiHky.GARDENIA_Gyo_Nmax = 0R
        Me.GridofKuiHky.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofKuiHky.GARDENIA_HelpMsgFlag = False
        Me.GridofKuiHky.Gardenia_Img_Click_Flg = True
        Me.GridofKuiHky.GARDENIA_Img_Enb_Change = CType(0, Short)
        Me.GridofKuiHky.GARDENIA_KeyCmdDelFlg = False
        Me.GridofKuiHky.GARDENIA_LeaveEv_Flg = 0R
        Me.GridofKuiHky.GARDENIA_LineMenuFlag = False
        Me.GridofKuiHky.GARDENIA_LineNoFlag = False
        Me.GridofKuiHky.GARDENIA_ReadOnly_Flg = False
        Me.GridofKuiHky.GARDENIA_RowCount = 0
        Me.GridofKuiHky.GARDENIA_SelectCellColor_Flg = False
        Me.GridofKuiHky.GARDENIA_Txt_Enb_Change = CType(0, Short)
        Me.GridofKuiHky.AllowUserToAddRows = False
        Me.GridofKuiHky.AllowUserToDeleteRows = False
        Me.GridofKuiHky.AllowUserToResizeColumns = False
        Me.GridofKuiHky.AllowUserToResizeRows = False
        Me.GridofKuiHky.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle107.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle107.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle107.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle107.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle107.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle107.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle107.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiHky.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle107
        Me.GridofKuiHky.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle108.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle108.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle108.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle108.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle108.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle108.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle108.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKuiHky.DefaultCellStyle = DataGridViewCellStyle108
        Me.GridofKuiHky.Location = New System.Drawing.Point(236, 42)
        Me.GridofKuiHky.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKuiHky.Name = "GridofKuiHky"
        DataGridViewCellStyle109.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle109.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle109.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle109.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle109.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle109.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle109.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiHky.RowHeadersDefaultCellStyle = DataGridViewCellStyle109
        Me.GridofKuiHky.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle36.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GridofKuiHky.RowsDefaultCellStyle = DataGridViewCellStyle36
        Me.GridofKuiHky.RowTemplate.Height = 18
        Me.GridofKuiHky.ShowCellToolTips = False
        Me.GridofKuiHky.Size = New System.Drawing.Size(721, 165)
        Me.GridofKuiHky.StandardTab = True
        Me.GridofKuiHky.TabIndex = 6
        '
        'GridofKuiFsk1
        '
        Me.GridofKuiFsk1.GARDENIA_Cell_Col_Flg = True
        Me.GridofKuiFsk1.GARDENIA_Cell_EditFlg = True
        Me.GridofKuiFsk1.GARDENIA_Cell_MAX_Value = 0R
        Me.GridofKuiFsk1.GARDENIA_Cell_MIN_Value = 0R
        Me.GridofKuiFsk1.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKuiFsk1.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKuiFsk1.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKuiFsk1.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofKuiFsk1.GARDENIA_EnterFlg = False
        Me.GridofKuiFsk1.GARDENIA_GridName = ""
        Me.GridofKuiFsk1.GARDENIA_Gyo_CFlg = False
        Me.GridofKuiFsk1.GARDENIA_Gyo_Nmax = 0R
        Me.GridofKuiFsk1.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofKuiFsk1.GARDENIA_HelpMsgFlag = False
        Me.GridofKuiFsk1.Gardenia_Img_Click_Flg = True
        Me.GridofKuiFsk1.GARDENIA_Img_Enb_Change = CType(0, Short)
        Me.GridofKuiFsk1.GARDENIA_KeyCmdDelFlg = False
        Me.GridofKuiFsk1.GARDENIA_LeaveEv_Flg = 0R
        Me.GridofKuiFsk1.GARDENIA_LineMenuFlag = False
        Me.GridofKuiFsk1.GARDENIA_LineNoFlag = False
        Me.GridofKuiFsk1.GARDENIA_ReadOnly_Flg = False
        Me.GridofKuiFsk1.GARDENIA_RowCount = 0
        Me.GridofKuiFsk1.GARDENIA_SelectCellColor_Flg = False
        Me.GridofKuiFsk1.GARDENIA_Txt_Enb_Change = CType(0, Short)
        Me.GridofKuiFsk1.AllowUserToAddRows = False
        Me.GridofKuiFsk1.AllowUserToDeleteRows = False
        Me.GridofKuiFsk1.AllowUserToResizeColumns = False
        Me.GridofKuiFsk1.AllowUserToResizeRows = False
        Me.GridofKuiFsk1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle110.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle110.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle110.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle110.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle110.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle110.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle110.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiFsk1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle110
        Me.GridofKuiFsk1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle111.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle111.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle111.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle111.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle111.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle111.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle111.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKuiFsk1.DefaultCellStyle = DataGridViewCellStyle111
        Me.GridofKuiFsk1.Location = New System.Drawing.Point(11, 21)
        Me.GridofKuiFsk1.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKuiFsk1.Name = "GridofKuiFsk1"
        DataGridViewCellStyle112.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle112.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle112.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle112.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle112.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle112.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle112.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiFsk1.RowHeadersDefaultCellStyle = DataGridViewCellStyle112
        Me.GridofKuiFsk1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKuiFsk1.RowTemplate.Height = 18
        Me.GridofKuiFsk1.ShowCellToolTips = False
        Me.GridofKuiFsk1.Size = New System.Drawing.Size(353, 145)
        Me.GridofKuiFsk1.StandardTab = True
        Me.GridofKuiFsk1.TabIndex = 0
        '
        'GridofKuiFsk0
        '
        Me.GridofKuiFsk0.GARDENIA_Cell_Col_Flg = True
        Me.GridofKuiFsk0.GARDENIA_Cell_EditFlg = True
        Me.GridofKuiFsk0.GARDENIA_Cell_MAX_Value = 0R
        Me.GridofKuiFsk0.GARDENIA_Cell_MIN_Value = 0R
        Me.GridofKuiFsk0.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKuiFsk0.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKuiFsk0.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKuiFsk0.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofKuiFsk0.GARDENIA_EnterFlg = False
        Me.GridofKuiFsk0.GARDENIA_GridName = ""
        Me.GridofKuiFsk0.GARDENIA_Gyo_CFlg = False
        Me.GridofKuiFsk0.GARDENIA_Gyo_Nmax = 0R
        Me.GridofKuiFsk0.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofKuiFsk0.GARDENIA_HelpMsgFlag = False
        Me.GridofKuiFsk0.Gardenia_Img_Click_Flg = True
        Me.GridofKuiFsk0.GARDENIA_Img_Enb_Change = CType(0, Short)
        Me.GridofKuiFsk0.GARDENIA_KeyCmdDelFlg = False
        Me.GridofKuiFsk0.GARDENIA_LeaveEv_Flg = 0R
        Me.GridofKuiFsk0.GARDENIA_LineMenuFlag = False
        Me.GridofKuiFsk0.GARDENIA_LineNoFlag = False
        Me.GridofKuiFsk0.GARDENIA_ReadOnly_Flg = False
        Me.GridofKuiFsk0.GARDENIA_RowCount = 0
        Me.GridofKuiFsk0.GARDENIA_SelectCellColor_Flg = False
        Me.GridofKuiFsk0.GARDENIA_Txt_Enb_Change = CType(0, Short)
        Me.GridofKuiFsk0.AllowUserToAddRows = False
        Me.GridofKuiFsk0.AllowUserToDeleteRows = False
        Me.GridofKuiFsk0.AllowUserToResizeColumns = False
        Me.GridofKuiFsk0.AllowUserToResizeRows = False
        Me.GridofKuiFsk0.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle113.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle113.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle113.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle113.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle113.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle113.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle113.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiFsk0.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle113
        Me.GridofKuiFsk0.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle114.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle114.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle114.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle114.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle114.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle114.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle114.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKuiFsk0.DefaultCellStyle = DataGridViewCellStyle114
        Me.GridofKuiFsk0.Location = New System.Drawing.Point(11, 21)
        Me.GridofKuiFsk0.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKuiFsk0.Name = "GridofKuiFsk0"
        DataGridViewCellStyle115.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle115.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle115.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle115.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle115.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle115.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle115.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiFsk0.RowHeadersDefaultCellStyle = DataGridViewCellStyle115
        Me.GridofKuiFsk0.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKuiFsk0.RowTemplate.Height = 18
        Me.GridofKuiFsk0.ShowCellToolTips = False
        Me.GridofKuiFsk0.Size = New System.Drawing.Size(278, 145)
        Me.GridofKuiFsk0.StandardTab = True
        Me.GridofKuiFsk0.TabIndex = 0
        '
        'frmM_KuiSun
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1313, 1034)
        Me.Controls.Add(Me.Tab_C001)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmM_KuiSun"
        Me.Text = "frmM_KuiSun"
        Me.Tab_C001.ResumeLayout(False)
        Me.Tab_P010.ResumeLayout(False)
        Me.Panel47.ResumeLayout(False)
        Me.Gpb_gm0100.ResumeLayout(False)
        Me.Gpb_gm0101.ResumeLayout(False)
        Me.Gpb_gm0102.ResumeLayout(False)
        Me.Pnl_gm0102.ResumeLayout(False)
        Me.Panel392.ResumeLayout(False)
        Me.Panel290.ResumeLayout(False)
        Me.Panel290.PerformLayout()
        Me.Panel292.ResumeLayout(False)
        Me.Panel292.PerformLayout()
        Me.Panel311.ResumeLayout(False)
        Me.Panel311.PerformLayout()
        Me.Panel312.ResumeLayout(False)
        Me.Panel312.PerformLayout()
        Me.Panel391.ResumeLayout(False)
        Me.Panel391.PerformLayout()
        Me.Panel338.ResumeLayout(False)
        Me.Panel338.PerformLayout()
        Me.Panel390.ResumeLayout(False)
        Me.Panel390.PerformLayout()
        Me.Panel340.ResumeLayout(False)
        Me.Panel340.PerformLayout()
        Me.Panel389.ResumeLayout(False)
        Me.Panel389.PerformLayout()
        Me.Panel359.ResumeLayout(False)
        Me.Panel359.PerformLayout()
        Me.Panel382.ResumeLayout(False)
        Me.Panel382.PerformLayout()
        Me.Panel360.ResumeLayout(False)
        Me.Panel360.PerformLayout()
        Me.Tab_P011.ResumeLayout(False)
        Me.Pnl_gm0103.ResumeLayout(False)
        Me.Panel409.ResumeLayout(False)
        Me.Panel458.ResumeLayout(False)
        Me.Panel458.PerformLayout()
        Me.Panel410.ResumeLayout(False)
        Me.Panel410.PerformLayout()
        Me.Panel411.ResumeLayout(False)
        Me.Panel411.PerformLayout()
        Me.Panel413.ResumeLayout(False)
        Me.Panel413.PerformLayout()
        Me.Panel414.ResumeLayout(False)
        Me.Panel414.PerformLayout()
        Me.Panel415.ResumeLayout(False)
        Me.Panel415.PerformLayout()
        Me.Panel416.ResumeLayout(False)
        Me.Panel416.PerformLayout()
        Me.Panel420.ResumeLayout(False)
        Me.Panel420.PerformLayout()
        Me.Panel421.ResumeLayout(False)
        Me.Panel421.PerformLayout()
        Me.Tab_P012.ResumeLayout(False)
        Me.Gpb_gm0103.ResumeLayout(False)
        Me.Pnl_gm0105.ResumeLayout(False)
        Me.Pnl_gm0104.ResumeLayout(False)
        Me.Gpb_gm0105.ResumeLayout(False)
        Me.Pnl_gm0101.ResumeLayout(False)
        Me.Pnl_gm0101.PerformLayout()
        Me.Gpb_gm0104.ResumeLayout(False)
        Me.Pnl_gm0100.ResumeLayout(False)
        Me.Pnl_gm0100.PerformLayout()
        CType(Me.GridofKuiSun, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofKuiHky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofKuiFsk1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofKuiFsk0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
