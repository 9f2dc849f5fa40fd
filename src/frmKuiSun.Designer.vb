<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKuiSun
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKuiSun))
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Txt_gm0415 = New System.Windows.Forms.TextBox()
        Me.GridofJuten = New BRIRITRO.AEC_GRID()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Txt_gm0407 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0408 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Txt_gm0417 = New System.Windows.Forms.TextBox()
        Me.Chk_gm0400 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Txt_gm0406 = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Cmb_gm0421 = New BRIRITRO.AEC_ComboBox()
        Me.Cmb_gm0420 = New BRIRITRO.AEC_ComboBox()
        Me.Txt_gm0401 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0400 = New System.Windows.Forms.TextBox()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Txt_gm0402 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0403 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0409 = New System.Windows.Forms.TextBox()
        Me.Opt_gm0401 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0400 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm05 = New System.Windows.Forms.GroupBox()
        Me.Cmb_gm0422 = New BRIRITRO.AEC_ComboBox()
        Me.Txt_gm0405 = New System.Windows.Forms.TextBox()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.Txt_gm0404 = New System.Windows.Forms.TextBox()
        Me.Btn_OK = New System.Windows.Forms.Button()
        Me.Pnl_gm10 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Btn_gm0410 = New System.Windows.Forms.Button()
        Me.Btn_gm0403 = New System.Windows.Forms.Button()
        Me.Btn_gm0402 = New System.Windows.Forms.Button()
        Me.Btn_gm0401 = New System.Windows.Forms.Button()
        Me.Cmb_gm0400 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0411 = New System.Windows.Forms.Button()
        Me.Btn_gm0400 = New System.Windows.Forms.Button()
        Me.Btn_Cancel = New System.Windows.Forms.Button()
        Me.Pic_gm = New System.Windows.Forms.PictureBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm0402 = New System.Windows.Forms.Panel()
        Me.Pnl_gm0404 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt_gm0411 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0410 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Pnl_gm0403 = New System.Windows.Forms.Panel()
        Me.Opt_gm0405 = New System.Windows.Forms.RadioButton()
        Me.Txt_gm0418 = New System.Windows.Forms.TextBox()
        Me.Opt_gm0406 = New System.Windows.Forms.RadioButton()
        Me.Txt_gm0416 = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Txt_gm0414 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0413 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0412 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0404 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0403 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0402 = New System.Windows.Forms.RadioButton()
        Me.Pnl_gm0400 = New System.Windows.Forms.Panel()
        Me.Pnl_gm0401 = New System.Windows.Forms.Panel()
        Me.Gpb_gm10 = New System.Windows.Forms.GroupBox()
        Me.GridofTgt = New BRIRITRO.AEC_GRID()
        Me.Chk_gm02 = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox5.SuspendLayout()
        CType(Me.GridofJuten, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Gpb_gm05.SuspendLayout()
        Me.Pnl_gm10.SuspendLayout()
        CType(Me.Pic_gm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.Pnl_gm0402.SuspendLayout()
        Me.Pnl_gm0404.SuspendLayout()
        Me.Pnl_gm0403.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Pnl_gm0400.SuspendLayout()
        Me.Pnl_gm0401.SuspendLayout()
        Me.Gpb_gm10.SuspendLayout()
        CType(Me.GridofTgt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.Txt_gm0415)
        Me.GroupBox5.Controls.Add(Me.GridofJuten)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.Txt_gm0407)
        Me.GroupBox5.Controls.Add(Me.Txt_gm0408)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 277)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Size = New System.Drawing.Size(305, 180)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "充填材"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 45)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(147, 15)
        Me.Label13.TabIndex = 63
        Me.Label13.Text = "単位体積重量(kN/m³)"
        '
        'Txt_gm0415
        '
        Me.Txt_gm0415.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0415.Location = New System.Drawing.Point(191, 40)
        Me.Txt_gm0415.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0415.Name = "Txt_gm0415"
        Me.Txt_gm0415.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm0415.TabIndex = 1
        '
        'GridofJuten
        '
        Me.GridofJuten.AEC_Cell_Col_Flg = True
        Me.GridofJuten.AEC_Cell_EditFlg = True
        Me.GridofJuten.AEC_Cell_MAX_Value = 0
        Me.GridofJuten.AEC_Cell_MIN_Value = 0
        Me.GridofJuten.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofJuten.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofJuten.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofJuten.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofJuten.AEC_EnterFlg = False
        Me.GridofJuten.AEC_GridName = ""
        Me.GridofJuten.AEC_Gyo_CFlg = False
        Me.GridofJuten.AEC_Gyo_Nmax = 0
        Me.GridofJuten.AEC_HelpMsgCtl = Nothing
        Me.GridofJuten.AEC_HelpMsgFlag = False
        Me.GridofJuten.Aec_Img_Click_Flg = True
        Me.GridofJuten.AEC_Img_Enb_Change = 0
        Me.GridofJuten.AEC_KeyCmdDelFlg = False
        Me.GridofJuten.AEC_LeaveEv_Flg = Byte.MinValue
        Me.GridofJuten.AEC_LineMenuFlag = False
        Me.GridofJuten.AEC_LineNoFlag = False
        Me.GridofJuten.AEC_ReadOnly_Flg = False
        Me.GridofJuten.AEC_RowCount = 0
        Me.GridofJuten.AEC_SelectCellColor_Flg = False
        Me.GridofJuten.AEC_Txt_Enb_Change = 0
        Me.GridofJuten.AllowUserToAddRows = False
        Me.GridofJuten.AllowUserToDeleteRows = False
        Me.GridofJuten.AllowUserToResizeColumns = False
        Me.GridofJuten.AllowUserToResizeRows = False
        Me.GridofJuten.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofJuten.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GridofJuten.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofJuten.DefaultCellStyle = DataGridViewCellStyle11
        Me.GridofJuten.Location = New System.Drawing.Point(12, 66)
        Me.GridofJuten.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofJuten.Name = "GridofJuten"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofJuten.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.GridofJuten.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofJuten.RowTemplate.Height = 18
        Me.GridofJuten.ShowCellToolTips = False
        Me.GridofJuten.Size = New System.Drawing.Size(280, 105)
        Me.GridofJuten.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 21)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(133, 15)
        Me.Label6.TabIndex = 59
        Me.Label6.Text = "ヤング係数(kN/mm²)"
        '
        'Txt_gm0407
        '
        Me.Txt_gm0407.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0407.Location = New System.Drawing.Point(224, 252)
        Me.Txt_gm0407.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0407.Name = "Txt_gm0407"
        Me.Txt_gm0407.Size = New System.Drawing.Size(91, 20)
        Me.Txt_gm0407.TabIndex = 56
        '
        'Txt_gm0408
        '
        Me.Txt_gm0408.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0408.Location = New System.Drawing.Point(191, 15)
        Me.Txt_gm0408.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0408.Name = "Txt_gm0408"
        Me.Txt_gm0408.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm0408.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(19, 258)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(139, 15)
        Me.Label7.TabIndex = 57
        Me.Label7.Text = "突出長(座屈長)(mm)"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Txt_gm0417)
        Me.GroupBox1.Controls.Add(Me.Chk_gm0400)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Txt_gm0406)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 1)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(324, 466)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "形状寸法"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(15, 179)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(174, 15)
        Me.Label17.TabIndex = 66
        Me.Label17.Text = "杭の単位体積重量(kN/m³)"
        '
        'Txt_gm0417
        '
        Me.Txt_gm0417.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0417.Location = New System.Drawing.Point(202, 174)
        Me.Txt_gm0417.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0417.Name = "Txt_gm0417"
        Me.Txt_gm0417.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm0417.TabIndex = 4
        '
        'Chk_gm0400
        '
        Me.Chk_gm0400.AutoSize = True
        Me.Chk_gm0400.Location = New System.Drawing.Point(170, 12)
        Me.Chk_gm0400.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0400.Name = "Chk_gm0400"
        Me.Chk_gm0400.Size = New System.Drawing.Size(134, 19)
        Me.Chk_gm0400.TabIndex = 0
        Me.Chk_gm0400.Text = "カタログ値を用いる"
        Me.Chk_gm0400.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 152)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 15)
        Me.Label3.TabIndex = 54
        Me.Label3.Text = "杭のヤング係数(kN/mm²)"
        '
        'Txt_gm0406
        '
        Me.Txt_gm0406.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0406.Location = New System.Drawing.Point(202, 148)
        Me.Txt_gm0406.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0406.Name = "Txt_gm0406"
        Me.Txt_gm0406.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm0406.TabIndex = 3
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Cmb_gm0421)
        Me.GroupBox3.Controls.Add(Me.Cmb_gm0420)
        Me.GroupBox3.Controls.Add(Me.Txt_gm0401)
        Me.GroupBox3.Controls.Add(Me.Txt_gm0400)
        Me.GroupBox3.Controls.Add(Me.Label183)
        Me.GroupBox3.Controls.Add(Me.Label182)
        Me.GroupBox3.Controls.Add(Me.Label181)
        Me.GroupBox3.Controls.Add(Me.Label180)
        Me.GroupBox3.Controls.Add(Me.Txt_gm0402)
        Me.GroupBox3.Controls.Add(Me.Txt_gm0403)
        Me.GroupBox3.Location = New System.Drawing.Point(10, 26)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(305, 119)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        '
        'Cmb_gm0421
        '
        Me.Cmb_gm0421.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_gm0421.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0421.FormattingEnabled = True
        Me.Cmb_gm0421.ItemHeight = 16
        Me.Cmb_gm0421.Location = New System.Drawing.Point(192, 92)
        Me.Cmb_gm0421.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0421.Name = "Cmb_gm0421"
        Me.Cmb_gm0421.Size = New System.Drawing.Size(101, 22)
        Me.Cmb_gm0421.TabIndex = 53
        '
        'Cmb_gm0420
        '
        Me.Cmb_gm0420.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_gm0420.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0420.FormattingEnabled = True
        Me.Cmb_gm0420.ItemHeight = 16
        Me.Cmb_gm0420.Location = New System.Drawing.Point(192, 66)
        Me.Cmb_gm0420.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0420.Name = "Cmb_gm0420"
        Me.Cmb_gm0420.Size = New System.Drawing.Size(101, 22)
        Me.Cmb_gm0420.TabIndex = 52
        '
        'Txt_gm0401
        '
        Me.Txt_gm0401.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0401.Location = New System.Drawing.Point(192, 40)
        Me.Txt_gm0401.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0401.Name = "Txt_gm0401"
        Me.Txt_gm0401.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm0401.TabIndex = 1
        '
        'Txt_gm0400
        '
        Me.Txt_gm0400.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0400.Location = New System.Drawing.Point(192, 14)
        Me.Txt_gm0400.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0400.Name = "Txt_gm0400"
        Me.Txt_gm0400.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm0400.TabIndex = 0
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Location = New System.Drawing.Point(25, 96)
        Me.Label183.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(134, 15)
        Me.Label183.TabIndex = 51
        Me.Label183.Text = "杭厚さ１      　 (mm)"
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(25, 70)
        Me.Label182.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(134, 15)
        Me.Label182.TabIndex = 50
        Me.Label182.Text = "杭径           　(mm)"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Location = New System.Drawing.Point(25, 45)
        Me.Label181.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(132, 15)
        Me.Label181.TabIndex = 49
        Me.Label181.Text = "傾斜角         　(度)"
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Location = New System.Drawing.Point(25, 18)
        Me.Label180.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(133, 15)
        Me.Label180.TabIndex = 48
        Me.Label180.Text = "杭長             　(m)"
        '
        'Txt_gm0402
        '
        Me.Txt_gm0402.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0402.Location = New System.Drawing.Point(192, 66)
        Me.Txt_gm0402.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0402.Name = "Txt_gm0402"
        Me.Txt_gm0402.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm0402.TabIndex = 2
        '
        'Txt_gm0403
        '
        Me.Txt_gm0403.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0403.Location = New System.Drawing.Point(192, 92)
        Me.Txt_gm0403.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0403.Name = "Txt_gm0403"
        Me.Txt_gm0403.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm0403.TabIndex = 3
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Txt_gm0409)
        Me.GroupBox2.Controls.Add(Me.Opt_gm0401)
        Me.GroupBox2.Controls.Add(Me.Opt_gm0400)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 200)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(305, 69)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "杭自重の計算方法"
        '
        'Txt_gm0409
        '
        Me.Txt_gm0409.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0409.Location = New System.Drawing.Point(192, 38)
        Me.Txt_gm0409.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0409.Name = "Txt_gm0409"
        Me.Txt_gm0409.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm0409.TabIndex = 2
        '
        'Opt_gm0401
        '
        Me.Opt_gm0401.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0401.Location = New System.Drawing.Point(29, 42)
        Me.Opt_gm0401.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0401.Name = "Opt_gm0401"
        Me.Opt_gm0401.Size = New System.Drawing.Size(131, 24)
        Me.Opt_gm0401.TabIndex = 1
        Me.Opt_gm0401.TabStop = True
        Me.Opt_gm0401.Text = "直接入力(kN/m)"
        Me.Opt_gm0401.UseVisualStyleBackColor = True
        '
        'Opt_gm0400
        '
        Me.Opt_gm0400.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0400.Location = New System.Drawing.Point(29, 19)
        Me.Opt_gm0400.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0400.Name = "Opt_gm0400"
        Me.Opt_gm0400.Size = New System.Drawing.Size(131, 24)
        Me.Opt_gm0400.TabIndex = 0
        Me.Opt_gm0400.TabStop = True
        Me.Opt_gm0400.Text = "自動計算"
        Me.Opt_gm0400.UseVisualStyleBackColor = True
        '
        'Gpb_gm05
        '
        Me.Gpb_gm05.Controls.Add(Me.Cmb_gm0422)
        Me.Gpb_gm05.Controls.Add(Me.Txt_gm0405)
        Me.Gpb_gm05.Controls.Add(Me.Label185)
        Me.Gpb_gm05.Controls.Add(Me.Label184)
        Me.Gpb_gm05.Controls.Add(Me.Txt_gm0404)
        Me.Gpb_gm05.Location = New System.Drawing.Point(50, 826)
        Me.Gpb_gm05.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm05.Name = "Gpb_gm05"
        Me.Gpb_gm05.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm05.Size = New System.Drawing.Size(305, 68)
        Me.Gpb_gm05.TabIndex = 2
        Me.Gpb_gm05.TabStop = False
        Me.Gpb_gm05.Text = "継手の設定"
        '
        'Cmb_gm0422
        '
        Me.Cmb_gm0422.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_gm0422.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0422.FormattingEnabled = True
        Me.Cmb_gm0422.ItemHeight = 16
        Me.Cmb_gm0422.Location = New System.Drawing.Point(192, 14)
        Me.Cmb_gm0422.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0422.Name = "Cmb_gm0422"
        Me.Cmb_gm0422.Size = New System.Drawing.Size(101, 22)
        Me.Cmb_gm0422.TabIndex = 54
        '
        'Txt_gm0405
        '
        Me.Txt_gm0405.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0405.Location = New System.Drawing.Point(192, 40)
        Me.Txt_gm0405.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0405.Name = "Txt_gm0405"
        Me.Txt_gm0405.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm0405.TabIndex = 2
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Location = New System.Drawing.Point(25, 45)
        Me.Label185.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(133, 15)
        Me.Label185.TabIndex = 51
        Me.Label185.Text = "継杭－上杭長さ (m)"
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Location = New System.Drawing.Point(25, 19)
        Me.Label184.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(134, 15)
        Me.Label184.TabIndex = 50
        Me.Label184.Text = "杭厚さ２       　(mm)"
        '
        'Txt_gm0404
        '
        Me.Txt_gm0404.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0404.Location = New System.Drawing.Point(192, 14)
        Me.Txt_gm0404.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0404.Name = "Txt_gm0404"
        Me.Txt_gm0404.Size = New System.Drawing.Size(101, 22)
        Me.Txt_gm0404.TabIndex = 0
        '
        'Btn_OK
        '
        Me.Btn_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Btn_OK.Location = New System.Drawing.Point(458, 1398)
        Me.Btn_OK.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_OK.Name = "Btn_OK"
        Me.Btn_OK.Size = New System.Drawing.Size(108, 30)
        Me.Btn_OK.TabIndex = 3
        Me.Btn_OK.Text = "OK"
        Me.Btn_OK.UseVisualStyleBackColor = True
        '
        'Pnl_gm10
        '
        Me.Pnl_gm10.Controls.Add(Me.Label1)
        Me.Pnl_gm10.Controls.Add(Me.Btn_gm0410)
        Me.Pnl_gm10.Controls.Add(Me.Btn_gm0403)
        Me.Pnl_gm10.Controls.Add(Me.Btn_gm0402)
        Me.Pnl_gm10.Controls.Add(Me.Btn_gm0401)
        Me.Pnl_gm10.Controls.Add(Me.Cmb_gm0400)
        Me.Pnl_gm10.Controls.Add(Me.Btn_gm0411)
        Me.Pnl_gm10.Controls.Add(Me.Btn_gm0400)
        Me.Pnl_gm10.Location = New System.Drawing.Point(16, 601)
        Me.Pnl_gm10.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm10.Name = "Pnl_gm10"
        Me.Pnl_gm10.Size = New System.Drawing.Size(429, 54)
        Me.Pnl_gm10.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(2, 7)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 15)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "コピー先"
        '
        'Btn_gm0410
        '
        Me.Btn_gm0410.Location = New System.Drawing.Point(285, 26)
        Me.Btn_gm0410.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0410.Name = "Btn_gm0410"
        Me.Btn_gm0410.Size = New System.Drawing.Size(141, 25)
        Me.Btn_gm0410.TabIndex = 5
        Me.Btn_gm0410.Text = "コピー"
        Me.Btn_gm0410.UseVisualStyleBackColor = True
        '
        'Btn_gm0403
        '
        Me.Btn_gm0403.Location = New System.Drawing.Point(390, 0)
        Me.Btn_gm0403.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0403.Name = "Btn_gm0403"
        Me.Btn_gm0403.Size = New System.Drawing.Size(36, 25)
        Me.Btn_gm0403.TabIndex = 4
        Me.Btn_gm0403.Text = ">>"
        Me.Btn_gm0403.UseVisualStyleBackColor = True
        '
        'Btn_gm0402
        '
        Me.Btn_gm0402.Location = New System.Drawing.Point(355, 0)
        Me.Btn_gm0402.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0402.Name = "Btn_gm0402"
        Me.Btn_gm0402.Size = New System.Drawing.Size(36, 25)
        Me.Btn_gm0402.TabIndex = 3
        Me.Btn_gm0402.Text = ">"
        Me.Btn_gm0402.UseVisualStyleBackColor = True
        '
        'Btn_gm0401
        '
        Me.Btn_gm0401.Location = New System.Drawing.Point(320, 0)
        Me.Btn_gm0401.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0401.Name = "Btn_gm0401"
        Me.Btn_gm0401.Size = New System.Drawing.Size(36, 25)
        Me.Btn_gm0401.TabIndex = 2
        Me.Btn_gm0401.Text = "<"
        Me.Btn_gm0401.UseVisualStyleBackColor = True
        '
        'Cmb_gm0400
        '
        Me.Cmb_gm0400.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0400.FormattingEnabled = True
        Me.Cmb_gm0400.Location = New System.Drawing.Point(59, 1)
        Me.Cmb_gm0400.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0400.Name = "Cmb_gm0400"
        Me.Cmb_gm0400.Size = New System.Drawing.Size(225, 23)
        Me.Cmb_gm0400.TabIndex = 0
        '
        'Btn_gm0411
        '
        Me.Btn_gm0411.Location = New System.Drawing.Point(3, 26)
        Me.Btn_gm0411.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0411.Name = "Btn_gm0411"
        Me.Btn_gm0411.Size = New System.Drawing.Size(282, 25)
        Me.Btn_gm0411.TabIndex = 6
        Me.Btn_gm0411.Text = "一括コピー"
        Me.Btn_gm0411.UseVisualStyleBackColor = True
        '
        'Btn_gm0400
        '
        Me.Btn_gm0400.Location = New System.Drawing.Point(285, 0)
        Me.Btn_gm0400.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0400.Name = "Btn_gm0400"
        Me.Btn_gm0400.Size = New System.Drawing.Size(36, 25)
        Me.Btn_gm0400.TabIndex = 1
        Me.Btn_gm0400.Text = "<<"
        Me.Btn_gm0400.UseVisualStyleBackColor = True
        '
        'Btn_Cancel
        '
        Me.Btn_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Btn_Cancel.Location = New System.Drawing.Point(568, 1398)
        Me.Btn_Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Cancel.Name = "Btn_Cancel"
        Me.Btn_Cancel.Size = New System.Drawing.Size(108, 30)
        Me.Btn_Cancel.TabIndex = 4
        Me.Btn_Cancel.Text = "キャンセル"
        Me.Btn_Cancel.UseVisualStyleBackColor = True
        '
        'Pic_gm
        '
        Me.Pic_gm.BackColor = System.Drawing.Color.Black
        Me.Pic_gm.Location = New System.Drawing.Point(16, 9)
        Me.Pic_gm.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm.Name = "Pic_gm"
        Me.Pic_gm.Size = New System.Drawing.Size(337, 471)
        Me.Pic_gm.TabIndex = 10
        Me.Pic_gm.TabStop = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Pnl_gm0402)
        Me.GroupBox6.Controls.Add(Me.GroupBox7)
        Me.GroupBox6.Location = New System.Drawing.Point(3, 1)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Size = New System.Drawing.Size(324, 331)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "杭補強"
        '
        'Pnl_gm0402
        '
        Me.Pnl_gm0402.Controls.Add(Me.Label5)
        Me.Pnl_gm0402.Controls.Add(Me.Pnl_gm0404)
        Me.Pnl_gm0402.Controls.Add(Me.Label18)
        Me.Pnl_gm0402.Controls.Add(Me.Pnl_gm0403)
        Me.Pnl_gm0402.Controls.Add(Me.Txt_gm0416)
        Me.Pnl_gm0402.Controls.Add(Me.Label44)
        Me.Pnl_gm0402.Controls.Add(Me.Txt_gm0414)
        Me.Pnl_gm0402.Controls.Add(Me.Txt_gm0413)
        Me.Pnl_gm0402.Controls.Add(Me.Txt_gm0412)
        Me.Pnl_gm0402.Controls.Add(Me.Label15)
        Me.Pnl_gm0402.Controls.Add(Me.Label11)
        Me.Pnl_gm0402.Controls.Add(Me.Label8)
        Me.Pnl_gm0402.Controls.Add(Me.Label9)
        Me.Pnl_gm0402.Location = New System.Drawing.Point(4, 122)
        Me.Pnl_gm0402.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0402.Name = "Pnl_gm0402"
        Me.Pnl_gm0402.Size = New System.Drawing.Size(317, 205)
        Me.Pnl_gm0402.TabIndex = 1
        '
        'Pnl_gm0404
        '
        Me.Pnl_gm0404.Controls.Add(Me.Label2)
        Me.Pnl_gm0404.Controls.Add(Me.Label4)
        Me.Pnl_gm0404.Controls.Add(Me.Txt_gm0411)
        Me.Pnl_gm0404.Controls.Add(Me.Txt_gm0410)
        Me.Pnl_gm0404.Location = New System.Drawing.Point(0, 0)
        Me.Pnl_gm0404.Name = "Pnl_gm0404"
        Me.Pnl_gm0404.Size = New System.Drawing.Size(317, 55)
        Me.Pnl_gm0404.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(1, 8)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(201, 15)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "補強・補修位置　上限       (m)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(1, 34)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(201, 15)
        Me.Label4.TabIndex = 52
        Me.Label4.Text = "補強・補修位置　下限       (m)"
        '
        'Txt_gm0411
        '
        Me.Txt_gm0411.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0411.Location = New System.Drawing.Point(212, 29)
        Me.Txt_gm0411.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0411.Name = "Txt_gm0411"
        Me.Txt_gm0411.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0411.TabIndex = 1
        Me.Txt_gm0411.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0410
        '
        Me.Txt_gm0410.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0410.Location = New System.Drawing.Point(212, 4)
        Me.Txt_gm0410.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0410.Name = "Txt_gm0410"
        Me.Txt_gm0410.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0410.TabIndex = 0
        Me.Txt_gm0410.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(161, 136)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(44, 15)
        Me.Label18.TabIndex = 69
        Me.Label18.Text = " (mm)"
        '
        'Pnl_gm0403
        '
        Me.Pnl_gm0403.Controls.Add(Me.Opt_gm0405)
        Me.Pnl_gm0403.Controls.Add(Me.Txt_gm0418)
        Me.Pnl_gm0403.Controls.Add(Me.Opt_gm0406)
        Me.Pnl_gm0403.Location = New System.Drawing.Point(81, 80)
        Me.Pnl_gm0403.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0403.Name = "Pnl_gm0403"
        Me.Pnl_gm0403.Size = New System.Drawing.Size(230, 50)
        Me.Pnl_gm0403.TabIndex = 3
        '
        'Opt_gm0405
        '
        Me.Opt_gm0405.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0405.Location = New System.Drawing.Point(4, 1)
        Me.Opt_gm0405.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0405.Name = "Opt_gm0405"
        Me.Opt_gm0405.Size = New System.Drawing.Size(117, 24)
        Me.Opt_gm0405.TabIndex = 0
        Me.Opt_gm0405.TabStop = True
        Me.Opt_gm0405.Text = "自動計算"
        Me.Opt_gm0405.UseVisualStyleBackColor = True
        '
        'Txt_gm0418
        '
        Me.Txt_gm0418.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0418.Location = New System.Drawing.Point(131, 25)
        Me.Txt_gm0418.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0418.Name = "Txt_gm0418"
        Me.Txt_gm0418.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0418.TabIndex = 2
        Me.Txt_gm0418.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Opt_gm0406
        '
        Me.Opt_gm0406.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0406.Location = New System.Drawing.Point(4, 25)
        Me.Opt_gm0406.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0406.Name = "Opt_gm0406"
        Me.Opt_gm0406.Size = New System.Drawing.Size(117, 24)
        Me.Opt_gm0406.TabIndex = 1
        Me.Opt_gm0406.TabStop = True
        Me.Opt_gm0406.Text = "直接入力(mm)"
        Me.Opt_gm0406.UseVisualStyleBackColor = True
        '
        'Txt_gm0416
        '
        Me.Txt_gm0416.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0416.Location = New System.Drawing.Point(212, 180)
        Me.Txt_gm0416.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0416.Name = "Txt_gm0416"
        Me.Txt_gm0416.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0416.TabIndex = 6
        Me.Txt_gm0416.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(1, 86)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(52, 15)
        Me.Label44.TabIndex = 68
        Me.Label44.Text = "鋼板径"
        '
        'Txt_gm0414
        '
        Me.Txt_gm0414.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0414.Location = New System.Drawing.Point(212, 155)
        Me.Txt_gm0414.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0414.Name = "Txt_gm0414"
        Me.Txt_gm0414.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0414.TabIndex = 5
        Me.Txt_gm0414.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0413
        '
        Me.Txt_gm0413.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0413.Location = New System.Drawing.Point(212, 130)
        Me.Txt_gm0413.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0413.Name = "Txt_gm0413"
        Me.Txt_gm0413.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0413.TabIndex = 4
        Me.Txt_gm0413.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0412
        '
        Me.Txt_gm0412.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0412.Location = New System.Drawing.Point(212, 54)
        Me.Txt_gm0412.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0412.Name = "Txt_gm0412"
        Me.Txt_gm0412.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm0412.TabIndex = 2
        Me.Txt_gm0412.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(1, 184)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(204, 15)
        Me.Label15.TabIndex = 65
        Me.Label15.Text = "補強材の単位体積重量(kN/m³)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(1, 160)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(190, 15)
        Me.Label11.TabIndex = 62
        Me.Label11.Text = "補強材のヤング係数(kN/mm²)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(1, 58)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(85, 15)
        Me.Label8.TabIndex = 54
        Me.Label8.Text = "コンクリート厚"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(1, 136)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 15)
        Me.Label9.TabIndex = 56
        Me.Label9.Text = "鉄板厚"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Opt_gm0404)
        Me.GroupBox7.Controls.Add(Me.Opt_gm0403)
        Me.GroupBox7.Controls.Add(Me.Opt_gm0402)
        Me.GroupBox7.Location = New System.Drawing.Point(10, 20)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Size = New System.Drawing.Size(305, 101)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "補強方法"
        '
        'Opt_gm0404
        '
        Me.Opt_gm0404.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0404.Location = New System.Drawing.Point(29, 70)
        Me.Opt_gm0404.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0404.Name = "Opt_gm0404"
        Me.Opt_gm0404.Size = New System.Drawing.Size(118, 24)
        Me.Opt_gm0404.TabIndex = 2
        Me.Opt_gm0404.TabStop = True
        Me.Opt_gm0404.Text = "鉄板被覆"
        Me.Opt_gm0404.UseVisualStyleBackColor = True
        '
        'Opt_gm0403
        '
        Me.Opt_gm0403.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0403.Location = New System.Drawing.Point(29, 46)
        Me.Opt_gm0403.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0403.Name = "Opt_gm0403"
        Me.Opt_gm0403.Size = New System.Drawing.Size(118, 24)
        Me.Opt_gm0403.TabIndex = 1
        Me.Opt_gm0403.TabStop = True
        Me.Opt_gm0403.Text = "コンクリート被覆"
        Me.Opt_gm0403.UseVisualStyleBackColor = True
        '
        'Opt_gm0402
        '
        Me.Opt_gm0402.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0402.Location = New System.Drawing.Point(29, 22)
        Me.Opt_gm0402.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0402.Name = "Opt_gm0402"
        Me.Opt_gm0402.Size = New System.Drawing.Size(118, 24)
        Me.Opt_gm0402.TabIndex = 0
        Me.Opt_gm0402.TabStop = True
        Me.Opt_gm0402.Text = "補強なし"
        Me.Opt_gm0402.UseVisualStyleBackColor = True
        '
        'Pnl_gm0400
        '
        Me.Pnl_gm0400.Controls.Add(Me.GroupBox1)
        Me.Pnl_gm0400.Location = New System.Drawing.Point(358, 1)
        Me.Pnl_gm0400.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0400.Name = "Pnl_gm0400"
        Me.Pnl_gm0400.Size = New System.Drawing.Size(334, 479)
        Me.Pnl_gm0400.TabIndex = 1
        '
        'Pnl_gm0401
        '
        Me.Pnl_gm0401.Controls.Add(Me.GroupBox6)
        Me.Pnl_gm0401.Location = New System.Drawing.Point(715, 15)
        Me.Pnl_gm0401.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0401.Name = "Pnl_gm0401"
        Me.Pnl_gm0401.Size = New System.Drawing.Size(334, 479)
        Me.Pnl_gm0401.TabIndex = 19
        '
        'Gpb_gm10
        '
        Me.Gpb_gm10.Controls.Add(Me.GridofTgt)
        Me.Gpb_gm10.Location = New System.Drawing.Point(16, 486)
        Me.Gpb_gm10.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm10.Name = "Gpb_gm10"
        Me.Gpb_gm10.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm10.Size = New System.Drawing.Size(445, 111)
        Me.Gpb_gm10.TabIndex = 20
        Me.Gpb_gm10.TabStop = False
        Me.Gpb_gm10.Text = "継手の設定"
        '
        'GridofTgt
        '
        Me.GridofTgt.AEC_Cell_Col_Flg = True
        Me.GridofTgt.AEC_Cell_EditFlg = True
        Me.GridofTgt.AEC_Cell_MAX_Value = 0
        Me.GridofTgt.AEC_Cell_MIN_Value = 0
        Me.GridofTgt.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofTgt.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofTgt.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofTgt.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofTgt.AEC_EnterFlg = False
        Me.GridofTgt.AEC_GridName = ""
        Me.GridofTgt.AEC_Gyo_CFlg = False
        Me.GridofTgt.AEC_Gyo_Nmax = 0
        Me.GridofTgt.AEC_HelpMsgCtl = Nothing
        Me.GridofTgt.AEC_HelpMsgFlag = False
        Me.GridofTgt.Aec_Img_Click_Flg = True
        Me.GridofTgt.AEC_Img_Enb_Change = 0
        Me.GridofTgt.AEC_KeyCmdDelFlg = False
        Me.GridofTgt.AEC_LeaveEv_Flg = Byte.MinValue
        Me.GridofTgt.AEC_LineMenuFlag = False
        Me.GridofTgt.AEC_LineNoFlag = False
        Me.GridofTgt.AEC_ReadOnly_Flg = False
        Me.GridofTgt.AEC_RowCount = 0
        Me.GridofTgt.AEC_SelectCellColor_Flg = False
        Me.GridofTgt.AEC_Txt_Enb_Change = 0
        Me.GridofTgt.AllowUserToAddRows = False
        Me.GridofTgt.AllowUserToDeleteRows = False
        Me.GridofTgt.AllowUserToResizeColumns = False
        Me.GridofTgt.AllowUserToResizeRows = False
        Me.GridofTgt.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTgt.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridofTgt.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofTgt.DefaultCellStyle = DataGridViewCellStyle8
        Me.GridofTgt.Location = New System.Drawing.Point(17, 18)
        Me.GridofTgt.Name = "GridofTgt"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTgt.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridofTgt.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofTgt.RowTemplate.Height = 18
        Me.GridofTgt.ShowCellToolTips = False
        Me.GridofTgt.Size = New System.Drawing.Size(409, 84)
        Me.GridofTgt.TabIndex = 0
        '
        'Chk_gm02
        '
        Me.Chk_gm02.AutoSize = True
        Me.Chk_gm02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_gm02.Location = New System.Drawing.Point(526, 504)
        Me.Chk_gm02.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm02.Name = "Chk_gm02"
        Me.Chk_gm02.Size = New System.Drawing.Size(154, 19)
        Me.Chk_gm02.TabIndex = 21
        Me.Chk_gm02.Text = "継手位置詳細設定"
        Me.Chk_gm02.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(156, 61)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 15)
        Me.Label5.TabIndex = 70
        Me.Label5.Text = " (mm)"
        '
        'frmKuiSun
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1090, 1456)
        Me.ControlBox = False
        Me.Controls.Add(Me.Chk_gm02)
        Me.Controls.Add(Me.Gpb_gm10)
        Me.Controls.Add(Me.Pnl_gm0401)
        Me.Controls.Add(Me.Pnl_gm0400)
        Me.Controls.Add(Me.Btn_OK)
        Me.Controls.Add(Me.Pnl_gm10)
        Me.Controls.Add(Me.Btn_Cancel)
        Me.Controls.Add(Me.Pic_gm)
        Me.Controls.Add(Me.Gpb_gm05)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKuiSun"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "杭寸法諸元"
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.GridofJuten, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Gpb_gm05.ResumeLayout(False)
        Me.Gpb_gm05.PerformLayout()
        Me.Pnl_gm10.ResumeLayout(False)
        Me.Pnl_gm10.PerformLayout()
        CType(Me.Pic_gm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.Pnl_gm0402.ResumeLayout(False)
        Me.Pnl_gm0402.PerformLayout()
        Me.Pnl_gm0404.ResumeLayout(False)
        Me.Pnl_gm0404.PerformLayout()
        Me.Pnl_gm0403.ResumeLayout(False)
        Me.Pnl_gm0403.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.Pnl_gm0400.ResumeLayout(False)
        Me.Pnl_gm0401.ResumeLayout(False)
        Me.Gpb_gm10.ResumeLayout(False)
        CType(Me.GridofTgt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GridofJuten As BRIRITRO.AEC_GRID
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0407 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0408 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_gm0400 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0406 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0401 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0400 As System.Windows.Forms.TextBox
    Friend WithEvents Label183 As System.Windows.Forms.Label
    Friend WithEvents Label182 As System.Windows.Forms.Label
    Friend WithEvents Label181 As System.Windows.Forms.Label
    Friend WithEvents Label180 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0403 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0402 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm05 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0405 As System.Windows.Forms.TextBox
    Friend WithEvents Label185 As System.Windows.Forms.Label
    Friend WithEvents Label184 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0404 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0409 As System.Windows.Forms.TextBox
    Friend WithEvents Opt_gm0401 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0400 As System.Windows.Forms.RadioButton
    Friend WithEvents Btn_OK As System.Windows.Forms.Button
    Friend WithEvents Pnl_gm10 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Btn_gm0410 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0403 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0402 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0401 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm0400 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_gm0411 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0400 As System.Windows.Forms.Button
    Friend WithEvents Btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents Pic_gm As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0404 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0403 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0402 As System.Windows.Forms.RadioButton
    Friend WithEvents Txt_gm0410 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0411 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0414 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0413 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0412 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm0402 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_gm0400 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_gm0401 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0415 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0416 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0417 As System.Windows.Forms.TextBox
    Friend WithEvents Pnl_gm0403 As System.Windows.Forms.Panel
    Friend WithEvents Opt_gm0405 As System.Windows.Forms.RadioButton
    Friend WithEvents Txt_gm0418 As System.Windows.Forms.TextBox
    Friend WithEvents Opt_gm0406 As System.Windows.Forms.RadioButton
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Cmb_gm0420 As BRIRITRO.AEC_ComboBox
    Friend WithEvents Cmb_gm0421 As BRIRITRO.AEC_ComboBox
    Friend WithEvents Cmb_gm0422 As BRIRITRO.AEC_ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm10 As System.Windows.Forms.GroupBox
    Friend WithEvents GridofTgt As BRIRITRO.AEC_GRID
    Friend WithEvents Chk_gm02 As System.Windows.Forms.CheckBox
    Friend WithEvents Pnl_gm0404 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
