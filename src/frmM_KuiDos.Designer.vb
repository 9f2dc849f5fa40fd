<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmM_KuiDos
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Tab_C005 = New System.Windows.Forms.TabControl()
        Me.Tab_P050 = New System.Windows.Forms.TabPage()
        Me.Pnl_gm0503 = New System.Windows.Forms.Panel()
        Me.GridofDoso = New AEC_GRID()
        Me.GroupBox69 = New System.Windows.Forms.GroupBox()
        Me.Label264 = New System.Windows.Forms.Label()
        Me.Label259 = New System.Windows.Forms.Label()
        Me.Label263 = New System.Windows.Forms.Label()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Txt_gm0500 = New System.Windows.Forms.TextBox()
        Me.GroupBox68 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0502 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0501 = New System.Windows.Forms.TextBox()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.Pnl_gm0502 = New System.Windows.Forms.Panel()
        Me.Pnl_gm0501 = New System.Windows.Forms.Panel()
        Me.Cmb_gm0501 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0510 = New System.Windows.Forms.Button()
        Me.Btn_gm0511 = New System.Windows.Forms.Button()
        Me.Btn_gm0512 = New System.Windows.Forms.Button()
        Me.Btn_gm0513 = New System.Windows.Forms.Button()
        Me.Btn_gm0522 = New System.Windows.Forms.Button()
        Me.Pnl_gm0500 = New System.Windows.Forms.Panel()
        Me.Cmb_gm0500 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0500 = New System.Windows.Forms.Button()
        Me.Btn_gm0501 = New System.Windows.Forms.Button()
        Me.Btn_gm0502 = New System.Windows.Forms.Button()
        Me.Btn_gm0503 = New System.Windows.Forms.Button()
        Me.Btn_gm0521 = New System.Windows.Forms.Button()
        Me.Chk_gm0500 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0501 = New System.Windows.Forms.CheckBox()
        Me.Bt_Help050 = New System.Windows.Forms.Button()
        Me.Btn_gm0520 = New System.Windows.Forms.Button()
        Me.Tab_C005.SuspendLayout()
        Me.Tab_P050.SuspendLayout()
        Me.Pnl_gm0503.SuspendLayout()
        CType(Me.GridofDoso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox69.SuspendLayout()
        Me.GroupBox68.SuspendLayout()
        Me.Pnl_gm0502.SuspendLayout()
        Me.Pnl_gm0501.SuspendLayout()
        Me.Pnl_gm0500.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C005
        '
        Me.Tab_C005.Controls.Add(Me.Tab_P050)
        Me.Tab_C005.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C005.Location = New System.Drawing.Point(61, 181)
        Me.Tab_C005.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C005.Name = "Tab_C005"
        Me.Tab_C005.SelectedIndex = 0
        Me.Tab_C005.Size = New System.Drawing.Size(944, 566)
        Me.Tab_C005.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C005.TabIndex = 10
        '
        'Tab_P050
        '
        Me.Tab_P050.Controls.Add(Me.Pnl_gm0503)
        Me.Tab_P050.Controls.Add(Me.Pnl_gm0502)
        Me.Tab_P050.Controls.Add(Me.Bt_Help050)
        Me.Tab_P050.Controls.Add(Me.Btn_gm0520)
        Me.Tab_P050.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P050.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P050.Name = "Tab_P050"
        Me.Tab_P050.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P050.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P050.TabIndex = 0
        Me.Tab_P050.Text = "土質条件"
        Me.Tab_P050.UseVisualStyleBackColor = True
        '
        'Pnl_gm0503
        '
        Me.Pnl_gm0503.Controls.Add(Me.GridofDoso)
        Me.Pnl_gm0503.Controls.Add(Me.GroupBox69)
        Me.Pnl_gm0503.Controls.Add(Me.Txt_gm0500)
        Me.Pnl_gm0503.Controls.Add(Me.GroupBox68)
        Me.Pnl_gm0503.Controls.Add(Me.Label170)
        Me.Pnl_gm0503.Location = New System.Drawing.Point(4, 60)
        Me.Pnl_gm0503.Name = "Pnl_gm0503"
        Me.Pnl_gm0503.Size = New System.Drawing.Size(923, 470)
        Me.Pnl_gm0503.TabIndex = 16
        '
        'GridofDoso
        '
        Me.GridofDoso.AEC_Cell_Col_Flg = True
        Me.GridofDoso.AEC_Cell_EditFlg = True
        Me.GridofDoso.AEC_Cell_MAX_Value = 0.0R
        Me.GridofDoso.AEC_Cell_MIN_Value = 0.0R
        Me.GridofDoso.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofDoso.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofDoso.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofDoso.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofDoso.AEC_EnterFlg = False
        Me.GridofDoso.AEC_GridName = ""
        Me.GridofDoso.AEC_Gyo_CFlg = False
        Me.GridofDoso.AEC_Gyo_Nmax = 0
        Me.GridofDoso.AEC_HelpMsgCtl = Nothing
        Me.GridofDoso.AEC_HelpMsgFlag = False
        Me.GridofDoso.Aec_Img_Click_Flg = True
        Me.GridofDoso.AEC_Img_Enb_Change = 0
        Me.GridofDoso.AEC_KeyCmdDelFlg = False
        Me.GridofDoso.AEC_LeaveEv_Flg = 0
        Me.GridofDoso.AEC_LineMenuFlag = False
        Me.GridofDoso.AEC_LineNoFlag = False
        Me.GridofDoso.AEC_ReadOnly_Flg = False
        Me.GridofDoso.AEC_RowCount = 0
        Me.GridofDoso.AEC_SelectCellColor_Flg = False
        Me.GridofDoso.AEC_Txt_Enb_Change = 0
        Me.GridofDoso.AllowUserToAddRows = False
        Me.GridofDoso.AllowUserToDeleteRows = False
        Me.GridofDoso.AllowUserToResizeColumns = False
        Me.GridofDoso.AllowUserToResizeRows = False
        Me.GridofDoso.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofDoso.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofDoso.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofDoso.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofDoso.Location = New System.Drawing.Point(3, 2)
        Me.GridofDoso.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofDoso.Name = "GridofDoso"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofDoso.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofDoso.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofDoso.RowTemplate.Height = 18
        Me.GridofDoso.ShowCellToolTips = False
        Me.GridofDoso.Size = New System.Drawing.Size(725, 460)
        Me.GridofDoso.TabIndex = 13
        '
        'GroupBox69
        '
        Me.GroupBox69.Controls.Add(Me.Label264)
        Me.GroupBox69.Controls.Add(Me.Label259)
        Me.GroupBox69.Controls.Add(Me.Label263)
        Me.GroupBox69.Controls.Add(Me.Label159)
        Me.GroupBox69.Controls.Add(Me.Label160)
        Me.GroupBox69.Controls.Add(Me.Label161)
        Me.GroupBox69.Controls.Add(Me.Label162)
        Me.GroupBox69.Controls.Add(Me.Label163)
        Me.GroupBox69.Controls.Add(Me.Label164)
        Me.GroupBox69.Controls.Add(Me.Label165)
        Me.GroupBox69.Controls.Add(Me.Label166)
        Me.GroupBox69.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox69.Location = New System.Drawing.Point(732, 193)
        Me.GroupBox69.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox69.Name = "GroupBox69"
        Me.GroupBox69.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox69.Size = New System.Drawing.Size(186, 191)
        Me.GroupBox69.TabIndex = 16
        Me.GroupBox69.TabStop = False
        Me.GroupBox69.Text = "Kh値の計算方法"
        '
        'Label264
        '
        Me.Label264.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label264.Location = New System.Drawing.Point(119, 166)
        Me.Label264.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(43, 12)
        Me.Label264.TabIndex = 10
        Me.Label264.Text = "0.733"
        '
        'Label259
        '
        Me.Label259.AutoSize = True
        Me.Label259.Location = New System.Drawing.Point(39, 170)
        Me.Label259.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(84, 15)
        Me.Label259.TabIndex = 9
        Me.Label259.Text = "Kh = 3910N"
        '
        'Label263
        '
        Me.Label263.AutoSize = True
        Me.Label263.Location = New System.Drawing.Point(20, 155)
        Me.Label263.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(68, 15)
        Me.Label263.TabIndex = 8
        Me.Label263.Text = "6：相関式"
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Location = New System.Drawing.Point(39, 136)
        Me.Label159.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(113, 15)
        Me.Label159.TabIndex = 7
        Me.Label159.Text = "（道路橋示方書）"
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(20, 122)
        Me.Label160.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(101, 15)
        Me.Label160.TabIndex = 6
        Me.Label160.Text = "5：E0値→Kh値"
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(39, 104)
        Me.Label161.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(113, 15)
        Me.Label161.TabIndex = 5
        Me.Label161.Text = "（道路橋示方書）"
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Location = New System.Drawing.Point(20, 89)
        Me.Label162.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(95, 15)
        Me.Label162.TabIndex = 4
        Me.Label162.Text = "4：N値→Kh値"
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Location = New System.Drawing.Point(39, 72)
        Me.Label163.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(80, 15)
        Me.Label163.TabIndex = 3
        Me.Label163.Text = "（横山の図）"
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Location = New System.Drawing.Point(20, 56)
        Me.Label164.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(95, 15)
        Me.Label164.TabIndex = 2
        Me.Label164.Text = "3：N値→Kh値"
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(20, 38)
        Me.Label165.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(108, 15)
        Me.Label165.TabIndex = 1
        Me.Label165.Text = "2：Kh = 1500・N"
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Location = New System.Drawing.Point(20, 19)
        Me.Label166.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(115, 15)
        Me.Label166.TabIndex = 0
        Me.Label166.Text = "1：Kh値直接入力"
        '
        'Txt_gm0500
        '
        Me.Txt_gm0500.Location = New System.Drawing.Point(823, 45)
        Me.Txt_gm0500.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0500.Name = "Txt_gm0500"
        Me.Txt_gm0500.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0500.TabIndex = 14
        Me.Txt_gm0500.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox68
        '
        Me.GroupBox68.Controls.Add(Me.Txt_gm0502)
        Me.GroupBox68.Controls.Add(Me.Txt_gm0501)
        Me.GroupBox68.Controls.Add(Me.Label167)
        Me.GroupBox68.Controls.Add(Me.Label168)
        Me.GroupBox68.Location = New System.Drawing.Point(733, 86)
        Me.GroupBox68.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox68.Name = "GroupBox68"
        Me.GroupBox68.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox68.Size = New System.Drawing.Size(186, 91)
        Me.GroupBox68.TabIndex = 15
        Me.GroupBox68.TabStop = False
        Me.GroupBox68.Text = "地盤反力係数の推定に用いる係数α"
        '
        'Txt_gm0502
        '
        Me.Txt_gm0502.Location = New System.Drawing.Point(90, 62)
        Me.Txt_gm0502.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0502.Name = "Txt_gm0502"
        Me.Txt_gm0502.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0502.TabIndex = 1
        Me.Txt_gm0502.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0501
        '
        Me.Txt_gm0501.Location = New System.Drawing.Point(90, 37)
        Me.Txt_gm0501.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0501.Name = "Txt_gm0501"
        Me.Txt_gm0501.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0501.TabIndex = 0
        Me.Txt_gm0501.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Location = New System.Drawing.Point(1, 67)
        Me.Label167.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(85, 15)
        Me.Label167.TabIndex = 1
        Me.Label167.Text = "E0値→Kh値"
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Location = New System.Drawing.Point(5, 41)
        Me.Label168.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(79, 15)
        Me.Label168.TabIndex = 0
        Me.Label168.Text = "N値→Kh値"
        '
        'Label170
        '
        Me.Label170.Location = New System.Drawing.Point(732, 4)
        Me.Label170.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(218, 48)
        Me.Label170.TabIndex = 68
        Me.Label170.Text = "粘性土C→N値計算時に使用" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "する式[qu(N/mm²)=N/X]の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "分母の値(X)"
        '
        'Pnl_gm0502
        '
        Me.Pnl_gm0502.Controls.Add(Me.Pnl_gm0501)
        Me.Pnl_gm0502.Controls.Add(Me.Pnl_gm0500)
        Me.Pnl_gm0502.Controls.Add(Me.Chk_gm0500)
        Me.Pnl_gm0502.Controls.Add(Me.Chk_gm0501)
        Me.Pnl_gm0502.Location = New System.Drawing.Point(78, 4)
        Me.Pnl_gm0502.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0502.Name = "Pnl_gm0502"
        Me.Pnl_gm0502.Size = New System.Drawing.Size(766, 56)
        Me.Pnl_gm0502.TabIndex = 70
        '
        'Pnl_gm0501
        '
        Me.Pnl_gm0501.Controls.Add(Me.Cmb_gm0501)
        Me.Pnl_gm0501.Controls.Add(Me.Btn_gm0510)
        Me.Pnl_gm0501.Controls.Add(Me.Btn_gm0511)
        Me.Pnl_gm0501.Controls.Add(Me.Btn_gm0512)
        Me.Pnl_gm0501.Controls.Add(Me.Btn_gm0513)
        Me.Pnl_gm0501.Controls.Add(Me.Btn_gm0522)
        Me.Pnl_gm0501.Location = New System.Drawing.Point(193, 28)
        Me.Pnl_gm0501.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0501.Name = "Pnl_gm0501"
        Me.Pnl_gm0501.Size = New System.Drawing.Size(565, 28)
        Me.Pnl_gm0501.TabIndex = 6
        '
        'Cmb_gm0501
        '
        Me.Cmb_gm0501.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0501.FormattingEnabled = True
        Me.Cmb_gm0501.Location = New System.Drawing.Point(1, 2)
        Me.Cmb_gm0501.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0501.Name = "Cmb_gm0501"
        Me.Cmb_gm0501.Size = New System.Drawing.Size(225, 23)
        Me.Cmb_gm0501.TabIndex = 7
        '
        'Btn_gm0510
        '
        Me.Btn_gm0510.Location = New System.Drawing.Point(228, 1)
        Me.Btn_gm0510.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0510.Name = "Btn_gm0510"
        Me.Btn_gm0510.Size = New System.Drawing.Size(33, 25)
        Me.Btn_gm0510.TabIndex = 8
        Me.Btn_gm0510.Text = "<<"
        Me.Btn_gm0510.UseVisualStyleBackColor = True
        '
        'Btn_gm0511
        '
        Me.Btn_gm0511.Location = New System.Drawing.Point(260, 1)
        Me.Btn_gm0511.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0511.Name = "Btn_gm0511"
        Me.Btn_gm0511.Size = New System.Drawing.Size(33, 25)
        Me.Btn_gm0511.TabIndex = 9
        Me.Btn_gm0511.Text = "<"
        Me.Btn_gm0511.UseVisualStyleBackColor = True
        '
        'Btn_gm0512
        '
        Me.Btn_gm0512.Location = New System.Drawing.Point(292, 1)
        Me.Btn_gm0512.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0512.Name = "Btn_gm0512"
        Me.Btn_gm0512.Size = New System.Drawing.Size(33, 25)
        Me.Btn_gm0512.TabIndex = 10
        Me.Btn_gm0512.Text = ">"
        Me.Btn_gm0512.UseVisualStyleBackColor = True
        '
        'Btn_gm0513
        '
        Me.Btn_gm0513.Location = New System.Drawing.Point(324, 1)
        Me.Btn_gm0513.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0513.Name = "Btn_gm0513"
        Me.Btn_gm0513.Size = New System.Drawing.Size(33, 25)
        Me.Btn_gm0513.TabIndex = 11
        Me.Btn_gm0513.Text = ">>"
        Me.Btn_gm0513.UseVisualStyleBackColor = True
        '
        'Btn_gm0522
        '
        Me.Btn_gm0522.Location = New System.Drawing.Point(356, 1)
        Me.Btn_gm0522.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0522.Name = "Btn_gm0522"
        Me.Btn_gm0522.Size = New System.Drawing.Size(201, 25)
        Me.Btn_gm0522.TabIndex = 12
        Me.Btn_gm0522.Text = "法線直角方向一括コピー"
        Me.Btn_gm0522.UseVisualStyleBackColor = True
        '
        'Pnl_gm0500
        '
        Me.Pnl_gm0500.Controls.Add(Me.Cmb_gm0500)
        Me.Pnl_gm0500.Controls.Add(Me.Btn_gm0500)
        Me.Pnl_gm0500.Controls.Add(Me.Btn_gm0501)
        Me.Pnl_gm0500.Controls.Add(Me.Btn_gm0502)
        Me.Pnl_gm0500.Controls.Add(Me.Btn_gm0503)
        Me.Pnl_gm0500.Controls.Add(Me.Btn_gm0521)
        Me.Pnl_gm0500.Location = New System.Drawing.Point(193, 1)
        Me.Pnl_gm0500.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0500.Name = "Pnl_gm0500"
        Me.Pnl_gm0500.Size = New System.Drawing.Size(565, 28)
        Me.Pnl_gm0500.TabIndex = 5
        '
        'Cmb_gm0500
        '
        Me.Cmb_gm0500.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0500.FormattingEnabled = True
        Me.Cmb_gm0500.Location = New System.Drawing.Point(1, 2)
        Me.Cmb_gm0500.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0500.Name = "Cmb_gm0500"
        Me.Cmb_gm0500.Size = New System.Drawing.Size(225, 23)
        Me.Cmb_gm0500.TabIndex = 1
        '
        'Btn_gm0500
        '
        Me.Btn_gm0500.Location = New System.Drawing.Point(228, 1)
        Me.Btn_gm0500.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0500.Name = "Btn_gm0500"
        Me.Btn_gm0500.Size = New System.Drawing.Size(33, 25)
        Me.Btn_gm0500.TabIndex = 2
        Me.Btn_gm0500.Text = "<<"
        Me.Btn_gm0500.UseVisualStyleBackColor = True
        '
        'Btn_gm0501
        '
        Me.Btn_gm0501.Location = New System.Drawing.Point(260, 1)
        Me.Btn_gm0501.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0501.Name = "Btn_gm0501"
        Me.Btn_gm0501.Size = New System.Drawing.Size(33, 25)
        Me.Btn_gm0501.TabIndex = 3
        Me.Btn_gm0501.Text = "<"
        Me.Btn_gm0501.UseVisualStyleBackColor = True
        '
        'Btn_gm0502
        '
        Me.Btn_gm0502.Location = New System.Drawing.Point(292, 1)
        Me.Btn_gm0502.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0502.Name = "Btn_gm0502"
        Me.Btn_gm0502.Size = New System.Drawing.Size(33, 25)
        Me.Btn_gm0502.TabIndex = 4
        Me.Btn_gm0502.Text = ">"
        Me.Btn_gm0502.UseVisualStyleBackColor = True
        '
        'Btn_gm0503
        '
        Me.Btn_gm0503.Location = New System.Drawing.Point(324, 1)
        Me.Btn_gm0503.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0503.Name = "Btn_gm0503"
        Me.Btn_gm0503.Size = New System.Drawing.Size(33, 25)
        Me.Btn_gm0503.TabIndex = 5
        Me.Btn_gm0503.Text = ">>"
        Me.Btn_gm0503.UseVisualStyleBackColor = True
        '
        'Btn_gm0521
        '
        Me.Btn_gm0521.Location = New System.Drawing.Point(356, 1)
        Me.Btn_gm0521.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0521.Name = "Btn_gm0521"
        Me.Btn_gm0521.Size = New System.Drawing.Size(201, 25)
        Me.Btn_gm0521.TabIndex = 6
        Me.Btn_gm0521.Text = "法線平行方向一括コピー"
        Me.Btn_gm0521.UseVisualStyleBackColor = True
        '
        'Chk_gm0500
        '
        Me.Chk_gm0500.Location = New System.Drawing.Point(3, 6)
        Me.Chk_gm0500.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0500.Name = "Chk_gm0500"
        Me.Chk_gm0500.Size = New System.Drawing.Size(188, 20)
        Me.Chk_gm0500.TabIndex = 3
        Me.Chk_gm0500.Text = "法線平行方向毎に設定"
        Me.Chk_gm0500.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0500.UseVisualStyleBackColor = True
        '
        'Chk_gm0501
        '
        Me.Chk_gm0501.Location = New System.Drawing.Point(3, 32)
        Me.Chk_gm0501.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0501.Name = "Chk_gm0501"
        Me.Chk_gm0501.Size = New System.Drawing.Size(188, 20)
        Me.Chk_gm0501.TabIndex = 4
        Me.Chk_gm0501.Text = "法線直角方向毎に設定"
        Me.Chk_gm0501.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0501.UseVisualStyleBackColor = True
        '
        'Bt_Help050
        '
        Me.Bt_Help050.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help050.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help050.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help050.Name = "Bt_Help050"
        Me.Bt_Help050.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help050.TabIndex = 17
        Me.Bt_Help050.Text = "ヘルプ"
        Me.Bt_Help050.UseVisualStyleBackColor = True
        '
        'Btn_gm0520
        '
        Me.Btn_gm0520.Location = New System.Drawing.Point(6, 5)
        Me.Btn_gm0520.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0520.Name = "Btn_gm0520"
        Me.Btn_gm0520.Size = New System.Drawing.Size(70, 54)
        Me.Btn_gm0520.TabIndex = 0
        Me.Btn_gm0520.Text = "地表面計算"
        Me.Btn_gm0520.UseVisualStyleBackColor = True
        '
        'frmM_KuiDos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1067, 928)
        Me.Controls.Add(Me.Tab_C005)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmM_KuiDos"
        Me.Text = "frmM_KuiDos"
        Me.Tab_C005.ResumeLayout(False)
        Me.Tab_P050.ResumeLayout(False)
        Me.Pnl_gm0503.ResumeLayout(False)
        Me.Pnl_gm0503.PerformLayout()
        CType(Me.GridofDoso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox69.ResumeLayout(False)
        Me.GroupBox69.PerformLayout()
        Me.GroupBox68.ResumeLayout(False)
        Me.GroupBox68.PerformLayout()
        Me.Pnl_gm0502.ResumeLayout(False)
        Me.Pnl_gm0501.ResumeLayout(False)
        Me.Pnl_gm0500.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Tab_C005 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P050 As System.Windows.Forms.TabPage
    Friend WithEvents Pnl_gm0503 As System.Windows.Forms.Panel
    Friend WithEvents GridofDoso As AEC_GRID
    Friend WithEvents GroupBox69 As System.Windows.Forms.GroupBox
    Friend WithEvents Label264 As System.Windows.Forms.Label
    Friend WithEvents Label259 As System.Windows.Forms.Label
    Friend WithEvents Label263 As System.Windows.Forms.Label
    Friend WithEvents Label159 As System.Windows.Forms.Label
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents Label162 As System.Windows.Forms.Label
    Friend WithEvents Label163 As System.Windows.Forms.Label
    Friend WithEvents Label164 As System.Windows.Forms.Label
    Friend WithEvents Label165 As System.Windows.Forms.Label
    Friend WithEvents Label166 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0500 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox68 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0502 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0501 As System.Windows.Forms.TextBox
    Friend WithEvents Label167 As System.Windows.Forms.Label
    Friend WithEvents Label168 As System.Windows.Forms.Label
    Friend WithEvents Label170 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm0502 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_gm0501 As System.Windows.Forms.Panel
    Friend WithEvents Cmb_gm0501 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_gm0510 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0511 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0512 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0513 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0522 As System.Windows.Forms.Button
    Friend WithEvents Pnl_gm0500 As System.Windows.Forms.Panel
    Friend WithEvents Cmb_gm0500 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_gm0500 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0501 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0502 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0503 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0521 As System.Windows.Forms.Button
    Friend WithEvents Chk_gm0500 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0501 As System.Windows.Forms.CheckBox
    Friend WithEvents Bt_Help050 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0520 As System.Windows.Forms.Button
End Class
