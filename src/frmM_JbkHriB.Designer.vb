Partial Class frmM_JbkHriB
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーに必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Tab_C004 = New System.Windows.Forms.TabControl()
        Me.Tab_P041 = New System.Windows.Forms.TabPage()
        Me.Btn_gm0318 = New System.Windows.Forms.Button()
        Me.Lbl_gm0310 = New System.Windows.Forms.Label()
        Me.Bt_Help031 = New System.Windows.Forms.Button()
        Me.Gpb_gm0312 = New System.Windows.Forms.GroupBox()
        Me.Label698 = New System.Windows.Forms.Label()
        Me.Label595 = New System.Windows.Forms.Label()
        Me.Txt_gm0314 = New System.Windows.Forms.TextBox()
        Me.Btn_gm0317 = New System.Windows.Forms.Button()
        Me.GridofRCJBK_Jju00 = New BRIRITRO.GARDENIA_GRID()
        Me.GroupBox35 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0311 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0310 = New System.Windows.Forms.RadioButton()
        Me.Pic_gm0310 = New System.Windows.Forms.PictureBox()
        Me.Gpb_gm0311 = New System.Windows.Forms.GroupBox()
        Me.Label365 = New System.Windows.Forms.Label()
        Me.GridofRCJBK_Sun00 = New BRIRITRO.GARDENIA_GRID()
        Me.Gpb_gm0310 = New System.Windows.Forms.GroupBox()
        Me.GroupBox51 = New System.Windows.Forms.GroupBox()
        Me.Btn_gm0314 = New System.Windows.Forms.Button()
        Me.Btn_gm0315 = New System.Windows.Forms.Button()
        Me.Btn_gm0316 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Chk_gm0311 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0312 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0310 = New System.Windows.Forms.CheckBox()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0317 = New System.Windows.Forms.TextBox()
        Me.Pnl_gm0301 = New System.Windows.Forms.Panel()
        Me.Txt_gm0316 = New System.Windows.Forms.TextBox()
        Me.Label818 = New System.Windows.Forms.Label()
        Me.Panel412 = New System.Windows.Forms.Panel()
        Me.Txt_gm0315 = New System.Windows.Forms.TextBox()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Label637 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Cmb_TK0312 = New BRIRITRO.GARDENIA_ComboBox()
        Me.Cmb_TK0311 = New BRIRITRO.GARDENIA_ComboBox()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Cmb_gm0310 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0310 = New System.Windows.Forms.Button()
        Me.Btn_gm0311 = New System.Windows.Forms.Button()
        Me.Btn_gm0312 = New System.Windows.Forms.Button()
        Me.Btn_gm0313 = New System.Windows.Forms.Button()
        Me.GridofHrSgn00 = New BRIRITRO.GARDENIA_GRID()
        Me.GridofTKNum01 = New BRIRITRO.GARDENIA_GRID()
        Me.GridofTKNum00 = New BRIRITRO.GARDENIA_GRID()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.Cmb_TK0310 = New BRIRITRO.GARDENIA_ComboBox()
        Me.GridofSdn_Hky00 = New BRIRITRO.GARDENIA_GRID()
        Me.GroupBox29 = New System.Windows.Forms.GroupBox()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0311 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0313 = New System.Windows.Forms.TextBox()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0310 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0312 = New System.Windows.Forms.TextBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Btn_gm0319 = New System.Windows.Forms.Button()
        Me.Tab_C004.SuspendLayout()
        Me.Tab_P041.SuspendLayout()
        Me.Gpb_gm0312.SuspendLayout()
        CType(Me.GridofRCJBK_Jju00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox35.SuspendLayout()
        CType(Me.Pic_gm0310, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0311.SuspendLayout()
        CType(Me.GridofRCJBK_Sun00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0310.SuspendLayout()
        Me.GroupBox51.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.Pnl_gm0301.SuspendLayout()
        Me.Panel412.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel27.SuspendLayout()
        CType(Me.GridofHrSgn00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofTKNum01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofTKNum00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox28.SuspendLayout()
        CType(Me.GridofSdn_Hky00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C004
        '
        Me.Tab_C004.Controls.Add(Me.Tab_P041)
        Me.Tab_C004.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C004.Location = New System.Drawing.Point(46, 112)
        Me.Tab_C004.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C004.Name = "Tab_C004"
        Me.Tab_C004.SelectedIndex = 0
        Me.Tab_C004.Size = New System.Drawing.Size(944, 566)
        Me.Tab_C004.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C004.TabIndex = 10
        '
        'Tab_P041
        '
        Me.Tab_P041.Controls.Add(Me.Btn_gm0318)
        Me.Tab_P041.Controls.Add(Me.Lbl_gm0310)
        Me.Tab_P041.Controls.Add(Me.Bt_Help031)
        Me.Tab_P041.Controls.Add(Me.Gpb_gm0312)
        Me.Tab_P041.Controls.Add(Me.Pic_gm0310)
        Me.Tab_P041.Controls.Add(Me.Gpb_gm0311)
        Me.Tab_P041.Controls.Add(Me.Gpb_gm0310)
        Me.Tab_P041.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P041.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P041.Name = "Tab_P041"
        Me.Tab_P041.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P041.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P041.TabIndex = 1
        Me.Tab_P041.Text = "法線平行方向１"
        Me.Tab_P041.UseVisualStyleBackColor = True
        '
        'Btn_gm0318
        '
        Me.Btn_gm0318.Location = New System.Drawing.Point(665, 502)
        Me.Btn_gm0318.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0318.Name = "Btn_gm0318"
        Me.Btn_gm0318.Size = New System.Drawing.Size(211, 28)
        Me.Btn_gm0318.TabIndex = 38
        Me.Btn_gm0318.Text = "床版の有無"
        Me.Btn_gm0318.UseVisualStyleBackColor = True
        '
        'Lbl_gm0310
        '
        Me.Lbl_gm0310.AutoSize = True
        Me.Lbl_gm0310.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_gm0310.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0310.Location = New System.Drawing.Point(13, 4)
        Me.Lbl_gm0310.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0310.Name = "Lbl_gm0310"
        Me.Lbl_gm0310.Size = New System.Drawing.Size(69, 17)
        Me.Lbl_gm0310.TabIndex = 36
        Me.Lbl_gm0310.Text = "検討名称"
        '
        'Bt_Help031
        '
        Me.Bt_Help031.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help031.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help031.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help031.Name = "Bt_Help031"
        Me.Bt_Help031.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help031.TabIndex = 3
        Me.Bt_Help031.Text = "ヘルプ"
        Me.Bt_Help031.UseVisualStyleBackColor = True
        '
        'Gpb_gm0312
        '
        Me.Gpb_gm0312.Controls.Add(Me.Label698)
        Me.Gpb_gm0312.Controls.Add(Me.Label595)
        Me.Gpb_gm0312.Controls.Add(Me.Txt_gm0314)
        Me.Gpb_gm0312.Controls.Add(Me.Btn_gm0317)
        Me.Gpb_gm0312.Controls.Add(Me.GridofRCJBK_Jju00)
        Me.Gpb_gm0312.Controls.Add(Me.GroupBox35)
        Me.Gpb_gm0312.Location = New System.Drawing.Point(647, 228)
        Me.Gpb_gm0312.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0312.Name = "Gpb_gm0312"
        Me.Gpb_gm0312.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0312.Size = New System.Drawing.Size(246, 272)
        Me.Gpb_gm0312.TabIndex = 2
        Me.Gpb_gm0312.TabStop = False
        Me.Gpb_gm0312.Text = "梁－自重"
        '
        'Label698
        '
        Me.Label698.AutoSize = True
        Me.Label698.ForeColor = System.Drawing.Color.Blue
        Me.Label698.Location = New System.Drawing.Point(87, 18)
        Me.Label698.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label698.Name = "Label698"
        Me.Label698.Size = New System.Drawing.Size(79, 15)
        Me.Label698.TabIndex = 52
        Me.Label698.Text = "※舗装含む"
        '
        'Label595
        '
        Me.Label595.AutoSize = True
        Me.Label595.Location = New System.Drawing.Point(15, 18)
        Me.Label595.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label595.Name = "Label595"
        Me.Label595.Size = New System.Drawing.Size(73, 15)
        Me.Label595.TabIndex = 51
        Me.Label595.Text = "床版厚(m)"
        '
        'Txt_gm0314
        '
        Me.Txt_gm0314.Location = New System.Drawing.Point(168, 14)
        Me.Txt_gm0314.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0314.Name = "Txt_gm0314"
        Me.Txt_gm0314.Size = New System.Drawing.Size(65, 22)
        Me.Txt_gm0314.TabIndex = 0
        Me.Txt_gm0314.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Btn_gm0317
        '
        Me.Btn_gm0317.Location = New System.Drawing.Point(17, 240)
        Me.Btn_gm0317.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0317.Name = "Btn_gm0317"
        Me.Btn_gm0317.Size = New System.Drawing.Size(211, 28)
        Me.Btn_gm0317.TabIndex = 3
        Me.Btn_gm0317.Text = "支点部－集中荷重"
        Me.Btn_gm0317.UseVisualStyleBackColor = True
        '
        'GridofRCJBK_Jju00
        '
        Me.GridofRCJBK_Jju00.GARDENIA_Cell_Col_Flg = True
        Me.GridofRCJBK_Jju00.GARDENIA_Cell_EditFlg = True
        Me.GridofRCJBK_Jju00.GARDENIA_Cell_MAX_Value = 0
        Me.GridofRCJBK_Jju00.GARDENIA_Cell_MIN_Value = 0
        Me.GridofRCJBK_Jju00.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRCJBK_Jju00.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRCJBK_Jju00.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRCJBK_Jju00.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofRCJBK_Jju00.GARDENIA_EnterFlg = False
        Me.GridofRCJBK_Jju00.GARDENIA_GridName = ""
        Me.GridofRCJBK_Jju00.GARDENIA_Gyo_CFlg = False
        Me.GridofRCJBK_Jju00.GARDENIA_Gyo_Nmax = 0
        Me.GridofRCJBK_Jju00.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofRCJBK_Jju00.GARDENIA_HelpMsgFlag = False
        Me.GridofRCJBK_Jju00.Gardenia_Img_Click_Flg = True
        Me.GridofRCJBK_Jju00.GARDENIA_Img_Enb_Change = 0
        Me.GridofRCJBK_Jju00.GARDENIA_KeyCmdDelFlg = False
        Me.GridofRCJBK_Jju00.GARDENIA_LeaveEv_Flg = CType(0, Short)
        Me.GridofRCJBK_Jju00.GARDENIA_LineMenuFlag = False
        Me.GridofRCJBK_Jju00.GARDENIA_LineNoFlag = False
        Me.GridofRCJBK_Jju00.GARDENIA_ReadOnly_Flg = False
        Me.GridofRCJBK_Jju00.GARDENIA_RowCount = 0
        Me.GridofRCJBK_Jju00.GARDENIA_SelectCellColor_Flg = False
        Me.GridofRCJBK_Jju00.GARDENIA_Txt_Enb_Change = 0
        Me.GridofRCJBK_Jju00.AllowUserToAddRows = False
        Me.GridofRCJBK_Jju00.AllowUserToDeleteRows = False
        Me.GridofRCJBK_Jju00.AllowUserToResizeColumns = False
        Me.GridofRCJBK_Jju00.AllowUserToResizeRows = False
        Me.GridofRCJBK_Jju00.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRCJBK_Jju00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.GridofRCJBK_Jju00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle20.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRCJBK_Jju00.DefaultCellStyle = DataGridViewCellStyle20
        Me.GridofRCJBK_Jju00.Location = New System.Drawing.Point(18, 110)
        Me.GridofRCJBK_Jju00.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofRCJBK_Jju00.Name = "GridofRCJBK_Jju00"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRCJBK_Jju00.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.GridofRCJBK_Jju00.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRCJBK_Jju00.RowTemplate.Height = 18
        Me.GridofRCJBK_Jju00.ShowCellToolTips = False
        Me.GridofRCJBK_Jju00.Size = New System.Drawing.Size(209, 129)
        Me.GridofRCJBK_Jju00.StandardTab = True
        Me.GridofRCJBK_Jju00.TabIndex = 2
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.Opt_gm0311)
        Me.GroupBox35.Controls.Add(Me.Opt_gm0310)
        Me.GroupBox35.Location = New System.Drawing.Point(17, 39)
        Me.GroupBox35.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox35.Size = New System.Drawing.Size(210, 68)
        Me.GroupBox35.TabIndex = 1
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = "梁－自重の計算"
        '
        'Opt_gm0311
        '
        Me.Opt_gm0311.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0311.Location = New System.Drawing.Point(13, 42)
        Me.Opt_gm0311.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0311.Name = "Opt_gm0311"
        Me.Opt_gm0311.Size = New System.Drawing.Size(152, 24)
        Me.Opt_gm0311.TabIndex = 1
        Me.Opt_gm0311.TabStop = True
        Me.Opt_gm0311.Text = "直接入力"
        Me.Opt_gm0311.UseVisualStyleBackColor = True
        '
        'Opt_gm0310
        '
        Me.Opt_gm0310.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0310.Location = New System.Drawing.Point(13, 19)
        Me.Opt_gm0310.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0310.Name = "Opt_gm0310"
        Me.Opt_gm0310.Size = New System.Drawing.Size(152, 24)
        Me.Opt_gm0310.TabIndex = 0
        Me.Opt_gm0310.TabStop = True
        Me.Opt_gm0310.Text = "上部工形状から算定"
        Me.Opt_gm0310.UseVisualStyleBackColor = True
        '
        'Pic_gm0310
        '
        Me.Pic_gm0310.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0310.Location = New System.Drawing.Point(11, 25)
        Me.Pic_gm0310.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0310.Name = "Pic_gm0310"
        Me.Pic_gm0310.Size = New System.Drawing.Size(580, 200)
        Me.Pic_gm0310.TabIndex = 35
        Me.Pic_gm0310.TabStop = False
        '
        'Gpb_gm0311
        '
        Me.Gpb_gm0311.Controls.Add(Me.Label365)
        Me.Gpb_gm0311.Controls.Add(Me.GridofRCJBK_Sun00)
        Me.Gpb_gm0311.Location = New System.Drawing.Point(596, 17)
        Me.Gpb_gm0311.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0311.Name = "Gpb_gm0311"
        Me.Gpb_gm0311.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0311.Size = New System.Drawing.Size(296, 209)
        Me.Gpb_gm0311.TabIndex = 1
        Me.Gpb_gm0311.TabStop = False
        Me.Gpb_gm0311.Text = "上部工形状"
        '
        'Label365
        '
        Me.Label365.ForeColor = System.Drawing.Color.Blue
        Me.Label365.Location = New System.Drawing.Point(12, 171)
        Me.Label365.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label365.Name = "Label365"
        Me.Label365.Size = New System.Drawing.Size(271, 31)
        Me.Label365.TabIndex = 56
        Me.Label365.Text = "※梁の高さは次式になります" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　 【上部工形状・高さ＋床版厚－舗装厚】"
        '
        'GridofRCJBK_Sun00
        '
        Me.GridofRCJBK_Sun00.GARDENIA_Cell_Col_Flg = True
        Me.GridofRCJBK_Sun00.GARDENIA_Cell_EditFlg = True
        Me.GridofRCJBK_Sun00.GARDENIA_Cell_MAX_Value = 0
        Me.GridofRCJBK_Sun00.GARDENIA_Cell_MIN_Value = 0
        Me.GridofRCJBK_Sun00.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRCJBK_Sun00.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRCJBK_Sun00.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRCJBK_Sun00.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofRCJBK_Sun00.GARDENIA_EnterFlg = False
        Me.GridofRCJBK_Sun00.GARDENIA_GridName = ""
        Me.GridofRCJBK_Sun00.GARDENIA_Gyo_CFlg = False
        Me.GridofRCJBK_Sun00.GARDENIA_Gyo_Nmax = 0
        Me.GridofRCJBK_Sun00.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofRCJBK_Sun00.GARDENIA_HelpMsgFlag = False
        Me.GridofRCJBK_Sun00.Gardenia_Img_Click_Flg = True
        Me.GridofRCJBK_Sun00.GARDENIA_Img_Enb_Change = 0
        Me.GridofRCJBK_Sun00.GARDENIA_KeyCmdDelFlg = False
        Me.GridofRCJBK_Sun00.GARDENIA_LeaveEv_Flg = CType(0, Short)
        Me.GridofRCJBK_Sun00.GARDENIA_LineMenuFlag = False
        Me.GridofRCJBK_Sun00.GARDENIA_LineNoFlag = False
        Me.GridofRCJBK_Sun00.GARDENIA_ReadOnly_Flg = False
        Me.GridofRCJBK_Sun00.GARDENIA_RowCount = 0
        Me.GridofRCJBK_Sun00.GARDENIA_SelectCellColor_Flg = False
        Me.GridofRCJBK_Sun00.GARDENIA_Txt_Enb_Change = 0
        Me.GridofRCJBK_Sun00.AllowUserToAddRows = False
        Me.GridofRCJBK_Sun00.AllowUserToDeleteRows = False
        Me.GridofRCJBK_Sun00.AllowUserToResizeColumns = False
        Me.GridofRCJBK_Sun00.AllowUserToResizeRows = False
        Me.GridofRCJBK_Sun00.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRCJBK_Sun00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.GridofRCJBK_Sun00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRCJBK_Sun00.DefaultCellStyle = DataGridViewCellStyle11
        Me.GridofRCJBK_Sun00.Location = New System.Drawing.Point(5, 18)
        Me.GridofRCJBK_Sun00.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofRCJBK_Sun00.Name = "GridofRCJBK_Sun00"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRCJBK_Sun00.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.GridofRCJBK_Sun00.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRCJBK_Sun00.RowTemplate.Height = 18
        Me.GridofRCJBK_Sun00.ShowCellToolTips = False
        Me.GridofRCJBK_Sun00.Size = New System.Drawing.Size(284, 150)
        Me.GridofRCJBK_Sun00.StandardTab = True
        Me.GridofRCJBK_Sun00.TabIndex = 0
        '
        'Gpb_gm0310
        '
        Me.Gpb_gm0310.Controls.Add(Me.Btn_gm0319)
        Me.Gpb_gm0310.Controls.Add(Me.GroupBox51)
        Me.Gpb_gm0310.Controls.Add(Me.Panel1)
        Me.Gpb_gm0310.Controls.Add(Me.GroupBox26)
        Me.Gpb_gm0310.Controls.Add(Me.Pnl_gm0301)
        Me.Gpb_gm0310.Controls.Add(Me.Panel412)
        Me.Gpb_gm0310.Controls.Add(Me.Panel30)
        Me.Gpb_gm0310.Controls.Add(Me.GroupBox28)
        Me.Gpb_gm0310.Controls.Add(Me.GroupBox29)
        Me.Gpb_gm0310.Location = New System.Drawing.Point(11, 228)
        Me.Gpb_gm0310.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0310.Name = "Gpb_gm0310"
        Me.Gpb_gm0310.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0310.Size = New System.Drawing.Size(628, 302)
        Me.Gpb_gm0310.TabIndex = 0
        Me.Gpb_gm0310.TabStop = False
        Me.Gpb_gm0310.Text = "梁諸元"
        '
        'GroupBox51
        '
        Me.GroupBox51.Controls.Add(Me.Btn_gm0314)
        Me.GroupBox51.Controls.Add(Me.Btn_gm0315)
        Me.GroupBox51.Controls.Add(Me.Btn_gm0316)
        Me.GroupBox51.Location = New System.Drawing.Point(439, 81)
        Me.GroupBox51.Name = "GroupBox51"
        Me.GroupBox51.Size = New System.Drawing.Size(185, 129)
        Me.GroupBox51.TabIndex = 40
        Me.GroupBox51.TabStop = False
        Me.GroupBox51.Text = "梁諸元一括コピー"
        '
        'Btn_gm0314
        '
        Me.Btn_gm0314.Location = New System.Drawing.Point(4, 16)
        Me.Btn_gm0314.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0314.Name = "Btn_gm0314"
        Me.Btn_gm0314.Size = New System.Drawing.Size(177, 28)
        Me.Btn_gm0314.TabIndex = 2
        Me.Btn_gm0314.Text = "梁全体"
        Me.Btn_gm0314.UseVisualStyleBackColor = True
        '
        'Btn_gm0315
        '
        Me.Btn_gm0315.Location = New System.Drawing.Point(4, 43)
        Me.Btn_gm0315.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0315.Name = "Btn_gm0315"
        Me.Btn_gm0315.Size = New System.Drawing.Size(177, 28)
        Me.Btn_gm0315.TabIndex = 3
        Me.Btn_gm0315.Text = "支点部のみ"
        Me.Btn_gm0315.UseVisualStyleBackColor = True
        '
        'Btn_gm0316
        '
        Me.Btn_gm0316.Location = New System.Drawing.Point(4, 70)
        Me.Btn_gm0316.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0316.Name = "Btn_gm0316"
        Me.Btn_gm0316.Size = New System.Drawing.Size(177, 28)
        Me.Btn_gm0316.TabIndex = 4
        Me.Btn_gm0316.Text = "支間部のみ"
        Me.Btn_gm0316.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Chk_gm0311)
        Me.Panel1.Controls.Add(Me.Chk_gm0312)
        Me.Panel1.Controls.Add(Me.Chk_gm0310)
        Me.Panel1.Location = New System.Drawing.Point(436, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(152, 72)
        Me.Panel1.TabIndex = 39
        '
        'Chk_gm0311
        '
        Me.Chk_gm0311.AutoSize = True
        Me.Chk_gm0311.Location = New System.Drawing.Point(4, 26)
        Me.Chk_gm0311.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0311.Name = "Chk_gm0311"
        Me.Chk_gm0311.Size = New System.Drawing.Size(146, 19)
        Me.Chk_gm0311.TabIndex = 37
        Me.Chk_gm0311.Text = "支点部－左右個別"
        Me.Chk_gm0311.UseVisualStyleBackColor = True
        '
        'Chk_gm0312
        '
        Me.Chk_gm0312.AutoSize = True
        Me.Chk_gm0312.Location = New System.Drawing.Point(4, 48)
        Me.Chk_gm0312.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0312.Name = "Chk_gm0312"
        Me.Chk_gm0312.Size = New System.Drawing.Size(143, 19)
        Me.Chk_gm0312.TabIndex = 38
        Me.Chk_gm0312.Text = "支点部位置の設定"
        Me.Chk_gm0312.UseVisualStyleBackColor = True
        '
        'Chk_gm0310
        '
        Me.Chk_gm0310.AutoSize = True
        Me.Chk_gm0310.Location = New System.Drawing.Point(4, 4)
        Me.Chk_gm0310.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0310.Name = "Chk_gm0310"
        Me.Chk_gm0310.Size = New System.Drawing.Size(133, 19)
        Me.Chk_gm0310.TabIndex = 1
        Me.Chk_gm0310.Text = "鉄筋の設定を行う"
        Me.Chk_gm0310.UseVisualStyleBackColor = True
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.Txt_gm0317)
        Me.GroupBox26.Location = New System.Drawing.Point(323, 230)
        Me.GroupBox26.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox26.Size = New System.Drawing.Size(110, 67)
        Me.GroupBox26.TabIndex = 7
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "部材幅の低減"
        '
        'Txt_gm0317
        '
        Me.Txt_gm0317.Location = New System.Drawing.Point(42, 30)
        Me.Txt_gm0317.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0317.Name = "Txt_gm0317"
        Me.Txt_gm0317.Size = New System.Drawing.Size(65, 22)
        Me.Txt_gm0317.TabIndex = 4
        Me.Txt_gm0317.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Pnl_gm0301
        '
        Me.Pnl_gm0301.Controls.Add(Me.Txt_gm0316)
        Me.Pnl_gm0301.Controls.Add(Me.Label818)
        Me.Pnl_gm0301.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Pnl_gm0301.Location = New System.Drawing.Point(234, 202)
        Me.Pnl_gm0301.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0301.Name = "Pnl_gm0301"
        Me.Pnl_gm0301.Size = New System.Drawing.Size(202, 27)
        Me.Pnl_gm0301.TabIndex = 39
        '
        'Txt_gm0316
        '
        Me.Txt_gm0316.Location = New System.Drawing.Point(131, 3)
        Me.Txt_gm0316.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0316.Name = "Txt_gm0316"
        Me.Txt_gm0316.Size = New System.Drawing.Size(65, 20)
        Me.Txt_gm0316.TabIndex = 52
        Me.Txt_gm0316.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label818
        '
        Me.Label818.AutoSize = True
        Me.Label818.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label818.Location = New System.Drawing.Point(2, 4)
        Me.Label818.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label818.Name = "Label818"
        Me.Label818.Size = New System.Drawing.Size(122, 15)
        Me.Label818.TabIndex = 53
        Me.Label818.Text = "支点からの距離(m)"
        '
        'Panel412
        '
        Me.Panel412.Controls.Add(Me.Txt_gm0315)
        Me.Panel412.Controls.Add(Me.Label174)
        Me.Panel412.Controls.Add(Me.Label171)
        Me.Panel412.Location = New System.Drawing.Point(7, 202)
        Me.Panel412.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel412.Name = "Panel412"
        Me.Panel412.Size = New System.Drawing.Size(220, 27)
        Me.Panel412.TabIndex = 5
        '
        'Txt_gm0315
        '
        Me.Txt_gm0315.Location = New System.Drawing.Point(154, 3)
        Me.Txt_gm0315.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0315.Name = "Txt_gm0315"
        Me.Txt_gm0315.Size = New System.Drawing.Size(65, 22)
        Me.Txt_gm0315.TabIndex = 52
        Me.Txt_gm0315.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label174.Location = New System.Drawing.Point(113, 7)
        Me.Label174.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(39, 15)
        Me.Label174.TabIndex = 54
        Me.Label174.Text = "(mm)"
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label171.Location = New System.Drawing.Point(1, 4)
        Me.Label171.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(115, 15)
        Me.Label171.TabIndex = 53
        Me.Label171.Text = "有効かぶり低減厚"
        '
        'Panel30
        '
        Me.Panel30.Controls.Add(Me.Label637)
        Me.Panel30.Controls.Add(Me.Label81)
        Me.Panel30.Controls.Add(Me.Label85)
        Me.Panel30.Controls.Add(Me.Label82)
        Me.Panel30.Controls.Add(Me.Label72)
        Me.Panel30.Controls.Add(Me.Label73)
        Me.Panel30.Controls.Add(Me.Label74)
        Me.Panel30.Controls.Add(Me.Label83)
        Me.Panel30.Controls.Add(Me.Label67)
        Me.Panel30.Controls.Add(Me.Label86)
        Me.Panel30.Controls.Add(Me.Label71)
        Me.Panel30.Controls.Add(Me.Label68)
        Me.Panel30.Controls.Add(Me.Cmb_TK0312)
        Me.Panel30.Controls.Add(Me.Cmb_TK0311)
        Me.Panel30.Controls.Add(Me.Panel27)
        Me.Panel30.Controls.Add(Me.GridofHrSgn00)
        Me.Panel30.Controls.Add(Me.GridofTKNum01)
        Me.Panel30.Controls.Add(Me.GridofTKNum00)
        Me.Panel30.Location = New System.Drawing.Point(7, 15)
        Me.Panel30.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(429, 187)
        Me.Panel30.TabIndex = 0
        '
        'Label637
        '
        Me.Label637.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label637.Location = New System.Drawing.Point(4, 163)
        Me.Label637.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label637.Name = "Label637"
        Me.Label637.Size = New System.Drawing.Size(150, 22)
        Me.Label637.TabIndex = 0
        Me.Label637.Text = "有効かぶり(横) (mm)"
        Me.Label637.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label81
        '
        Me.Label81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label81.Location = New System.Drawing.Point(4, 142)
        Me.Label81.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(150, 22)
        Me.Label81.TabIndex = 0
        Me.Label81.Text = "有効かぶり(縦) (mm)"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label85
        '
        Me.Label85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label85.Location = New System.Drawing.Point(4, 58)
        Me.Label85.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(150, 64)
        Me.Label85.TabIndex = 0
        Me.Label85.Text = "鉄筋本数(本)"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label82
        '
        Me.Label82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label82.Location = New System.Drawing.Point(4, 121)
        Me.Label82.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(150, 22)
        Me.Label82.TabIndex = 0
        Me.Label82.Text = "鉄筋配置位置 (mm)"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label72
        '
        Me.Label72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label72.Location = New System.Drawing.Point(289, 3)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(137, 29)
        Me.Label72.TabIndex = 36
        Me.Label72.Text = "下側"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label73
        '
        Me.Label73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label73.Location = New System.Drawing.Point(371, 31)
        Me.Label73.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(55, 28)
        Me.Label73.TabIndex = 37
        Me.Label73.Text = "鉄筋径"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label74
        '
        Me.Label74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label74.Location = New System.Drawing.Point(330, 31)
        Me.Label74.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(42, 28)
        Me.Label74.TabIndex = 38
        Me.Label74.Text = "本数"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label83
        '
        Me.Label83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label83.Location = New System.Drawing.Point(289, 31)
        Me.Label83.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(42, 28)
        Me.Label83.TabIndex = 39
        Me.Label83.Text = "段"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label67
        '
        Me.Label67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label67.Location = New System.Drawing.Point(153, 3)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(137, 29)
        Me.Label67.TabIndex = 0
        Me.Label67.Text = "上側"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label86
        '
        Me.Label86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label86.Location = New System.Drawing.Point(235, 31)
        Me.Label86.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(55, 28)
        Me.Label86.TabIndex = 0
        Me.Label86.Text = "鉄筋径"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label71
        '
        Me.Label71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label71.Location = New System.Drawing.Point(194, 31)
        Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(42, 28)
        Me.Label71.TabIndex = 0
        Me.Label71.Text = "本数"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label68
        '
        Me.Label68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label68.Location = New System.Drawing.Point(153, 31)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(42, 28)
        Me.Label68.TabIndex = 0
        Me.Label68.Text = "段"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Cmb_TK0312
        '
        Me.Cmb_TK0312.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_TK0312.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_TK0312.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_TK0312.FormattingEnabled = True
        Me.Cmb_TK0312.ItemHeight = 16
        Me.Cmb_TK0312.Location = New System.Drawing.Point(305, 89)
        Me.Cmb_TK0312.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_TK0312.Name = "Cmb_TK0312"
        Me.Cmb_TK0312.Size = New System.Drawing.Size(80, 22)
        Me.Cmb_TK0312.TabIndex = 34
        '
        'Cmb_TK0311
        '
        Me.Cmb_TK0311.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_TK0311.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_TK0311.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_TK0311.FormattingEnabled = True
        Me.Cmb_TK0311.ItemHeight = 16
        Me.Cmb_TK0311.Location = New System.Drawing.Point(178, 91)
        Me.Cmb_TK0311.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_TK0311.Name = "Cmb_TK0311"
        Me.Cmb_TK0311.Size = New System.Drawing.Size(80, 22)
        Me.Cmb_TK0311.TabIndex = 33
        '
        'Panel27
        '
        Me.Panel27.BackColor = System.Drawing.Color.Transparent
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.Cmb_gm0310)
        Me.Panel27.Controls.Add(Me.Btn_gm0310)
        Me.Panel27.Controls.Add(Me.Btn_gm0311)
        Me.Panel27.Controls.Add(Me.Btn_gm0312)
        Me.Panel27.Controls.Add(Me.Btn_gm0313)
        Me.Panel27.Location = New System.Drawing.Point(4, 3)
        Me.Panel27.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(150, 56)
        Me.Panel27.TabIndex = 0
        '
        'Cmb_gm0310
        '
        Me.Cmb_gm0310.FormattingEnabled = True
        Me.Cmb_gm0310.Location = New System.Drawing.Point(1, 1)
        Me.Cmb_gm0310.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0310.Name = "Cmb_gm0310"
        Me.Cmb_gm0310.Size = New System.Drawing.Size(146, 23)
        Me.Cmb_gm0310.TabIndex = 0
        '
        'Btn_gm0310
        '
        Me.Btn_gm0310.Location = New System.Drawing.Point(0, 25)
        Me.Btn_gm0310.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0310.Name = "Btn_gm0310"
        Me.Btn_gm0310.Size = New System.Drawing.Size(37, 28)
        Me.Btn_gm0310.TabIndex = 1
        Me.Btn_gm0310.Text = "<<"
        Me.Btn_gm0310.UseVisualStyleBackColor = True
        '
        'Btn_gm0311
        '
        Me.Btn_gm0311.Location = New System.Drawing.Point(37, 25)
        Me.Btn_gm0311.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0311.Name = "Btn_gm0311"
        Me.Btn_gm0311.Size = New System.Drawing.Size(37, 28)
        Me.Btn_gm0311.TabIndex = 2
        Me.Btn_gm0311.Text = "<"
        Me.Btn_gm0311.UseVisualStyleBackColor = True
        '
        'Btn_gm0312
        '
        Me.Btn_gm0312.Location = New System.Drawing.Point(74, 25)
        Me.Btn_gm0312.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0312.Name = "Btn_gm0312"
        Me.Btn_gm0312.Size = New System.Drawing.Size(37, 28)
        Me.Btn_gm0312.TabIndex = 3
        Me.Btn_gm0312.Text = ">"
        Me.Btn_gm0312.UseVisualStyleBackColor = True
        '
        'Btn_gm0313
        '
        Me.Btn_gm0313.Location = New System.Drawing.Point(111, 25)
        Me.Btn_gm0313.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0313.Name = "Btn_gm0313"
        Me.Btn_gm0313.Size = New System.Drawing.Size(37, 28)
        Me.Btn_gm0313.TabIndex = 4
        Me.Btn_gm0313.Text = ">>"
        Me.Btn_gm0313.UseVisualStyleBackColor = True
        '
        'GridofHrSgn00
        '
        Me.GridofHrSgn00.GARDENIA_Cell_Col_Flg = True
        Me.GridofHrSgn00.GARDENIA_Cell_EditFlg = True
        Me.GridofHrSgn00.GARDENIA_Cell_MAX_Value = 0
        Me.GridofHrSgn00.GARDENIA_Cell_MIN_Value = 0
        Me.GridofHrSgn00.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofHrSgn00.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofHrSgn00.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofHrSgn00.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofHrSgn00.GARDENIA_EnterFlg = False
        Me.GridofHrSgn00.GARDENIA_GridName = ""
        Me.GridofHrSgn00.GARDENIA_Gyo_CFlg = False
        Me.GridofHrSgn00.GARDENIA_Gyo_Nmax = 0
        Me.GridofHrSgn00.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofHrSgn00.GARDENIA_HelpMsgFlag = False
        Me.GridofHrSgn00.Gardenia_Img_Click_Flg = True
        Me.GridofHrSgn00.GARDENIA_Img_Enb_Change = 0
        Me.GridofHrSgn00.GARDENIA_KeyCmdDelFlg = False
        Me.GridofHrSgn00.GARDENIA_LeaveEv_Flg = CType(0, Short)
        Me.GridofHrSgn00.GARDENIA_LineMenuFlag = False
        Me.GridofHrSgn00.GARDENIA_LineNoFlag = False
        Me.GridofHrSgn00.GARDENIA_ReadOnly_Flg = False
        Me.GridofHrSgn00.GARDENIA_RowCount = 0
        Me.GridofHrSgn00.GARDENIA_SelectCellColor_Flg = False
        Me.GridofHrSgn00.GARDENIA_Txt_Enb_Change = 0
        Me.GridofHrSgn00.AllowUserToAddRows = False
        Me.GridofHrSgn00.AllowUserToDeleteRows = False
        Me.GridofHrSgn00.AllowUserToResizeColumns = False
        Me.GridofHrSgn00.AllowUserToResizeRows = False
        Me.GridofHrSgn00.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GridofHrSgn00.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofHrSgn00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.GridofHrSgn00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle18.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofHrSgn00.DefaultCellStyle = DataGridViewCellStyle18
        Me.GridofHrSgn00.Location = New System.Drawing.Point(153, 121)
        Me.GridofHrSgn00.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofHrSgn00.Name = "GridofHrSgn00"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofHrSgn00.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridofHrSgn00.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofHrSgn00.RowTemplate.Height = 18
        Me.GridofHrSgn00.ShowCellToolTips = False
        Me.GridofHrSgn00.Size = New System.Drawing.Size(273, 64)
        Me.GridofHrSgn00.StandardTab = True
        Me.GridofHrSgn00.TabIndex = 3
        '
        'GridofTKNum01
        '
        Me.GridofTKNum01.GARDENIA_Cell_Col_Flg = True
        Me.GridofTKNum01.GARDENIA_Cell_EditFlg = True
        Me.GridofTKNum01.GARDENIA_Cell_MAX_Value = 0
        Me.GridofTKNum01.GARDENIA_Cell_MIN_Value = 0
        Me.GridofTKNum01.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofTKNum01.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofTKNum01.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofTKNum01.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofTKNum01.GARDENIA_EnterFlg = False
        Me.GridofTKNum01.GARDENIA_GridName = ""
        Me.GridofTKNum01.GARDENIA_Gyo_CFlg = False
        Me.GridofTKNum01.GARDENIA_Gyo_Nmax = 0
        Me.GridofTKNum01.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofTKNum01.GARDENIA_HelpMsgFlag = False
        Me.GridofTKNum01.Gardenia_Img_Click_Flg = True
        Me.GridofTKNum01.GARDENIA_Img_Enb_Change = 0
        Me.GridofTKNum01.GARDENIA_KeyCmdDelFlg = False
        Me.GridofTKNum01.GARDENIA_LeaveEv_Flg = CType(0, Short)
        Me.GridofTKNum01.GARDENIA_LineMenuFlag = False
        Me.GridofTKNum01.GARDENIA_LineNoFlag = False
        Me.GridofTKNum01.GARDENIA_ReadOnly_Flg = False
        Me.GridofTKNum01.GARDENIA_RowCount = 0
        Me.GridofTKNum01.GARDENIA_SelectCellColor_Flg = False
        Me.GridofTKNum01.GARDENIA_Txt_Enb_Change = 0
        Me.GridofTKNum01.AllowUserToAddRows = False
        Me.GridofTKNum01.AllowUserToDeleteRows = False
        Me.GridofTKNum01.AllowUserToResizeColumns = False
        Me.GridofTKNum01.AllowUserToResizeRows = False
        Me.GridofTKNum01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GridofTKNum01.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKNum01.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofTKNum01.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofTKNum01.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofTKNum01.Location = New System.Drawing.Point(289, 58)
        Me.GridofTKNum01.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofTKNum01.Name = "GridofTKNum01"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKNum01.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofTKNum01.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofTKNum01.RowTemplate.Height = 18
        Me.GridofTKNum01.ShowCellToolTips = False
        Me.GridofTKNum01.Size = New System.Drawing.Size(137, 64)
        Me.GridofTKNum01.StandardTab = True
        Me.GridofTKNum01.TabIndex = 2
        '
        'GridofTKNum00
        '
        Me.GridofTKNum00.GARDENIA_Cell_Col_Flg = True
        Me.GridofTKNum00.GARDENIA_Cell_EditFlg = True
        Me.GridofTKNum00.GARDENIA_Cell_MAX_Value = 0
        Me.GridofTKNum00.GARDENIA_Cell_MIN_Value = 0
        Me.GridofTKNum00.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofTKNum00.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofTKNum00.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofTKNum00.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofTKNum00.GARDENIA_EnterFlg = False
        Me.GridofTKNum00.GARDENIA_GridName = ""
        Me.GridofTKNum00.GARDENIA_Gyo_CFlg = False
        Me.GridofTKNum00.GARDENIA_Gyo_Nmax = 0
        Me.GridofTKNum00.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofTKNum00.GARDENIA_HelpMsgFlag = False
        Me.GridofTKNum00.Gardenia_Img_Click_Flg = True
        Me.GridofTKNum00.GARDENIA_Img_Enb_Change = 0
        Me.GridofTKNum00.GARDENIA_KeyCmdDelFlg = False
        Me.GridofTKNum00.GARDENIA_LeaveEv_Flg = CType(0, Short)
        Me.GridofTKNum00.GARDENIA_LineMenuFlag = False
        Me.GridofTKNum00.GARDENIA_LineNoFlag = False
        Me.GridofTKNum00.GARDENIA_ReadOnly_Flg = False
        Me.GridofTKNum00.GARDENIA_RowCount = 0
        Me.GridofTKNum00.GARDENIA_SelectCellColor_Flg = False
        Me.GridofTKNum00.GARDENIA_Txt_Enb_Change = 0
        Me.GridofTKNum00.AllowUserToAddRows = False
        Me.GridofTKNum00.AllowUserToDeleteRows = False
        Me.GridofTKNum00.AllowUserToResizeColumns = False
        Me.GridofTKNum00.AllowUserToResizeRows = False
        Me.GridofTKNum00.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GridofTKNum00.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKNum00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofTKNum00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofTKNum00.DefaultCellStyle = DataGridViewCellStyle10
        Me.GridofTKNum00.Location = New System.Drawing.Point(153, 58)
        Me.GridofTKNum00.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofTKNum00.Name = "GridofTKNum00"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKNum00.RowHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.GridofTKNum00.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofTKNum00.RowTemplate.Height = 18
        Me.GridofTKNum00.ShowCellToolTips = False
        Me.GridofTKNum00.Size = New System.Drawing.Size(137, 64)
        Me.GridofTKNum00.StandardTab = True
        Me.GridofTKNum00.TabIndex = 1
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.Cmb_TK0310)
        Me.GroupBox28.Controls.Add(Me.GridofSdn_Hky00)
        Me.GroupBox28.Location = New System.Drawing.Point(439, 213)
        Me.GroupBox28.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox28.Size = New System.Drawing.Size(185, 86)
        Me.GroupBox28.TabIndex = 8
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "せん断補強筋－スターラップ"
        '
        'Cmb_TK0310
        '
        Me.Cmb_TK0310.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_TK0310.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_TK0310.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_TK0310.FormattingEnabled = True
        Me.Cmb_TK0310.ItemHeight = 16
        Me.Cmb_TK0310.Location = New System.Drawing.Point(67, 45)
        Me.Cmb_TK0310.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_TK0310.Name = "Cmb_TK0310"
        Me.Cmb_TK0310.Size = New System.Drawing.Size(80, 22)
        Me.Cmb_TK0310.TabIndex = 2
        '
        'GridofSdn_Hky00
        '
        Me.GridofSdn_Hky00.GARDENIA_Cell_Col_Flg = True
        Me.GridofSdn_Hky00.GARDENIA_Cell_EditFlg = True
        Me.GridofSdn_Hky00.GARDENIA_Cell_MAX_Value = 0
        Me.GridofSdn_Hky00.GARDENIA_Cell_MIN_Value = 0
        Me.GridofSdn_Hky00.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofSdn_Hky00.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofSdn_Hky00.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofSdn_Hky00.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofSdn_Hky00.GARDENIA_EnterFlg = False
        Me.GridofSdn_Hky00.GARDENIA_GridName = ""
        Me.GridofSdn_Hky00.GARDENIA_Gyo_CFlg = False
        Me.GridofSdn_Hky00.GARDENIA_Gyo_Nmax = 0
        Me.GridofSdn_Hky00.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofSdn_Hky00.GARDENIA_HelpMsgFlag = False
        Me.GridofSdn_Hky00.Gardenia_Img_Click_Flg = True
        Me.GridofSdn_Hky00.GARDENIA_Img_Enb_Change = 0
        Me.GridofSdn_Hky00.GARDENIA_KeyCmdDelFlg = False
        Me.GridofSdn_Hky00.GARDENIA_LeaveEv_Flg = CType(0, Short)
        Me.GridofSdn_Hky00.GARDENIA_LineMenuFlag = False
        Me.GridofSdn_Hky00.GARDENIA_LineNoFlag = False
        Me.GridofSdn_Hky00.GARDENIA_ReadOnly_Flg = False
        Me.GridofSdn_Hky00.GARDENIA_RowCount = 0
        Me.GridofSdn_Hky00.GARDENIA_SelectCellColor_Flg = False
        Me.GridofSdn_Hky00.GARDENIA_Txt_Enb_Change = 0
        Me.GridofSdn_Hky00.AllowUserToAddRows = False
        Me.GridofSdn_Hky00.AllowUserToDeleteRows = False
        Me.GridofSdn_Hky00.AllowUserToResizeColumns = False
        Me.GridofSdn_Hky00.AllowUserToResizeRows = False
        Me.GridofSdn_Hky00.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofSdn_Hky00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.GridofSdn_Hky00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofSdn_Hky00.DefaultCellStyle = DataGridViewCellStyle14
        Me.GridofSdn_Hky00.Location = New System.Drawing.Point(12, 18)
        Me.GridofSdn_Hky00.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofSdn_Hky00.Name = "GridofSdn_Hky00"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofSdn_Hky00.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.GridofSdn_Hky00.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofSdn_Hky00.RowTemplate.Height = 18
        Me.GridofSdn_Hky00.ShowCellToolTips = False
        Me.GridofSdn_Hky00.Size = New System.Drawing.Size(159, 61)
        Me.GridofSdn_Hky00.StandardTab = True
        Me.GridofSdn_Hky00.TabIndex = 0
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.GroupBox24)
        Me.GroupBox29.Controls.Add(Me.GroupBox21)
        Me.GroupBox29.Controls.Add(Me.Label91)
        Me.GroupBox29.Controls.Add(Me.Label90)
        Me.GroupBox29.Controls.Add(Me.Label89)
        Me.GroupBox29.Controls.Add(Me.Label88)
        Me.GroupBox29.Location = New System.Drawing.Point(7, 230)
        Me.GroupBox29.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox29.Size = New System.Drawing.Size(312, 67)
        Me.GroupBox29.TabIndex = 6
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "低減係数"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.Txt_gm0311)
        Me.GroupBox24.Controls.Add(Me.Txt_gm0313)
        Me.GroupBox24.Location = New System.Drawing.Point(230, 0)
        Me.GroupBox24.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox24.Size = New System.Drawing.Size(74, 63)
        Me.GroupBox24.TabIndex = 44
        Me.GroupBox24.TabStop = False
        '
        'Txt_gm0311
        '
        Me.Txt_gm0311.Location = New System.Drawing.Point(4, 11)
        Me.Txt_gm0311.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0311.Name = "Txt_gm0311"
        Me.Txt_gm0311.Size = New System.Drawing.Size(65, 22)
        Me.Txt_gm0311.TabIndex = 2
        Me.Txt_gm0311.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0313
        '
        Me.Txt_gm0313.Location = New System.Drawing.Point(4, 36)
        Me.Txt_gm0313.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0313.Name = "Txt_gm0313"
        Me.Txt_gm0313.Size = New System.Drawing.Size(65, 22)
        Me.Txt_gm0313.TabIndex = 3
        Me.Txt_gm0313.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.Txt_gm0310)
        Me.GroupBox21.Controls.Add(Me.Txt_gm0312)
        Me.GroupBox21.Location = New System.Drawing.Point(129, 0)
        Me.GroupBox21.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox21.Size = New System.Drawing.Size(74, 63)
        Me.GroupBox21.TabIndex = 43
        Me.GroupBox21.TabStop = False
        '
        'Txt_gm0310
        '
        Me.Txt_gm0310.Location = New System.Drawing.Point(4, 11)
        Me.Txt_gm0310.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0310.Name = "Txt_gm0310"
        Me.Txt_gm0310.Size = New System.Drawing.Size(65, 22)
        Me.Txt_gm0310.TabIndex = 0
        Me.Txt_gm0310.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0312
        '
        Me.Txt_gm0312.Location = New System.Drawing.Point(4, 36)
        Me.Txt_gm0312.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0312.Name = "Txt_gm0312"
        Me.Txt_gm0312.Size = New System.Drawing.Size(65, 22)
        Me.Txt_gm0312.TabIndex = 1
        Me.Txt_gm0312.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(209, 20)
        Me.Label91.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(22, 15)
        Me.Label91.TabIndex = 55
        Me.Label91.Text = "負"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(108, 20)
        Me.Label90.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(22, 15)
        Me.Label90.TabIndex = 53
        Me.Label90.Text = "正"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(13, 44)
        Me.Label89.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(62, 15)
        Me.Label89.TabIndex = 51
        Me.Label89.Text = "せん断力"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(13, 19)
        Me.Label88.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(89, 15)
        Me.Label88.TabIndex = 49
        Me.Label88.Text = "曲げモーメント"
        '
        'Btn_gm0319
        '
        Me.Btn_gm0319.Location = New System.Drawing.Point(444, 178)
        Me.Btn_gm0319.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0319.Name = "Btn_gm0319"
        Me.Btn_gm0319.Size = New System.Drawing.Size(177, 28)
        Me.Btn_gm0319.TabIndex = 11
        Me.Btn_gm0319.Text = "検討方向"
        Me.Btn_gm0319.UseVisualStyleBackColor = True
        '
        'frmM_JbkHriB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1832, 1290)
        Me.Controls.Add(Me.Tab_C004)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmM_JbkHriB"
        Me.Text = "frmM_JbkHriB"
        Me.Tab_C004.ResumeLayout(False)
        Me.Tab_P041.ResumeLayout(False)
        Me.Tab_P041.PerformLayout()
        Me.Gpb_gm0312.ResumeLayout(False)
        Me.Gpb_gm0312.PerformLayout()
        CType(Me.GridofRCJBK_Jju00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox35.ResumeLayout(False)
        CType(Me.Pic_gm0310, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0311.ResumeLayout(False)
        CType(Me.GridofRCJBK_Sun00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0310.ResumeLayout(False)
        Me.GroupBox51.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.Pnl_gm0301.ResumeLayout(False)
        Me.Pnl_gm0301.PerformLayout()
        Me.Panel412.ResumeLayout(False)
        Me.Panel412.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel27.ResumeLayout(False)
        CType(Me.GridofHrSgn00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofTKNum01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofTKNum00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox28.ResumeLayout(False)
        CType(Me.GridofSdn_Hky00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
