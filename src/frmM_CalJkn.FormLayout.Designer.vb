Partial Class frmM_CalJkn
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Tab_C008 = New System.Windows.Forms.TabControl()
        Me.Tab_P080 = New System.Windows.Forms.TabPage()
        Me.Pnl_gm0801 = New System.Windows.Forms.Panel()
        Me.GridofKuiSeko = New BRIRITRO.GARDENIA_GRID()
        Me.Chk_gm0805 = New System.Windows.Forms.CheckBox()
        Me.Pnl_gm0800 = New System.Windows.Forms.Panel()
        Me.Cmb_gm0800 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0805 = New System.Windows.Forms.Button()
        Me.Btn_gm0808 = New System.Windows.Forms.Button()
        Me.Btn_gm0806 = New System.Windows.Forms.Button()
        Me.Btn_gm0804 = New System.Windows.Forms.Button()
        Me.Btn_gm0807 = New System.Windows.Forms.Button()
        Me.Bt_Help080 = New System.Windows.Forms.Button()
        Me.Gpb_gm0801 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0729 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0855 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0854 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0826 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0859 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0858 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0857 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0856 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0811 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0809 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0808 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0807 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0809 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Opt_gm0860 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0861 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Opt_gm0804 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Opt_gm0803 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0800 = New System.Windows.Forms.GroupBox()
        Me.Btn_gm0803 = New System.Windows.Forms.Button()
        Me.Btn_gm0802 = New System.Windows.Forms.Button()
        Me.Btn_gm0801 = New System.Windows.Forms.Button()
        Me.Btn_gm0800 = New System.Windows.Forms.Button()
        Me.Chk_gm0803 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0802 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0801 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0800 = New System.Windows.Forms.CheckBox()
        Me.Gpb_gm0808 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0802 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0801 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0800 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0810 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0846 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0806 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0805 = New System.Windows.Forms.RadioButton()
        Me.Tab_P081 = New System.Windows.Forms.TabPage()
        Me.Gpb_gm0828 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0848 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0847 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0825 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0863 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0862 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0843 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0842 = New System.Windows.Forms.RadioButton()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0841 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0840 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0819 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0830 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0829 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0804 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0819 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0807 = New System.Windows.Forms.GroupBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Opt_gm0821 = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Opt_gm0820 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0818 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0821 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0865 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0864 = New System.Windows.Forms.RadioButton()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0845 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0844 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0824 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0839 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0838 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0823 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0837 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0836 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0822 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0835 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0834 = New System.Windows.Forms.RadioButton()
        Me.Chk_gm0810 = New System.Windows.Forms.CheckBox()
        Me.Gpb_gm0820 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0833 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0832 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0831 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0803 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0815 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0806 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Opt_gm0817 = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Opt_gm0816 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0814 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0827 = New System.Windows.Forms.GroupBox()
        Me.Btn_gm0883 = New System.Windows.Forms.Button()
        Me.Btn_gm0882 = New System.Windows.Forms.Button()
        Me.Btn_gm0881 = New System.Windows.Forms.Button()
        Me.Btn_gm0880 = New System.Windows.Forms.Button()
        Me.Chk_gm0823 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0822 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0821 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0820 = New System.Windows.Forms.CheckBox()
        Me.Bt_Help081 = New System.Windows.Forms.Button()
        Me.Gpb_gm0815 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0828 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0827 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0814 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Cmb_TK0802 = New BRIRITRO.GARDENIA_ComboBox()
        Me.Cmb_TK0803 = New BRIRITRO.GARDENIA_ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Cmb_TK0800 = New BRIRITRO.GARDENIA_ComboBox()
        Me.Cmb_TK0801 = New BRIRITRO.GARDENIA_ComboBox()
        Me.Lbl_gm0801 = New System.Windows.Forms.Label()
        Me.Lbl_gm0800 = New System.Windows.Forms.Label()
        Me.Gpb_gm0813 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0826 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0825 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0824 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0812 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0823 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0822 = New System.Windows.Forms.RadioButton()
        Me.Tab_P082 = New System.Windows.Forms.TabPage()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Opt_gm0853 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0852 = New System.Windows.Forms.RadioButton()
        Me.Panel563 = New System.Windows.Forms.Panel()
        Me.Label816 = New System.Windows.Forms.Label()
        Me.Panel564 = New System.Windows.Forms.Panel()
        Me.Label725 = New System.Windows.Forms.Label()
        Me.GridofTKK = New BRIRITRO.GARDENIA_GRID()
        Me.Gpb_gm0817 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm0854 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0853 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0852 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0851 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0850 = New System.Windows.Forms.CheckBox()
        Me.Gpb_gm0818 = New System.Windows.Forms.GroupBox()
        Me.GridofCaseName = New BRIRITRO.GARDENIA_GRID()
        Me.Bt_Help082 = New System.Windows.Forms.Button()
        Me.Gpb_gm0816 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0851 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0850 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0802 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0811 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0805 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0813 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0812 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0810 = New System.Windows.Forms.RadioButton()
        Me.Tab_C008.SuspendLayout()
        Me.Tab_P080.SuspendLayout()
        Me.Pnl_gm0801.SuspendLayout()
        CType(Me.GridofKuiSeko, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_gm0800.SuspendLayout()
        Me.Gpb_gm0801.SuspendLayout()
        Me.Gpb_gm0729.SuspendLayout()
        Me.Gpb_gm0826.SuspendLayout()
        Me.Gpb_gm0811.SuspendLayout()
        Me.Gpb_gm0809.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Gpb_gm0800.SuspendLayout()
        Me.Gpb_gm0808.SuspendLayout()
        Me.Gpb_gm0810.SuspendLayout()
        Me.Tab_P081.SuspendLayout()
        Me.Gpb_gm0828.SuspendLayout()
        Me.Gpb_gm0825.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Gpb_gm0819.SuspendLayout()
        Me.Gpb_gm0804.SuspendLayout()
        Me.Gpb_gm0807.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Gpb_gm0821.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.Gpb_gm0824.SuspendLayout()
        Me.Gpb_gm0823.SuspendLayout()
        Me.Gpb_gm0822.SuspendLayout()
        Me.Gpb_gm0820.SuspendLayout()
        Me.Gpb_gm0803.SuspendLayout()
        Me.Gpb_gm0806.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Gpb_gm0827.SuspendLayout()
        Me.Gpb_gm0815.SuspendLayout()
        Me.Gpb_gm0814.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Gpb_gm0813.SuspendLayout()
        Me.Gpb_gm0812.SuspendLayout()
        Me.Tab_P082.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel563.SuspendLayout()
        Me.Panel564.SuspendLayout()
        CType(Me.GridofTKK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0817.SuspendLayout()
        Me.Gpb_gm0818.SuspendLayout()
        CType(Me.GridofCaseName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0816.SuspendLayout()
        Me.Gpb_gm0802.SuspendLayout()
        Me.Gpb_gm0805.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C008
        '
        Me.Tab_C008.Controls.Add(Me.Tab_P080)
        Me.Tab_C008.Controls.Add(Me.Tab_P081)
        Me.Tab_C008.Controls.Add(Me.Tab_P082)
        Me.Tab_C008.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C008.Location = New System.Drawing.Point(61, 153)
        Me.Tab_C008.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C008.Name = "Tab_C008"
        Me.Tab_C008.SelectedIndex = 0
        Me.Tab_C008.Size = New System.Drawing.Size(944, 566)
        Me.Tab_C008.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C008.TabIndex = 13
        '
        'Tab_P080
        '
        Me.Tab_P080.Controls.Add(Me.Pnl_gm0801)
        Me.Tab_P080.Controls.Add(Me.Bt_Help080)
        Me.Tab_P080.Controls.Add(Me.Gpb_gm0801)
        Me.Tab_P080.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P080.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P080.Name = "Tab_P080"
        Me.Tab_P080.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P080.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P080.TabIndex = 0
        Me.Tab_P080.Text = "計算条件１"
        Me.Tab_P080.UseVisualStyleBackColor = True
        '
        'Pnl_gm0801
        '
        Me.Pnl_gm0801.Controls.Add(Me.GridofKuiSeko)
        Me.Pnl_gm0801.Controls.Add(Me.Chk_gm0805)
        Me.Pnl_gm0801.Controls.Add(Me.Pnl_gm0800)
        Me.Pnl_gm0801.Location = New System.Drawing.Point(3, 349)
        Me.Pnl_gm0801.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0801.Name = "Pnl_gm0801"
        Me.Pnl_gm0801.Size = New System.Drawing.Size(925, 182)
        Me.Pnl_gm0801.TabIndex = 2
        '
        'GridofKuiSeko
        '
        Me.GridofKuiSeko.GARDENIA_Cell_Col_Flg = True
        Me.GridofKuiSeko.GARDENIA_Cell_EditFlg = True
        Me.GridofKuiSeko.GARDENIA_Cell_MAX_Value = 0
        Me.GridofKuiSeko.GARDENIA_Cell_MIN_Value = 0
        Me.GridofKuiSeko.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKuiSeko.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKuiSeko.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKuiSeko.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofKuiSeko.GARDENIA_EnterFlg = False
        Me.GridofKuiSeko.GARDENIA_GridName = ""
        Me.GridofKuiSeko.GARDENIA_Gyo_CFlg = False
        Me.GridofKuiSeko.GARDENIA_Gyo_Nmax = 0
        Me.GridofKuiSeko.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofKuiSeko.GARDENIA_HelpMsgFlag = False
        Me.GridofKuiSeko.Gardenia_Img_Click_Flg = True
        Me.GridofKuiSeko.GARDENIA_Img_Enb_Change = 0
        Me.GridofKuiSeko.GARDENIA_KeyCmdDelFlg = False
        Me.GridofKuiSeko.GARDENIA_LeaveEv_Flg = 0
        Me.GridofKuiSeko.GARDENIA_LineMenuFlag = False
        Me.GridofKuiSeko.GARDENIA_LineNoFlag = False
        Me.GridofKuiSeko.GARDENIA_ReadOnly_Flg = False
        Me.GridofKuiSeko.GARDENIA_RowCount = 0
        Me.GridofKuiSeko.GARDENIA_SelectCellColor_Flg = False
        Me.GridofKuiSeko.GARDENIA_Txt_Enb_Change = 0
        Me.GridofKuiSeko.AllowUserToAddRows = False
        Me.GridofKuiSeko.AllowUserToDeleteRows = False
        Me.GridofKuiSeko.AllowUserToResizeColumns = False
        Me.GridofKuiSeko.AllowUserToResizeRows = False
        Me.GridofKuiSeko.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiSeko.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofKuiSeko.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKuiSeko.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofKuiSeko.Location = New System.Drawing.Point(3, 36)
        Me.GridofKuiSeko.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKuiSeko.Name = "GridofKuiSeko"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiSeko.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofKuiSeko.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKuiSeko.RowTemplate.Height = 18
        Me.GridofKuiSeko.ShowCellToolTips = False
        Me.GridofKuiSeko.Size = New System.Drawing.Size(920, 138)
        Me.GridofKuiSeko.TabIndex = 2
        '
        'Chk_gm0805
        '
        Me.Chk_gm0805.Location = New System.Drawing.Point(3, 12)
        Me.Chk_gm0805.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0805.Name = "Chk_gm0805"
        Me.Chk_gm0805.Size = New System.Drawing.Size(189, 20)
        Me.Chk_gm0805.TabIndex = 0
        Me.Chk_gm0805.Text = "法線平行方向毎に設定"
        Me.Chk_gm0805.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0805.UseVisualStyleBackColor = True
        '
        'Pnl_gm0800
        '
        Me.Pnl_gm0800.Controls.Add(Me.Cmb_gm0800)
        Me.Pnl_gm0800.Controls.Add(Me.Btn_gm0805)
        Me.Pnl_gm0800.Controls.Add(Me.Btn_gm0808)
        Me.Pnl_gm0800.Controls.Add(Me.Btn_gm0806)
        Me.Pnl_gm0800.Controls.Add(Me.Btn_gm0804)
        Me.Pnl_gm0800.Controls.Add(Me.Btn_gm0807)
        Me.Pnl_gm0800.Location = New System.Drawing.Point(196, 4)
        Me.Pnl_gm0800.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0800.Name = "Pnl_gm0800"
        Me.Pnl_gm0800.Size = New System.Drawing.Size(688, 29)
        Me.Pnl_gm0800.TabIndex = 1
        '
        'Cmb_gm0800
        '
        Me.Cmb_gm0800.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0800.FormattingEnabled = True
        Me.Cmb_gm0800.Location = New System.Drawing.Point(3, 3)
        Me.Cmb_gm0800.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0800.Name = "Cmb_gm0800"
        Me.Cmb_gm0800.Size = New System.Drawing.Size(256, 23)
        Me.Cmb_gm0800.TabIndex = 0
        '
        'Btn_gm0805
        '
        Me.Btn_gm0805.Location = New System.Drawing.Point(304, 2)
        Me.Btn_gm0805.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0805.Name = "Btn_gm0805"
        Me.Btn_gm0805.Size = New System.Drawing.Size(46, 25)
        Me.Btn_gm0805.TabIndex = 2
        Me.Btn_gm0805.Text = "<"
        Me.Btn_gm0805.UseVisualStyleBackColor = True
        '
        'Btn_gm0808
        '
        Me.Btn_gm0808.Location = New System.Drawing.Point(439, 2)
        Me.Btn_gm0808.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0808.Name = "Btn_gm0808"
        Me.Btn_gm0808.Size = New System.Drawing.Size(223, 25)
        Me.Btn_gm0808.TabIndex = 5
        Me.Btn_gm0808.Text = "法線平行方向一括コピー"
        Me.Btn_gm0808.UseVisualStyleBackColor = True
        '
        'Btn_gm0806
        '
        Me.Btn_gm0806.Location = New System.Drawing.Point(349, 2)
        Me.Btn_gm0806.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0806.Name = "Btn_gm0806"
        Me.Btn_gm0806.Size = New System.Drawing.Size(46, 25)
        Me.Btn_gm0806.TabIndex = 3
        Me.Btn_gm0806.Text = ">"
        Me.Btn_gm0806.UseVisualStyleBackColor = True
        '
        'Btn_gm0804
        '
        Me.Btn_gm0804.Location = New System.Drawing.Point(259, 2)
        Me.Btn_gm0804.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0804.Name = "Btn_gm0804"
        Me.Btn_gm0804.Size = New System.Drawing.Size(46, 25)
        Me.Btn_gm0804.TabIndex = 1
        Me.Btn_gm0804.Text = "<<"
        Me.Btn_gm0804.UseVisualStyleBackColor = True
        '
        'Btn_gm0807
        '
        Me.Btn_gm0807.Location = New System.Drawing.Point(394, 2)
        Me.Btn_gm0807.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0807.Name = "Btn_gm0807"
        Me.Btn_gm0807.Size = New System.Drawing.Size(46, 25)
        Me.Btn_gm0807.TabIndex = 4
        Me.Btn_gm0807.Text = ">>"
        Me.Btn_gm0807.UseVisualStyleBackColor = True
        '
        'Bt_Help080
        '
        Me.Bt_Help080.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help080.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help080.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help080.Name = "Bt_Help080"
        Me.Bt_Help080.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help080.TabIndex = 5
        Me.Bt_Help080.Text = "ヘルプ"
        Me.Bt_Help080.UseVisualStyleBackColor = True
        '
        'Gpb_gm0801
        '
        Me.Gpb_gm0801.Controls.Add(Me.Gpb_gm0729)
        Me.Gpb_gm0801.Controls.Add(Me.Gpb_gm0826)
        Me.Gpb_gm0801.Controls.Add(Me.Gpb_gm0811)
        Me.Gpb_gm0801.Controls.Add(Me.Gpb_gm0809)
        Me.Gpb_gm0801.Controls.Add(Me.Gpb_gm0800)
        Me.Gpb_gm0801.Controls.Add(Me.Gpb_gm0808)
        Me.Gpb_gm0801.Controls.Add(Me.Gpb_gm0810)
        Me.Gpb_gm0801.Location = New System.Drawing.Point(6, 29)
        Me.Gpb_gm0801.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0801.Name = "Gpb_gm0801"
        Me.Gpb_gm0801.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0801.Size = New System.Drawing.Size(920, 312)
        Me.Gpb_gm0801.TabIndex = 1
        Me.Gpb_gm0801.TabStop = False
        Me.Gpb_gm0801.Text = "フレーム計算"
        '
        'Gpb_gm0729
        '
        Me.Gpb_gm0729.Controls.Add(Me.Opt_gm0855)
        Me.Gpb_gm0729.Controls.Add(Me.Opt_gm0854)
        Me.Gpb_gm0729.Location = New System.Drawing.Point(592, 252)
        Me.Gpb_gm0729.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0729.Name = "Gpb_gm0729"
        Me.Gpb_gm0729.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0729.Size = New System.Drawing.Size(313, 52)
        Me.Gpb_gm0729.TabIndex = 7
        Me.Gpb_gm0729.TabStop = False
        Me.Gpb_gm0729.Text = "周面摩擦の算出に用いる長さ"
        '
        'Opt_gm0855
        '
        Me.Opt_gm0855.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0855.Location = New System.Drawing.Point(179, 19)
        Me.Opt_gm0855.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0855.Name = "Opt_gm0855"
        Me.Opt_gm0855.Size = New System.Drawing.Size(110, 24)
        Me.Opt_gm0855.TabIndex = 1
        Me.Opt_gm0855.TabStop = True
        Me.Opt_gm0855.Text = "鉛直方向長さ"
        Me.Opt_gm0855.UseVisualStyleBackColor = True
        '
        'Opt_gm0854
        '
        Me.Opt_gm0854.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0854.Location = New System.Drawing.Point(17, 19)
        Me.Opt_gm0854.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0854.Name = "Opt_gm0854"
        Me.Opt_gm0854.Size = New System.Drawing.Size(110, 24)
        Me.Opt_gm0854.TabIndex = 0
        Me.Opt_gm0854.TabStop = True
        Me.Opt_gm0854.Text = "実寸長"
        Me.Opt_gm0854.UseVisualStyleBackColor = True
        '
        'Gpb_gm0826
        '
        Me.Gpb_gm0826.Controls.Add(Me.Opt_gm0859)
        Me.Gpb_gm0826.Controls.Add(Me.Opt_gm0858)
        Me.Gpb_gm0826.Controls.Add(Me.Opt_gm0857)
        Me.Gpb_gm0826.Controls.Add(Me.Opt_gm0856)
        Me.Gpb_gm0826.Location = New System.Drawing.Point(592, 16)
        Me.Gpb_gm0826.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0826.Name = "Gpb_gm0826"
        Me.Gpb_gm0826.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0826.Size = New System.Drawing.Size(313, 118)
        Me.Gpb_gm0826.TabIndex = 5
        Me.Gpb_gm0826.TabStop = False
        Me.Gpb_gm0826.Text = "中堀鋼管（平成29年道路橋示方書）"
        '
        'Opt_gm0859
        '
        Me.Opt_gm0859.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0859.Location = New System.Drawing.Point(17, 88)
        Me.Opt_gm0859.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0859.Name = "Opt_gm0859"
        Me.Opt_gm0859.Size = New System.Drawing.Size(272, 24)
        Me.Opt_gm0859.TabIndex = 3
        Me.Opt_gm0859.TabStop = True
        Me.Opt_gm0859.Text = "セメントミルク噴出撹拌方式（先端砂礫層）"
        Me.Opt_gm0859.UseVisualStyleBackColor = True
        '
        'Opt_gm0858
        '
        Me.Opt_gm0858.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0858.Location = New System.Drawing.Point(17, 65)
        Me.Opt_gm0858.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0858.Name = "Opt_gm0858"
        Me.Opt_gm0858.Size = New System.Drawing.Size(272, 24)
        Me.Opt_gm0858.TabIndex = 2
        Me.Opt_gm0858.TabStop = True
        Me.Opt_gm0858.Text = "セメントミルク噴出攪拌方式（先端砂層）"
        Me.Opt_gm0858.UseVisualStyleBackColor = True
        '
        'Opt_gm0857
        '
        Me.Opt_gm0857.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0857.Location = New System.Drawing.Point(17, 42)
        Me.Opt_gm0857.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0857.Name = "Opt_gm0857"
        Me.Opt_gm0857.Size = New System.Drawing.Size(272, 24)
        Me.Opt_gm0857.TabIndex = 1
        Me.Opt_gm0857.TabStop = True
        Me.Opt_gm0857.Text = "最終打撃方式（先端砂層及び砂礫層）"
        Me.Opt_gm0857.UseVisualStyleBackColor = True
        '
        'Opt_gm0856
        '
        Me.Opt_gm0856.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0856.Location = New System.Drawing.Point(17, 19)
        Me.Opt_gm0856.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0856.Name = "Opt_gm0856"
        Me.Opt_gm0856.Size = New System.Drawing.Size(272, 24)
        Me.Opt_gm0856.TabIndex = 0
        Me.Opt_gm0856.TabStop = True
        Me.Opt_gm0856.Text = "最終打撃方式（先端粘性土層）"
        Me.Opt_gm0856.UseVisualStyleBackColor = True
        '
        'Gpb_gm0811
        '
        Me.Gpb_gm0811.Controls.Add(Me.Opt_gm0809)
        Me.Gpb_gm0811.Controls.Add(Me.Opt_gm0808)
        Me.Gpb_gm0811.Controls.Add(Me.Opt_gm0807)
        Me.Gpb_gm0811.Location = New System.Drawing.Point(592, 137)
        Me.Gpb_gm0811.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0811.Name = "Gpb_gm0811"
        Me.Gpb_gm0811.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0811.Size = New System.Drawing.Size(313, 94)
        Me.Gpb_gm0811.TabIndex = 6
        Me.Gpb_gm0811.TabStop = False
        Me.Gpb_gm0811.Text = "鋼管杭の打設工法（平成24年道路橋示方書）"
        '
        'Opt_gm0809
        '
        Me.Opt_gm0809.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0809.Location = New System.Drawing.Point(17, 65)
        Me.Opt_gm0809.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0809.Name = "Opt_gm0809"
        Me.Opt_gm0809.Size = New System.Drawing.Size(272, 24)
        Me.Opt_gm0809.TabIndex = 2
        Me.Opt_gm0809.TabStop = True
        Me.Opt_gm0809.Text = "中堀鋼管（平成24年道路橋示方書）"
        Me.Opt_gm0809.UseVisualStyleBackColor = True
        '
        'Opt_gm0808
        '
        Me.Opt_gm0808.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0808.Location = New System.Drawing.Point(17, 42)
        Me.Opt_gm0808.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0808.Name = "Opt_gm0808"
        Me.Opt_gm0808.Size = New System.Drawing.Size(272, 24)
        Me.Opt_gm0808.TabIndex = 1
        Me.Opt_gm0808.TabStop = True
        Me.Opt_gm0808.Text = "打込鋼管（バイブロハンマ工法）"
        Me.Opt_gm0808.UseVisualStyleBackColor = True
        '
        'Opt_gm0807
        '
        Me.Opt_gm0807.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0807.Location = New System.Drawing.Point(17, 19)
        Me.Opt_gm0807.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0807.Name = "Opt_gm0807"
        Me.Opt_gm0807.Size = New System.Drawing.Size(272, 24)
        Me.Opt_gm0807.TabIndex = 0
        Me.Opt_gm0807.TabStop = True
        Me.Opt_gm0807.Text = "打込鋼管（打撃工法）"
        Me.Opt_gm0807.UseVisualStyleBackColor = True
        '
        'Gpb_gm0809
        '
        Me.Gpb_gm0809.Controls.Add(Me.Panel2)
        Me.Gpb_gm0809.Controls.Add(Me.Panel1)
        Me.Gpb_gm0809.Location = New System.Drawing.Point(299, 127)
        Me.Gpb_gm0809.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0809.Name = "Gpb_gm0809"
        Me.Gpb_gm0809.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0809.Size = New System.Drawing.Size(275, 104)
        Me.Gpb_gm0809.TabIndex = 3
        Me.Gpb_gm0809.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Opt_gm0860)
        Me.Panel2.Controls.Add(Me.Opt_gm0861)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(4, 53)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(268, 40)
        Me.Panel2.TabIndex = 9
        '
        'Opt_gm0860
        '
        Me.Opt_gm0860.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0860.Location = New System.Drawing.Point(144, 4)
        Me.Opt_gm0860.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0860.Name = "Opt_gm0860"
        Me.Opt_gm0860.Size = New System.Drawing.Size(60, 31)
        Me.Opt_gm0860.TabIndex = 0
        Me.Opt_gm0860.TabStop = True
        Me.Opt_gm0860.Text = "しない"
        Me.Opt_gm0860.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0860.UseVisualStyleBackColor = True
        '
        'Opt_gm0861
        '
        Me.Opt_gm0861.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0861.Location = New System.Drawing.Point(204, 4)
        Me.Opt_gm0861.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0861.Name = "Opt_gm0861"
        Me.Opt_gm0861.Size = New System.Drawing.Size(60, 31)
        Me.Opt_gm0861.TabIndex = 1
        Me.Opt_gm0861.TabStop = True
        Me.Opt_gm0861.Text = "する"
        Me.Opt_gm0861.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0861.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(3, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(135, 33)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "断面積－充填材、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "補強・補修材の考慮"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Opt_gm0804)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Opt_gm0803)
        Me.Panel1.Location = New System.Drawing.Point(4, 13)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(268, 40)
        Me.Panel1.TabIndex = 8
        '
        'Opt_gm0804
        '
        Me.Opt_gm0804.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0804.Location = New System.Drawing.Point(204, 5)
        Me.Opt_gm0804.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0804.Name = "Opt_gm0804"
        Me.Opt_gm0804.Size = New System.Drawing.Size(60, 31)
        Me.Opt_gm0804.TabIndex = 1
        Me.Opt_gm0804.TabStop = True
        Me.Opt_gm0804.Text = "する"
        Me.Opt_gm0804.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0804.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "杭自重の考慮"
        '
        'Opt_gm0803
        '
        Me.Opt_gm0803.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0803.Location = New System.Drawing.Point(144, 5)
        Me.Opt_gm0803.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0803.Name = "Opt_gm0803"
        Me.Opt_gm0803.Size = New System.Drawing.Size(60, 31)
        Me.Opt_gm0803.TabIndex = 0
        Me.Opt_gm0803.TabStop = True
        Me.Opt_gm0803.Text = "しない"
        Me.Opt_gm0803.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0803.UseVisualStyleBackColor = True
        '
        'Gpb_gm0800
        '
        Me.Gpb_gm0800.Controls.Add(Me.Btn_gm0803)
        Me.Gpb_gm0800.Controls.Add(Me.Btn_gm0802)
        Me.Gpb_gm0800.Controls.Add(Me.Btn_gm0801)
        Me.Gpb_gm0800.Controls.Add(Me.Btn_gm0800)
        Me.Gpb_gm0800.Controls.Add(Me.Chk_gm0803)
        Me.Gpb_gm0800.Controls.Add(Me.Chk_gm0802)
        Me.Gpb_gm0800.Controls.Add(Me.Chk_gm0801)
        Me.Gpb_gm0800.Controls.Add(Me.Chk_gm0800)
        Me.Gpb_gm0800.Location = New System.Drawing.Point(11, 115)
        Me.Gpb_gm0800.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0800.Name = "Gpb_gm0800"
        Me.Gpb_gm0800.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0800.Size = New System.Drawing.Size(275, 116)
        Me.Gpb_gm0800.TabIndex = 1
        Me.Gpb_gm0800.TabStop = False
        Me.Gpb_gm0800.Text = "杭本数の設定"
        '
        'Btn_gm0803
        '
        Me.Btn_gm0803.Location = New System.Drawing.Point(172, 86)
        Me.Btn_gm0803.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0803.Name = "Btn_gm0803"
        Me.Btn_gm0803.Size = New System.Drawing.Size(84, 25)
        Me.Btn_gm0803.TabIndex = 7
        Me.Btn_gm0803.Text = "設定"
        Me.Btn_gm0803.UseVisualStyleBackColor = True
        '
        'Btn_gm0802
        '
        Me.Btn_gm0802.Location = New System.Drawing.Point(172, 62)
        Me.Btn_gm0802.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0802.Name = "Btn_gm0802"
        Me.Btn_gm0802.Size = New System.Drawing.Size(84, 25)
        Me.Btn_gm0802.TabIndex = 6
        Me.Btn_gm0802.Text = "設定"
        Me.Btn_gm0802.UseVisualStyleBackColor = True
        '
        'Btn_gm0801
        '
        Me.Btn_gm0801.Location = New System.Drawing.Point(172, 38)
        Me.Btn_gm0801.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0801.Name = "Btn_gm0801"
        Me.Btn_gm0801.Size = New System.Drawing.Size(84, 25)
        Me.Btn_gm0801.TabIndex = 5
        Me.Btn_gm0801.Text = "設定"
        Me.Btn_gm0801.UseVisualStyleBackColor = True
        '
        'Btn_gm0800
        '
        Me.Btn_gm0800.Location = New System.Drawing.Point(172, 14)
        Me.Btn_gm0800.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0800.Name = "Btn_gm0800"
        Me.Btn_gm0800.Size = New System.Drawing.Size(84, 25)
        Me.Btn_gm0800.TabIndex = 4
        Me.Btn_gm0800.Text = "設定"
        Me.Btn_gm0800.UseVisualStyleBackColor = True
        '
        'Chk_gm0803
        '
        Me.Chk_gm0803.AutoSize = True
        Me.Chk_gm0803.Location = New System.Drawing.Point(20, 89)
        Me.Chk_gm0803.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0803.Name = "Chk_gm0803"
        Me.Chk_gm0803.Size = New System.Drawing.Size(126, 19)
        Me.Chk_gm0803.TabIndex = 3
        Me.Chk_gm0803.Text = "法線直角方向２"
        Me.Chk_gm0803.UseVisualStyleBackColor = True
        '
        'Chk_gm0802
        '
        Me.Chk_gm0802.AutoSize = True
        Me.Chk_gm0802.Location = New System.Drawing.Point(20, 65)
        Me.Chk_gm0802.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0802.Name = "Chk_gm0802"
        Me.Chk_gm0802.Size = New System.Drawing.Size(126, 19)
        Me.Chk_gm0802.TabIndex = 2
        Me.Chk_gm0802.Text = "法線直角方向１"
        Me.Chk_gm0802.UseVisualStyleBackColor = True
        '
        'Chk_gm0801
        '
        Me.Chk_gm0801.AutoSize = True
        Me.Chk_gm0801.Location = New System.Drawing.Point(20, 41)
        Me.Chk_gm0801.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0801.Name = "Chk_gm0801"
        Me.Chk_gm0801.Size = New System.Drawing.Size(126, 19)
        Me.Chk_gm0801.TabIndex = 1
        Me.Chk_gm0801.Text = "法線平行方向２"
        Me.Chk_gm0801.UseVisualStyleBackColor = True
        '
        'Chk_gm0800
        '
        Me.Chk_gm0800.AutoSize = True
        Me.Chk_gm0800.Location = New System.Drawing.Point(20, 17)
        Me.Chk_gm0800.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0800.Name = "Chk_gm0800"
        Me.Chk_gm0800.Size = New System.Drawing.Size(126, 19)
        Me.Chk_gm0800.TabIndex = 0
        Me.Chk_gm0800.Text = "法線平行方向１"
        Me.Chk_gm0800.UseVisualStyleBackColor = True
        '
        'Gpb_gm0808
        '
        Me.Gpb_gm0808.Controls.Add(Me.Opt_gm0802)
        Me.Gpb_gm0808.Controls.Add(Me.Opt_gm0801)
        Me.Gpb_gm0808.Controls.Add(Me.Opt_gm0800)
        Me.Gpb_gm0808.Location = New System.Drawing.Point(11, 16)
        Me.Gpb_gm0808.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0808.Name = "Gpb_gm0808"
        Me.Gpb_gm0808.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0808.Size = New System.Drawing.Size(275, 73)
        Me.Gpb_gm0808.TabIndex = 0
        Me.Gpb_gm0808.TabStop = False
        Me.Gpb_gm0808.Text = "杭先端支持条件"
        '
        'Opt_gm0802
        '
        Me.Opt_gm0802.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0802.Location = New System.Drawing.Point(180, 19)
        Me.Opt_gm0802.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0802.Name = "Opt_gm0802"
        Me.Opt_gm0802.Size = New System.Drawing.Size(72, 46)
        Me.Opt_gm0802.TabIndex = 2
        Me.Opt_gm0802.TabStop = True
        Me.Opt_gm0802.Text = "水平" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ローラー"
        Me.Opt_gm0802.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0802.UseVisualStyleBackColor = True
        '
        'Opt_gm0801
        '
        Me.Opt_gm0801.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0801.Location = New System.Drawing.Point(107, 19)
        Me.Opt_gm0801.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0801.Name = "Opt_gm0801"
        Me.Opt_gm0801.Size = New System.Drawing.Size(72, 46)
        Me.Opt_gm0801.TabIndex = 1
        Me.Opt_gm0801.TabStop = True
        Me.Opt_gm0801.Text = "ピン"
        Me.Opt_gm0801.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0801.UseVisualStyleBackColor = True
        '
        'Opt_gm0800
        '
        Me.Opt_gm0800.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0800.Location = New System.Drawing.Point(34, 19)
        Me.Opt_gm0800.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0800.Name = "Opt_gm0800"
        Me.Opt_gm0800.Size = New System.Drawing.Size(72, 46)
        Me.Opt_gm0800.TabIndex = 0
        Me.Opt_gm0800.TabStop = True
        Me.Opt_gm0800.Text = "固定"
        Me.Opt_gm0800.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0800.UseVisualStyleBackColor = True
        '
        'Gpb_gm0810
        '
        Me.Gpb_gm0810.Controls.Add(Me.Opt_gm0846)
        Me.Gpb_gm0810.Controls.Add(Me.Opt_gm0806)
        Me.Gpb_gm0810.Controls.Add(Me.Opt_gm0805)
        Me.Gpb_gm0810.Location = New System.Drawing.Point(300, 16)
        Me.Gpb_gm0810.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0810.Name = "Gpb_gm0810"
        Me.Gpb_gm0810.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0810.Size = New System.Drawing.Size(275, 94)
        Me.Gpb_gm0810.TabIndex = 2
        Me.Gpb_gm0810.TabStop = False
        Me.Gpb_gm0810.Text = "杭の軸方向バネ定数の係数aの設定"
        '
        'Opt_gm0846
        '
        Me.Opt_gm0846.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0846.Location = New System.Drawing.Point(17, 64)
        Me.Opt_gm0846.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0846.Name = "Opt_gm0846"
        Me.Opt_gm0846.Size = New System.Drawing.Size(240, 24)
        Me.Opt_gm0846.TabIndex = 2
        Me.Opt_gm0846.TabStop = True
        Me.Opt_gm0846.Text = "平成29年道路橋示方書による算定"
        Me.Opt_gm0846.UseVisualStyleBackColor = True
        '
        'Opt_gm0806
        '
        Me.Opt_gm0806.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0806.Location = New System.Drawing.Point(17, 41)
        Me.Opt_gm0806.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0806.Name = "Opt_gm0806"
        Me.Opt_gm0806.Size = New System.Drawing.Size(240, 24)
        Me.Opt_gm0806.TabIndex = 1
        Me.Opt_gm0806.TabStop = True
        Me.Opt_gm0806.Text = "平成24年道路橋示方書による算定"
        Me.Opt_gm0806.UseVisualStyleBackColor = True
        '
        'Opt_gm0805
        '
        Me.Opt_gm0805.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0805.Location = New System.Drawing.Point(17, 18)
        Me.Opt_gm0805.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0805.Name = "Opt_gm0805"
        Me.Opt_gm0805.Size = New System.Drawing.Size(240, 24)
        Me.Opt_gm0805.TabIndex = 0
        Me.Opt_gm0805.TabStop = True
        Me.Opt_gm0805.Text = "a = 1.0として算定"
        Me.Opt_gm0805.UseVisualStyleBackColor = True
        '
        'Tab_P081
        '
        Me.Tab_P081.Controls.Add(Me.Gpb_gm0828)
        Me.Tab_P081.Controls.Add(Me.Gpb_gm0825)
        Me.Tab_P081.Controls.Add(Me.GroupBox7)
        Me.Tab_P081.Controls.Add(Me.Gpb_gm0819)
        Me.Tab_P081.Controls.Add(Me.Gpb_gm0804)
        Me.Tab_P081.Controls.Add(Me.Gpb_gm0821)
        Me.Tab_P081.Controls.Add(Me.Chk_gm0810)
        Me.Tab_P081.Controls.Add(Me.Gpb_gm0820)
        Me.Tab_P081.Controls.Add(Me.Gpb_gm0803)
        Me.Tab_P081.Controls.Add(Me.Bt_Help081)
        Me.Tab_P081.Controls.Add(Me.Gpb_gm0815)
        Me.Tab_P081.Controls.Add(Me.Gpb_gm0814)
        Me.Tab_P081.Controls.Add(Me.Gpb_gm0813)
        Me.Tab_P081.Controls.Add(Me.Gpb_gm0812)
        Me.Tab_P081.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P081.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P081.Name = "Tab_P081"
        Me.Tab_P081.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P081.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P081.TabIndex = 1
        Me.Tab_P081.Text = "計算条件２"
        Me.Tab_P081.UseVisualStyleBackColor = True
        '
        'Gpb_gm0828
        '
        Me.Gpb_gm0828.Controls.Add(Me.Opt_gm0848)
        Me.Gpb_gm0828.Controls.Add(Me.Opt_gm0847)
        Me.Gpb_gm0828.Location = New System.Drawing.Point(322, 280)
        Me.Gpb_gm0828.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0828.Name = "Gpb_gm0828"
        Me.Gpb_gm0828.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0828.Size = New System.Drawing.Size(379, 50)
        Me.Gpb_gm0828.TabIndex = 16
        Me.Gpb_gm0828.TabStop = False
        Me.Gpb_gm0828.Text = "設計用値－せん断力の算定方法"
        '
        'Opt_gm0848
        '
        Me.Opt_gm0848.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0848.Location = New System.Drawing.Point(192, 18)
        Me.Opt_gm0848.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0848.Name = "Opt_gm0848"
        Me.Opt_gm0848.Size = New System.Drawing.Size(173, 24)
        Me.Opt_gm0848.TabIndex = 1
        Me.Opt_gm0848.TabStop = True
        Me.Opt_gm0848.Text = "絶対値で最大のせん断力"
        Me.Opt_gm0848.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0848.UseVisualStyleBackColor = True
        '
        'Opt_gm0847
        '
        Me.Opt_gm0847.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0847.Location = New System.Drawing.Point(17, 18)
        Me.Opt_gm0847.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0847.Name = "Opt_gm0847"
        Me.Opt_gm0847.Size = New System.Drawing.Size(173, 24)
        Me.Opt_gm0847.TabIndex = 0
        Me.Opt_gm0847.TabStop = True
        Me.Opt_gm0847.Text = "各符号で最大のせん断力"
        Me.Opt_gm0847.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0847.UseVisualStyleBackColor = True
        '
        'Gpb_gm0825
        '
        Me.Gpb_gm0825.Controls.Add(Me.GroupBox2)
        Me.Gpb_gm0825.Controls.Add(Me.GroupBox1)
        Me.Gpb_gm0825.Location = New System.Drawing.Point(322, 334)
        Me.Gpb_gm0825.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0825.Name = "Gpb_gm0825"
        Me.Gpb_gm0825.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0825.Size = New System.Drawing.Size(379, 175)
        Me.Gpb_gm0825.TabIndex = 10
        Me.Gpb_gm0825.TabStop = False
        Me.Gpb_gm0825.Text = "許容応力度法－せん断（せん断補強筋）の検討"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Opt_gm0863)
        Me.GroupBox2.Controls.Add(Me.Opt_gm0862)
        Me.GroupBox2.Location = New System.Drawing.Point(11, 96)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(357, 72)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "せん断補強筋－鉄筋量の計算での配置間隔"
        '
        'Opt_gm0863
        '
        Me.Opt_gm0863.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0863.Location = New System.Drawing.Point(7, 42)
        Me.Opt_gm0863.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0863.Name = "Opt_gm0863"
        Me.Opt_gm0863.Size = New System.Drawing.Size(345, 24)
        Me.Opt_gm0863.TabIndex = 1
        Me.Opt_gm0863.TabStop = True
        Me.Opt_gm0863.Text = "単位幅"
        Me.Opt_gm0863.UseVisualStyleBackColor = True
        '
        'Opt_gm0862
        '
        Me.Opt_gm0862.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0862.Location = New System.Drawing.Point(7, 18)
        Me.Opt_gm0862.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0862.Name = "Opt_gm0862"
        Me.Opt_gm0862.Size = New System.Drawing.Size(345, 24)
        Me.Opt_gm0862.TabIndex = 0
        Me.Opt_gm0862.TabStop = True
        Me.Opt_gm0862.Text = "せん断補強筋の配置間隔"
        Me.Opt_gm0862.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Opt_gm0843)
        Me.GroupBox1.Controls.Add(Me.Opt_gm0842)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 18)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(357, 72)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "せん断補強筋－必要鉄筋量の計算でのせん断力"
        '
        'Opt_gm0843
        '
        Me.Opt_gm0843.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0843.Location = New System.Drawing.Point(7, 42)
        Me.Opt_gm0843.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0843.Name = "Opt_gm0843"
        Me.Opt_gm0843.Size = New System.Drawing.Size(345, 24)
        Me.Opt_gm0843.TabIndex = 1
        Me.Opt_gm0843.TabStop = True
        Me.Opt_gm0843.Text = "せん断補強筋が受け持つせん断力"
        Me.Opt_gm0843.UseVisualStyleBackColor = True
        '
        'Opt_gm0842
        '
        Me.Opt_gm0842.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0842.Location = New System.Drawing.Point(7, 18)
        Me.Opt_gm0842.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0842.Name = "Opt_gm0842"
        Me.Opt_gm0842.Size = New System.Drawing.Size(345, 24)
        Me.Opt_gm0842.TabIndex = 0
        Me.Opt_gm0842.TabStop = True
        Me.Opt_gm0842.Text = "全せん断力"
        Me.Opt_gm0842.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Opt_gm0841)
        Me.GroupBox7.Controls.Add(Me.Opt_gm0840)
        Me.GroupBox7.Location = New System.Drawing.Point(720, 353)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Size = New System.Drawing.Size(198, 72)
        Me.GroupBox7.TabIndex = 12
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "鉄筋本数の考え方"
        '
        'Opt_gm0841
        '
        Me.Opt_gm0841.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0841.Location = New System.Drawing.Point(29, 40)
        Me.Opt_gm0841.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0841.Name = "Opt_gm0841"
        Me.Opt_gm0841.Size = New System.Drawing.Size(128, 24)
        Me.Opt_gm0841.TabIndex = 1
        Me.Opt_gm0841.TabStop = True
        Me.Opt_gm0841.Text = "小数点桁丸め"
        Me.Opt_gm0841.UseVisualStyleBackColor = True
        '
        'Opt_gm0840
        '
        Me.Opt_gm0840.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0840.Location = New System.Drawing.Point(29, 17)
        Me.Opt_gm0840.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0840.Name = "Opt_gm0840"
        Me.Opt_gm0840.Size = New System.Drawing.Size(128, 24)
        Me.Opt_gm0840.TabIndex = 0
        Me.Opt_gm0840.TabStop = True
        Me.Opt_gm0840.Text = "小数点桁切り捨て"
        Me.Opt_gm0840.UseVisualStyleBackColor = True
        '
        'Gpb_gm0819
        '
        Me.Gpb_gm0819.Controls.Add(Me.Opt_gm0830)
        Me.Gpb_gm0819.Controls.Add(Me.Opt_gm0829)
        Me.Gpb_gm0819.Location = New System.Drawing.Point(322, 204)
        Me.Gpb_gm0819.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0819.Name = "Gpb_gm0819"
        Me.Gpb_gm0819.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0819.Size = New System.Drawing.Size(379, 72)
        Me.Gpb_gm0819.TabIndex = 9
        Me.Gpb_gm0819.TabStop = False
        Me.Gpb_gm0819.Text = "ヤング係数比 n の設定"
        '
        'Opt_gm0830
        '
        Me.Opt_gm0830.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0830.Location = New System.Drawing.Point(17, 42)
        Me.Opt_gm0830.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0830.Name = "Opt_gm0830"
        Me.Opt_gm0830.Size = New System.Drawing.Size(348, 24)
        Me.Opt_gm0830.TabIndex = 1
        Me.Opt_gm0830.TabStop = True
        Me.Opt_gm0830.Text = "n = 15"
        Me.Opt_gm0830.UseVisualStyleBackColor = True
        '
        'Opt_gm0829
        '
        Me.Opt_gm0829.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0829.Location = New System.Drawing.Point(17, 18)
        Me.Opt_gm0829.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0829.Name = "Opt_gm0829"
        Me.Opt_gm0829.Size = New System.Drawing.Size(348, 24)
        Me.Opt_gm0829.TabIndex = 0
        Me.Opt_gm0829.TabStop = True
        Me.Opt_gm0829.Text = "鉄筋のヤング係数÷コンクリートのヤング係数"
        Me.Opt_gm0829.UseVisualStyleBackColor = True
        '
        'Gpb_gm0804
        '
        Me.Gpb_gm0804.Controls.Add(Me.Opt_gm0819)
        Me.Gpb_gm0804.Controls.Add(Me.Gpb_gm0807)
        Me.Gpb_gm0804.Controls.Add(Me.Opt_gm0818)
        Me.Gpb_gm0804.Location = New System.Drawing.Point(35, 309)
        Me.Gpb_gm0804.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0804.Name = "Gpb_gm0804"
        Me.Gpb_gm0804.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0804.Size = New System.Drawing.Size(274, 93)
        Me.Gpb_gm0804.TabIndex = 3
        Me.Gpb_gm0804.TabStop = False
        Me.Gpb_gm0804.Text = "梁－揚圧力の計算"
        '
        'Opt_gm0819
        '
        Me.Opt_gm0819.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0819.Location = New System.Drawing.Point(140, 18)
        Me.Opt_gm0819.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0819.Name = "Opt_gm0819"
        Me.Opt_gm0819.Size = New System.Drawing.Size(123, 24)
        Me.Opt_gm0819.TabIndex = 1
        Me.Opt_gm0819.TabStop = True
        Me.Opt_gm0819.Text = "影響線"
        Me.Opt_gm0819.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0819.UseVisualStyleBackColor = True
        '
        'Gpb_gm0807
        '
        Me.Gpb_gm0807.Controls.Add(Me.Panel5)
        Me.Gpb_gm0807.Location = New System.Drawing.Point(13, 46)
        Me.Gpb_gm0807.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0807.Name = "Gpb_gm0807"
        Me.Gpb_gm0807.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0807.Size = New System.Drawing.Size(252, 42)
        Me.Gpb_gm0807.TabIndex = 2
        Me.Gpb_gm0807.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Opt_gm0821)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.Opt_gm0820)
        Me.Panel5.Location = New System.Drawing.Point(3, 8)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(246, 30)
        Me.Panel5.TabIndex = 16
        '
        'Opt_gm0821
        '
        Me.Opt_gm0821.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0821.Location = New System.Drawing.Point(179, 3)
        Me.Opt_gm0821.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0821.Name = "Opt_gm0821"
        Me.Opt_gm0821.Size = New System.Drawing.Size(64, 24)
        Me.Opt_gm0821.TabIndex = 1
        Me.Opt_gm0821.TabStop = True
        Me.Opt_gm0821.Text = "しない"
        Me.Opt_gm0821.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0821.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 15)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "沈下の考慮"
        '
        'Opt_gm0820
        '
        Me.Opt_gm0820.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0820.Location = New System.Drawing.Point(115, 3)
        Me.Opt_gm0820.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0820.Name = "Opt_gm0820"
        Me.Opt_gm0820.Size = New System.Drawing.Size(64, 24)
        Me.Opt_gm0820.TabIndex = 0
        Me.Opt_gm0820.TabStop = True
        Me.Opt_gm0820.Text = "する"
        Me.Opt_gm0820.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0820.UseVisualStyleBackColor = True
        '
        'Opt_gm0818
        '
        Me.Opt_gm0818.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0818.Location = New System.Drawing.Point(17, 18)
        Me.Opt_gm0818.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0818.Name = "Opt_gm0818"
        Me.Opt_gm0818.Size = New System.Drawing.Size(123, 24)
        Me.Opt_gm0818.TabIndex = 0
        Me.Opt_gm0818.TabStop = True
        Me.Opt_gm0818.Text = "全載荷"
        Me.Opt_gm0818.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0818.UseVisualStyleBackColor = True
        '
        'Gpb_gm0821
        '
        Me.Gpb_gm0821.Controls.Add(Me.GroupBox6)
        Me.Gpb_gm0821.Controls.Add(Me.GroupBox16)
        Me.Gpb_gm0821.Controls.Add(Me.Gpb_gm0824)
        Me.Gpb_gm0821.Controls.Add(Me.Gpb_gm0823)
        Me.Gpb_gm0821.Controls.Add(Me.Gpb_gm0822)
        Me.Gpb_gm0821.Location = New System.Drawing.Point(720, 24)
        Me.Gpb_gm0821.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0821.Name = "Gpb_gm0821"
        Me.Gpb_gm0821.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0821.Size = New System.Drawing.Size(198, 321)
        Me.Gpb_gm0821.TabIndex = 11
        Me.Gpb_gm0821.TabStop = False
        Me.Gpb_gm0821.Text = "許容応力度法"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.GroupBox5)
        Me.GroupBox6.Location = New System.Drawing.Point(10, 236)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(178, 74)
        Me.GroupBox6.TabIndex = 14
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "必要鉄筋量"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Opt_gm0865)
        Me.GroupBox5.Controls.Add(Me.Opt_gm0864)
        Me.GroupBox5.Location = New System.Drawing.Point(5, 19)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Size = New System.Drawing.Size(163, 50)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "鉄筋応力度の割増"
        '
        'Opt_gm0865
        '
        Me.Opt_gm0865.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0865.Location = New System.Drawing.Point(81, 19)
        Me.Opt_gm0865.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0865.Name = "Opt_gm0865"
        Me.Opt_gm0865.Size = New System.Drawing.Size(64, 24)
        Me.Opt_gm0865.TabIndex = 1
        Me.Opt_gm0865.TabStop = True
        Me.Opt_gm0865.Text = "する"
        Me.Opt_gm0865.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0865.UseVisualStyleBackColor = True
        '
        'Opt_gm0864
        '
        Me.Opt_gm0864.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0864.Location = New System.Drawing.Point(17, 19)
        Me.Opt_gm0864.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0864.Name = "Opt_gm0864"
        Me.Opt_gm0864.Size = New System.Drawing.Size(64, 24)
        Me.Opt_gm0864.TabIndex = 0
        Me.Opt_gm0864.TabStop = True
        Me.Opt_gm0864.Text = "しない"
        Me.Opt_gm0864.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0864.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.Opt_gm0845)
        Me.GroupBox16.Controls.Add(Me.Opt_gm0844)
        Me.GroupBox16.Location = New System.Drawing.Point(10, 184)
        Me.GroupBox16.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox16.Size = New System.Drawing.Size(178, 50)
        Me.GroupBox16.TabIndex = 3
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "許容せん断応力度の割増"
        '
        'Opt_gm0845
        '
        Me.Opt_gm0845.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0845.Location = New System.Drawing.Point(81, 19)
        Me.Opt_gm0845.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0845.Name = "Opt_gm0845"
        Me.Opt_gm0845.Size = New System.Drawing.Size(64, 24)
        Me.Opt_gm0845.TabIndex = 1
        Me.Opt_gm0845.TabStop = True
        Me.Opt_gm0845.Text = "する"
        Me.Opt_gm0845.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0845.UseVisualStyleBackColor = True
        '
        'Opt_gm0844
        '
        Me.Opt_gm0844.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0844.Location = New System.Drawing.Point(17, 19)
        Me.Opt_gm0844.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0844.Name = "Opt_gm0844"
        Me.Opt_gm0844.Size = New System.Drawing.Size(64, 24)
        Me.Opt_gm0844.TabIndex = 0
        Me.Opt_gm0844.TabStop = True
        Me.Opt_gm0844.Text = "しない"
        Me.Opt_gm0844.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0844.UseVisualStyleBackColor = True
        '
        'Gpb_gm0824
        '
        Me.Gpb_gm0824.Controls.Add(Me.Opt_gm0839)
        Me.Gpb_gm0824.Controls.Add(Me.Opt_gm0838)
        Me.Gpb_gm0824.Location = New System.Drawing.Point(10, 130)
        Me.Gpb_gm0824.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0824.Name = "Gpb_gm0824"
        Me.Gpb_gm0824.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0824.Size = New System.Drawing.Size(178, 50)
        Me.Gpb_gm0824.TabIndex = 2
        Me.Gpb_gm0824.TabStop = False
        Me.Gpb_gm0824.Text = "接岸力の考え方"
        '
        'Opt_gm0839
        '
        Me.Opt_gm0839.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0839.Location = New System.Drawing.Point(81, 19)
        Me.Opt_gm0839.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0839.Name = "Opt_gm0839"
        Me.Opt_gm0839.Size = New System.Drawing.Size(64, 24)
        Me.Opt_gm0839.TabIndex = 1
        Me.Opt_gm0839.TabStop = True
        Me.Opt_gm0839.Text = "異常時"
        Me.Opt_gm0839.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0839.UseVisualStyleBackColor = True
        '
        'Opt_gm0838
        '
        Me.Opt_gm0838.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0838.Location = New System.Drawing.Point(17, 19)
        Me.Opt_gm0838.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0838.Name = "Opt_gm0838"
        Me.Opt_gm0838.Size = New System.Drawing.Size(64, 24)
        Me.Opt_gm0838.TabIndex = 0
        Me.Opt_gm0838.TabStop = True
        Me.Opt_gm0838.Text = "常時"
        Me.Opt_gm0838.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0838.UseVisualStyleBackColor = True
        '
        'Gpb_gm0823
        '
        Me.Gpb_gm0823.Controls.Add(Me.Opt_gm0837)
        Me.Gpb_gm0823.Controls.Add(Me.Opt_gm0836)
        Me.Gpb_gm0823.Location = New System.Drawing.Point(10, 76)
        Me.Gpb_gm0823.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0823.Name = "Gpb_gm0823"
        Me.Gpb_gm0823.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0823.Size = New System.Drawing.Size(178, 50)
        Me.Gpb_gm0823.TabIndex = 1
        Me.Gpb_gm0823.TabStop = False
        Me.Gpb_gm0823.Text = "牽引力の考え方"
        '
        'Opt_gm0837
        '
        Me.Opt_gm0837.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0837.Location = New System.Drawing.Point(81, 19)
        Me.Opt_gm0837.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0837.Name = "Opt_gm0837"
        Me.Opt_gm0837.Size = New System.Drawing.Size(64, 24)
        Me.Opt_gm0837.TabIndex = 1
        Me.Opt_gm0837.TabStop = True
        Me.Opt_gm0837.Text = "異常時"
        Me.Opt_gm0837.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0837.UseVisualStyleBackColor = True
        '
        'Opt_gm0836
        '
        Me.Opt_gm0836.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0836.Location = New System.Drawing.Point(17, 19)
        Me.Opt_gm0836.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0836.Name = "Opt_gm0836"
        Me.Opt_gm0836.Size = New System.Drawing.Size(64, 24)
        Me.Opt_gm0836.TabIndex = 0
        Me.Opt_gm0836.TabStop = True
        Me.Opt_gm0836.Text = "常時"
        Me.Opt_gm0836.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0836.UseVisualStyleBackColor = True
        '
        'Gpb_gm0822
        '
        Me.Gpb_gm0822.Controls.Add(Me.Opt_gm0835)
        Me.Gpb_gm0822.Controls.Add(Me.Opt_gm0834)
        Me.Gpb_gm0822.Location = New System.Drawing.Point(10, 22)
        Me.Gpb_gm0822.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0822.Name = "Gpb_gm0822"
        Me.Gpb_gm0822.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0822.Size = New System.Drawing.Size(178, 50)
        Me.Gpb_gm0822.TabIndex = 0
        Me.Gpb_gm0822.TabStop = False
        Me.Gpb_gm0822.Text = "揚圧力の考え方"
        '
        'Opt_gm0835
        '
        Me.Opt_gm0835.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0835.Location = New System.Drawing.Point(81, 19)
        Me.Opt_gm0835.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0835.Name = "Opt_gm0835"
        Me.Opt_gm0835.Size = New System.Drawing.Size(64, 24)
        Me.Opt_gm0835.TabIndex = 1
        Me.Opt_gm0835.TabStop = True
        Me.Opt_gm0835.Text = "異常時"
        Me.Opt_gm0835.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0835.UseVisualStyleBackColor = True
        '
        'Opt_gm0834
        '
        Me.Opt_gm0834.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0834.Location = New System.Drawing.Point(17, 19)
        Me.Opt_gm0834.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0834.Name = "Opt_gm0834"
        Me.Opt_gm0834.Size = New System.Drawing.Size(64, 24)
        Me.Opt_gm0834.TabIndex = 0
        Me.Opt_gm0834.TabStop = True
        Me.Opt_gm0834.Text = "常時"
        Me.Opt_gm0834.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0834.UseVisualStyleBackColor = True
        '
        'Chk_gm0810
        '
        Me.Chk_gm0810.AutoSize = True
        Me.Chk_gm0810.Location = New System.Drawing.Point(71, 501)
        Me.Chk_gm0810.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0810.Name = "Chk_gm0810"
        Me.Chk_gm0810.Size = New System.Drawing.Size(237, 19)
        Me.Chk_gm0810.TabIndex = 5
        Me.Chk_gm0810.Text = "最大純かぶり(100mm)の制限を行う"
        Me.Chk_gm0810.UseVisualStyleBackColor = True
        '
        'Gpb_gm0820
        '
        Me.Gpb_gm0820.Controls.Add(Me.Opt_gm0833)
        Me.Gpb_gm0820.Controls.Add(Me.Opt_gm0832)
        Me.Gpb_gm0820.Controls.Add(Me.Opt_gm0831)
        Me.Gpb_gm0820.Location = New System.Drawing.Point(557, 30)
        Me.Gpb_gm0820.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0820.Name = "Gpb_gm0820"
        Me.Gpb_gm0820.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0820.Size = New System.Drawing.Size(144, 95)
        Me.Gpb_gm0820.TabIndex = 7
        Me.Gpb_gm0820.TabStop = False
        Me.Gpb_gm0820.Text = "純かぶりの計算方法"
        '
        'Opt_gm0833
        '
        Me.Opt_gm0833.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0833.Location = New System.Drawing.Point(17, 65)
        Me.Opt_gm0833.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0833.Name = "Opt_gm0833"
        Me.Opt_gm0833.Size = New System.Drawing.Size(78, 24)
        Me.Opt_gm0833.TabIndex = 2
        Me.Opt_gm0833.TabStop = True
        Me.Opt_gm0833.Text = "パターン3"
        Me.Opt_gm0833.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0833.UseVisualStyleBackColor = True
        '
        'Opt_gm0832
        '
        Me.Opt_gm0832.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0832.Location = New System.Drawing.Point(17, 42)
        Me.Opt_gm0832.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0832.Name = "Opt_gm0832"
        Me.Opt_gm0832.Size = New System.Drawing.Size(78, 24)
        Me.Opt_gm0832.TabIndex = 1
        Me.Opt_gm0832.TabStop = True
        Me.Opt_gm0832.Text = "パターン2"
        Me.Opt_gm0832.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0832.UseVisualStyleBackColor = True
        '
        'Opt_gm0831
        '
        Me.Opt_gm0831.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0831.Location = New System.Drawing.Point(17, 19)
        Me.Opt_gm0831.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0831.Name = "Opt_gm0831"
        Me.Opt_gm0831.Size = New System.Drawing.Size(78, 24)
        Me.Opt_gm0831.TabIndex = 0
        Me.Opt_gm0831.TabStop = True
        Me.Opt_gm0831.Text = "パターン1"
        Me.Opt_gm0831.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0831.UseVisualStyleBackColor = True
        '
        'Gpb_gm0803
        '
        Me.Gpb_gm0803.Controls.Add(Me.Opt_gm0815)
        Me.Gpb_gm0803.Controls.Add(Me.Gpb_gm0806)
        Me.Gpb_gm0803.Controls.Add(Me.Opt_gm0814)
        Me.Gpb_gm0803.Controls.Add(Me.Gpb_gm0827)
        Me.Gpb_gm0803.Location = New System.Drawing.Point(35, 85)
        Me.Gpb_gm0803.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0803.Name = "Gpb_gm0803"
        Me.Gpb_gm0803.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0803.Size = New System.Drawing.Size(274, 93)
        Me.Gpb_gm0803.TabIndex = 2
        Me.Gpb_gm0803.TabStop = False
        Me.Gpb_gm0803.Text = "梁－上載荷重の計算"
        '
        'Opt_gm0815
        '
        Me.Opt_gm0815.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0815.Location = New System.Drawing.Point(140, 18)
        Me.Opt_gm0815.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0815.Name = "Opt_gm0815"
        Me.Opt_gm0815.Size = New System.Drawing.Size(123, 24)
        Me.Opt_gm0815.TabIndex = 1
        Me.Opt_gm0815.TabStop = True
        Me.Opt_gm0815.Text = "影響線"
        Me.Opt_gm0815.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0815.UseVisualStyleBackColor = True
        '
        'Gpb_gm0806
        '
        Me.Gpb_gm0806.Controls.Add(Me.Panel3)
        Me.Gpb_gm0806.Location = New System.Drawing.Point(13, 46)
        Me.Gpb_gm0806.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0806.Name = "Gpb_gm0806"
        Me.Gpb_gm0806.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0806.Size = New System.Drawing.Size(252, 42)
        Me.Gpb_gm0806.TabIndex = 2
        Me.Gpb_gm0806.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Opt_gm0817)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Opt_gm0816)
        Me.Panel3.Location = New System.Drawing.Point(3, 8)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(246, 30)
        Me.Panel3.TabIndex = 14
        '
        'Opt_gm0817
        '
        Me.Opt_gm0817.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0817.Location = New System.Drawing.Point(179, 3)
        Me.Opt_gm0817.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0817.Name = "Opt_gm0817"
        Me.Opt_gm0817.Size = New System.Drawing.Size(64, 24)
        Me.Opt_gm0817.TabIndex = 1
        Me.Opt_gm0817.TabStop = True
        Me.Opt_gm0817.Text = "しない"
        Me.Opt_gm0817.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0817.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "沈下の考慮"
        '
        'Opt_gm0816
        '
        Me.Opt_gm0816.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0816.Location = New System.Drawing.Point(115, 3)
        Me.Opt_gm0816.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0816.Name = "Opt_gm0816"
        Me.Opt_gm0816.Size = New System.Drawing.Size(64, 24)
        Me.Opt_gm0816.TabIndex = 0
        Me.Opt_gm0816.TabStop = True
        Me.Opt_gm0816.Text = "する"
        Me.Opt_gm0816.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0816.UseVisualStyleBackColor = True
        '
        'Opt_gm0814
        '
        Me.Opt_gm0814.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0814.Location = New System.Drawing.Point(17, 18)
        Me.Opt_gm0814.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0814.Name = "Opt_gm0814"
        Me.Opt_gm0814.Size = New System.Drawing.Size(123, 24)
        Me.Opt_gm0814.TabIndex = 0
        Me.Opt_gm0814.TabStop = True
        Me.Opt_gm0814.Text = "全載荷"
        Me.Opt_gm0814.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0814.UseVisualStyleBackColor = True
        '
        'Gpb_gm0827
        '
        Me.Gpb_gm0827.Controls.Add(Me.Btn_gm0883)
        Me.Gpb_gm0827.Controls.Add(Me.Btn_gm0882)
        Me.Gpb_gm0827.Controls.Add(Me.Btn_gm0881)
        Me.Gpb_gm0827.Controls.Add(Me.Btn_gm0880)
        Me.Gpb_gm0827.Controls.Add(Me.Chk_gm0823)
        Me.Gpb_gm0827.Controls.Add(Me.Chk_gm0822)
        Me.Gpb_gm0827.Controls.Add(Me.Chk_gm0821)
        Me.Gpb_gm0827.Controls.Add(Me.Chk_gm0820)
        Me.Gpb_gm0827.Location = New System.Drawing.Point(13, 94)
        Me.Gpb_gm0827.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0827.Name = "Gpb_gm0827"
        Me.Gpb_gm0827.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0827.Size = New System.Drawing.Size(250, 116)
        Me.Gpb_gm0827.TabIndex = 21
        Me.Gpb_gm0827.TabStop = False
        Me.Gpb_gm0827.Text = "載荷範囲の設定"
        '
        'Btn_gm0883
        '
        Me.Btn_gm0883.Location = New System.Drawing.Point(157, 86)
        Me.Btn_gm0883.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0883.Name = "Btn_gm0883"
        Me.Btn_gm0883.Size = New System.Drawing.Size(84, 25)
        Me.Btn_gm0883.TabIndex = 7
        Me.Btn_gm0883.Text = "設定"
        Me.Btn_gm0883.UseVisualStyleBackColor = True
        '
        'Btn_gm0882
        '
        Me.Btn_gm0882.Location = New System.Drawing.Point(157, 62)
        Me.Btn_gm0882.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0882.Name = "Btn_gm0882"
        Me.Btn_gm0882.Size = New System.Drawing.Size(84, 25)
        Me.Btn_gm0882.TabIndex = 6
        Me.Btn_gm0882.Text = "設定"
        Me.Btn_gm0882.UseVisualStyleBackColor = True
        '
        'Btn_gm0881
        '
        Me.Btn_gm0881.Location = New System.Drawing.Point(157, 38)
        Me.Btn_gm0881.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0881.Name = "Btn_gm0881"
        Me.Btn_gm0881.Size = New System.Drawing.Size(84, 25)
        Me.Btn_gm0881.TabIndex = 5
        Me.Btn_gm0881.Text = "設定"
        Me.Btn_gm0881.UseVisualStyleBackColor = True
        '
        'Btn_gm0880
        '
        Me.Btn_gm0880.Location = New System.Drawing.Point(157, 14)
        Me.Btn_gm0880.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0880.Name = "Btn_gm0880"
        Me.Btn_gm0880.Size = New System.Drawing.Size(84, 25)
        Me.Btn_gm0880.TabIndex = 4
        Me.Btn_gm0880.Text = "設定"
        Me.Btn_gm0880.UseVisualStyleBackColor = True
        '
        'Chk_gm0823
        '
        Me.Chk_gm0823.AutoSize = True
        Me.Chk_gm0823.Location = New System.Drawing.Point(20, 89)
        Me.Chk_gm0823.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0823.Name = "Chk_gm0823"
        Me.Chk_gm0823.Size = New System.Drawing.Size(126, 19)
        Me.Chk_gm0823.TabIndex = 3
        Me.Chk_gm0823.Text = "法線直角方向２"
        Me.Chk_gm0823.UseVisualStyleBackColor = True
        '
        'Chk_gm0822
        '
        Me.Chk_gm0822.AutoSize = True
        Me.Chk_gm0822.Location = New System.Drawing.Point(20, 65)
        Me.Chk_gm0822.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0822.Name = "Chk_gm0822"
        Me.Chk_gm0822.Size = New System.Drawing.Size(126, 19)
        Me.Chk_gm0822.TabIndex = 2
        Me.Chk_gm0822.Text = "法線直角方向１"
        Me.Chk_gm0822.UseVisualStyleBackColor = True
        '
        'Chk_gm0821
        '
        Me.Chk_gm0821.AutoSize = True
        Me.Chk_gm0821.Location = New System.Drawing.Point(20, 41)
        Me.Chk_gm0821.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0821.Name = "Chk_gm0821"
        Me.Chk_gm0821.Size = New System.Drawing.Size(126, 19)
        Me.Chk_gm0821.TabIndex = 1
        Me.Chk_gm0821.Text = "法線平行方向２"
        Me.Chk_gm0821.UseVisualStyleBackColor = True
        '
        'Chk_gm0820
        '
        Me.Chk_gm0820.AutoSize = True
        Me.Chk_gm0820.Location = New System.Drawing.Point(20, 17)
        Me.Chk_gm0820.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0820.Name = "Chk_gm0820"
        Me.Chk_gm0820.Size = New System.Drawing.Size(126, 19)
        Me.Chk_gm0820.TabIndex = 0
        Me.Chk_gm0820.Text = "法線平行方向１"
        Me.Chk_gm0820.UseVisualStyleBackColor = True
        '
        'Bt_Help081
        '
        Me.Bt_Help081.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help081.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help081.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help081.Name = "Bt_Help081"
        Me.Bt_Help081.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help081.TabIndex = 20
        Me.Bt_Help081.Text = "ヘルプ"
        Me.Bt_Help081.UseVisualStyleBackColor = True
        '
        'Gpb_gm0815
        '
        Me.Gpb_gm0815.Controls.Add(Me.Opt_gm0828)
        Me.Gpb_gm0815.Controls.Add(Me.Opt_gm0827)
        Me.Gpb_gm0815.Location = New System.Drawing.Point(322, 129)
        Me.Gpb_gm0815.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0815.Name = "Gpb_gm0815"
        Me.Gpb_gm0815.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0815.Size = New System.Drawing.Size(379, 72)
        Me.Gpb_gm0815.TabIndex = 8
        Me.Gpb_gm0815.TabStop = False
        Me.Gpb_gm0815.Text = "梁－設計用値の設定方法"
        '
        'Opt_gm0828
        '
        Me.Opt_gm0828.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0828.Location = New System.Drawing.Point(17, 42)
        Me.Opt_gm0828.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0828.Name = "Opt_gm0828"
        Me.Opt_gm0828.Size = New System.Drawing.Size(348, 24)
        Me.Opt_gm0828.TabIndex = 1
        Me.Opt_gm0828.TabStop = True
        Me.Opt_gm0828.Text = "各caseの設計用値×部材係数×構造物係数を比較"
        Me.Opt_gm0828.UseVisualStyleBackColor = True
        '
        'Opt_gm0827
        '
        Me.Opt_gm0827.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0827.Location = New System.Drawing.Point(17, 19)
        Me.Opt_gm0827.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0827.Name = "Opt_gm0827"
        Me.Opt_gm0827.Size = New System.Drawing.Size(348, 24)
        Me.Opt_gm0827.TabIndex = 0
        Me.Opt_gm0827.TabStop = True
        Me.Opt_gm0827.Text = "各caseの設計用値を比較"
        Me.Opt_gm0827.UseVisualStyleBackColor = True
        '
        'Gpb_gm0814
        '
        Me.Gpb_gm0814.Controls.Add(Me.GroupBox4)
        Me.Gpb_gm0814.Controls.Add(Me.GroupBox3)
        Me.Gpb_gm0814.Controls.Add(Me.Lbl_gm0801)
        Me.Gpb_gm0814.Controls.Add(Me.Lbl_gm0800)
        Me.Gpb_gm0814.Location = New System.Drawing.Point(35, 407)
        Me.Gpb_gm0814.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0814.Name = "Gpb_gm0814"
        Me.Gpb_gm0814.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0814.Size = New System.Drawing.Size(274, 90)
        Me.Gpb_gm0814.TabIndex = 4
        Me.Gpb_gm0814.TabStop = False
        Me.Gpb_gm0814.Text = "使用鉄筋径"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Cmb_TK0802)
        Me.GroupBox4.Controls.Add(Me.Cmb_TK0803)
        Me.GroupBox4.Location = New System.Drawing.Point(173, 15)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(92, 67)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "上限値"
        '
        'Cmb_TK0802
        '
        Me.Cmb_TK0802.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_TK0802.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_TK0802.FormattingEnabled = True
        Me.Cmb_TK0802.ItemHeight = 16
        Me.Cmb_TK0802.Location = New System.Drawing.Point(9, 17)
        Me.Cmb_TK0802.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_TK0802.Name = "Cmb_TK0802"
        Me.Cmb_TK0802.Size = New System.Drawing.Size(72, 22)
        Me.Cmb_TK0802.TabIndex = 0
        '
        'Cmb_TK0803
        '
        Me.Cmb_TK0803.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_TK0803.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_TK0803.FormattingEnabled = True
        Me.Cmb_TK0803.ItemHeight = 16
        Me.Cmb_TK0803.Location = New System.Drawing.Point(9, 40)
        Me.Cmb_TK0803.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_TK0803.Name = "Cmb_TK0803"
        Me.Cmb_TK0803.Size = New System.Drawing.Size(72, 22)
        Me.Cmb_TK0803.TabIndex = 1
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Cmb_TK0800)
        Me.GroupBox3.Controls.Add(Me.Cmb_TK0801)
        Me.GroupBox3.Location = New System.Drawing.Point(78, 15)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(92, 67)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "下限値"
        '
        'Cmb_TK0800
        '
        Me.Cmb_TK0800.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_TK0800.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_TK0800.FormattingEnabled = True
        Me.Cmb_TK0800.ItemHeight = 16
        Me.Cmb_TK0800.Location = New System.Drawing.Point(9, 17)
        Me.Cmb_TK0800.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_TK0800.Name = "Cmb_TK0800"
        Me.Cmb_TK0800.Size = New System.Drawing.Size(72, 22)
        Me.Cmb_TK0800.TabIndex = 0
        '
        'Cmb_TK0801
        '
        Me.Cmb_TK0801.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_TK0801.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_TK0801.FormattingEnabled = True
        Me.Cmb_TK0801.ItemHeight = 16
        Me.Cmb_TK0801.Location = New System.Drawing.Point(9, 40)
        Me.Cmb_TK0801.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_TK0801.Name = "Cmb_TK0801"
        Me.Cmb_TK0801.Size = New System.Drawing.Size(72, 22)
        Me.Cmb_TK0801.TabIndex = 1
        '
        'Lbl_gm0801
        '
        Me.Lbl_gm0801.AutoSize = True
        Me.Lbl_gm0801.Location = New System.Drawing.Point(18, 54)
        Me.Lbl_gm0801.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0801.Name = "Lbl_gm0801"
        Me.Lbl_gm0801.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm0801.TabIndex = 1
        Me.Lbl_gm0801.Text = "梁"
        '
        'Lbl_gm0800
        '
        Me.Lbl_gm0800.AutoSize = True
        Me.Lbl_gm0800.Location = New System.Drawing.Point(10, 32)
        Me.Lbl_gm0800.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0800.Name = "Lbl_gm0800"
        Me.Lbl_gm0800.Size = New System.Drawing.Size(37, 15)
        Me.Lbl_gm0800.TabIndex = 0
        Me.Lbl_gm0800.Text = "床版"
        '
        'Gpb_gm0813
        '
        Me.Gpb_gm0813.Controls.Add(Me.Opt_gm0826)
        Me.Gpb_gm0813.Controls.Add(Me.Opt_gm0825)
        Me.Gpb_gm0813.Controls.Add(Me.Opt_gm0824)
        Me.Gpb_gm0813.Location = New System.Drawing.Point(322, 30)
        Me.Gpb_gm0813.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0813.Name = "Gpb_gm0813"
        Me.Gpb_gm0813.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0813.Size = New System.Drawing.Size(221, 95)
        Me.Gpb_gm0813.TabIndex = 6
        Me.Gpb_gm0813.TabStop = False
        Me.Gpb_gm0813.Text = "梁－部材の照査方法"
        '
        'Opt_gm0826
        '
        Me.Opt_gm0826.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0826.Location = New System.Drawing.Point(17, 65)
        Me.Opt_gm0826.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0826.Name = "Opt_gm0826"
        Me.Opt_gm0826.Size = New System.Drawing.Size(136, 24)
        Me.Opt_gm0826.TabIndex = 2
        Me.Opt_gm0826.TabStop = True
        Me.Opt_gm0826.Text = "各支点部・支間部"
        Me.Opt_gm0826.UseVisualStyleBackColor = True
        '
        'Opt_gm0825
        '
        Me.Opt_gm0825.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0825.Location = New System.Drawing.Point(17, 42)
        Me.Opt_gm0825.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0825.Name = "Opt_gm0825"
        Me.Opt_gm0825.Size = New System.Drawing.Size(136, 24)
        Me.Opt_gm0825.TabIndex = 1
        Me.Opt_gm0825.TabStop = True
        Me.Opt_gm0825.Text = "支点部・支間部"
        Me.Opt_gm0825.UseVisualStyleBackColor = True
        '
        'Opt_gm0824
        '
        Me.Opt_gm0824.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0824.Location = New System.Drawing.Point(17, 19)
        Me.Opt_gm0824.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0824.Name = "Opt_gm0824"
        Me.Opt_gm0824.Size = New System.Drawing.Size(136, 24)
        Me.Opt_gm0824.TabIndex = 0
        Me.Opt_gm0824.TabStop = True
        Me.Opt_gm0824.Text = "梁全体"
        Me.Opt_gm0824.UseVisualStyleBackColor = True
        '
        'Gpb_gm0812
        '
        Me.Gpb_gm0812.Controls.Add(Me.Opt_gm0823)
        Me.Gpb_gm0812.Controls.Add(Me.Opt_gm0822)
        Me.Gpb_gm0812.Location = New System.Drawing.Point(35, 30)
        Me.Gpb_gm0812.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0812.Name = "Gpb_gm0812"
        Me.Gpb_gm0812.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0812.Size = New System.Drawing.Size(274, 50)
        Me.Gpb_gm0812.TabIndex = 0
        Me.Gpb_gm0812.TabStop = False
        Me.Gpb_gm0812.Text = "配筋の照査方法"
        '
        'Opt_gm0823
        '
        Me.Opt_gm0823.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0823.Location = New System.Drawing.Point(140, 19)
        Me.Opt_gm0823.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0823.Name = "Opt_gm0823"
        Me.Opt_gm0823.Size = New System.Drawing.Size(123, 24)
        Me.Opt_gm0823.TabIndex = 1
        Me.Opt_gm0823.TabStop = True
        Me.Opt_gm0823.Text = "異なる鉄筋径"
        Me.Opt_gm0823.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0823.UseVisualStyleBackColor = True
        '
        'Opt_gm0822
        '
        Me.Opt_gm0822.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0822.Location = New System.Drawing.Point(17, 19)
        Me.Opt_gm0822.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0822.Name = "Opt_gm0822"
        Me.Opt_gm0822.Size = New System.Drawing.Size(123, 24)
        Me.Opt_gm0822.TabIndex = 0
        Me.Opt_gm0822.TabStop = True
        Me.Opt_gm0822.Text = "同一の鉄筋径"
        Me.Opt_gm0822.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0822.UseVisualStyleBackColor = True
        '
        'Tab_P082
        '
        Me.Tab_P082.Controls.Add(Me.GroupBox17)
        Me.Tab_P082.Controls.Add(Me.Gpb_gm0817)
        Me.Tab_P082.Controls.Add(Me.Gpb_gm0818)
        Me.Tab_P082.Controls.Add(Me.Bt_Help082)
        Me.Tab_P082.Controls.Add(Me.Gpb_gm0816)
        Me.Tab_P082.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P082.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P082.Name = "Tab_P082"
        Me.Tab_P082.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P082.TabIndex = 2
        Me.Tab_P082.Text = "その他"
        Me.Tab_P082.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Panel4)
        Me.GroupBox17.Controls.Add(Me.Panel563)
        Me.GroupBox17.Location = New System.Drawing.Point(732, 62)
        Me.GroupBox17.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox17.Size = New System.Drawing.Size(199, 393)
        Me.GroupBox17.TabIndex = 6
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "公称断面積－桁丸め方法"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Opt_gm0853)
        Me.Panel4.Controls.Add(Me.Opt_gm0852)
        Me.Panel4.Location = New System.Drawing.Point(2, 325)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(195, 52)
        Me.Panel4.TabIndex = 6
        '
        'Opt_gm0853
        '
        Me.Opt_gm0853.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0853.Location = New System.Drawing.Point(6, 25)
        Me.Opt_gm0853.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0853.Name = "Opt_gm0853"
        Me.Opt_gm0853.Size = New System.Drawing.Size(186, 24)
        Me.Opt_gm0853.TabIndex = 1
        Me.Opt_gm0853.TabStop = True
        Me.Opt_gm0853.Text = "小数点３桁丸め"
        Me.Opt_gm0853.UseVisualStyleBackColor = True
        '
        'Opt_gm0852
        '
        Me.Opt_gm0852.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0852.Location = New System.Drawing.Point(6, 2)
        Me.Opt_gm0852.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0852.Name = "Opt_gm0852"
        Me.Opt_gm0852.Size = New System.Drawing.Size(186, 24)
        Me.Opt_gm0852.TabIndex = 0
        Me.Opt_gm0852.TabStop = True
        Me.Opt_gm0852.Text = "有効数字４桁丸め"
        Me.Opt_gm0852.UseVisualStyleBackColor = True
        '
        'Panel563
        '
        Me.Panel563.Controls.Add(Me.Label816)
        Me.Panel563.Controls.Add(Me.Panel564)
        Me.Panel563.Controls.Add(Me.GridofTKK)
        Me.Panel563.Location = New System.Drawing.Point(2, 18)
        Me.Panel563.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel563.Name = "Panel563"
        Me.Panel563.Size = New System.Drawing.Size(195, 306)
        Me.Panel563.TabIndex = 5
        '
        'Label816
        '
        Me.Label816.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label816.Location = New System.Drawing.Point(2, 1)
        Me.Label816.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label816.Name = "Label816"
        Me.Label816.Size = New System.Drawing.Size(58, 26)
        Me.Label816.TabIndex = 9
        Me.Label816.Text = "呼名"
        Me.Label816.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel564
        '
        Me.Panel564.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel564.Controls.Add(Me.Label725)
        Me.Panel564.Location = New System.Drawing.Point(59, 1)
        Me.Panel564.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel564.Name = "Panel564"
        Me.Panel564.Size = New System.Drawing.Size(134, 26)
        Me.Panel564.TabIndex = 11
        '
        'Label725
        '
        Me.Label725.AutoSize = True
        Me.Label725.Location = New System.Drawing.Point(7, 5)
        Me.Label725.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label725.Name = "Label725"
        Me.Label725.Size = New System.Drawing.Size(118, 15)
        Me.Label725.TabIndex = 10
        Me.Label725.Text = "公称断面積(mm²)"
        '
        'GridofTKK
        '
        Me.GridofTKK.GARDENIA_Cell_Col_Flg = True
        Me.GridofTKK.GARDENIA_Cell_EditFlg = True
        Me.GridofTKK.GARDENIA_Cell_MAX_Value = 0
        Me.GridofTKK.GARDENIA_Cell_MIN_Value = 0
        Me.GridofTKK.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofTKK.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofTKK.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofTKK.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofTKK.GARDENIA_EnterFlg = False
        Me.GridofTKK.GARDENIA_GridName = ""
        Me.GridofTKK.GARDENIA_Gyo_CFlg = False
        Me.GridofTKK.GARDENIA_Gyo_Nmax = 0
        Me.GridofTKK.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofTKK.GARDENIA_HelpMsgFlag = False
        Me.GridofTKK.Gardenia_Img_Click_Flg = True
        Me.GridofTKK.GARDENIA_Img_Enb_Change = 0
        Me.GridofTKK.GARDENIA_KeyCmdDelFlg = False
        Me.GridofTKK.GARDENIA_LeaveEv_Flg = 0
        Me.GridofTKK.GARDENIA_LineMenuFlag = False
        Me.GridofTKK.GARDENIA_LineNoFlag = False
        Me.GridofTKK.GARDENIA_ReadOnly_Flg = False
        Me.GridofTKK.GARDENIA_RowCount = 0
        Me.GridofTKK.GARDENIA_SelectCellColor_Flg = False
        Me.GridofTKK.GARDENIA_Txt_Enb_Change = 0
        Me.GridofTKK.AllowUserToAddRows = False
        Me.GridofTKK.AllowUserToDeleteRows = False
        Me.GridofTKK.AllowUserToResizeColumns = False
        Me.GridofTKK.AllowUserToResizeRows = False
        Me.GridofTKK.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKK.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofTKK.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofTKK.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofTKK.Location = New System.Drawing.Point(2, 26)
        Me.GridofTKK.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofTKK.Name = "GridofTKK"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKK.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofTKK.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofTKK.RowTemplate.Height = 18
        Me.GridofTKK.ShowCellToolTips = False
        Me.GridofTKK.Size = New System.Drawing.Size(191, 274)
        Me.GridofTKK.TabIndex = 9
        '
        'Gpb_gm0817
        '
        Me.Gpb_gm0817.Controls.Add(Me.Chk_gm0854)
        Me.Gpb_gm0817.Controls.Add(Me.Chk_gm0853)
        Me.Gpb_gm0817.Controls.Add(Me.Chk_gm0852)
        Me.Gpb_gm0817.Controls.Add(Me.Chk_gm0851)
        Me.Gpb_gm0817.Controls.Add(Me.Chk_gm0850)
        Me.Gpb_gm0817.Location = New System.Drawing.Point(4, 153)
        Me.Gpb_gm0817.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0817.Name = "Gpb_gm0817"
        Me.Gpb_gm0817.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0817.Size = New System.Drawing.Size(253, 145)
        Me.Gpb_gm0817.TabIndex = 1
        Me.Gpb_gm0817.TabStop = False
        Me.Gpb_gm0817.Text = "梁－出力項目－帳票印刷"
        '
        'Chk_gm0854
        '
        Me.Chk_gm0854.AutoSize = True
        Me.Chk_gm0854.Location = New System.Drawing.Point(20, 116)
        Me.Chk_gm0854.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0854.Name = "Chk_gm0854"
        Me.Chk_gm0854.Size = New System.Drawing.Size(117, 19)
        Me.Chk_gm0854.TabIndex = 4
        Me.Chk_gm0854.Text = "【参考】影響線"
        Me.Chk_gm0854.UseVisualStyleBackColor = True
        '
        'Chk_gm0853
        '
        Me.Chk_gm0853.AutoSize = True
        Me.Chk_gm0853.Location = New System.Drawing.Point(20, 92)
        Me.Chk_gm0853.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0853.Name = "Chk_gm0853"
        Me.Chk_gm0853.Size = New System.Drawing.Size(190, 19)
        Me.Chk_gm0853.TabIndex = 3
        Me.Chk_gm0853.Text = "移動荷重によるせん断力図"
        Me.Chk_gm0853.UseVisualStyleBackColor = True
        '
        'Chk_gm0852
        '
        Me.Chk_gm0852.AutoSize = True
        Me.Chk_gm0852.Location = New System.Drawing.Point(20, 69)
        Me.Chk_gm0852.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0852.Name = "Chk_gm0852"
        Me.Chk_gm0852.Size = New System.Drawing.Size(217, 19)
        Me.Chk_gm0852.TabIndex = 2
        Me.Chk_gm0852.Text = "移動荷重による曲げモーメント図"
        Me.Chk_gm0852.UseVisualStyleBackColor = True
        '
        'Chk_gm0851
        '
        Me.Chk_gm0851.AutoSize = True
        Me.Chk_gm0851.Location = New System.Drawing.Point(20, 45)
        Me.Chk_gm0851.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0851.Name = "Chk_gm0851"
        Me.Chk_gm0851.Size = New System.Drawing.Size(141, 19)
        Me.Chk_gm0851.TabIndex = 1
        Me.Chk_gm0851.Text = "上部工　断面力図"
        Me.Chk_gm0851.UseVisualStyleBackColor = True
        '
        'Chk_gm0850
        '
        Me.Chk_gm0850.AutoSize = True
        Me.Chk_gm0850.Location = New System.Drawing.Point(20, 21)
        Me.Chk_gm0850.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0850.Name = "Chk_gm0850"
        Me.Chk_gm0850.Size = New System.Drawing.Size(143, 19)
        Me.Chk_gm0850.TabIndex = 0
        Me.Chk_gm0850.Text = "移動荷重の算定図"
        Me.Chk_gm0850.UseVisualStyleBackColor = True
        '
        'Gpb_gm0818
        '
        Me.Gpb_gm0818.Controls.Add(Me.GridofCaseName)
        Me.Gpb_gm0818.Location = New System.Drawing.Point(4, 306)
        Me.Gpb_gm0818.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0818.Name = "Gpb_gm0818"
        Me.Gpb_gm0818.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0818.Size = New System.Drawing.Size(723, 149)
        Me.Gpb_gm0818.TabIndex = 2
        Me.Gpb_gm0818.TabStop = False
        Me.Gpb_gm0818.Text = "梁－外力名称の変更－帳票印刷"
        '
        'GridofCaseName
        '
        Me.GridofCaseName.GARDENIA_Cell_Col_Flg = True
        Me.GridofCaseName.GARDENIA_Cell_EditFlg = True
        Me.GridofCaseName.GARDENIA_Cell_MAX_Value = 0
        Me.GridofCaseName.GARDENIA_Cell_MIN_Value = 0
        Me.GridofCaseName.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofCaseName.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofCaseName.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofCaseName.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofCaseName.GARDENIA_EnterFlg = False
        Me.GridofCaseName.GARDENIA_GridName = ""
        Me.GridofCaseName.GARDENIA_Gyo_CFlg = False
        Me.GridofCaseName.GARDENIA_Gyo_Nmax = 0
        Me.GridofCaseName.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofCaseName.GARDENIA_HelpMsgFlag = False
        Me.GridofCaseName.Gardenia_Img_Click_Flg = True
        Me.GridofCaseName.GARDENIA_Img_Enb_Change = 0
        Me.GridofCaseName.GARDENIA_KeyCmdDelFlg = False
        Me.GridofCaseName.GARDENIA_LeaveEv_Flg = 0
        Me.GridofCaseName.GARDENIA_LineMenuFlag = False
        Me.GridofCaseName.GARDENIA_LineNoFlag = False
        Me.GridofCaseName.GARDENIA_ReadOnly_Flg = False
        Me.GridofCaseName.GARDENIA_RowCount = 0
        Me.GridofCaseName.GARDENIA_SelectCellColor_Flg = False
        Me.GridofCaseName.GARDENIA_Txt_Enb_Change = 0
        Me.GridofCaseName.AllowUserToAddRows = False
        Me.GridofCaseName.AllowUserToDeleteRows = False
        Me.GridofCaseName.AllowUserToResizeColumns = False
        Me.GridofCaseName.AllowUserToResizeRows = False
        Me.GridofCaseName.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCaseName.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridofCaseName.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofCaseName.DefaultCellStyle = DataGridViewCellStyle8
        Me.GridofCaseName.Location = New System.Drawing.Point(4, 19)
        Me.GridofCaseName.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofCaseName.Name = "GridofCaseName"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCaseName.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridofCaseName.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofCaseName.RowTemplate.Height = 18
        Me.GridofCaseName.ShowCellToolTips = False
        Me.GridofCaseName.Size = New System.Drawing.Size(715, 125)
        Me.GridofCaseName.TabIndex = 1
        '
        'Bt_Help082
        '
        Me.Bt_Help082.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help082.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help082.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help082.Name = "Bt_Help082"
        Me.Bt_Help082.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help082.TabIndex = 3
        Me.Bt_Help082.Text = "ヘルプ"
        Me.Bt_Help082.UseVisualStyleBackColor = True
        '
        'Gpb_gm0816
        '
        Me.Gpb_gm0816.Controls.Add(Me.Opt_gm0851)
        Me.Gpb_gm0816.Controls.Add(Me.Opt_gm0850)
        Me.Gpb_gm0816.Location = New System.Drawing.Point(4, 62)
        Me.Gpb_gm0816.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0816.Name = "Gpb_gm0816"
        Me.Gpb_gm0816.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0816.Size = New System.Drawing.Size(253, 72)
        Me.Gpb_gm0816.TabIndex = 0
        Me.Gpb_gm0816.TabStop = False
        Me.Gpb_gm0816.Text = "丸め方法"
        '
        'Opt_gm0851
        '
        Me.Opt_gm0851.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0851.Location = New System.Drawing.Point(17, 42)
        Me.Opt_gm0851.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0851.Name = "Opt_gm0851"
        Me.Opt_gm0851.Size = New System.Drawing.Size(211, 24)
        Me.Opt_gm0851.TabIndex = 1
        Me.Opt_gm0851.TabStop = True
        Me.Opt_gm0851.Text = "四捨五入（JIS Z8401 規則B）"
        Me.Opt_gm0851.UseVisualStyleBackColor = True
        '
        'Opt_gm0850
        '
        Me.Opt_gm0850.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0850.Location = New System.Drawing.Point(17, 19)
        Me.Opt_gm0850.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0850.Name = "Opt_gm0850"
        Me.Opt_gm0850.Size = New System.Drawing.Size(211, 24)
        Me.Opt_gm0850.TabIndex = 0
        Me.Opt_gm0850.TabStop = True
        Me.Opt_gm0850.Text = "五捨五入（JIS Z8401 規則A）"
        Me.Opt_gm0850.UseVisualStyleBackColor = True
        '
        'Gpb_gm0802
        '
        Me.Gpb_gm0802.Controls.Add(Me.Opt_gm0811)
        Me.Gpb_gm0802.Controls.Add(Me.Gpb_gm0805)
        Me.Gpb_gm0802.Controls.Add(Me.Opt_gm0810)
        Me.Gpb_gm0802.Location = New System.Drawing.Point(167, 733)
        Me.Gpb_gm0802.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0802.Name = "Gpb_gm0802"
        Me.Gpb_gm0802.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0802.Size = New System.Drawing.Size(291, 126)
        Me.Gpb_gm0802.TabIndex = 1
        Me.Gpb_gm0802.TabStop = False
        Me.Gpb_gm0802.Text = "梁－部材力の計算方法"
        Me.Gpb_gm0802.Visible = False
        '
        'Opt_gm0811
        '
        Me.Opt_gm0811.AutoSize = True
        Me.Opt_gm0811.Checked = True
        Me.Opt_gm0811.Location = New System.Drawing.Point(31, 18)
        Me.Opt_gm0811.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0811.Name = "Opt_gm0811"
        Me.Opt_gm0811.Size = New System.Drawing.Size(177, 19)
        Me.Opt_gm0811.TabIndex = 0
        Me.Opt_gm0811.TabStop = True
        Me.Opt_gm0811.Text = "固定荷重の値を採用する"
        Me.Opt_gm0811.UseVisualStyleBackColor = True
        '
        'Gpb_gm0805
        '
        Me.Gpb_gm0805.Controls.Add(Me.Opt_gm0813)
        Me.Gpb_gm0805.Controls.Add(Me.Opt_gm0812)
        Me.Gpb_gm0805.Location = New System.Drawing.Point(11, 58)
        Me.Gpb_gm0805.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0805.Name = "Gpb_gm0805"
        Me.Gpb_gm0805.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0805.Size = New System.Drawing.Size(269, 65)
        Me.Gpb_gm0805.TabIndex = 2
        Me.Gpb_gm0805.TabStop = False
        '
        'Opt_gm0813
        '
        Me.Opt_gm0813.AutoSize = True
        Me.Opt_gm0813.Location = New System.Drawing.Point(20, 36)
        Me.Opt_gm0813.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0813.Name = "Opt_gm0813"
        Me.Opt_gm0813.Size = New System.Drawing.Size(85, 19)
        Me.Opt_gm0813.TabIndex = 1
        Me.Opt_gm0813.TabStop = True
        Me.Opt_gm0813.Text = "終局限界"
        Me.Opt_gm0813.UseVisualStyleBackColor = True
        '
        'Opt_gm0812
        '
        Me.Opt_gm0812.AutoSize = True
        Me.Opt_gm0812.Location = New System.Drawing.Point(20, 14)
        Me.Opt_gm0812.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0812.Name = "Opt_gm0812"
        Me.Opt_gm0812.Size = New System.Drawing.Size(153, 19)
        Me.Opt_gm0812.TabIndex = 0
        Me.Opt_gm0812.TabStop = True
        Me.Opt_gm0812.Text = "終局限界・使用限界"
        Me.Opt_gm0812.UseVisualStyleBackColor = True
        '
        'Opt_gm0810
        '
        Me.Opt_gm0810.AutoSize = True
        Me.Opt_gm0810.Location = New System.Drawing.Point(31, 40)
        Me.Opt_gm0810.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0810.Name = "Opt_gm0810"
        Me.Opt_gm0810.Size = New System.Drawing.Size(192, 19)
        Me.Opt_gm0810.TabIndex = 1
        Me.Opt_gm0810.Text = "各諸元の最大値を採用する"
        Me.Opt_gm0810.UseVisualStyleBackColor = True
        '
        'frmM_CalJkn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1067, 1131)
        Me.Controls.Add(Me.Tab_C008)
        Me.Controls.Add(Me.Gpb_gm0802)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmM_CalJkn"
        Me.Text = "frmM_CalJkn"
        Me.Tab_C008.ResumeLayout(False)
        Me.Tab_P080.ResumeLayout(False)
        Me.Pnl_gm0801.ResumeLayout(False)
        CType(Me.GridofKuiSeko, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_gm0800.ResumeLayout(False)
        Me.Gpb_gm0801.ResumeLayout(False)
        Me.Gpb_gm0729.ResumeLayout(False)
        Me.Gpb_gm0826.ResumeLayout(False)
        Me.Gpb_gm0811.ResumeLayout(False)
        Me.Gpb_gm0809.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Gpb_gm0800.ResumeLayout(False)
        Me.Gpb_gm0800.PerformLayout()
        Me.Gpb_gm0808.ResumeLayout(False)
        Me.Gpb_gm0810.ResumeLayout(False)
        Me.Tab_P081.ResumeLayout(False)
        Me.Tab_P081.PerformLayout()
        Me.Gpb_gm0828.ResumeLayout(False)
        Me.Gpb_gm0825.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.Gpb_gm0819.ResumeLayout(False)
        Me.Gpb_gm0804.ResumeLayout(False)
        Me.Gpb_gm0807.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Gpb_gm0821.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.Gpb_gm0824.ResumeLayout(False)
        Me.Gpb_gm0823.ResumeLayout(False)
        Me.Gpb_gm0822.ResumeLayout(False)
        Me.Gpb_gm0820.ResumeLayout(False)
        Me.Gpb_gm0803.ResumeLayout(False)
        Me.Gpb_gm0806.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Gpb_gm0827.ResumeLayout(False)
        Me.Gpb_gm0827.PerformLayout()
        Me.Gpb_gm0815.ResumeLayout(False)
        Me.Gpb_gm0814.ResumeLayout(False)
        Me.Gpb_gm0814.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.Gpb_gm0813.ResumeLayout(False)
        Me.Gpb_gm0812.ResumeLayout(False)
        Me.Tab_P082.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel563.ResumeLayout(False)
        Me.Panel564.ResumeLayout(False)
        Me.Panel564.PerformLayout()
        CType(Me.GridofTKK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0817.ResumeLayout(False)
        Me.Gpb_gm0817.PerformLayout()
        Me.Gpb_gm0818.ResumeLayout(False)
        CType(Me.GridofCaseName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0816.ResumeLayout(False)
        Me.Gpb_gm0802.ResumeLayout(False)
        Me.Gpb_gm0802.PerformLayout()
        Me.Gpb_gm0805.ResumeLayout(False)
        Me.Gpb_gm0805.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
