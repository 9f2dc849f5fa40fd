<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmM_OthGyk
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmM_OthGyk))
        Me.Tab_C006 = New System.Windows.Forms.TabControl()
        Me.Tab_P060 = New System.Windows.Forms.TabPage()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.Gpb_gm0604 = New System.Windows.Forms.GroupBox()
        Me.Btn_gm0600 = New System.Windows.Forms.Button()
        Me.Chk_gm0600 = New System.Windows.Forms.CheckBox()
        Me.Opt_gm0603 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0602 = New System.Windows.Forms.RadioButton()
        Me.Bt_Help060 = New System.Windows.Forms.Button()
        Me.Gpb_gm0600 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0602 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0603 = New System.Windows.Forms.TextBox()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Lbl_gm0603 = New System.Windows.Forms.Label()
        Me.Txt_gm0602 = New System.Windows.Forms.TextBox()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.Lbl_gm0601 = New System.Windows.Forms.Label()
        Me.Gpb_gm0601 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0601 = New System.Windows.Forms.TextBox()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Lbl_gm0602 = New System.Windows.Forms.Label()
        Me.Txt_gm0600 = New System.Windows.Forms.TextBox()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Lbl_gm0600 = New System.Windows.Forms.Label()
        Me.Gpb_gm0606 = New System.Windows.Forms.GroupBox()
        Me.Label611 = New System.Windows.Forms.Label()
        Me.Label610 = New System.Windows.Forms.Label()
        Me.Label188 = New System.Windows.Forms.Label()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.Txt_gm0608 = New System.Windows.Forms.TextBox()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.Txt_gm0607 = New System.Windows.Forms.TextBox()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.Txt_gm0606 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0605 = New System.Windows.Forms.GroupBox()
        Me.Label233 = New System.Windows.Forms.Label()
        Me.Label234 = New System.Windows.Forms.Label()
        Me.Label236 = New System.Windows.Forms.Label()
        Me.Label237 = New System.Windows.Forms.Label()
        Me.Txt_gm0605 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0604 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0603 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0601 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0600 = New System.Windows.Forms.RadioButton()
        Me.Btn_gm0610 = New System.Windows.Forms.Button()
        Me.GridofTKList = New BRIRITRO.AEC_GRID()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Menu_TK_Add = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_TK_Edt = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_TK_Del = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_TK_Cpy = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_TK_Pst = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Tab_C006.SuspendLayout()
        Me.Tab_P060.SuspendLayout()
        Me.Gpb_gm0604.SuspendLayout()
        Me.Gpb_gm0600.SuspendLayout()
        Me.Gpb_gm0602.SuspendLayout()
        Me.Gpb_gm0601.SuspendLayout()
        Me.Gpb_gm0606.SuspendLayout()
        Me.Gpb_gm0605.SuspendLayout()
        Me.Gpb_gm0603.SuspendLayout()
        CType(Me.GridofTKList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C006
        '
        Me.Tab_C006.Controls.Add(Me.Tab_P060)
        Me.Tab_C006.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C006.Location = New System.Drawing.Point(57, 89)
        Me.Tab_C006.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C006.Name = "Tab_C006"
        Me.Tab_C006.SelectedIndex = 0
        Me.Tab_C006.Size = New System.Drawing.Size(944, 566)
        Me.Tab_C006.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C006.TabIndex = 11
        '
        'Tab_P060
        '
        Me.Tab_P060.Controls.Add(Me.Label180)
        Me.Tab_P060.Controls.Add(Me.Label179)
        Me.Tab_P060.Controls.Add(Me.Label184)
        Me.Tab_P060.Controls.Add(Me.Label183)
        Me.Tab_P060.Controls.Add(Me.Label182)
        Me.Tab_P060.Controls.Add(Me.Label181)
        Me.Tab_P060.Controls.Add(Me.Label178)
        Me.Tab_P060.Controls.Add(Me.Gpb_gm0604)
        Me.Tab_P060.Controls.Add(Me.Bt_Help060)
        Me.Tab_P060.Controls.Add(Me.Gpb_gm0600)
        Me.Tab_P060.Controls.Add(Me.Gpb_gm0606)
        Me.Tab_P060.Controls.Add(Me.Gpb_gm0605)
        Me.Tab_P060.Controls.Add(Me.Gpb_gm0603)
        Me.Tab_P060.Controls.Add(Me.Btn_gm0610)
        Me.Tab_P060.Controls.Add(Me.GridofTKList)
        Me.Tab_P060.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P060.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P060.Name = "Tab_P060"
        Me.Tab_P060.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P060.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P060.TabIndex = 0
        Me.Tab_P060.Text = "他外力"
        Me.Tab_P060.UseVisualStyleBackColor = True
        '
        'Label180
        '
        Me.Label180.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label180.Location = New System.Drawing.Point(317, 9)
        Me.Label180.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(217, 29)
        Me.Label180.TabIndex = 0
        Me.Label180.Text = "梁"
        Me.Label180.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label179
        '
        Me.Label179.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label179.Location = New System.Drawing.Point(263, 9)
        Me.Label179.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(55, 56)
        Me.Label179.TabIndex = 0
        Me.Label179.Text = "床版"
        Me.Label179.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label184
        '
        Me.Label184.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label184.Location = New System.Drawing.Point(479, 37)
        Me.Label184.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(55, 28)
        Me.Label184.TabIndex = 0
        Me.Label184.Tag = ""
        Me.Label184.Text = "法直２"
        Me.Label184.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label183
        '
        Me.Label183.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label183.Location = New System.Drawing.Point(425, 37)
        Me.Label183.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(55, 28)
        Me.Label183.TabIndex = 0
        Me.Label183.Text = "法直１"
        Me.Label183.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label182
        '
        Me.Label182.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label182.Location = New System.Drawing.Point(371, 37)
        Me.Label182.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(55, 28)
        Me.Label182.TabIndex = 0
        Me.Label182.Text = "法平２"
        Me.Label182.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label181
        '
        Me.Label181.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label181.Location = New System.Drawing.Point(317, 37)
        Me.Label181.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(55, 28)
        Me.Label181.TabIndex = 0
        Me.Label181.Text = "法平１"
        Me.Label181.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label178
        '
        Me.Label178.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label178.Location = New System.Drawing.Point(13, 37)
        Me.Label178.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(251, 28)
        Me.Label178.TabIndex = 0
        Me.Label178.Text = "移動荷重一覧"
        Me.Label178.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Gpb_gm0604
        '
        Me.Gpb_gm0604.Controls.Add(Me.Btn_gm0600)
        Me.Gpb_gm0604.Controls.Add(Me.Chk_gm0600)
        Me.Gpb_gm0604.Controls.Add(Me.Opt_gm0603)
        Me.Gpb_gm0604.Controls.Add(Me.Opt_gm0602)
        Me.Gpb_gm0604.Location = New System.Drawing.Point(559, 227)
        Me.Gpb_gm0604.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0604.Name = "Gpb_gm0604"
        Me.Gpb_gm0604.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0604.Size = New System.Drawing.Size(310, 78)
        Me.Gpb_gm0604.TabIndex = 2
        Me.Gpb_gm0604.TabStop = False
        Me.Gpb_gm0604.Text = "揚圧力の計算式"
        '
        'Btn_gm0600
        '
        Me.Btn_gm0600.Location = New System.Drawing.Point(170, 43)
        Me.Btn_gm0600.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0600.Name = "Btn_gm0600"
        Me.Btn_gm0600.Size = New System.Drawing.Size(49, 26)
        Me.Btn_gm0600.TabIndex = 3
        Me.Btn_gm0600.Text = "設定"
        Me.Btn_gm0600.UseVisualStyleBackColor = True
        '
        'Chk_gm0600
        '
        Me.Chk_gm0600.AutoSize = True
        Me.Chk_gm0600.Location = New System.Drawing.Point(174, 23)
        Me.Chk_gm0600.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0600.Name = "Chk_gm0600"
        Me.Chk_gm0600.Size = New System.Drawing.Size(111, 19)
        Me.Chk_gm0600.TabIndex = 2
        Me.Chk_gm0600.Text = "任意指定(梁)"
        Me.Chk_gm0600.UseVisualStyleBackColor = True
        '
        'Opt_gm0603
        '
        Me.Opt_gm0603.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0603.BackColor = System.Drawing.Color.Transparent
        Me.Opt_gm0603.Location = New System.Drawing.Point(18, 45)
        Me.Opt_gm0603.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0603.Name = "Opt_gm0603"
        Me.Opt_gm0603.Size = New System.Drawing.Size(111, 24)
        Me.Opt_gm0603.TabIndex = 1
        Me.Opt_gm0603.TabStop = True
        Me.Opt_gm0603.Text = "P = 4・γw・H"
        Me.Opt_gm0603.UseVisualStyleBackColor = False
        '
        'Opt_gm0602
        '
        Me.Opt_gm0602.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0602.BackColor = System.Drawing.Color.Transparent
        Me.Opt_gm0602.Location = New System.Drawing.Point(18, 20)
        Me.Opt_gm0602.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0602.Name = "Opt_gm0602"
        Me.Opt_gm0602.Size = New System.Drawing.Size(111, 24)
        Me.Opt_gm0602.TabIndex = 0
        Me.Opt_gm0602.TabStop = True
        Me.Opt_gm0602.Text = "P = 2・γw・H"
        Me.Opt_gm0602.UseVisualStyleBackColor = False
        '
        'Bt_Help060
        '
        Me.Bt_Help060.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help060.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help060.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help060.Name = "Bt_Help060"
        Me.Bt_Help060.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help060.TabIndex = 6
        Me.Bt_Help060.Text = "ヘルプ"
        Me.Bt_Help060.UseVisualStyleBackColor = True
        '
        'Gpb_gm0600
        '
        Me.Gpb_gm0600.Controls.Add(Me.Gpb_gm0602)
        Me.Gpb_gm0600.Controls.Add(Me.Gpb_gm0601)
        Me.Gpb_gm0600.Location = New System.Drawing.Point(559, 32)
        Me.Gpb_gm0600.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0600.Name = "Gpb_gm0600"
        Me.Gpb_gm0600.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0600.Size = New System.Drawing.Size(310, 182)
        Me.Gpb_gm0600.TabIndex = 2
        Me.Gpb_gm0600.TabStop = False
        Me.Gpb_gm0600.Text = "載荷重"
        '
        'Gpb_gm0602
        '
        Me.Gpb_gm0602.Controls.Add(Me.Txt_gm0603)
        Me.Gpb_gm0602.Controls.Add(Me.Label173)
        Me.Gpb_gm0602.Controls.Add(Me.Lbl_gm0603)
        Me.Gpb_gm0602.Controls.Add(Me.Txt_gm0602)
        Me.Gpb_gm0602.Controls.Add(Me.Label176)
        Me.Gpb_gm0602.Controls.Add(Me.Lbl_gm0601)
        Me.Gpb_gm0602.Location = New System.Drawing.Point(8, 99)
        Me.Gpb_gm0602.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0602.Name = "Gpb_gm0602"
        Me.Gpb_gm0602.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0602.Size = New System.Drawing.Size(291, 74)
        Me.Gpb_gm0602.TabIndex = 1
        Me.Gpb_gm0602.TabStop = False
        Me.Gpb_gm0602.Text = "梁"
        '
        'Txt_gm0603
        '
        Me.Txt_gm0603.Location = New System.Drawing.Point(139, 42)
        Me.Txt_gm0603.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0603.Name = "Txt_gm0603"
        Me.Txt_gm0603.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0603.TabIndex = 1
        Me.Txt_gm0603.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(222, 48)
        Me.Label173.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(57, 15)
        Me.Label173.TabIndex = 28
        Me.Label173.Text = "(kN/m²)"
        '
        'Lbl_gm0603
        '
        Me.Lbl_gm0603.AutoSize = True
        Me.Lbl_gm0603.Location = New System.Drawing.Point(17, 46)
        Me.Lbl_gm0603.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0603.Name = "Lbl_gm0603"
        Me.Lbl_gm0603.Size = New System.Drawing.Size(37, 15)
        Me.Lbl_gm0603.TabIndex = 26
        Me.Lbl_gm0603.Text = "変動"
        '
        'Txt_gm0602
        '
        Me.Txt_gm0602.Location = New System.Drawing.Point(139, 18)
        Me.Txt_gm0602.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0602.Name = "Txt_gm0602"
        Me.Txt_gm0602.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0602.TabIndex = 0
        Me.Txt_gm0602.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(222, 22)
        Me.Label176.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(57, 15)
        Me.Label176.TabIndex = 24
        Me.Label176.Text = "(kN/m²)"
        '
        'Lbl_gm0601
        '
        Me.Lbl_gm0601.AutoSize = True
        Me.Lbl_gm0601.Location = New System.Drawing.Point(17, 21)
        Me.Lbl_gm0601.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0601.Name = "Lbl_gm0601"
        Me.Lbl_gm0601.Size = New System.Drawing.Size(37, 15)
        Me.Lbl_gm0601.TabIndex = 0
        Me.Lbl_gm0601.Text = "永続"
        '
        'Gpb_gm0601
        '
        Me.Gpb_gm0601.Controls.Add(Me.Txt_gm0601)
        Me.Gpb_gm0601.Controls.Add(Me.Label158)
        Me.Gpb_gm0601.Controls.Add(Me.Lbl_gm0602)
        Me.Gpb_gm0601.Controls.Add(Me.Txt_gm0600)
        Me.Gpb_gm0601.Controls.Add(Me.Label156)
        Me.Gpb_gm0601.Controls.Add(Me.Lbl_gm0600)
        Me.Gpb_gm0601.Location = New System.Drawing.Point(9, 20)
        Me.Gpb_gm0601.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0601.Name = "Gpb_gm0601"
        Me.Gpb_gm0601.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0601.Size = New System.Drawing.Size(291, 74)
        Me.Gpb_gm0601.TabIndex = 0
        Me.Gpb_gm0601.TabStop = False
        Me.Gpb_gm0601.Text = "床版"
        '
        'Txt_gm0601
        '
        Me.Txt_gm0601.Location = New System.Drawing.Point(139, 42)
        Me.Txt_gm0601.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0601.Name = "Txt_gm0601"
        Me.Txt_gm0601.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0601.TabIndex = 1
        Me.Txt_gm0601.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(222, 48)
        Me.Label158.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(57, 15)
        Me.Label158.TabIndex = 28
        Me.Label158.Text = "(kN/m²)"
        '
        'Lbl_gm0602
        '
        Me.Lbl_gm0602.AutoSize = True
        Me.Lbl_gm0602.Location = New System.Drawing.Point(17, 46)
        Me.Lbl_gm0602.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0602.Name = "Lbl_gm0602"
        Me.Lbl_gm0602.Size = New System.Drawing.Size(37, 15)
        Me.Lbl_gm0602.TabIndex = 26
        Me.Lbl_gm0602.Text = "変動"
        '
        'Txt_gm0600
        '
        Me.Txt_gm0600.Location = New System.Drawing.Point(139, 18)
        Me.Txt_gm0600.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0600.Name = "Txt_gm0600"
        Me.Txt_gm0600.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0600.TabIndex = 0
        Me.Txt_gm0600.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Location = New System.Drawing.Point(222, 22)
        Me.Label156.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(57, 15)
        Me.Label156.TabIndex = 24
        Me.Label156.Text = "(kN/m²)"
        '
        'Lbl_gm0600
        '
        Me.Lbl_gm0600.AutoSize = True
        Me.Lbl_gm0600.Location = New System.Drawing.Point(17, 21)
        Me.Lbl_gm0600.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0600.Name = "Lbl_gm0600"
        Me.Lbl_gm0600.Size = New System.Drawing.Size(37, 15)
        Me.Lbl_gm0600.TabIndex = 0
        Me.Lbl_gm0600.Text = "永続"
        '
        'Gpb_gm0606
        '
        Me.Gpb_gm0606.Controls.Add(Me.Label611)
        Me.Gpb_gm0606.Controls.Add(Me.Label610)
        Me.Gpb_gm0606.Controls.Add(Me.Label188)
        Me.Gpb_gm0606.Controls.Add(Me.Label187)
        Me.Gpb_gm0606.Controls.Add(Me.Txt_gm0608)
        Me.Gpb_gm0606.Controls.Add(Me.Label186)
        Me.Gpb_gm0606.Controls.Add(Me.Txt_gm0607)
        Me.Gpb_gm0606.Controls.Add(Me.Label185)
        Me.Gpb_gm0606.Controls.Add(Me.Txt_gm0606)
        Me.Gpb_gm0606.Location = New System.Drawing.Point(559, 429)
        Me.Gpb_gm0606.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0606.Name = "Gpb_gm0606"
        Me.Gpb_gm0606.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0606.Size = New System.Drawing.Size(310, 98)
        Me.Gpb_gm0606.TabIndex = 5
        Me.Gpb_gm0606.TabStop = False
        Me.Gpb_gm0606.Text = "外力"
        '
        'Label611
        '
        Me.Label611.AutoSize = True
        Me.Label611.Location = New System.Drawing.Point(232, 71)
        Me.Label611.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label611.Name = "Label611"
        Me.Label611.Size = New System.Drawing.Size(57, 15)
        Me.Label611.TabIndex = 39
        Me.Label611.Text = "(kN/列)"
        '
        'Label610
        '
        Me.Label610.AutoSize = True
        Me.Label610.Location = New System.Drawing.Point(232, 46)
        Me.Label610.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label610.Name = "Label610"
        Me.Label610.Size = New System.Drawing.Size(57, 15)
        Me.Label610.TabIndex = 38
        Me.Label610.Text = "(kN/列)"
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Location = New System.Drawing.Point(232, 21)
        Me.Label188.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(57, 15)
        Me.Label188.TabIndex = 37
        Me.Label188.Text = "(kN/列)"
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Location = New System.Drawing.Point(15, 70)
        Me.Label187.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(52, 15)
        Me.Label187.TabIndex = 36
        Me.Label187.Text = "風荷重"
        '
        'Txt_gm0608
        '
        Me.Txt_gm0608.Location = New System.Drawing.Point(148, 66)
        Me.Txt_gm0608.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0608.Name = "Txt_gm0608"
        Me.Txt_gm0608.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0608.TabIndex = 2
        Me.Txt_gm0608.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Location = New System.Drawing.Point(16, 45)
        Me.Label186.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(52, 15)
        Me.Label186.TabIndex = 34
        Me.Label186.Text = "牽引力"
        '
        'Txt_gm0607
        '
        Me.Txt_gm0607.Location = New System.Drawing.Point(148, 41)
        Me.Txt_gm0607.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0607.Name = "Txt_gm0607"
        Me.Txt_gm0607.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0607.TabIndex = 1
        Me.Txt_gm0607.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Location = New System.Drawing.Point(16, 20)
        Me.Label185.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(52, 15)
        Me.Label185.TabIndex = 32
        Me.Label185.Text = "接岸力"
        '
        'Txt_gm0606
        '
        Me.Txt_gm0606.Location = New System.Drawing.Point(148, 16)
        Me.Txt_gm0606.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0606.Name = "Txt_gm0606"
        Me.Txt_gm0606.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0606.TabIndex = 0
        Me.Txt_gm0606.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0605
        '
        Me.Gpb_gm0605.Controls.Add(Me.Label233)
        Me.Gpb_gm0605.Controls.Add(Me.Label234)
        Me.Gpb_gm0605.Controls.Add(Me.Label236)
        Me.Gpb_gm0605.Controls.Add(Me.Label237)
        Me.Gpb_gm0605.Controls.Add(Me.Txt_gm0605)
        Me.Gpb_gm0605.Controls.Add(Me.Txt_gm0604)
        Me.Gpb_gm0605.Location = New System.Drawing.Point(559, 351)
        Me.Gpb_gm0605.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0605.Name = "Gpb_gm0605"
        Me.Gpb_gm0605.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0605.Size = New System.Drawing.Size(310, 72)
        Me.Gpb_gm0605.TabIndex = 4
        Me.Gpb_gm0605.TabStop = False
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.Location = New System.Drawing.Point(231, 45)
        Me.Label233.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(28, 15)
        Me.Label233.TabIndex = 34
        Me.Label233.Text = "(m)"
        '
        'Label234
        '
        Me.Label234.AutoSize = True
        Me.Label234.Location = New System.Drawing.Point(16, 45)
        Me.Label234.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(77, 15)
        Me.Label234.TabIndex = 33
        Me.Label234.Text = "入射波高H"
        '
        'Label236
        '
        Me.Label236.AutoSize = True
        Me.Label236.Location = New System.Drawing.Point(231, 20)
        Me.Label236.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(57, 15)
        Me.Label236.TabIndex = 32
        Me.Label236.Text = "(kN/m³)"
        '
        'Label237
        '
        Me.Label237.AutoSize = True
        Me.Label237.Location = New System.Drawing.Point(16, 20)
        Me.Label237.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(32, 15)
        Me.Label237.TabIndex = 30
        Me.Label237.Text = "γw"
        '
        'Txt_gm0605
        '
        Me.Txt_gm0605.Location = New System.Drawing.Point(148, 41)
        Me.Txt_gm0605.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0605.Name = "Txt_gm0605"
        Me.Txt_gm0605.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0605.TabIndex = 1
        Me.Txt_gm0605.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0604
        '
        Me.Txt_gm0604.Location = New System.Drawing.Point(148, 16)
        Me.Txt_gm0604.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0604.Name = "Txt_gm0604"
        Me.Txt_gm0604.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0604.TabIndex = 0
        Me.Txt_gm0604.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0603
        '
        Me.Gpb_gm0603.Controls.Add(Me.Opt_gm0601)
        Me.Gpb_gm0603.Controls.Add(Me.Opt_gm0600)
        Me.Gpb_gm0603.Location = New System.Drawing.Point(983, 408)
        Me.Gpb_gm0603.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0603.Name = "Gpb_gm0603"
        Me.Gpb_gm0603.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0603.Size = New System.Drawing.Size(161, 72)
        Me.Gpb_gm0603.TabIndex = 3
        Me.Gpb_gm0603.TabStop = False
        Me.Gpb_gm0603.Text = "揚圧力の考慮"
        '
        'Opt_gm0601
        '
        Me.Opt_gm0601.AutoSize = True
        Me.Opt_gm0601.Location = New System.Drawing.Point(21, 46)
        Me.Opt_gm0601.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0601.Name = "Opt_gm0601"
        Me.Opt_gm0601.Size = New System.Drawing.Size(61, 19)
        Me.Opt_gm0601.TabIndex = 1
        Me.Opt_gm0601.TabStop = True
        Me.Opt_gm0601.Text = "しない"
        Me.Opt_gm0601.UseVisualStyleBackColor = True
        '
        'Opt_gm0600
        '
        Me.Opt_gm0600.AutoSize = True
        Me.Opt_gm0600.Location = New System.Drawing.Point(21, 21)
        Me.Opt_gm0600.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0600.Name = "Opt_gm0600"
        Me.Opt_gm0600.Size = New System.Drawing.Size(49, 19)
        Me.Opt_gm0600.TabIndex = 0
        Me.Opt_gm0600.TabStop = True
        Me.Opt_gm0600.Text = "する"
        Me.Opt_gm0600.UseVisualStyleBackColor = True
        '
        'Btn_gm0610
        '
        Me.Btn_gm0610.Location = New System.Drawing.Point(12, 8)
        Me.Btn_gm0610.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0610.Name = "Btn_gm0610"
        Me.Btn_gm0610.Size = New System.Drawing.Size(253, 30)
        Me.Btn_gm0610.TabIndex = 0
        Me.Btn_gm0610.Text = "移動荷重追加登録"
        Me.Btn_gm0610.UseVisualStyleBackColor = True
        '
        'GridofTKList
        '
        Me.GridofTKList.AEC_Cell_Col_Flg = True
        Me.GridofTKList.AEC_Cell_EditFlg = True
        Me.GridofTKList.AEC_Cell_MAX_Value = 0.0R
        Me.GridofTKList.AEC_Cell_MIN_Value = 0.0R
        Me.GridofTKList.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofTKList.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofTKList.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofTKList.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofTKList.AEC_EnterFlg = False
        Me.GridofTKList.AEC_GridName = ""
        Me.GridofTKList.AEC_Gyo_CFlg = False
        Me.GridofTKList.AEC_Gyo_Nmax = 0
        Me.GridofTKList.AEC_HelpMsgCtl = Nothing
        Me.GridofTKList.AEC_HelpMsgFlag = False
        Me.GridofTKList.Aec_Img_Click_Flg = True
        Me.GridofTKList.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofTKList.AEC_KeyCmdDelFlg = False
        Me.GridofTKList.AEC_LeaveEv_Flg = CType(0, Short)
        Me.GridofTKList.AEC_LineMenuFlag = False
        Me.GridofTKList.AEC_LineNoFlag = False
        Me.GridofTKList.AEC_ReadOnly_Flg = False
        Me.GridofTKList.AEC_RowCount = 0
        Me.GridofTKList.AEC_SelectCellColor_Flg = False
        Me.GridofTKList.AEC_Txt_Enb_Change = CType(0, Short)
        Me.GridofTKList.AllowUserToAddRows = False
        Me.GridofTKList.AllowUserToDeleteRows = False
        Me.GridofTKList.AllowUserToResizeColumns = False
        Me.GridofTKList.AllowUserToResizeRows = False
        Me.GridofTKList.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofTKList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofTKList.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofTKList.Location = New System.Drawing.Point(13, 64)
        Me.GridofTKList.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofTKList.Name = "GridofTKList"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKList.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofTKList.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofTKList.RowTemplate.Height = 18
        Me.GridofTKList.ShowCellToolTips = False
        Me.GridofTKList.Size = New System.Drawing.Size(537, 463)
        Me.GridofTKList.TabIndex = 1
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_TK_Add, Me.Menu_TK_Edt, Me.Menu_TK_Del, Me.Menu_TK_Cpy, Me.Menu_TK_Pst})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(116, 114)
        '
        'Menu_TK_Add
        '
        Me.Menu_TK_Add.Name = "Menu_TK_Add"
        Me.Menu_TK_Add.Size = New System.Drawing.Size(115, 22)
        Me.Menu_TK_Add.Text = "追加"
        '
        'Menu_TK_Edt
        '
        Me.Menu_TK_Edt.Name = "Menu_TK_Edt"
        Me.Menu_TK_Edt.Size = New System.Drawing.Size(115, 22)
        Me.Menu_TK_Edt.Text = "編集"
        '
        'Menu_TK_Del
        '
        Me.Menu_TK_Del.Name = "Menu_TK_Del"
        Me.Menu_TK_Del.Size = New System.Drawing.Size(115, 22)
        Me.Menu_TK_Del.Text = "削除"
        '
        'Menu_TK_Cpy
        '
        Me.Menu_TK_Cpy.Name = "Menu_TK_Cpy"
        Me.Menu_TK_Cpy.Size = New System.Drawing.Size(115, 22)
        Me.Menu_TK_Cpy.Text = "コピー"
        '
        'Menu_TK_Pst
        '
        Me.Menu_TK_Pst.Name = "Menu_TK_Pst"
        Me.Menu_TK_Pst.Size = New System.Drawing.Size(115, 22)
        Me.Menu_TK_Pst.Text = "貼り付け"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "check_off.png")
        Me.ImageList1.Images.SetKeyName(1, "check_onn.png")
        '
        'frmM_OthGyk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1067, 1084)
        Me.Controls.Add(Me.Tab_C006)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmM_OthGyk"
        Me.Text = "frmM_OthGyk"
        Me.Tab_C006.ResumeLayout(False)
        Me.Tab_P060.ResumeLayout(False)
        Me.Gpb_gm0604.ResumeLayout(False)
        Me.Gpb_gm0604.PerformLayout()
        Me.Gpb_gm0600.ResumeLayout(False)
        Me.Gpb_gm0602.ResumeLayout(False)
        Me.Gpb_gm0602.PerformLayout()
        Me.Gpb_gm0601.ResumeLayout(False)
        Me.Gpb_gm0601.PerformLayout()
        Me.Gpb_gm0606.ResumeLayout(False)
        Me.Gpb_gm0606.PerformLayout()
        Me.Gpb_gm0605.ResumeLayout(False)
        Me.Gpb_gm0605.PerformLayout()
        Me.Gpb_gm0603.ResumeLayout(False)
        Me.Gpb_gm0603.PerformLayout()
        CType(Me.GridofTKList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tab_C006 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P060 As System.Windows.Forms.TabPage
    Friend WithEvents Label180 As System.Windows.Forms.Label
    Friend WithEvents Label179 As System.Windows.Forms.Label
    Friend WithEvents Label184 As System.Windows.Forms.Label
    Friend WithEvents Label183 As System.Windows.Forms.Label
    Friend WithEvents Label182 As System.Windows.Forms.Label
    Friend WithEvents Label181 As System.Windows.Forms.Label
    Friend WithEvents Label178 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0604 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_gm0600 As System.Windows.Forms.Button
    Friend WithEvents Chk_gm0600 As System.Windows.Forms.CheckBox
    Friend WithEvents Opt_gm0603 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0602 As System.Windows.Forms.RadioButton
    Friend WithEvents Bt_Help060 As System.Windows.Forms.Button
    Friend WithEvents Gpb_gm0600 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0602 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0603 As System.Windows.Forms.TextBox
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0603 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0602 As System.Windows.Forms.TextBox
    Friend WithEvents Label176 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0601 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0601 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0601 As System.Windows.Forms.TextBox
    Friend WithEvents Label158 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0602 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0600 As System.Windows.Forms.TextBox
    Friend WithEvents Label156 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0600 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0606 As System.Windows.Forms.GroupBox
    Friend WithEvents Label611 As System.Windows.Forms.Label
    Friend WithEvents Label610 As System.Windows.Forms.Label
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents Label187 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0608 As System.Windows.Forms.TextBox
    Friend WithEvents Label186 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0607 As System.Windows.Forms.TextBox
    Friend WithEvents Label185 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0606 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0605 As System.Windows.Forms.GroupBox
    Friend WithEvents Label233 As System.Windows.Forms.Label
    Friend WithEvents Label234 As System.Windows.Forms.Label
    Friend WithEvents Label236 As System.Windows.Forms.Label
    Friend WithEvents Label237 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0605 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0604 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0603 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0601 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0600 As System.Windows.Forms.RadioButton
    Friend WithEvents Btn_gm0610 As System.Windows.Forms.Button
    Friend WithEvents GridofTKList As BRIRITRO.AEC_GRID
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Menu_TK_Add As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_TK_Edt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_TK_Del As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_TK_Cpy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_TK_Pst As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
End Class
