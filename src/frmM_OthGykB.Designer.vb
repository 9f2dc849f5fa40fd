Partial Class frmM_OthGykB
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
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
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Tab_C006 = New System.Windows.Forms.TabControl()
        Me.Tab_P060 = New System.Windows.Forms.TabPage()
        Me.Gpb_gm0610 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0603 = New System.Windows.Forms.TextBox()
        Me.Label216 = New System.Windows.Forms.Label()
        Me.Txt_gm0602 = New System.Windows.Forms.TextBox()
        Me.Label215 = New System.Windows.Forms.Label()
        Me.Txt_gm0601 = New System.Windows.Forms.TextBox()
        Me.Label214 = New System.Windows.Forms.Label()
        Me.Txt_gm0600 = New System.Windows.Forms.TextBox()
        Me.Label213 = New System.Windows.Forms.Label()
        Me.Gpb_gm0619 = New System.Windows.Forms.GroupBox()
        Me.Lbl_nm0625 = New System.Windows.Forms.Label()
        Me.Txt_gm0609 = New System.Windows.Forms.TextBox()
        Me.Lbl_nm0624 = New System.Windows.Forms.Label()
        Me.Txt_gm0608 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0621 = New System.Windows.Forms.GroupBox()
        Me.Lbl_nm0622 = New System.Windows.Forms.Label()
        Me.Lbl_nm0623 = New System.Windows.Forms.Label()
        Me.Txt_gm0607 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0606 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0620 = New System.Windows.Forms.GroupBox()
        Me.Lbl_nm0620 = New System.Windows.Forms.Label()
        Me.Txt_gm0604 = New System.Windows.Forms.TextBox()
        Me.Lbl_nm0621 = New System.Windows.Forms.Label()
        Me.Txt_gm0605 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0618 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm0613 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0612 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0611 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0610 = New System.Windows.Forms.CheckBox()
        Me.Bt_Help061 = New System.Windows.Forms.Button()
        Me.Pnl_gm0610 = New System.Windows.Forms.Panel()
        Me.Opt_gm0612 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0611 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0610 = New System.Windows.Forms.RadioButton()
        Me.Lbl_gm0610 = New System.Windows.Forms.Label()
        Me.Gpb_gm0615 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0616 = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm0612 = New System.Windows.Forms.Panel()
        Me.Panel424 = New System.Windows.Forms.Panel()
        Me.Label415 = New System.Windows.Forms.Label()
        Me.Panel423 = New System.Windows.Forms.Panel()
        Me.Panel422 = New System.Windows.Forms.Panel()
        Me.Label401 = New System.Windows.Forms.Label()
        Me.Panel434 = New System.Windows.Forms.Panel()
        Me.Label463 = New System.Windows.Forms.Label()
        Me.Panel433 = New System.Windows.Forms.Panel()
        Me.Label449 = New System.Windows.Forms.Label()
        Me.Panel425 = New System.Windows.Forms.Panel()
        Me.Label417 = New System.Windows.Forms.Label()
        Me.Panel432 = New System.Windows.Forms.Panel()
        Me.Label448 = New System.Windows.Forms.Label()
        Me.Panel426 = New System.Windows.Forms.Panel()
        Me.Label419 = New System.Windows.Forms.Label()
        Me.Panel431 = New System.Windows.Forms.Panel()
        Me.Label440 = New System.Windows.Forms.Label()
        Me.Panel428 = New System.Windows.Forms.Panel()
        Me.Label424 = New System.Windows.Forms.Label()
        Me.Panel429 = New System.Windows.Forms.Panel()
        Me.Label438 = New System.Windows.Forms.Label()
        Me.Pnl_gm0611 = New System.Windows.Forms.Panel()
        Me.Label422 = New System.Windows.Forms.Label()
        Me.Panel435 = New System.Windows.Forms.Panel()
        Me.Label439 = New System.Windows.Forms.Label()
        Me.Label539 = New System.Windows.Forms.Label()
        Me.Label465 = New System.Windows.Forms.Label()
        Me.Label538 = New System.Windows.Forms.Label()
        Me.Label534 = New System.Windows.Forms.Label()
        Me.GridofMGK00 = New BRIRITRO.GARDENIA_GRID()
        Me.Gpb_gm0617 = New System.Windows.Forms.GroupBox()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.Label556 = New System.Windows.Forms.Label()
        Me.Label571 = New System.Windows.Forms.Label()
        Me.Label584 = New System.Windows.Forms.Label()
        Me.Lbl_nm0607 = New System.Windows.Forms.Label()
        Me.Lbl_nm0606 = New System.Windows.Forms.Label()
        Me.Lbl_nm0605 = New System.Windows.Forms.Label()
        Me.Lbl_nm0604 = New System.Windows.Forms.Label()
        Me.Lbl_nm0603 = New System.Windows.Forms.Label()
        Me.Lbl_nm0602 = New System.Windows.Forms.Label()
        Me.Label467 = New System.Windows.Forms.Label()
        Me.Lbl_nm0601 = New System.Windows.Forms.Label()
        Me.Lbl_nm0600 = New System.Windows.Forms.Label()
        Me.Panel525 = New System.Windows.Forms.Panel()
        Me.GridofDKJ00_o = New BRIRITRO.GARDENIA_GRID()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.Label585 = New System.Windows.Forms.Label()
        Me.Label612 = New System.Windows.Forms.Label()
        Me.Label652 = New System.Windows.Forms.Label()
        Me.Lbl_nm0615 = New System.Windows.Forms.Label()
        Me.Lbl_nm0614 = New System.Windows.Forms.Label()
        Me.Lbl_nm0613 = New System.Windows.Forms.Label()
        Me.Lbl_nm0612 = New System.Windows.Forms.Label()
        Me.Lbl_nm0611 = New System.Windows.Forms.Label()
        Me.Lbl_nm0610 = New System.Windows.Forms.Label()
        Me.Label770 = New System.Windows.Forms.Label()
        Me.Lbl_nm0609 = New System.Windows.Forms.Label()
        Me.Lbl_nm0608 = New System.Windows.Forms.Label()
        Me.Panel512 = New System.Windows.Forms.Panel()
        Me.GridofDKJ01_o = New BRIRITRO.GARDENIA_GRID()
        Me.Gpb_gm0611 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0613 = New System.Windows.Forms.GroupBox()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.Label208 = New System.Windows.Forms.Label()
        Me.Label209 = New System.Windows.Forms.Label()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.Label211 = New System.Windows.Forms.Label()
        Me.Label212 = New System.Windows.Forms.Label()
        Me.Panel91 = New System.Windows.Forms.Panel()
        Me.GridofDMN01 = New BRIRITRO.GARDENIA_GRID()
        Me.Gpb_gm0612 = New System.Windows.Forms.GroupBox()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.Label199 = New System.Windows.Forms.Label()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.Label195 = New System.Windows.Forms.Label()
        Me.Label196 = New System.Windows.Forms.Label()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.Label192 = New System.Windows.Forms.Label()
        Me.Label193 = New System.Windows.Forms.Label()
        Me.Label194 = New System.Windows.Forms.Label()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.Panel89 = New System.Windows.Forms.Panel()
        Me.GridofDMN00 = New BRIRITRO.GARDENIA_GRID()
        Me.Gpb_gm0614 = New System.Windows.Forms.GroupBox()
        Me.Btn_gm0603 = New System.Windows.Forms.Button()
        Me.Btn_gm0602 = New System.Windows.Forms.Button()
        Me.Btn_gm0601 = New System.Windows.Forms.Button()
        Me.Btn_gm0600 = New System.Windows.Forms.Button()
        Me.Pic_gm0600 = New System.Windows.Forms.PictureBox()
        Me.Cmb_gm0600 = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Lbl_nm0618 = New System.Windows.Forms.Label()
        Me.GridofDKJ01 = New BRIRITRO.GARDENIA_GRID()
        Me.GridofDKJ00 = New BRIRITRO.GARDENIA_GRID()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Lbl_nm0616 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Lbl_nm0617 = New System.Windows.Forms.Label()
        Me.Lbl_nm0619 = New System.Windows.Forms.Label()
        Me.Tab_C006.SuspendLayout()
        Me.Tab_P060.SuspendLayout()
        Me.Gpb_gm0610.SuspendLayout()
        Me.Gpb_gm0619.SuspendLayout()
        Me.Gpb_gm0621.SuspendLayout()
        Me.Gpb_gm0620.SuspendLayout()
        Me.Gpb_gm0618.SuspendLayout()
        Me.Pnl_gm0610.SuspendLayout()
        Me.Gpb_gm0615.SuspendLayout()
        Me.Gpb_gm0616.SuspendLayout()
        Me.Pnl_gm0612.SuspendLayout()
        Me.Panel424.SuspendLayout()
        Me.Panel422.SuspendLayout()
        Me.Panel434.SuspendLayout()
        Me.Panel433.SuspendLayout()
        Me.Panel425.SuspendLayout()
        Me.Panel432.SuspendLayout()
        Me.Panel426.SuspendLayout()
        Me.Panel431.SuspendLayout()
        Me.Panel428.SuspendLayout()
        Me.Panel429.SuspendLayout()
        Me.Pnl_gm0611.SuspendLayout()
        CType(Me.GridofMGK00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0617.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        CType(Me.GridofDKJ00_o, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox25.SuspendLayout()
        CType(Me.GridofDKJ01_o, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0611.SuspendLayout()
        Me.Gpb_gm0613.SuspendLayout()
        CType(Me.GridofDMN01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0612.SuspendLayout()
        CType(Me.GridofDMN00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0614.SuspendLayout()
        CType(Me.Pic_gm0600, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.GridofDKJ01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofDKJ00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tab_C006
        '
        Me.Tab_C006.Controls.Add(Me.Tab_P060)
        Me.Tab_C006.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C006.Location = New System.Drawing.Point(73, 59)
        Me.Tab_C006.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C006.Name = "Tab_C006"
        Me.Tab_C006.SelectedIndex = 0
        Me.Tab_C006.Size = New System.Drawing.Size(944, 566)
        Me.Tab_C006.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C006.TabIndex = 12
        '
        'Tab_P060
        '
        Me.Tab_P060.Controls.Add(Me.Gpb_gm0610)
        Me.Tab_P060.Controls.Add(Me.Gpb_gm0619)
        Me.Tab_P060.Controls.Add(Me.Gpb_gm0618)
        Me.Tab_P060.Controls.Add(Me.Bt_Help061)
        Me.Tab_P060.Controls.Add(Me.Pnl_gm0610)
        Me.Tab_P060.Controls.Add(Me.Lbl_gm0610)
        Me.Tab_P060.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P060.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P060.Name = "Tab_P060"
        Me.Tab_P060.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P060.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P060.TabIndex = 1
        Me.Tab_P060.Text = "作用力－法平１"
        Me.Tab_P060.UseVisualStyleBackColor = True
        '
        'Gpb_gm0610
        '
        Me.Gpb_gm0610.Controls.Add(Me.Txt_gm0603)
        Me.Gpb_gm0610.Controls.Add(Me.Label216)
        Me.Gpb_gm0610.Controls.Add(Me.Txt_gm0602)
        Me.Gpb_gm0610.Controls.Add(Me.Label215)
        Me.Gpb_gm0610.Controls.Add(Me.Txt_gm0601)
        Me.Gpb_gm0610.Controls.Add(Me.Label214)
        Me.Gpb_gm0610.Controls.Add(Me.Txt_gm0600)
        Me.Gpb_gm0610.Controls.Add(Me.Label213)
        Me.Gpb_gm0610.Location = New System.Drawing.Point(4, 25)
        Me.Gpb_gm0610.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0610.Name = "Gpb_gm0610"
        Me.Gpb_gm0610.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0610.Size = New System.Drawing.Size(180, 122)
        Me.Gpb_gm0610.TabIndex = 0
        Me.Gpb_gm0610.TabStop = False
        Me.Gpb_gm0610.Text = "作用力名称"
        '
        'Txt_gm0603
        '
        Me.Txt_gm0603.Location = New System.Drawing.Point(57, 93)
        Me.Txt_gm0603.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0603.MaxLength = 30
        Me.Txt_gm0603.Name = "Txt_gm0603"
        Me.Txt_gm0603.Size = New System.Drawing.Size(115, 22)
        Me.Txt_gm0603.TabIndex = 3
        Me.Txt_gm0603.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label216
        '
        Me.Label216.AutoSize = True
        Me.Label216.Location = New System.Drawing.Point(9, 96)
        Me.Label216.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(44, 15)
        Me.Label216.TabIndex = 30
        Me.Label216.Text = "No.04"
        '
        'Txt_gm0602
        '
        Me.Txt_gm0602.Location = New System.Drawing.Point(57, 68)
        Me.Txt_gm0602.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0602.MaxLength = 30
        Me.Txt_gm0602.Name = "Txt_gm0602"
        Me.Txt_gm0602.Size = New System.Drawing.Size(115, 22)
        Me.Txt_gm0602.TabIndex = 2
        Me.Txt_gm0602.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label215
        '
        Me.Label215.AutoSize = True
        Me.Label215.Location = New System.Drawing.Point(9, 71)
        Me.Label215.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(44, 15)
        Me.Label215.TabIndex = 28
        Me.Label215.Text = "No.03"
        '
        'Txt_gm0601
        '
        Me.Txt_gm0601.Location = New System.Drawing.Point(57, 43)
        Me.Txt_gm0601.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0601.MaxLength = 30
        Me.Txt_gm0601.Name = "Txt_gm0601"
        Me.Txt_gm0601.Size = New System.Drawing.Size(115, 22)
        Me.Txt_gm0601.TabIndex = 1
        Me.Txt_gm0601.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label214
        '
        Me.Label214.AutoSize = True
        Me.Label214.Location = New System.Drawing.Point(9, 46)
        Me.Label214.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(44, 15)
        Me.Label214.TabIndex = 26
        Me.Label214.Text = "No.02"
        '
        'Txt_gm0600
        '
        Me.Txt_gm0600.Location = New System.Drawing.Point(57, 18)
        Me.Txt_gm0600.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0600.MaxLength = 30
        Me.Txt_gm0600.Name = "Txt_gm0600"
        Me.Txt_gm0600.Size = New System.Drawing.Size(115, 22)
        Me.Txt_gm0600.TabIndex = 0
        Me.Txt_gm0600.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.Location = New System.Drawing.Point(9, 21)
        Me.Label213.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(44, 15)
        Me.Label213.TabIndex = 24
        Me.Label213.Text = "No.01"
        '
        'Gpb_gm0619
        '
        Me.Gpb_gm0619.Controls.Add(Me.Lbl_nm0625)
        Me.Gpb_gm0619.Controls.Add(Me.Txt_gm0609)
        Me.Gpb_gm0619.Controls.Add(Me.Lbl_nm0624)
        Me.Gpb_gm0619.Controls.Add(Me.Txt_gm0608)
        Me.Gpb_gm0619.Controls.Add(Me.Gpb_gm0621)
        Me.Gpb_gm0619.Controls.Add(Me.Gpb_gm0620)
        Me.Gpb_gm0619.Location = New System.Drawing.Point(4, 235)
        Me.Gpb_gm0619.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0619.Name = "Gpb_gm0619"
        Me.Gpb_gm0619.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0619.Size = New System.Drawing.Size(180, 220)
        Me.Gpb_gm0619.TabIndex = 3
        Me.Gpb_gm0619.TabStop = False
        Me.Gpb_gm0619.Text = "外力(kN/列)"
        '
        'Lbl_nm0625
        '
        Me.Lbl_nm0625.AutoSize = True
        Me.Lbl_nm0625.Location = New System.Drawing.Point(17, 193)
        Me.Lbl_nm0625.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0625.Name = "Lbl_nm0625"
        Me.Lbl_nm0625.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_nm0625.TabIndex = 40
        Me.Lbl_nm0625.Text = "牽引力"
        '
        'Txt_gm0609
        '
        Me.Txt_gm0609.Location = New System.Drawing.Point(87, 190)
        Me.Txt_gm0609.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0609.Name = "Txt_gm0609"
        Me.Txt_gm0609.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0609.TabIndex = 38
        Me.Txt_gm0609.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_nm0624
        '
        Me.Lbl_nm0624.AutoSize = True
        Me.Lbl_nm0624.Location = New System.Drawing.Point(17, 169)
        Me.Lbl_nm0624.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0624.Name = "Lbl_nm0624"
        Me.Lbl_nm0624.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_nm0624.TabIndex = 39
        Me.Lbl_nm0624.Text = "接岸力"
        '
        'Txt_gm0608
        '
        Me.Txt_gm0608.Location = New System.Drawing.Point(87, 166)
        Me.Txt_gm0608.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0608.Name = "Txt_gm0608"
        Me.Txt_gm0608.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0608.TabIndex = 37
        Me.Txt_gm0608.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0621
        '
        Me.Gpb_gm0621.Controls.Add(Me.Lbl_nm0622)
        Me.Gpb_gm0621.Controls.Add(Me.Lbl_nm0623)
        Me.Gpb_gm0621.Controls.Add(Me.Txt_gm0607)
        Me.Gpb_gm0621.Controls.Add(Me.Txt_gm0606)
        Me.Gpb_gm0621.Location = New System.Drawing.Point(4, 92)
        Me.Gpb_gm0621.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0621.Name = "Gpb_gm0621"
        Me.Gpb_gm0621.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0621.Size = New System.Drawing.Size(171, 70)
        Me.Gpb_gm0621.TabIndex = 1
        Me.Gpb_gm0621.TabStop = False
        Me.Gpb_gm0621.Text = "風荷重(右→左)"
        '
        'Lbl_nm0622
        '
        Me.Lbl_nm0622.AutoSize = True
        Me.Lbl_nm0622.Location = New System.Drawing.Point(13, 21)
        Me.Lbl_nm0622.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0622.Name = "Lbl_nm0622"
        Me.Lbl_nm0622.Size = New System.Drawing.Size(37, 15)
        Me.Lbl_nm0622.TabIndex = 38
        Me.Lbl_nm0622.Text = "左側"
        '
        'Lbl_nm0623
        '
        Me.Lbl_nm0623.AutoSize = True
        Me.Lbl_nm0623.Location = New System.Drawing.Point(13, 45)
        Me.Lbl_nm0623.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0623.Name = "Lbl_nm0623"
        Me.Lbl_nm0623.Size = New System.Drawing.Size(37, 15)
        Me.Lbl_nm0623.TabIndex = 32
        Me.Lbl_nm0623.Text = "右側"
        '
        'Txt_gm0607
        '
        Me.Txt_gm0607.Location = New System.Drawing.Point(83, 42)
        Me.Txt_gm0607.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0607.Name = "Txt_gm0607"
        Me.Txt_gm0607.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0607.TabIndex = 1
        Me.Txt_gm0607.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0606
        '
        Me.Txt_gm0606.Location = New System.Drawing.Point(83, 18)
        Me.Txt_gm0606.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0606.Name = "Txt_gm0606"
        Me.Txt_gm0606.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0606.TabIndex = 0
        Me.Txt_gm0606.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0620
        '
        Me.Gpb_gm0620.Controls.Add(Me.Lbl_nm0620)
        Me.Gpb_gm0620.Controls.Add(Me.Txt_gm0604)
        Me.Gpb_gm0620.Controls.Add(Me.Lbl_nm0621)
        Me.Gpb_gm0620.Controls.Add(Me.Txt_gm0605)
        Me.Gpb_gm0620.Location = New System.Drawing.Point(4, 19)
        Me.Gpb_gm0620.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0620.Name = "Gpb_gm0620"
        Me.Gpb_gm0620.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0620.Size = New System.Drawing.Size(171, 70)
        Me.Gpb_gm0620.TabIndex = 0
        Me.Gpb_gm0620.TabStop = False
        Me.Gpb_gm0620.Text = "風荷重(左→右)"
        '
        'Lbl_nm0620
        '
        Me.Lbl_nm0620.AutoSize = True
        Me.Lbl_nm0620.Location = New System.Drawing.Point(13, 21)
        Me.Lbl_nm0620.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0620.Name = "Lbl_nm0620"
        Me.Lbl_nm0620.Size = New System.Drawing.Size(37, 15)
        Me.Lbl_nm0620.TabIndex = 38
        Me.Lbl_nm0620.Text = "左側"
        '
        'Txt_gm0604
        '
        Me.Txt_gm0604.Location = New System.Drawing.Point(83, 18)
        Me.Txt_gm0604.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0604.Name = "Txt_gm0604"
        Me.Txt_gm0604.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0604.TabIndex = 0
        Me.Txt_gm0604.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_nm0621
        '
        Me.Lbl_nm0621.AutoSize = True
        Me.Lbl_nm0621.Location = New System.Drawing.Point(13, 45)
        Me.Lbl_nm0621.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0621.Name = "Lbl_nm0621"
        Me.Lbl_nm0621.Size = New System.Drawing.Size(37, 15)
        Me.Lbl_nm0621.TabIndex = 32
        Me.Lbl_nm0621.Text = "右側"
        '
        'Txt_gm0605
        '
        Me.Txt_gm0605.Location = New System.Drawing.Point(83, 42)
        Me.Txt_gm0605.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0605.Name = "Txt_gm0605"
        Me.Txt_gm0605.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0605.TabIndex = 1
        Me.Txt_gm0605.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0618
        '
        Me.Gpb_gm0618.Controls.Add(Me.Chk_gm0613)
        Me.Gpb_gm0618.Controls.Add(Me.Chk_gm0612)
        Me.Gpb_gm0618.Controls.Add(Me.Chk_gm0611)
        Me.Gpb_gm0618.Controls.Add(Me.Chk_gm0610)
        Me.Gpb_gm0618.Location = New System.Drawing.Point(4, 458)
        Me.Gpb_gm0618.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0618.Name = "Gpb_gm0618"
        Me.Gpb_gm0618.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0618.Size = New System.Drawing.Size(180, 72)
        Me.Gpb_gm0618.TabIndex = 4
        Me.Gpb_gm0618.TabStop = False
        Me.Gpb_gm0618.Text = "任意荷重の使用"
        '
        'Chk_gm0613
        '
        Me.Chk_gm0613.Location = New System.Drawing.Point(89, 43)
        Me.Chk_gm0613.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0613.Name = "Chk_gm0613"
        Me.Chk_gm0613.Size = New System.Drawing.Size(77, 19)
        Me.Chk_gm0613.TabIndex = 3
        Me.Chk_gm0613.Text = "No.04"
        Me.Chk_gm0613.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0613.UseVisualStyleBackColor = True
        '
        'Chk_gm0612
        '
        Me.Chk_gm0612.Location = New System.Drawing.Point(89, 18)
        Me.Chk_gm0612.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0612.Name = "Chk_gm0612"
        Me.Chk_gm0612.Size = New System.Drawing.Size(77, 19)
        Me.Chk_gm0612.TabIndex = 2
        Me.Chk_gm0612.Text = "No.03"
        Me.Chk_gm0612.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0612.UseVisualStyleBackColor = True
        '
        'Chk_gm0611
        '
        Me.Chk_gm0611.Location = New System.Drawing.Point(8, 43)
        Me.Chk_gm0611.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0611.Name = "Chk_gm0611"
        Me.Chk_gm0611.Size = New System.Drawing.Size(77, 19)
        Me.Chk_gm0611.TabIndex = 1
        Me.Chk_gm0611.Text = "No.02"
        Me.Chk_gm0611.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0611.UseVisualStyleBackColor = True
        '
        'Chk_gm0610
        '
        Me.Chk_gm0610.Location = New System.Drawing.Point(8, 18)
        Me.Chk_gm0610.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0610.Name = "Chk_gm0610"
        Me.Chk_gm0610.Size = New System.Drawing.Size(77, 19)
        Me.Chk_gm0610.TabIndex = 0
        Me.Chk_gm0610.Text = "No.01"
        Me.Chk_gm0610.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0610.UseVisualStyleBackColor = True
        '
        'Bt_Help061
        '
        Me.Bt_Help061.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help061.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help061.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help061.Name = "Bt_Help061"
        Me.Bt_Help061.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help061.TabIndex = 10
        Me.Bt_Help061.Text = "ヘルプ"
        Me.Bt_Help061.UseVisualStyleBackColor = True
        '
        'Pnl_gm0610
        '
        Me.Pnl_gm0610.Controls.Add(Me.Opt_gm0612)
        Me.Pnl_gm0610.Controls.Add(Me.Opt_gm0611)
        Me.Pnl_gm0610.Controls.Add(Me.Opt_gm0610)
        Me.Pnl_gm0610.Location = New System.Drawing.Point(3, 150)
        Me.Pnl_gm0610.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0610.Name = "Pnl_gm0610"
        Me.Pnl_gm0610.Size = New System.Drawing.Size(182, 84)
        Me.Pnl_gm0610.TabIndex = 2
        '
        'Opt_gm0612
        '
        Me.Opt_gm0612.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0612.Location = New System.Drawing.Point(1, 53)
        Me.Opt_gm0612.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0612.Name = "Opt_gm0612"
        Me.Opt_gm0612.Size = New System.Drawing.Size(180, 25)
        Me.Opt_gm0612.TabIndex = 2
        Me.Opt_gm0612.TabStop = True
        Me.Opt_gm0612.Text = "任意荷重"
        Me.Opt_gm0612.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0612.UseVisualStyleBackColor = True
        '
        'Opt_gm0611
        '
        Me.Opt_gm0611.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0611.Location = New System.Drawing.Point(1, 27)
        Me.Opt_gm0611.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0611.Name = "Opt_gm0611"
        Me.Opt_gm0611.Size = New System.Drawing.Size(180, 25)
        Me.Opt_gm0611.TabIndex = 1
        Me.Opt_gm0611.TabStop = True
        Me.Opt_gm0611.Text = "モーメント外力"
        Me.Opt_gm0611.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0611.UseVisualStyleBackColor = True
        '
        'Opt_gm0610
        '
        Me.Opt_gm0610.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0610.Location = New System.Drawing.Point(1, 1)
        Me.Opt_gm0610.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0610.Name = "Opt_gm0610"
        Me.Opt_gm0610.Size = New System.Drawing.Size(180, 25)
        Me.Opt_gm0610.TabIndex = 0
        Me.Opt_gm0610.TabStop = True
        Me.Opt_gm0610.Text = "作用力"
        Me.Opt_gm0610.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0610.UseVisualStyleBackColor = True
        '
        'Lbl_gm0610
        '
        Me.Lbl_gm0610.AutoSize = True
        Me.Lbl_gm0610.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_gm0610.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0610.Location = New System.Drawing.Point(13, 4)
        Me.Lbl_gm0610.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0610.Name = "Lbl_gm0610"
        Me.Lbl_gm0610.Size = New System.Drawing.Size(74, 18)
        Me.Lbl_gm0610.TabIndex = 37
        Me.Lbl_gm0610.Text = "検討名称"
        '
        'Gpb_gm0615
        '
        Me.Gpb_gm0615.Controls.Add(Me.Gpb_gm0616)
        Me.Gpb_gm0615.Location = New System.Drawing.Point(836, 651)
        Me.Gpb_gm0615.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0615.Name = "Gpb_gm0615"
        Me.Gpb_gm0615.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0615.Size = New System.Drawing.Size(742, 264)
        Me.Gpb_gm0615.TabIndex = 1
        Me.Gpb_gm0615.TabStop = False
        Me.Gpb_gm0615.Text = "モーメント外力"
        '
        'Gpb_gm0616
        '
        Me.Gpb_gm0616.Controls.Add(Me.Pnl_gm0612)
        Me.Gpb_gm0616.Controls.Add(Me.Pnl_gm0611)
        Me.Gpb_gm0616.Controls.Add(Me.GridofMGK00)
        Me.Gpb_gm0616.Location = New System.Drawing.Point(4, 17)
        Me.Gpb_gm0616.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0616.Name = "Gpb_gm0616"
        Me.Gpb_gm0616.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0616.Size = New System.Drawing.Size(734, 241)
        Me.Gpb_gm0616.TabIndex = 1
        Me.Gpb_gm0616.TabStop = False
        Me.Gpb_gm0616.Text = "支点部"
        '
        'Pnl_gm0612
        '
        Me.Pnl_gm0612.Controls.Add(Me.Panel424)
        Me.Pnl_gm0612.Controls.Add(Me.Panel423)
        Me.Pnl_gm0612.Controls.Add(Me.Panel422)
        Me.Pnl_gm0612.Controls.Add(Me.Panel434)
        Me.Pnl_gm0612.Controls.Add(Me.Panel433)
        Me.Pnl_gm0612.Controls.Add(Me.Panel425)
        Me.Pnl_gm0612.Controls.Add(Me.Panel432)
        Me.Pnl_gm0612.Controls.Add(Me.Panel426)
        Me.Pnl_gm0612.Controls.Add(Me.Panel431)
        Me.Pnl_gm0612.Controls.Add(Me.Panel428)
        Me.Pnl_gm0612.Controls.Add(Me.Panel429)
        Me.Pnl_gm0612.Location = New System.Drawing.Point(9, 136)
        Me.Pnl_gm0612.Name = "Pnl_gm0612"
        Me.Pnl_gm0612.Size = New System.Drawing.Size(725, 51)
        Me.Pnl_gm0612.TabIndex = 38
        '
        'Panel424
        '
        Me.Panel424.BackColor = System.Drawing.Color.Transparent
        Me.Panel424.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel424.Controls.Add(Me.Label415)
        Me.Panel424.Location = New System.Drawing.Point(627, 25)
        Me.Panel424.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel424.Name = "Panel424"
        Me.Panel424.Size = New System.Drawing.Size(81, 26)
        Me.Panel424.TabIndex = 31
        '
        'Label415
        '
        Me.Label415.AutoSize = True
        Me.Label415.Location = New System.Drawing.Point(5, 5)
        Me.Label415.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label415.Name = "Label415"
        Me.Label415.Size = New System.Drawing.Size(64, 15)
        Me.Label415.TabIndex = 0
        Me.Label415.Text = "M(kN・m)"
        '
        'Panel423
        '
        Me.Panel423.BackColor = System.Drawing.Color.Transparent
        Me.Panel423.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel423.Location = New System.Drawing.Point(0, 0)
        Me.Panel423.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel423.Name = "Panel423"
        Me.Panel423.Size = New System.Drawing.Size(68, 51)
        Me.Panel423.TabIndex = 22
        '
        'Panel422
        '
        Me.Panel422.BackColor = System.Drawing.Color.Transparent
        Me.Panel422.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel422.Controls.Add(Me.Label401)
        Me.Panel422.Location = New System.Drawing.Point(467, 25)
        Me.Panel422.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel422.Name = "Panel422"
        Me.Panel422.Size = New System.Drawing.Size(81, 26)
        Me.Panel422.TabIndex = 30
        '
        'Label401
        '
        Me.Label401.AutoSize = True
        Me.Label401.Location = New System.Drawing.Point(5, 5)
        Me.Label401.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label401.Name = "Label401"
        Me.Label401.Size = New System.Drawing.Size(64, 15)
        Me.Label401.TabIndex = 0
        Me.Label401.Text = "M(kN・m)"
        '
        'Panel434
        '
        Me.Panel434.BackColor = System.Drawing.Color.Transparent
        Me.Panel434.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel434.Controls.Add(Me.Label463)
        Me.Panel434.Location = New System.Drawing.Point(67, 0)
        Me.Panel434.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel434.Name = "Panel434"
        Me.Panel434.Size = New System.Drawing.Size(161, 26)
        Me.Panel434.TabIndex = 19
        '
        'Label463
        '
        Me.Label463.AutoSize = True
        Me.Label463.Location = New System.Drawing.Point(57, 5)
        Me.Label463.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label463.Name = "Label463"
        Me.Label463.Size = New System.Drawing.Size(52, 15)
        Me.Label463.TabIndex = 0
        Me.Label463.Text = "接岸力"
        '
        'Panel433
        '
        Me.Panel433.BackColor = System.Drawing.Color.Transparent
        Me.Panel433.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel433.Controls.Add(Me.Label449)
        Me.Panel433.Location = New System.Drawing.Point(67, 25)
        Me.Panel433.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel433.Name = "Panel433"
        Me.Panel433.Size = New System.Drawing.Size(161, 26)
        Me.Panel433.TabIndex = 20
        '
        'Label449
        '
        Me.Label449.AutoSize = True
        Me.Label449.Location = New System.Drawing.Point(49, 5)
        Me.Label449.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label449.Name = "Label449"
        Me.Label449.Size = New System.Drawing.Size(64, 15)
        Me.Label449.TabIndex = 0
        Me.Label449.Text = "M(kN・m)"
        '
        'Panel425
        '
        Me.Panel425.BackColor = System.Drawing.Color.Transparent
        Me.Panel425.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel425.Controls.Add(Me.Label417)
        Me.Panel425.Location = New System.Drawing.Point(547, 25)
        Me.Panel425.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel425.Name = "Panel425"
        Me.Panel425.Size = New System.Drawing.Size(81, 26)
        Me.Panel425.TabIndex = 29
        '
        'Label417
        '
        Me.Label417.AutoSize = True
        Me.Label417.Location = New System.Drawing.Point(5, 5)
        Me.Label417.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label417.Name = "Label417"
        Me.Label417.Size = New System.Drawing.Size(64, 15)
        Me.Label417.TabIndex = 0
        Me.Label417.Text = "M(kN・m)"
        '
        'Panel432
        '
        Me.Panel432.BackColor = System.Drawing.Color.Transparent
        Me.Panel432.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel432.Controls.Add(Me.Label448)
        Me.Panel432.Location = New System.Drawing.Point(227, 0)
        Me.Panel432.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel432.Name = "Panel432"
        Me.Panel432.Size = New System.Drawing.Size(161, 26)
        Me.Panel432.TabIndex = 22
        '
        'Label448
        '
        Me.Label448.AutoSize = True
        Me.Label448.Location = New System.Drawing.Point(57, 5)
        Me.Label448.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label448.Name = "Label448"
        Me.Label448.Size = New System.Drawing.Size(52, 15)
        Me.Label448.TabIndex = 0
        Me.Label448.Text = "牽引力"
        '
        'Panel426
        '
        Me.Panel426.BackColor = System.Drawing.Color.Transparent
        Me.Panel426.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel426.Controls.Add(Me.Label419)
        Me.Panel426.Location = New System.Drawing.Point(547, 0)
        Me.Panel426.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel426.Name = "Panel426"
        Me.Panel426.Size = New System.Drawing.Size(161, 26)
        Me.Panel426.TabIndex = 28
        '
        'Label419
        '
        Me.Label419.AutoSize = True
        Me.Label419.Location = New System.Drawing.Point(57, 5)
        Me.Label419.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label419.Name = "Label419"
        Me.Label419.Size = New System.Drawing.Size(52, 15)
        Me.Label419.TabIndex = 0
        Me.Label419.Text = "地震力"
        '
        'Panel431
        '
        Me.Panel431.BackColor = System.Drawing.Color.Transparent
        Me.Panel431.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel431.Controls.Add(Me.Label440)
        Me.Panel431.Location = New System.Drawing.Point(227, 25)
        Me.Panel431.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel431.Name = "Panel431"
        Me.Panel431.Size = New System.Drawing.Size(161, 26)
        Me.Panel431.TabIndex = 23
        '
        'Label440
        '
        Me.Label440.AutoSize = True
        Me.Label440.Location = New System.Drawing.Point(49, 5)
        Me.Label440.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label440.Name = "Label440"
        Me.Label440.Size = New System.Drawing.Size(64, 15)
        Me.Label440.TabIndex = 0
        Me.Label440.Text = "M(kN・m)"
        '
        'Panel428
        '
        Me.Panel428.BackColor = System.Drawing.Color.Transparent
        Me.Panel428.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel428.Controls.Add(Me.Label424)
        Me.Panel428.Location = New System.Drawing.Point(387, 25)
        Me.Panel428.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel428.Name = "Panel428"
        Me.Panel428.Size = New System.Drawing.Size(81, 26)
        Me.Panel428.TabIndex = 26
        '
        'Label424
        '
        Me.Label424.AutoSize = True
        Me.Label424.Location = New System.Drawing.Point(5, 5)
        Me.Label424.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label424.Name = "Label424"
        Me.Label424.Size = New System.Drawing.Size(64, 15)
        Me.Label424.TabIndex = 0
        Me.Label424.Text = "M(kN・m)"
        '
        'Panel429
        '
        Me.Panel429.BackColor = System.Drawing.Color.Transparent
        Me.Panel429.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel429.Controls.Add(Me.Label438)
        Me.Panel429.Location = New System.Drawing.Point(387, 0)
        Me.Panel429.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel429.Name = "Panel429"
        Me.Panel429.Size = New System.Drawing.Size(161, 26)
        Me.Panel429.TabIndex = 25
        '
        'Label438
        '
        Me.Label438.AutoSize = True
        Me.Label438.Location = New System.Drawing.Point(57, 5)
        Me.Label438.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label438.Name = "Label438"
        Me.Label438.Size = New System.Drawing.Size(52, 15)
        Me.Label438.TabIndex = 0
        Me.Label438.Text = "風荷重"
        '
        'Pnl_gm0611
        '
        Me.Pnl_gm0611.Controls.Add(Me.Label422)
        Me.Pnl_gm0611.Controls.Add(Me.Panel435)
        Me.Pnl_gm0611.Controls.Add(Me.Label439)
        Me.Pnl_gm0611.Controls.Add(Me.Label539)
        Me.Pnl_gm0611.Controls.Add(Me.Label465)
        Me.Pnl_gm0611.Controls.Add(Me.Label538)
        Me.Pnl_gm0611.Controls.Add(Me.Label534)
        Me.Pnl_gm0611.Location = New System.Drawing.Point(4, 17)
        Me.Pnl_gm0611.Name = "Pnl_gm0611"
        Me.Pnl_gm0611.Size = New System.Drawing.Size(725, 51)
        Me.Pnl_gm0611.TabIndex = 39
        '
        'Label422
        '
        Me.Label422.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label422.Location = New System.Drawing.Point(227, 0)
        Me.Label422.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label422.Name = "Label422"
        Me.Label422.Size = New System.Drawing.Size(161, 26)
        Me.Label422.TabIndex = 35
        Me.Label422.Text = "地震力"
        Me.Label422.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel435
        '
        Me.Panel435.BackColor = System.Drawing.Color.Transparent
        Me.Panel435.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel435.Location = New System.Drawing.Point(0, 0)
        Me.Panel435.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel435.Name = "Panel435"
        Me.Panel435.Size = New System.Drawing.Size(68, 51)
        Me.Panel435.TabIndex = 22
        '
        'Label439
        '
        Me.Label439.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label439.Location = New System.Drawing.Point(307, 25)
        Me.Label439.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label439.Name = "Label439"
        Me.Label439.Size = New System.Drawing.Size(81, 26)
        Me.Label439.TabIndex = 36
        Me.Label439.Text = "S(kN)"
        Me.Label439.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label539
        '
        Me.Label539.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label539.Location = New System.Drawing.Point(67, 25)
        Me.Label539.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label539.Name = "Label539"
        Me.Label539.Size = New System.Drawing.Size(81, 26)
        Me.Label539.TabIndex = 34
        Me.Label539.Text = "M(kN・m)"
        Me.Label539.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label465
        '
        Me.Label465.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label465.Location = New System.Drawing.Point(227, 25)
        Me.Label465.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label465.Name = "Label465"
        Me.Label465.Size = New System.Drawing.Size(81, 26)
        Me.Label465.TabIndex = 37
        Me.Label465.Text = "M(kN・m)"
        Me.Label465.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label538
        '
        Me.Label538.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label538.Location = New System.Drawing.Point(147, 25)
        Me.Label538.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label538.Name = "Label538"
        Me.Label538.Size = New System.Drawing.Size(81, 26)
        Me.Label538.TabIndex = 33
        Me.Label538.Text = "S(kN)"
        Me.Label538.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label534
        '
        Me.Label534.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label534.Location = New System.Drawing.Point(67, 0)
        Me.Label534.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label534.Name = "Label534"
        Me.Label534.Size = New System.Drawing.Size(161, 26)
        Me.Label534.TabIndex = 32
        Me.Label534.Text = "風荷重"
        Me.Label534.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GridofMGK00
        '
        Me.GridofMGK00.GARDENIA_Cell_Col_Flg = True
        Me.GridofMGK00.GARDENIA_Cell_EditFlg = True
        Me.GridofMGK00.GARDENIA_Cell_MAX_Value = 0.0R
        Me.GridofMGK00.GARDENIA_Cell_MIN_Value = 0.0R
        Me.GridofMGK00.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofMGK00.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofMGK00.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofMGK00.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofMGK00.GARDENIA_EnterFlg = False
        Me.GridofMGK00.GARDENIA_GridName = ""
        Me.GridofMGK00.GARDENIA_Gyo_CFlg = False
        Me.GridofMGK00.GARDENIA_Gyo_Nmax = 0
        Me.GridofMGK00.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofMGK00.GARDENIA_HelpMsgFlag = False
        Me.GridofMGK00.Gardenia_Img_Click_Flg = True
        Me.GridofMGK00.GARDENIA_Img_Enb_Change = 0
        Me.GridofMGK00.GARDENIA_KeyCmdDelFlg = False
        Me.GridofMGK00.GARDENIA_LeaveEv_Flg = 0
        Me.GridofMGK00.GARDENIA_LineMenuFlag = False
        Me.GridofMGK00.GARDENIA_LineNoFlag = False
        Me.GridofMGK00.GARDENIA_ReadOnly_Flg = False
        Me.GridofMGK00.GARDENIA_RowCount = 0
        Me.GridofMGK00.GARDENIA_SelectCellColor_Flg = False
        Me.GridofMGK00.GARDENIA_Txt_Enb_Change = 0
        Me.GridofMGK00.AllowUserToAddRows = False
        Me.GridofMGK00.AllowUserToDeleteRows = False
        Me.GridofMGK00.AllowUserToResizeColumns = False
        Me.GridofMGK00.AllowUserToResizeRows = False
        Me.GridofMGK00.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofMGK00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.GridofMGK00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofMGK00.DefaultCellStyle = DataGridViewCellStyle6
        Me.GridofMGK00.Location = New System.Drawing.Point(4, 67)
        Me.GridofMGK00.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofMGK00.Name = "GridofMGK00"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofMGK00.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridofMGK00.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofMGK00.RowTemplate.Height = 18
        Me.GridofMGK00.ShowCellToolTips = False
        Me.GridofMGK00.Size = New System.Drawing.Size(385, 161)
        Me.GridofMGK00.TabIndex = 0
        '
        'Gpb_gm0617
        '
        Me.Gpb_gm0617.Controls.Add(Me.GroupBox27)
        Me.Gpb_gm0617.Controls.Add(Me.GroupBox25)
        Me.Gpb_gm0617.Location = New System.Drawing.Point(39, 1734)
        Me.Gpb_gm0617.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0617.Name = "Gpb_gm0617"
        Me.Gpb_gm0617.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0617.Size = New System.Drawing.Size(742, 505)
        Me.Gpb_gm0617.TabIndex = 1
        Me.Gpb_gm0617.TabStop = False
        Me.Gpb_gm0617.Text = "作用力"
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.Label556)
        Me.GroupBox27.Controls.Add(Me.Label571)
        Me.GroupBox27.Controls.Add(Me.Label584)
        Me.GroupBox27.Controls.Add(Me.Lbl_nm0607)
        Me.GroupBox27.Controls.Add(Me.Lbl_nm0606)
        Me.GroupBox27.Controls.Add(Me.Lbl_nm0605)
        Me.GroupBox27.Controls.Add(Me.Lbl_nm0604)
        Me.GroupBox27.Controls.Add(Me.Lbl_nm0603)
        Me.GroupBox27.Controls.Add(Me.Lbl_nm0602)
        Me.GroupBox27.Controls.Add(Me.Label467)
        Me.GroupBox27.Controls.Add(Me.Lbl_nm0601)
        Me.GroupBox27.Controls.Add(Me.Lbl_nm0600)
        Me.GroupBox27.Controls.Add(Me.Panel525)
        Me.GroupBox27.Controls.Add(Me.GridofDKJ00_o)
        Me.GroupBox27.Location = New System.Drawing.Point(4, 17)
        Me.GroupBox27.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox27.Size = New System.Drawing.Size(734, 241)
        Me.GroupBox27.TabIndex = 0
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "鉛直力"
        '
        'Label556
        '
        Me.Label556.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label556.Location = New System.Drawing.Point(551, 17)
        Me.Label556.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label556.Name = "Label556"
        Me.Label556.Size = New System.Drawing.Size(161, 26)
        Me.Label556.TabIndex = 40
        Me.Label556.Text = "No.04"
        Me.Label556.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label571
        '
        Me.Label571.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label571.Location = New System.Drawing.Point(391, 17)
        Me.Label571.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label571.Name = "Label571"
        Me.Label571.Size = New System.Drawing.Size(161, 26)
        Me.Label571.TabIndex = 39
        Me.Label571.Text = "No.03"
        Me.Label571.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label584
        '
        Me.Label584.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label584.Location = New System.Drawing.Point(231, 17)
        Me.Label584.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label584.Name = "Label584"
        Me.Label584.Size = New System.Drawing.Size(161, 26)
        Me.Label584.TabIndex = 38
        Me.Label584.Text = "No.02"
        Me.Label584.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_nm0607
        '
        Me.Lbl_nm0607.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_nm0607.Location = New System.Drawing.Point(631, 42)
        Me.Lbl_nm0607.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0607.Name = "Lbl_nm0607"
        Me.Lbl_nm0607.Size = New System.Drawing.Size(81, 26)
        Me.Lbl_nm0607.TabIndex = 36
        Me.Lbl_nm0607.Text = "(右→左)"
        Me.Lbl_nm0607.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_nm0606
        '
        Me.Lbl_nm0606.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_nm0606.Location = New System.Drawing.Point(551, 42)
        Me.Lbl_nm0606.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0606.Name = "Lbl_nm0606"
        Me.Lbl_nm0606.Size = New System.Drawing.Size(81, 26)
        Me.Lbl_nm0606.TabIndex = 37
        Me.Lbl_nm0606.Text = "(左→右)"
        Me.Lbl_nm0606.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_nm0605
        '
        Me.Lbl_nm0605.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_nm0605.Location = New System.Drawing.Point(471, 42)
        Me.Lbl_nm0605.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0605.Name = "Lbl_nm0605"
        Me.Lbl_nm0605.Size = New System.Drawing.Size(81, 26)
        Me.Lbl_nm0605.TabIndex = 34
        Me.Lbl_nm0605.Text = "(右→左)"
        Me.Lbl_nm0605.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_nm0604
        '
        Me.Lbl_nm0604.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_nm0604.Location = New System.Drawing.Point(391, 42)
        Me.Lbl_nm0604.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0604.Name = "Lbl_nm0604"
        Me.Lbl_nm0604.Size = New System.Drawing.Size(81, 26)
        Me.Lbl_nm0604.TabIndex = 35
        Me.Lbl_nm0604.Text = "(左→右)"
        Me.Lbl_nm0604.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_nm0603
        '
        Me.Lbl_nm0603.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_nm0603.Location = New System.Drawing.Point(311, 42)
        Me.Lbl_nm0603.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0603.Name = "Lbl_nm0603"
        Me.Lbl_nm0603.Size = New System.Drawing.Size(81, 26)
        Me.Lbl_nm0603.TabIndex = 32
        Me.Lbl_nm0603.Text = "(右→左)"
        Me.Lbl_nm0603.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_nm0602
        '
        Me.Lbl_nm0602.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_nm0602.Location = New System.Drawing.Point(231, 42)
        Me.Lbl_nm0602.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0602.Name = "Lbl_nm0602"
        Me.Lbl_nm0602.Size = New System.Drawing.Size(81, 26)
        Me.Lbl_nm0602.TabIndex = 33
        Me.Lbl_nm0602.Text = "(左→右)"
        Me.Lbl_nm0602.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label467
        '
        Me.Label467.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label467.Location = New System.Drawing.Point(71, 17)
        Me.Label467.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label467.Name = "Label467"
        Me.Label467.Size = New System.Drawing.Size(161, 26)
        Me.Label467.TabIndex = 31
        Me.Label467.Text = "No.01"
        Me.Label467.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_nm0601
        '
        Me.Lbl_nm0601.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_nm0601.Location = New System.Drawing.Point(151, 42)
        Me.Lbl_nm0601.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0601.Name = "Lbl_nm0601"
        Me.Lbl_nm0601.Size = New System.Drawing.Size(81, 26)
        Me.Lbl_nm0601.TabIndex = 0
        Me.Lbl_nm0601.Text = "(右→左)"
        Me.Lbl_nm0601.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_nm0600
        '
        Me.Lbl_nm0600.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_nm0600.Location = New System.Drawing.Point(71, 42)
        Me.Lbl_nm0600.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0600.Name = "Lbl_nm0600"
        Me.Lbl_nm0600.Size = New System.Drawing.Size(81, 26)
        Me.Lbl_nm0600.TabIndex = 0
        Me.Lbl_nm0600.Text = "(左→右)"
        Me.Lbl_nm0600.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel525
        '
        Me.Panel525.BackColor = System.Drawing.Color.Transparent
        Me.Panel525.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel525.Location = New System.Drawing.Point(4, 17)
        Me.Panel525.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel525.Name = "Panel525"
        Me.Panel525.Size = New System.Drawing.Size(68, 51)
        Me.Panel525.TabIndex = 22
        '
        'GridofDKJ00_o
        '
        Me.GridofDKJ00_o.GARDENIA_Cell_Col_Flg = True
        Me.GridofDKJ00_o.GARDENIA_Cell_EditFlg = True
        Me.GridofDKJ00_o.GARDENIA_Cell_MAX_Value = 0.0R
        Me.GridofDKJ00_o.GARDENIA_Cell_MIN_Value = 0.0R
        Me.GridofDKJ00_o.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofDKJ00_o.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofDKJ00_o.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofDKJ00_o.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofDKJ00_o.GARDENIA_EnterFlg = False
        Me.GridofDKJ00_o.GARDENIA_GridName = ""
        Me.GridofDKJ00_o.GARDENIA_Gyo_CFlg = False
        Me.GridofDKJ00_o.GARDENIA_Gyo_Nmax = 0
        Me.GridofDKJ00_o.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofDKJ00_o.GARDENIA_HelpMsgFlag = False
        Me.GridofDKJ00_o.Gardenia_Img_Click_Flg = True
        Me.GridofDKJ00_o.GARDENIA_Img_Enb_Change = 0
        Me.GridofDKJ00_o.GARDENIA_KeyCmdDelFlg = False
        Me.GridofDKJ00_o.GARDENIA_LeaveEv_Flg = 0
        Me.GridofDKJ00_o.GARDENIA_LineMenuFlag = False
        Me.GridofDKJ00_o.GARDENIA_LineNoFlag = False
        Me.GridofDKJ00_o.GARDENIA_ReadOnly_Flg = False
        Me.GridofDKJ00_o.GARDENIA_RowCount = 0
        Me.GridofDKJ00_o.GARDENIA_SelectCellColor_Flg = False
        Me.GridofDKJ00_o.GARDENIA_Txt_Enb_Change = 0
        Me.GridofDKJ00_o.AllowUserToAddRows = False
        Me.GridofDKJ00_o.AllowUserToDeleteRows = False
        Me.GridofDKJ00_o.AllowUserToResizeColumns = False
        Me.GridofDKJ00_o.AllowUserToResizeRows = False
        Me.GridofDKJ00_o.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofDKJ00_o.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.GridofDKJ00_o.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofDKJ00_o.DefaultCellStyle = DataGridViewCellStyle9
        Me.GridofDKJ00_o.Location = New System.Drawing.Point(4, 67)
        Me.GridofDKJ00_o.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofDKJ00_o.Name = "GridofDKJ00_o"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofDKJ00_o.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GridofDKJ00_o.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofDKJ00_o.RowTemplate.Height = 18
        Me.GridofDKJ00_o.ShowCellToolTips = False
        Me.GridofDKJ00_o.Size = New System.Drawing.Size(726, 169)
        Me.GridofDKJ00_o.TabIndex = 0
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.Label585)
        Me.GroupBox25.Controls.Add(Me.Label612)
        Me.GroupBox25.Controls.Add(Me.Label652)
        Me.GroupBox25.Controls.Add(Me.Lbl_nm0615)
        Me.GroupBox25.Controls.Add(Me.Lbl_nm0614)
        Me.GroupBox25.Controls.Add(Me.Lbl_nm0613)
        Me.GroupBox25.Controls.Add(Me.Lbl_nm0612)
        Me.GroupBox25.Controls.Add(Me.Lbl_nm0611)
        Me.GroupBox25.Controls.Add(Me.Lbl_nm0610)
        Me.GroupBox25.Controls.Add(Me.Label770)
        Me.GroupBox25.Controls.Add(Me.Lbl_nm0609)
        Me.GroupBox25.Controls.Add(Me.Lbl_nm0608)
        Me.GroupBox25.Controls.Add(Me.Panel512)
        Me.GroupBox25.Controls.Add(Me.GridofDKJ01_o)
        Me.GroupBox25.Location = New System.Drawing.Point(4, 261)
        Me.GroupBox25.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox25.Size = New System.Drawing.Size(734, 241)
        Me.GroupBox25.TabIndex = 1
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "水平力"
        '
        'Label585
        '
        Me.Label585.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label585.Location = New System.Drawing.Point(551, 17)
        Me.Label585.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label585.Name = "Label585"
        Me.Label585.Size = New System.Drawing.Size(161, 26)
        Me.Label585.TabIndex = 52
        Me.Label585.Text = "No.04"
        Me.Label585.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label612
        '
        Me.Label612.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label612.Location = New System.Drawing.Point(391, 17)
        Me.Label612.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label612.Name = "Label612"
        Me.Label612.Size = New System.Drawing.Size(161, 26)
        Me.Label612.TabIndex = 51
        Me.Label612.Text = "No.03"
        Me.Label612.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label652
        '
        Me.Label652.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label652.Location = New System.Drawing.Point(231, 17)
        Me.Label652.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label652.Name = "Label652"
        Me.Label652.Size = New System.Drawing.Size(161, 26)
        Me.Label652.TabIndex = 50
        Me.Label652.Text = "No.02"
        Me.Label652.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_nm0615
        '
        Me.Lbl_nm0615.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_nm0615.Location = New System.Drawing.Point(631, 42)
        Me.Lbl_nm0615.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0615.Name = "Lbl_nm0615"
        Me.Lbl_nm0615.Size = New System.Drawing.Size(81, 26)
        Me.Lbl_nm0615.TabIndex = 48
        Me.Lbl_nm0615.Text = "(右→左)"
        Me.Lbl_nm0615.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_nm0614
        '
        Me.Lbl_nm0614.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_nm0614.Location = New System.Drawing.Point(551, 42)
        Me.Lbl_nm0614.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0614.Name = "Lbl_nm0614"
        Me.Lbl_nm0614.Size = New System.Drawing.Size(81, 26)
        Me.Lbl_nm0614.TabIndex = 49
        Me.Lbl_nm0614.Text = "(左→右)"
        Me.Lbl_nm0614.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_nm0613
        '
        Me.Lbl_nm0613.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_nm0613.Location = New System.Drawing.Point(471, 42)
        Me.Lbl_nm0613.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0613.Name = "Lbl_nm0613"
        Me.Lbl_nm0613.Size = New System.Drawing.Size(81, 26)
        Me.Lbl_nm0613.TabIndex = 46
        Me.Lbl_nm0613.Text = "(右→左)"
        Me.Lbl_nm0613.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_nm0612
        '
        Me.Lbl_nm0612.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_nm0612.Location = New System.Drawing.Point(391, 42)
        Me.Lbl_nm0612.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0612.Name = "Lbl_nm0612"
        Me.Lbl_nm0612.Size = New System.Drawing.Size(81, 26)
        Me.Lbl_nm0612.TabIndex = 47
        Me.Lbl_nm0612.Text = "(左→右)"
        Me.Lbl_nm0612.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_nm0611
        '
        Me.Lbl_nm0611.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_nm0611.Location = New System.Drawing.Point(311, 42)
        Me.Lbl_nm0611.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0611.Name = "Lbl_nm0611"
        Me.Lbl_nm0611.Size = New System.Drawing.Size(81, 26)
        Me.Lbl_nm0611.TabIndex = 44
        Me.Lbl_nm0611.Text = "(右→左)"
        Me.Lbl_nm0611.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_nm0610
        '
        Me.Lbl_nm0610.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_nm0610.Location = New System.Drawing.Point(231, 42)
        Me.Lbl_nm0610.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0610.Name = "Lbl_nm0610"
        Me.Lbl_nm0610.Size = New System.Drawing.Size(81, 26)
        Me.Lbl_nm0610.TabIndex = 45
        Me.Lbl_nm0610.Text = "(左→右)"
        Me.Lbl_nm0610.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label770
        '
        Me.Label770.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label770.Location = New System.Drawing.Point(71, 17)
        Me.Label770.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label770.Name = "Label770"
        Me.Label770.Size = New System.Drawing.Size(161, 26)
        Me.Label770.TabIndex = 43
        Me.Label770.Text = "No.01"
        Me.Label770.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_nm0609
        '
        Me.Lbl_nm0609.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_nm0609.Location = New System.Drawing.Point(151, 42)
        Me.Lbl_nm0609.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0609.Name = "Lbl_nm0609"
        Me.Lbl_nm0609.Size = New System.Drawing.Size(81, 26)
        Me.Lbl_nm0609.TabIndex = 41
        Me.Lbl_nm0609.Text = "(右→左)"
        Me.Lbl_nm0609.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_nm0608
        '
        Me.Lbl_nm0608.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_nm0608.Location = New System.Drawing.Point(71, 42)
        Me.Lbl_nm0608.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0608.Name = "Lbl_nm0608"
        Me.Lbl_nm0608.Size = New System.Drawing.Size(81, 26)
        Me.Lbl_nm0608.TabIndex = 42
        Me.Lbl_nm0608.Text = "(左→右)"
        Me.Lbl_nm0608.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel512
        '
        Me.Panel512.BackColor = System.Drawing.Color.Transparent
        Me.Panel512.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel512.Location = New System.Drawing.Point(4, 17)
        Me.Panel512.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel512.Name = "Panel512"
        Me.Panel512.Size = New System.Drawing.Size(68, 51)
        Me.Panel512.TabIndex = 22
        '
        'GridofDKJ01_o
        '
        Me.GridofDKJ01_o.GARDENIA_Cell_Col_Flg = True
        Me.GridofDKJ01_o.GARDENIA_Cell_EditFlg = True
        Me.GridofDKJ01_o.GARDENIA_Cell_MAX_Value = 0.0R
        Me.GridofDKJ01_o.GARDENIA_Cell_MIN_Value = 0.0R
        Me.GridofDKJ01_o.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofDKJ01_o.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofDKJ01_o.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofDKJ01_o.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofDKJ01_o.GARDENIA_EnterFlg = False
        Me.GridofDKJ01_o.GARDENIA_GridName = ""
        Me.GridofDKJ01_o.GARDENIA_Gyo_CFlg = False
        Me.GridofDKJ01_o.GARDENIA_Gyo_Nmax = 0
        Me.GridofDKJ01_o.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofDKJ01_o.GARDENIA_HelpMsgFlag = False
        Me.GridofDKJ01_o.Gardenia_Img_Click_Flg = True
        Me.GridofDKJ01_o.GARDENIA_Img_Enb_Change = 0
        Me.GridofDKJ01_o.GARDENIA_KeyCmdDelFlg = False
        Me.GridofDKJ01_o.GARDENIA_LeaveEv_Flg = 0
        Me.GridofDKJ01_o.GARDENIA_LineMenuFlag = False
        Me.GridofDKJ01_o.GARDENIA_LineNoFlag = False
        Me.GridofDKJ01_o.GARDENIA_ReadOnly_Flg = False
        Me.GridofDKJ01_o.GARDENIA_RowCount = 0
        Me.GridofDKJ01_o.GARDENIA_SelectCellColor_Flg = False
        Me.GridofDKJ01_o.GARDENIA_Txt_Enb_Change = 0
        Me.GridofDKJ01_o.AllowUserToAddRows = False
        Me.GridofDKJ01_o.AllowUserToDeleteRows = False
        Me.GridofDKJ01_o.AllowUserToResizeColumns = False
        Me.GridofDKJ01_o.AllowUserToResizeRows = False
        Me.GridofDKJ01_o.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofDKJ01_o.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.GridofDKJ01_o.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofDKJ01_o.DefaultCellStyle = DataGridViewCellStyle12
        Me.GridofDKJ01_o.Location = New System.Drawing.Point(4, 67)
        Me.GridofDKJ01_o.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofDKJ01_o.Name = "GridofDKJ01_o"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofDKJ01_o.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.GridofDKJ01_o.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofDKJ01_o.RowTemplate.Height = 18
        Me.GridofDKJ01_o.ShowCellToolTips = False
        Me.GridofDKJ01_o.Size = New System.Drawing.Size(726, 169)
        Me.GridofDKJ01_o.TabIndex = 0
        '
        'Gpb_gm0611
        '
        Me.Gpb_gm0611.Controls.Add(Me.Gpb_gm0613)
        Me.Gpb_gm0611.Controls.Add(Me.Gpb_gm0612)
        Me.Gpb_gm0611.Location = New System.Drawing.Point(39, 651)
        Me.Gpb_gm0611.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0611.Name = "Gpb_gm0611"
        Me.Gpb_gm0611.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0611.Size = New System.Drawing.Size(742, 505)
        Me.Gpb_gm0611.TabIndex = 1
        Me.Gpb_gm0611.TabStop = False
        Me.Gpb_gm0611.Text = "作用力"
        '
        'Gpb_gm0613
        '
        Me.Gpb_gm0613.Controls.Add(Me.Label201)
        Me.Gpb_gm0613.Controls.Add(Me.Label202)
        Me.Gpb_gm0613.Controls.Add(Me.Label203)
        Me.Gpb_gm0613.Controls.Add(Me.Label204)
        Me.Gpb_gm0613.Controls.Add(Me.Label205)
        Me.Gpb_gm0613.Controls.Add(Me.Label206)
        Me.Gpb_gm0613.Controls.Add(Me.Label207)
        Me.Gpb_gm0613.Controls.Add(Me.Label208)
        Me.Gpb_gm0613.Controls.Add(Me.Label209)
        Me.Gpb_gm0613.Controls.Add(Me.Label210)
        Me.Gpb_gm0613.Controls.Add(Me.Label211)
        Me.Gpb_gm0613.Controls.Add(Me.Label212)
        Me.Gpb_gm0613.Controls.Add(Me.Panel91)
        Me.Gpb_gm0613.Controls.Add(Me.GridofDMN01)
        Me.Gpb_gm0613.Location = New System.Drawing.Point(4, 261)
        Me.Gpb_gm0613.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0613.Name = "Gpb_gm0613"
        Me.Gpb_gm0613.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0613.Size = New System.Drawing.Size(734, 241)
        Me.Gpb_gm0613.TabIndex = 1
        Me.Gpb_gm0613.TabStop = False
        Me.Gpb_gm0613.Text = "支間部"
        '
        'Label201
        '
        Me.Label201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label201.Location = New System.Drawing.Point(551, 17)
        Me.Label201.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(161, 26)
        Me.Label201.TabIndex = 41
        Me.Label201.Text = "No.04"
        Me.Label201.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label202
        '
        Me.Label202.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label202.Location = New System.Drawing.Point(631, 42)
        Me.Label202.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(81, 26)
        Me.Label202.TabIndex = 42
        Me.Label202.Text = "S(kN)"
        Me.Label202.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label203
        '
        Me.Label203.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label203.Location = New System.Drawing.Point(551, 42)
        Me.Label203.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(81, 26)
        Me.Label203.TabIndex = 43
        Me.Label203.Text = "M(kN・m)"
        Me.Label203.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label204
        '
        Me.Label204.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label204.Location = New System.Drawing.Point(391, 17)
        Me.Label204.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(161, 26)
        Me.Label204.TabIndex = 38
        Me.Label204.Text = "No.03"
        Me.Label204.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label205
        '
        Me.Label205.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label205.Location = New System.Drawing.Point(471, 42)
        Me.Label205.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(81, 26)
        Me.Label205.TabIndex = 39
        Me.Label205.Text = "S(kN)"
        Me.Label205.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label206
        '
        Me.Label206.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label206.Location = New System.Drawing.Point(391, 42)
        Me.Label206.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(81, 26)
        Me.Label206.TabIndex = 40
        Me.Label206.Text = "M(kN・m)"
        Me.Label206.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label207
        '
        Me.Label207.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label207.Location = New System.Drawing.Point(231, 17)
        Me.Label207.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(161, 26)
        Me.Label207.TabIndex = 35
        Me.Label207.Text = "No.02"
        Me.Label207.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label208
        '
        Me.Label208.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label208.Location = New System.Drawing.Point(311, 42)
        Me.Label208.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(81, 26)
        Me.Label208.TabIndex = 36
        Me.Label208.Text = "S(kN)"
        Me.Label208.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label209
        '
        Me.Label209.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label209.Location = New System.Drawing.Point(231, 42)
        Me.Label209.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(81, 26)
        Me.Label209.TabIndex = 37
        Me.Label209.Text = "M(kN・m)"
        Me.Label209.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label210
        '
        Me.Label210.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label210.Location = New System.Drawing.Point(71, 17)
        Me.Label210.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(161, 26)
        Me.Label210.TabIndex = 32
        Me.Label210.Text = "No.01"
        Me.Label210.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label211
        '
        Me.Label211.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label211.Location = New System.Drawing.Point(151, 42)
        Me.Label211.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(81, 26)
        Me.Label211.TabIndex = 33
        Me.Label211.Text = "S(kN)"
        Me.Label211.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label212
        '
        Me.Label212.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label212.Location = New System.Drawing.Point(71, 42)
        Me.Label212.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(81, 26)
        Me.Label212.TabIndex = 34
        Me.Label212.Text = "M(kN・m)"
        Me.Label212.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel91
        '
        Me.Panel91.BackColor = System.Drawing.Color.Transparent
        Me.Panel91.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel91.Location = New System.Drawing.Point(4, 17)
        Me.Panel91.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel91.Name = "Panel91"
        Me.Panel91.Size = New System.Drawing.Size(68, 51)
        Me.Panel91.TabIndex = 22
        '
        'GridofDMN01
        '
        Me.GridofDMN01.GARDENIA_Cell_Col_Flg = True
        Me.GridofDMN01.GARDENIA_Cell_EditFlg = True
        Me.GridofDMN01.GARDENIA_Cell_MAX_Value = 0.0R
        Me.GridofDMN01.GARDENIA_Cell_MIN_Value = 0.0R
        Me.GridofDMN01.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofDMN01.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofDMN01.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofDMN01.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofDMN01.GARDENIA_EnterFlg = False
        Me.GridofDMN01.GARDENIA_GridName = ""
        Me.GridofDMN01.GARDENIA_Gyo_CFlg = False
        Me.GridofDMN01.GARDENIA_Gyo_Nmax = 0
        Me.GridofDMN01.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofDMN01.GARDENIA_HelpMsgFlag = False
        Me.GridofDMN01.Gardenia_Img_Click_Flg = True
        Me.GridofDMN01.GARDENIA_Img_Enb_Change = 0
        Me.GridofDMN01.GARDENIA_KeyCmdDelFlg = False
        Me.GridofDMN01.GARDENIA_LeaveEv_Flg = 0
        Me.GridofDMN01.GARDENIA_LineMenuFlag = False
        Me.GridofDMN01.GARDENIA_LineNoFlag = False
        Me.GridofDMN01.GARDENIA_ReadOnly_Flg = False
        Me.GridofDMN01.GARDENIA_RowCount = 0
        Me.GridofDMN01.GARDENIA_SelectCellColor_Flg = False
        Me.GridofDMN01.GARDENIA_Txt_Enb_Change = 0
        Me.GridofDMN01.AllowUserToAddRows = False
        Me.GridofDMN01.AllowUserToDeleteRows = False
        Me.GridofDMN01.AllowUserToResizeColumns = False
        Me.GridofDMN01.AllowUserToResizeRows = False
        Me.GridofDMN01.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofDMN01.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.GridofDMN01.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofDMN01.DefaultCellStyle = DataGridViewCellStyle15
        Me.GridofDMN01.Location = New System.Drawing.Point(4, 67)
        Me.GridofDMN01.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofDMN01.Name = "GridofDMN01"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofDMN01.RowHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.GridofDMN01.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofDMN01.RowTemplate.Height = 18
        Me.GridofDMN01.ShowCellToolTips = False
        Me.GridofDMN01.Size = New System.Drawing.Size(726, 169)
        Me.GridofDMN01.TabIndex = 0
        '
        'Gpb_gm0612
        '
        Me.Gpb_gm0612.Controls.Add(Me.Label198)
        Me.Gpb_gm0612.Controls.Add(Me.Label199)
        Me.Gpb_gm0612.Controls.Add(Me.Label200)
        Me.Gpb_gm0612.Controls.Add(Me.Label195)
        Me.Gpb_gm0612.Controls.Add(Me.Label196)
        Me.Gpb_gm0612.Controls.Add(Me.Label197)
        Me.Gpb_gm0612.Controls.Add(Me.Label192)
        Me.Gpb_gm0612.Controls.Add(Me.Label193)
        Me.Gpb_gm0612.Controls.Add(Me.Label194)
        Me.Gpb_gm0612.Controls.Add(Me.Label191)
        Me.Gpb_gm0612.Controls.Add(Me.Label189)
        Me.Gpb_gm0612.Controls.Add(Me.Label190)
        Me.Gpb_gm0612.Controls.Add(Me.Panel89)
        Me.Gpb_gm0612.Controls.Add(Me.GridofDMN00)
        Me.Gpb_gm0612.Location = New System.Drawing.Point(4, 17)
        Me.Gpb_gm0612.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0612.Name = "Gpb_gm0612"
        Me.Gpb_gm0612.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0612.Size = New System.Drawing.Size(734, 241)
        Me.Gpb_gm0612.TabIndex = 0
        Me.Gpb_gm0612.TabStop = False
        Me.Gpb_gm0612.Text = "支点部"
        '
        'Label198
        '
        Me.Label198.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label198.Location = New System.Drawing.Point(551, 17)
        Me.Label198.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(161, 26)
        Me.Label198.TabIndex = 29
        Me.Label198.Text = "No.04"
        Me.Label198.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label199
        '
        Me.Label199.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label199.Location = New System.Drawing.Point(631, 42)
        Me.Label199.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(81, 26)
        Me.Label199.TabIndex = 30
        Me.Label199.Text = "S(kN)"
        Me.Label199.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label200
        '
        Me.Label200.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label200.Location = New System.Drawing.Point(551, 42)
        Me.Label200.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(81, 26)
        Me.Label200.TabIndex = 31
        Me.Label200.Text = "M(kN・m)"
        Me.Label200.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label195
        '
        Me.Label195.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label195.Location = New System.Drawing.Point(391, 17)
        Me.Label195.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(161, 26)
        Me.Label195.TabIndex = 26
        Me.Label195.Text = "No.03"
        Me.Label195.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label196
        '
        Me.Label196.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label196.Location = New System.Drawing.Point(471, 42)
        Me.Label196.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(81, 26)
        Me.Label196.TabIndex = 27
        Me.Label196.Text = "S(kN)"
        Me.Label196.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label197
        '
        Me.Label197.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label197.Location = New System.Drawing.Point(391, 42)
        Me.Label197.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(81, 26)
        Me.Label197.TabIndex = 28
        Me.Label197.Text = "M(kN・m)"
        Me.Label197.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label192
        '
        Me.Label192.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label192.Location = New System.Drawing.Point(231, 17)
        Me.Label192.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(161, 26)
        Me.Label192.TabIndex = 23
        Me.Label192.Text = "No.02"
        Me.Label192.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label193
        '
        Me.Label193.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label193.Location = New System.Drawing.Point(311, 42)
        Me.Label193.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(81, 26)
        Me.Label193.TabIndex = 24
        Me.Label193.Text = "S(kN)"
        Me.Label193.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label194
        '
        Me.Label194.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label194.Location = New System.Drawing.Point(231, 42)
        Me.Label194.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(81, 26)
        Me.Label194.TabIndex = 25
        Me.Label194.Text = "M(kN・m)"
        Me.Label194.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label191
        '
        Me.Label191.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label191.Location = New System.Drawing.Point(71, 17)
        Me.Label191.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(161, 26)
        Me.Label191.TabIndex = 0
        Me.Label191.Text = "No.01"
        Me.Label191.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label189
        '
        Me.Label189.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label189.Location = New System.Drawing.Point(151, 42)
        Me.Label189.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(81, 26)
        Me.Label189.TabIndex = 0
        Me.Label189.Text = "S(kN)"
        Me.Label189.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label190
        '
        Me.Label190.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label190.Location = New System.Drawing.Point(71, 42)
        Me.Label190.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(81, 26)
        Me.Label190.TabIndex = 0
        Me.Label190.Text = "M(kN・m)"
        Me.Label190.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel89
        '
        Me.Panel89.BackColor = System.Drawing.Color.Transparent
        Me.Panel89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel89.Location = New System.Drawing.Point(4, 17)
        Me.Panel89.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel89.Name = "Panel89"
        Me.Panel89.Size = New System.Drawing.Size(68, 51)
        Me.Panel89.TabIndex = 22
        '
        'GridofDMN00
        '
        Me.GridofDMN00.GARDENIA_Cell_Col_Flg = True
        Me.GridofDMN00.GARDENIA_Cell_EditFlg = True
        Me.GridofDMN00.GARDENIA_Cell_MAX_Value = 0.0R
        Me.GridofDMN00.GARDENIA_Cell_MIN_Value = 0.0R
        Me.GridofDMN00.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofDMN00.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofDMN00.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofDMN00.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofDMN00.GARDENIA_EnterFlg = False
        Me.GridofDMN00.GARDENIA_GridName = ""
        Me.GridofDMN00.GARDENIA_Gyo_CFlg = False
        Me.GridofDMN00.GARDENIA_Gyo_Nmax = 0
        Me.GridofDMN00.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofDMN00.GARDENIA_HelpMsgFlag = False
        Me.GridofDMN00.Gardenia_Img_Click_Flg = True
        Me.GridofDMN00.GARDENIA_Img_Enb_Change = 0
        Me.GridofDMN00.GARDENIA_KeyCmdDelFlg = False
        Me.GridofDMN00.GARDENIA_LeaveEv_Flg = 0
        Me.GridofDMN00.GARDENIA_LineMenuFlag = False
        Me.GridofDMN00.GARDENIA_LineNoFlag = False
        Me.GridofDMN00.GARDENIA_ReadOnly_Flg = False
        Me.GridofDMN00.GARDENIA_RowCount = 0
        Me.GridofDMN00.GARDENIA_SelectCellColor_Flg = False
        Me.GridofDMN00.GARDENIA_Txt_Enb_Change = 0
        Me.GridofDMN00.AllowUserToAddRows = False
        Me.GridofDMN00.AllowUserToDeleteRows = False
        Me.GridofDMN00.AllowUserToResizeColumns = False
        Me.GridofDMN00.AllowUserToResizeRows = False
        Me.GridofDMN00.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofDMN00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.GridofDMN00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle18.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofDMN00.DefaultCellStyle = DataGridViewCellStyle18
        Me.GridofDMN00.Location = New System.Drawing.Point(4, 67)
        Me.GridofDMN00.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofDMN00.Name = "GridofDMN00"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofDMN00.RowHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.GridofDMN00.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofDMN00.RowTemplate.Height = 18
        Me.GridofDMN00.ShowCellToolTips = False
        Me.GridofDMN00.Size = New System.Drawing.Size(726, 169)
        Me.GridofDMN00.TabIndex = 0
        '
        'Gpb_gm0614
        '
        Me.Gpb_gm0614.Controls.Add(Me.Btn_gm0603)
        Me.Gpb_gm0614.Controls.Add(Me.Btn_gm0602)
        Me.Gpb_gm0614.Controls.Add(Me.Btn_gm0601)
        Me.Gpb_gm0614.Controls.Add(Me.Btn_gm0600)
        Me.Gpb_gm0614.Controls.Add(Me.Pic_gm0600)
        Me.Gpb_gm0614.Controls.Add(Me.Cmb_gm0600)
        Me.Gpb_gm0614.Controls.Add(Me.Panel1)
        Me.Gpb_gm0614.Location = New System.Drawing.Point(39, 1173)
        Me.Gpb_gm0614.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0614.Name = "Gpb_gm0614"
        Me.Gpb_gm0614.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0614.Size = New System.Drawing.Size(742, 505)
        Me.Gpb_gm0614.TabIndex = 13
        Me.Gpb_gm0614.TabStop = False
        Me.Gpb_gm0614.Text = "作用力"
        '
        'Btn_gm0603
        '
        Me.Btn_gm0603.Location = New System.Drawing.Point(606, 18)
        Me.Btn_gm0603.Name = "Btn_gm0603"
        Me.Btn_gm0603.Size = New System.Drawing.Size(64, 24)
        Me.Btn_gm0603.TabIndex = 7
        Me.Btn_gm0603.Text = ">>"
        Me.Btn_gm0603.UseVisualStyleBackColor = True
        '
        'Btn_gm0602
        '
        Me.Btn_gm0602.Location = New System.Drawing.Point(542, 18)
        Me.Btn_gm0602.Name = "Btn_gm0602"
        Me.Btn_gm0602.Size = New System.Drawing.Size(64, 24)
        Me.Btn_gm0602.TabIndex = 6
        Me.Btn_gm0602.Text = ">"
        Me.Btn_gm0602.UseVisualStyleBackColor = True
        '
        'Btn_gm0601
        '
        Me.Btn_gm0601.Location = New System.Drawing.Point(478, 18)
        Me.Btn_gm0601.Name = "Btn_gm0601"
        Me.Btn_gm0601.Size = New System.Drawing.Size(64, 24)
        Me.Btn_gm0601.TabIndex = 5
        Me.Btn_gm0601.Text = "<"
        Me.Btn_gm0601.UseVisualStyleBackColor = True
        '
        'Btn_gm0600
        '
        Me.Btn_gm0600.Location = New System.Drawing.Point(414, 18)
        Me.Btn_gm0600.Name = "Btn_gm0600"
        Me.Btn_gm0600.Size = New System.Drawing.Size(64, 24)
        Me.Btn_gm0600.TabIndex = 4
        Me.Btn_gm0600.Text = "<<"
        Me.Btn_gm0600.UseVisualStyleBackColor = True
        '
        'Pic_gm0600
        '
        Me.Pic_gm0600.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0600.Location = New System.Drawing.Point(4, 274)
        Me.Pic_gm0600.Name = "Pic_gm0600"
        Me.Pic_gm0600.Size = New System.Drawing.Size(732, 224)
        Me.Pic_gm0600.TabIndex = 3
        Me.Pic_gm0600.TabStop = False
        '
        'Cmb_gm0600
        '
        Me.Cmb_gm0600.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0600.FormattingEnabled = True
        Me.Cmb_gm0600.Location = New System.Drawing.Point(4, 19)
        Me.Cmb_gm0600.Name = "Cmb_gm0600"
        Me.Cmb_gm0600.Size = New System.Drawing.Size(405, 23)
        Me.Cmb_gm0600.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Lbl_nm0618)
        Me.Panel1.Controls.Add(Me.GridofDKJ01)
        Me.Panel1.Controls.Add(Me.GridofDKJ00)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Lbl_nm0616)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Lbl_nm0617)
        Me.Panel1.Controls.Add(Me.Lbl_nm0619)
        Me.Panel1.Location = New System.Drawing.Point(4, 44)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(735, 228)
        Me.Panel1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(634, 5)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 51)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "水平力" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(kN)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(0, 5)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(68, 51)
        Me.Panel2.TabIndex = 22
        '
        'Lbl_nm0618
        '
        Me.Lbl_nm0618.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_nm0618.Location = New System.Drawing.Point(227, 30)
        Me.Lbl_nm0618.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0618.Name = "Lbl_nm0618"
        Me.Lbl_nm0618.Size = New System.Drawing.Size(81, 26)
        Me.Lbl_nm0618.TabIndex = 45
        Me.Lbl_nm0618.Text = "左側"
        Me.Lbl_nm0618.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GridofDKJ01
        '
        Me.GridofDKJ01.GARDENIA_Cell_Col_Flg = True
        Me.GridofDKJ01.GARDENIA_Cell_EditFlg = True
        Me.GridofDKJ01.GARDENIA_Cell_MAX_Value = 0.0R
        Me.GridofDKJ01.GARDENIA_Cell_MIN_Value = 0.0R
        Me.GridofDKJ01.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofDKJ01.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofDKJ01.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofDKJ01.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofDKJ01.GARDENIA_EnterFlg = False
        Me.GridofDKJ01.GARDENIA_GridName = ""
        Me.GridofDKJ01.GARDENIA_Gyo_CFlg = False
        Me.GridofDKJ01.GARDENIA_Gyo_Nmax = 0
        Me.GridofDKJ01.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofDKJ01.GARDENIA_HelpMsgFlag = False
        Me.GridofDKJ01.Gardenia_Img_Click_Flg = True
        Me.GridofDKJ01.GARDENIA_Img_Enb_Change = 0
        Me.GridofDKJ01.GARDENIA_KeyCmdDelFlg = False
        Me.GridofDKJ01.GARDENIA_LeaveEv_Flg = 0
        Me.GridofDKJ01.GARDENIA_LineMenuFlag = False
        Me.GridofDKJ01.GARDENIA_LineNoFlag = False
        Me.GridofDKJ01.GARDENIA_ReadOnly_Flg = False
        Me.GridofDKJ01.GARDENIA_RowCount = 0
        Me.GridofDKJ01.GARDENIA_SelectCellColor_Flg = False
        Me.GridofDKJ01.GARDENIA_Txt_Enb_Change = 0
        Me.GridofDKJ01.AllowUserToAddRows = False
        Me.GridofDKJ01.AllowUserToDeleteRows = False
        Me.GridofDKJ01.AllowUserToResizeColumns = False
        Me.GridofDKJ01.AllowUserToResizeRows = False
        Me.GridofDKJ01.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofDKJ01.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.GridofDKJ01.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofDKJ01.DefaultCellStyle = DataGridViewCellStyle21
        Me.GridofDKJ01.Location = New System.Drawing.Point(407, 55)
        Me.GridofDKJ01.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofDKJ01.Name = "GridofDKJ01"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofDKJ01.RowHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.GridofDKJ01.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofDKJ01.RowTemplate.Height = 18
        Me.GridofDKJ01.ShowCellToolTips = False
        Me.GridofDKJ01.Size = New System.Drawing.Size(325, 169)
        Me.GridofDKJ01.TabIndex = 0
        '
        'GridofDKJ00
        '
        Me.GridofDKJ00.GARDENIA_Cell_Col_Flg = True
        Me.GridofDKJ00.GARDENIA_Cell_EditFlg = True
        Me.GridofDKJ00.GARDENIA_Cell_MAX_Value = 0.0R
        Me.GridofDKJ00.GARDENIA_Cell_MIN_Value = 0.0R
        Me.GridofDKJ00.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofDKJ00.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofDKJ00.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofDKJ00.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofDKJ00.GARDENIA_EnterFlg = False
        Me.GridofDKJ00.GARDENIA_GridName = ""
        Me.GridofDKJ00.GARDENIA_Gyo_CFlg = False
        Me.GridofDKJ00.GARDENIA_Gyo_Nmax = 0
        Me.GridofDKJ00.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofDKJ00.GARDENIA_HelpMsgFlag = False
        Me.GridofDKJ00.Gardenia_Img_Click_Flg = True
        Me.GridofDKJ00.GARDENIA_Img_Enb_Change = 0
        Me.GridofDKJ00.GARDENIA_KeyCmdDelFlg = False
        Me.GridofDKJ00.GARDENIA_LeaveEv_Flg = 0
        Me.GridofDKJ00.GARDENIA_LineMenuFlag = False
        Me.GridofDKJ00.GARDENIA_LineNoFlag = False
        Me.GridofDKJ00.GARDENIA_ReadOnly_Flg = False
        Me.GridofDKJ00.GARDENIA_RowCount = 0
        Me.GridofDKJ00.GARDENIA_SelectCellColor_Flg = False
        Me.GridofDKJ00.GARDENIA_Txt_Enb_Change = 0
        Me.GridofDKJ00.AllowUserToAddRows = False
        Me.GridofDKJ00.AllowUserToDeleteRows = False
        Me.GridofDKJ00.AllowUserToResizeColumns = False
        Me.GridofDKJ00.AllowUserToResizeRows = False
        Me.GridofDKJ00.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofDKJ00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.GridofDKJ00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle24.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofDKJ00.DefaultCellStyle = DataGridViewCellStyle24
        Me.GridofDKJ00.Location = New System.Drawing.Point(0, 55)
        Me.GridofDKJ00.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofDKJ00.Name = "GridofDKJ00"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofDKJ00.RowHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.GridofDKJ00.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofDKJ00.RowTemplate.Height = 18
        Me.GridofDKJ00.ShowCellToolTips = False
        Me.GridofDKJ00.Size = New System.Drawing.Size(405, 169)
        Me.GridofDKJ00.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(227, 5)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(161, 26)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = "作用荷重(kN/m)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(407, 5)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(68, 51)
        Me.Panel3.TabIndex = 22
        '
        'Lbl_nm0616
        '
        Me.Lbl_nm0616.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_nm0616.Location = New System.Drawing.Point(67, 30)
        Me.Lbl_nm0616.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0616.Name = "Lbl_nm0616"
        Me.Lbl_nm0616.Size = New System.Drawing.Size(81, 26)
        Me.Lbl_nm0616.TabIndex = 42
        Me.Lbl_nm0616.Text = "左側"
        Me.Lbl_nm0616.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(474, 5)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 51)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "作用位置" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(m)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(554, 5)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 51)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "鉛直力" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(kN)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(67, 5)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(161, 26)
        Me.Label7.TabIndex = 43
        Me.Label7.Text = "作用位置(m)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_nm0617
        '
        Me.Lbl_nm0617.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_nm0617.Location = New System.Drawing.Point(147, 30)
        Me.Lbl_nm0617.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0617.Name = "Lbl_nm0617"
        Me.Lbl_nm0617.Size = New System.Drawing.Size(81, 26)
        Me.Lbl_nm0617.TabIndex = 41
        Me.Lbl_nm0617.Text = "右側"
        Me.Lbl_nm0617.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_nm0619
        '
        Me.Lbl_nm0619.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_nm0619.Location = New System.Drawing.Point(307, 30)
        Me.Lbl_nm0619.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0619.Name = "Lbl_nm0619"
        Me.Lbl_nm0619.Size = New System.Drawing.Size(81, 26)
        Me.Lbl_nm0619.TabIndex = 44
        Me.Lbl_nm0619.Text = "右側"
        Me.Lbl_nm0619.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmM_OthGykB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1939, 2541)
        Me.Controls.Add(Me.Gpb_gm0615)
        Me.Controls.Add(Me.Gpb_gm0614)
        Me.Controls.Add(Me.Gpb_gm0617)
        Me.Controls.Add(Me.Tab_C006)
        Me.Controls.Add(Me.Gpb_gm0611)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmM_OthGykB"
        Me.Text = "frmM_OthGykB"
        Me.Tab_C006.ResumeLayout(False)
        Me.Tab_P060.ResumeLayout(False)
        Me.Tab_P060.PerformLayout()
        Me.Gpb_gm0610.ResumeLayout(False)
        Me.Gpb_gm0610.PerformLayout()
        Me.Gpb_gm0619.ResumeLayout(False)
        Me.Gpb_gm0619.PerformLayout()
        Me.Gpb_gm0621.ResumeLayout(False)
        Me.Gpb_gm0621.PerformLayout()
        Me.Gpb_gm0620.ResumeLayout(False)
        Me.Gpb_gm0620.PerformLayout()
        Me.Gpb_gm0618.ResumeLayout(False)
        Me.Pnl_gm0610.ResumeLayout(False)
        Me.Gpb_gm0615.ResumeLayout(False)
        Me.Gpb_gm0616.ResumeLayout(False)
        Me.Pnl_gm0612.ResumeLayout(False)
        Me.Panel424.ResumeLayout(False)
        Me.Panel424.PerformLayout()
        Me.Panel422.ResumeLayout(False)
        Me.Panel422.PerformLayout()
        Me.Panel434.ResumeLayout(False)
        Me.Panel434.PerformLayout()
        Me.Panel433.ResumeLayout(False)
        Me.Panel433.PerformLayout()
        Me.Panel425.ResumeLayout(False)
        Me.Panel425.PerformLayout()
        Me.Panel432.ResumeLayout(False)
        Me.Panel432.PerformLayout()
        Me.Panel426.ResumeLayout(False)
        Me.Panel426.PerformLayout()
        Me.Panel431.ResumeLayout(False)
        Me.Panel431.PerformLayout()
        Me.Panel428.ResumeLayout(False)
        Me.Panel428.PerformLayout()
        Me.Panel429.ResumeLayout(False)
        Me.Panel429.PerformLayout()
        Me.Pnl_gm0611.ResumeLayout(False)
        CType(Me.GridofMGK00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0617.ResumeLayout(False)
        Me.GroupBox27.ResumeLayout(False)
        CType(Me.GridofDKJ00_o, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox25.ResumeLayout(False)
        CType(Me.GridofDKJ01_o, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0611.ResumeLayout(False)
        Me.Gpb_gm0613.ResumeLayout(False)
        CType(Me.GridofDMN01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0612.ResumeLayout(False)
        CType(Me.GridofDMN00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0614.ResumeLayout(False)
        CType(Me.Pic_gm0600, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.GridofDKJ01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofDKJ00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
