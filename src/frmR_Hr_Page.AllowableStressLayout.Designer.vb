Partial Public Class frmR_Hr_Page
    Inherits System.Windows.Forms.Form

    'メモ: 次のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle125 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle126 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle127 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle128 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle129 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle130 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle131 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle132 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle133 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle134 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle135 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle136 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle137 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle138 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle139 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle125.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle125.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle125.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle125.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle125.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle125.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle125.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTK_HrH100.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle125
        Me.GridofTK_HrH100.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridofTK_HrH100.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column21})
        DataGridViewCellStyle126.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle126.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle126.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle126.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle126.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle126.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle126.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofTK_HrH100.DefaultCellStyle = DataGridViewCellStyle126
        Me.GridofTK_HrH100.Location = New System.Drawing.Point(143, 205)
        Me.GridofTK_HrH100.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofTK_HrH100.Name = "GridofTK_HrH100"
        DataGridViewCellStyle127.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle127.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle127.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle127.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle127.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle127.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle127.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTK_HrH100.RowHeadersDefaultCellStyle = DataGridViewCellStyle127
        Me.GridofTK_HrH100.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofTK_HrH100.RowTemplate.Height = 18
        Me.GridofTK_HrH100.ShowCellToolTips = False
        Me.GridofTK_HrH100.Size = New System.Drawing.Size(144, 23)
        Me.GridofTK_HrH100.TabIndex = 6
        DataGridViewCellStyle128.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column21.DefaultCellStyle = DataGridViewCellStyle128
        Me.Column21.HeaderText = "Column21"
        Me.Column21.Name = "Column21"
        Me.Column21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GridofTK_Hr100
        '
        Me.GridofTK_Hr100.AEC_Cell_Col_Flg = True
        Me.GridofTK_Hr100.AEC_Cell_EditFlg = True
        Me.GridofTK_Hr100.AEC_Cell_MAX_Value = 0
        Me.GridofTK_Hr100.AEC_Cell_MIN_Value = 0
        Me.GridofTK_Hr100.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofTK_Hr100.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofTK_Hr100.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofTK_Hr100.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofTK_Hr100.AEC_EnterFlg = False
        Me.GridofTK_Hr100.AEC_GridName = ""
        Me.GridofTK_Hr100.AEC_Gyo_CFlg = False
        Me.GridofTK_Hr100.AEC_Gyo_Nmax = 0
        Me.GridofTK_Hr100.AEC_HelpMsgCtl = Nothing
        Me.GridofTK_Hr100.AEC_HelpMsgFlag = False
        Me.GridofTK_Hr100.Aec_Img_Click_Flg = True
        Me.GridofTK_Hr100.AEC_Img_Enb_Change = 0
        Me.GridofTK_Hr100.AEC_KeyCmdDelFlg = False
        Me.GridofTK_Hr100.AEC_LeaveEv_Flg = 0
        Me.GridofTK_Hr100.AEC_LineMenuFlag = False
        Me.GridofTK_Hr100.AEC_LineNoFlag = False
        Me.GridofTK_Hr100.AEC_ReadOnly_Flg = False
        Me.GridofTK_Hr100.AEC_RowCount = 0
        Me.GridofTK_Hr100.AEC_SelectCellColor_Flg = False
        Me.GridofTK_Hr100.AEC_Txt_Enb_Change = 0
        Me.GridofTK_Hr100.AllowUserToAddRows = False
        Me.GridofTK_Hr100.AllowUserToDeleteRows = False
        Me.GridofTK_Hr100.AllowUserToResizeColumns = False
        Me.GridofTK_Hr100.AllowUserToResizeRows = False
        Me.GridofTK_Hr100.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle129.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle129.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle129.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle129.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle129.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle129.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle129.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTK_Hr100.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle129
        Me.GridofTK_Hr100.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridofTK_Hr100.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column13, Me.Column14})
        DataGridViewCellStyle130.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle130.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle130.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle130.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle130.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle130.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle130.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofTK_Hr100.DefaultCellStyle = DataGridViewCellStyle130
        Me.GridofTK_Hr100.Location = New System.Drawing.Point(143, 3)
        Me.GridofTK_Hr100.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofTK_Hr100.Name = "GridofTK_Hr100"
        DataGridViewCellStyle131.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle131.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle131.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle131.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle131.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle131.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle131.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTK_Hr100.RowHeadersDefaultCellStyle = DataGridViewCellStyle131
        Me.GridofTK_Hr100.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofTK_Hr100.RowTemplate.Height = 18
        Me.GridofTK_Hr100.ShowCellToolTips = False
        Me.GridofTK_Hr100.Size = New System.Drawing.Size(144, 203)
        Me.GridofTK_Hr100.TabIndex = 5
        DataGridViewCellStyle132.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column13.DefaultCellStyle = DataGridViewCellStyle132
        Me.Column13.HeaderText = "Column13"
        Me.Column13.Name = "Column13"
        Me.Column13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewCellStyle133.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column14.DefaultCellStyle = DataGridViewCellStyle133
        Me.Column14.HeaderText = "Column14"
        Me.Column14.Name = "Column14"
        Me.Column14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Cmb_Hr100
        '
        Me.Cmb_Hr100.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Hr100.FormattingEnabled = True
        Me.Cmb_Hr100.Location = New System.Drawing.Point(3, 4)
        Me.Cmb_Hr100.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Hr100.Name = "Cmb_Hr100"
        Me.Cmb_Hr100.Size = New System.Drawing.Size(139, 23)
        Me.Cmb_Hr100.TabIndex = 0
        '
        'Btn_Hr100
        '
        Me.Btn_Hr100.Location = New System.Drawing.Point(2, 27)
        Me.Btn_Hr100.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Hr100.Name = "Btn_Hr100"
        Me.Btn_Hr100.Size = New System.Drawing.Size(36, 24)
        Me.Btn_Hr100.TabIndex = 1
        Me.Btn_Hr100.Text = "<<"
        Me.Btn_Hr100.UseVisualStyleBackColor = True
        '
        'Btn_Hr101
        '
        Me.Btn_Hr101.Location = New System.Drawing.Point(37, 27)
        Me.Btn_Hr101.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Hr101.Name = "Btn_Hr101"
        Me.Btn_Hr101.Size = New System.Drawing.Size(36, 24)
        Me.Btn_Hr101.TabIndex = 2
        Me.Btn_Hr101.Text = "<"
        Me.Btn_Hr101.UseVisualStyleBackColor = True
        '
        'Btn_Hr102
        '
        Me.Btn_Hr102.Location = New System.Drawing.Point(72, 27)
        Me.Btn_Hr102.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Hr102.Name = "Btn_Hr102"
        Me.Btn_Hr102.Size = New System.Drawing.Size(36, 24)
        Me.Btn_Hr102.TabIndex = 3
        Me.Btn_Hr102.Text = ">"
        Me.Btn_Hr102.UseVisualStyleBackColor = True
        '
        'Btn_Hr103
        '
        Me.Btn_Hr103.Location = New System.Drawing.Point(107, 27)
        Me.Btn_Hr103.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Hr103.Name = "Btn_Hr103"
        Me.Btn_Hr103.Size = New System.Drawing.Size(36, 24)
        Me.Btn_Hr103.TabIndex = 4
        Me.Btn_Hr103.Text = ">>"
        Me.Btn_Hr103.UseVisualStyleBackColor = True
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.Panel367)
        Me.GroupBox25.Controls.Add(Me.Panel376)
        Me.GroupBox25.Location = New System.Drawing.Point(4, 243)
        Me.GroupBox25.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox25.Size = New System.Drawing.Size(334, 321)
        Me.GroupBox25.TabIndex = 175
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "許容応力度法"
        '
        'Panel367
        '
        Me.Panel367.Controls.Add(Me.GridofKyy_Hr001)
        Me.Panel367.Controls.Add(Me.Panel396)
        Me.Panel367.Controls.Add(Me.Panel363)
        Me.Panel367.Controls.Add(Me.Panel364)
        Me.Panel367.Controls.Add(Me.Panel344)
        Me.Panel367.Controls.Add(Me.Panel370)
        Me.Panel367.Controls.Add(Me.Panel362)
        Me.Panel367.Controls.Add(Me.Panel371)
        Me.Panel367.Controls.Add(Me.Panel374)
        Me.Panel367.Location = New System.Drawing.Point(2, 187)
        Me.Panel367.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel367.Name = "Panel367"
        Me.Panel367.Size = New System.Drawing.Size(330, 130)
        Me.Panel367.TabIndex = 165
        '
        'GridofKyy_Hr001
        '
        Me.GridofKyy_Hr001.AEC_Cell_Col_Flg = True
        Me.GridofKyy_Hr001.AEC_Cell_EditFlg = True
        Me.GridofKyy_Hr001.AEC_Cell_MAX_Value = 0
        Me.GridofKyy_Hr001.AEC_Cell_MIN_Value = 0
        Me.GridofKyy_Hr001.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKyy_Hr001.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKyy_Hr001.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKyy_Hr001.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKyy_Hr001.AEC_EnterFlg = False
        Me.GridofKyy_Hr001.AEC_GridName = ""
        Me.GridofKyy_Hr001.AEC_Gyo_CFlg = False
        Me.GridofKyy_Hr001.AEC_Gyo_Nmax = 0
        Me.GridofKyy_Hr001.AEC_HelpMsgCtl = Nothing
        Me.GridofKyy_Hr001.AEC_HelpMsgFlag = False
        Me.GridofKyy_Hr001.Aec_Img_Click_Flg = True
        Me.GridofKyy_Hr001.AEC_Img_Enb_Change = 0
        Me.GridofKyy_Hr001.AEC_KeyCmdDelFlg = False
        Me.GridofKyy_Hr001.AEC_LeaveEv_Flg = 0
        Me.GridofKyy_Hr001.AEC_LineMenuFlag = False
        Me.GridofKyy_Hr001.AEC_LineNoFlag = False
        Me.GridofKyy_Hr001.AEC_ReadOnly_Flg = False
        Me.GridofKyy_Hr001.AEC_RowCount = 0
        Me.GridofKyy_Hr001.AEC_SelectCellColor_Flg = False
        Me.GridofKyy_Hr001.AEC_Txt_Enb_Change = 0
        Me.GridofKyy_Hr001.AllowUserToAddRows = False
        Me.GridofKyy_Hr001.AllowUserToDeleteRows = False
        Me.GridofKyy_Hr001.AllowUserToResizeColumns = False
        Me.GridofKyy_Hr001.AllowUserToResizeRows = False
        Me.GridofKyy_Hr001.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle134.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle134.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle134.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle134.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle134.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle134.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle134.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyy_Hr001.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle134
        Me.GridofKyy_Hr001.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle135.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle135.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle135.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle135.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle135.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle135.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle135.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKyy_Hr001.DefaultCellStyle = DataGridViewCellStyle135
        Me.GridofKyy_Hr001.Location = New System.Drawing.Point(167, 25)
        Me.GridofKyy_Hr001.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKyy_Hr001.Name = "GridofKyy_Hr001"
        DataGridViewCellStyle136.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle136.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle136.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle136.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle136.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle136.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle136.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyy_Hr001.RowHeadersDefaultCellStyle = DataGridViewCellStyle136
        Me.GridofKyy_Hr001.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKyy_Hr001.RowTemplate.Height = 18
        Me.GridofKyy_Hr001.ShowCellToolTips = False
        Me.GridofKyy_Hr001.Size = New System.Drawing.Size(161, 101)
        Me.GridofKyy_Hr001.TabIndex = 0
        Me.GridofKyy_Hr001.TabStop = False
        '
        'Panel396
        '
        Me.Panel396.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel396.Controls.Add(Me.Label264)
        Me.Panel396.Controls.Add(Me.Label265)
        Me.Panel396.Location = New System.Drawing.Point(2, 25)
        Me.Panel396.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel396.Name = "Panel396"
        Me.Panel396.Size = New System.Drawing.Size(166, 21)
        Me.Panel396.TabIndex = 170
        '
        'Label264
        '
        Me.Label264.AutoSize = True
        Me.Label264.Location = New System.Drawing.Point(120, 2)
        Me.Label264.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(34, 15)
        Me.Label264.TabIndex = 129
        Me.Label264.Text = "(kN)"
        '
        'Label265
        '
        Me.Label265.AutoSize = True
        Me.Label265.Location = New System.Drawing.Point(2, 2)
        Me.Label265.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(76, 15)
        Me.Label265.TabIndex = 3
        Me.Label265.Text = "せん断力 S"
        '
        'Panel363
        '
        Me.Panel363.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel363.Controls.Add(Me.Label798)
        Me.Panel363.Controls.Add(Me.Label799)
        Me.Panel363.Location = New System.Drawing.Point(2, 105)
        Me.Panel363.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel363.Name = "Panel363"
        Me.Panel363.Size = New System.Drawing.Size(166, 21)
        Me.Panel363.TabIndex = 169
        '
        'Label798
        '
        Me.Label798.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label798.Location = New System.Drawing.Point(91, 8)
        Me.Label798.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label798.Name = "Label798"
        Me.Label798.Size = New System.Drawing.Size(31, 11)
        Me.Label798.TabIndex = 157
        Me.Label798.Text = "wsn"
        '
        'Label799
        '
        Me.Label799.AutoSize = True
        Me.Label799.Location = New System.Drawing.Point(2, 2)
        Me.Label799.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label799.Name = "Label799"
        Me.Label799.Size = New System.Drawing.Size(91, 15)
        Me.Label799.TabIndex = 3
        Me.Label799.Text = "必要鉄筋量A"
        '
        'Panel364
        '
        Me.Panel364.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel364.Controls.Add(Me.Label800)
        Me.Panel364.Controls.Add(Me.Label801)
        Me.Panel364.Location = New System.Drawing.Point(2, 85)
        Me.Panel364.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel364.Name = "Panel364"
        Me.Panel364.Size = New System.Drawing.Size(166, 21)
        Me.Panel364.TabIndex = 168
        '
        'Label800
        '
        Me.Label800.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label800.Location = New System.Drawing.Point(110, 8)
        Me.Label800.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label800.Name = "Label800"
        Me.Label800.Size = New System.Drawing.Size(23, 12)
        Me.Label800.TabIndex = 157
        Me.Label800.Text = "ws"
        '
        'Label801
        '
        Me.Label801.AutoSize = True
        Me.Label801.Location = New System.Drawing.Point(2, 2)
        Me.Label801.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label801.Name = "Label801"
        Me.Label801.Size = New System.Drawing.Size(111, 15)
        Me.Label801.TabIndex = 3
        Me.Label801.Text = "補強筋鉄筋量 A"
        '
        'Panel344
        '
        Me.Panel344.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel344.Controls.Add(Me.Label796)
        Me.Panel344.Location = New System.Drawing.Point(247, 2)
        Me.Panel344.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel344.Name = "Panel344"
        Me.Panel344.Size = New System.Drawing.Size(81, 24)
        Me.Panel344.TabIndex = 167
        '
        'Label796
        '
        Me.Label796.AutoSize = True
        Me.Label796.Location = New System.Drawing.Point(17, 4)
        Me.Label796.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label796.Name = "Label796"
        Me.Label796.Size = New System.Drawing.Size(37, 15)
        Me.Label796.TabIndex = 3
        Me.Label796.Text = "下側"
        '
        'Panel370
        '
        Me.Panel370.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel370.Controls.Add(Me.Label802)
        Me.Panel370.Controls.Add(Me.Label803)
        Me.Panel370.Location = New System.Drawing.Point(2, 65)
        Me.Panel370.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel370.Name = "Panel370"
        Me.Panel370.Size = New System.Drawing.Size(166, 21)
        Me.Panel370.TabIndex = 166
        '
        'Label802
        '
        Me.Label802.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label802.Location = New System.Drawing.Point(90, 8)
        Me.Label802.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label802.Name = "Label802"
        Me.Label802.Size = New System.Drawing.Size(21, 11)
        Me.Label802.TabIndex = 157
        Me.Label802.Text = "a"
        '
        'Label803
        '
        Me.Label803.AutoSize = True
        Me.Label803.Location = New System.Drawing.Point(2, 2)
        Me.Label803.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label803.Name = "Label803"
        Me.Label803.Size = New System.Drawing.Size(97, 15)
        Me.Label803.TabIndex = 3
        Me.Label803.Text = "許容応力度τ"
        '
        'Panel362
        '
        Me.Panel362.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel362.Controls.Add(Me.Label797)
        Me.Panel362.Location = New System.Drawing.Point(167, 2)
        Me.Panel362.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel362.Name = "Panel362"
        Me.Panel362.Size = New System.Drawing.Size(81, 24)
        Me.Panel362.TabIndex = 166
        '
        'Label797
        '
        Me.Label797.AutoSize = True
        Me.Label797.Location = New System.Drawing.Point(17, 4)
        Me.Label797.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label797.Name = "Label797"
        Me.Label797.Size = New System.Drawing.Size(37, 15)
        Me.Label797.TabIndex = 3
        Me.Label797.Text = "上側"
        '
        'Panel371
        '
        Me.Panel371.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel371.Controls.Add(Me.Label804)
        Me.Panel371.Location = New System.Drawing.Point(2, 45)
        Me.Panel371.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel371.Name = "Panel371"
        Me.Panel371.Size = New System.Drawing.Size(166, 21)
        Me.Panel371.TabIndex = 165
        '
        'Label804
        '
        Me.Label804.AutoSize = True
        Me.Label804.Location = New System.Drawing.Point(2, 2)
        Me.Label804.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label804.Name = "Label804"
        Me.Label804.Size = New System.Drawing.Size(82, 15)
        Me.Label804.TabIndex = 3
        Me.Label804.Text = "応力度   τ"
        '
        'Panel374
        '
        Me.Panel374.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel374.Controls.Add(Me.Label805)
        Me.Panel374.Location = New System.Drawing.Point(2, 2)
        Me.Panel374.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel374.Name = "Panel374"
        Me.Panel374.Size = New System.Drawing.Size(166, 24)
        Me.Panel374.TabIndex = 163
        '
        'Label805
        '
        Me.Label805.AutoSize = True
        Me.Label805.Location = New System.Drawing.Point(40, 4)
        Me.Label805.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label805.Name = "Label805"
        Me.Label805.Size = New System.Drawing.Size(89, 15)
        Me.Label805.TabIndex = 3
        Me.Label805.Text = "せん断の検討"
        '
        'Panel376
        '
        Me.Panel376.Controls.Add(Me.GridofKyy_Hr000)
        Me.Panel376.Controls.Add(Me.Panel394)
        Me.Panel376.Controls.Add(Me.Panel395)
        Me.Panel376.Controls.Add(Me.Panel386)
        Me.Panel376.Controls.Add(Me.Panel387)
        Me.Panel376.Controls.Add(Me.Panel388)
        Me.Panel376.Controls.Add(Me.Panel389)
        Me.Panel376.Controls.Add(Me.Panel390)
        Me.Panel376.Controls.Add(Me.Panel391)
        Me.Panel376.Controls.Add(Me.Panel392)
        Me.Panel376.Controls.Add(Me.Panel393)
        Me.Panel376.Location = New System.Drawing.Point(2, 16)
        Me.Panel376.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel376.Name = "Panel376"
        Me.Panel376.Size = New System.Drawing.Size(330, 170)
        Me.Panel376.TabIndex = 163
        '
        'GridofKyy_Hr000
        '
        Me.GridofKyy_Hr000.AEC_Cell_Col_Flg = True
        Me.GridofKyy_Hr000.AEC_Cell_EditFlg = True
        Me.GridofKyy_Hr000.AEC_Cell_MAX_Value = 0
        Me.GridofKyy_Hr000.AEC_Cell_MIN_Value = 0
        Me.GridofKyy_Hr000.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKyy_Hr000.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKyy_Hr000.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKyy_Hr000.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKyy_Hr000.AEC_EnterFlg = False
        Me.GridofKyy_Hr000.AEC_GridName = ""
        Me.GridofKyy_Hr000.AEC_Gyo_CFlg = False
        Me.GridofKyy_Hr000.AEC_Gyo_Nmax = 0
        Me.GridofKyy_Hr000.AEC_HelpMsgCtl = Nothing
        Me.GridofKyy_Hr000.AEC_HelpMsgFlag = False
        Me.GridofKyy_Hr000.Aec_Img_Click_Flg = True
        Me.GridofKyy_Hr000.AEC_Img_Enb_Change = 0
        Me.GridofKyy_Hr000.AEC_KeyCmdDelFlg = False
        Me.GridofKyy_Hr000.AEC_LeaveEv_Flg = 0
        Me.GridofKyy_Hr000.AEC_LineMenuFlag = False
        Me.GridofKyy_Hr000.AEC_LineNoFlag = False
        Me.GridofKyy_Hr000.AEC_ReadOnly_Flg = False
        Me.GridofKyy_Hr000.AEC_RowCount = 0
        Me.GridofKyy_Hr000.AEC_SelectCellColor_Flg = False
        Me.GridofKyy_Hr000.AEC_Txt_Enb_Change = 0
        Me.GridofKyy_Hr000.AllowUserToAddRows = False
        Me.GridofKyy_Hr000.AllowUserToDeleteRows = False
        Me.GridofKyy_Hr000.AllowUserToResizeColumns = False
        Me.GridofKyy_Hr000.AllowUserToResizeRows = False
        Me.GridofKyy_Hr000.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle137.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle137.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle137.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle137.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle137.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle137.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle137.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyy_Hr000.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle137
        Me.GridofKyy_Hr000.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle138.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle138.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle138.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle138.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle138.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle138.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle138.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKyy_Hr000.DefaultCellStyle = DataGridViewCellStyle138
        Me.GridofKyy_Hr000.Location = New System.Drawing.Point(167, 25)
        Me.GridofKyy_Hr000.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKyy_Hr000.Name = "GridofKyy_Hr000"
        DataGridViewCellStyle139.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle139.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle139.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle139.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle139.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle139.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle139.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyy_Hr000.RowHeadersDefaultCellStyle = DataGridViewCellStyle139
        Me.GridofKyy_Hr000.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKyy_Hr000.RowTemplate.Height = 18
        Me.GridofKyy_Hr000.ShowCellToolTips = False
        Me.GridofKyy_Hr000.Size = New System.Drawing.Size(161, 141)
        Me.GridofKyy_Hr000.TabIndex = 0
        Me.GridofKyy_Hr000.TabStop = False
        '
        'Panel394
        '
        Me.Panel394.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel394.Controls.Add(Me.Label260)
        Me.Panel394.Controls.Add(Me.Label261)
        Me.Panel394.Location = New System.Drawing.Point(2, 65)
        Me.Panel394.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel394.Name = "Panel394"
        Me.Panel394.Size = New System.Drawing.Size(166, 21)
        Me.Panel394.TabIndex = 164
        '
        'Label260
        '
        Me.Label260.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label260.Location = New System.Drawing.Point(90, 8)
        Me.Label260.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(21, 11)
        Me.Label260.TabIndex = 157
        Me.Label260.Text = "sn"
        '
        'Label261
        '
        Me.Label261.AutoSize = True
        Me.Label261.Location = New System.Drawing.Point(2, 2)
        Me.Label261.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(91, 15)
        Me.Label261.TabIndex = 3
        Me.Label261.Text = "必要鉄筋量A"
        '
        'Panel395
        '
        Me.Panel395.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel395.Controls.Add(Me.Label262)
        Me.Panel395.Controls.Add(Me.Label263)
        Me.Panel395.Location = New System.Drawing.Point(2, 45)
        Me.Panel395.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel395.Name = "Panel395"
        Me.Panel395.Size = New System.Drawing.Size(166, 21)
        Me.Panel395.TabIndex = 163
        '
        'Label262
        '
        Me.Label262.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label262.Location = New System.Drawing.Point(77, 8)
        Me.Label262.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(11, 11)
        Me.Label262.TabIndex = 157
        Me.Label262.Text = "s"
        '
        'Label263
        '
        Me.Label263.AutoSize = True
        Me.Label263.Location = New System.Drawing.Point(4, 2)
        Me.Label263.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(76, 15)
        Me.Label263.TabIndex = 3
        Me.Label263.Text = "鉄筋量   A"
        '
        'Panel386
        '
        Me.Panel386.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel386.Controls.Add(Me.Label810)
        Me.Panel386.Location = New System.Drawing.Point(247, 2)
        Me.Panel386.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel386.Name = "Panel386"
        Me.Panel386.Size = New System.Drawing.Size(81, 24)
        Me.Panel386.TabIndex = 162
        '
        'Label810
        '
        Me.Label810.AutoSize = True
        Me.Label810.Location = New System.Drawing.Point(17, 4)
        Me.Label810.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label810.Name = "Label810"
        Me.Label810.Size = New System.Drawing.Size(37, 15)
        Me.Label810.TabIndex = 3
        Me.Label810.Text = "下側"
        '
        'Panel387
        '
        Me.Panel387.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel387.Controls.Add(Me.Label811)
        Me.Panel387.Location = New System.Drawing.Point(167, 2)
        Me.Panel387.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel387.Name = "Panel387"
        Me.Panel387.Size = New System.Drawing.Size(81, 24)
        Me.Panel387.TabIndex = 161
        '
        'Label811
        '
        Me.Label811.AutoSize = True
        Me.Label811.Location = New System.Drawing.Point(17, 4)
        Me.Label811.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label811.Name = "Label811"
        Me.Label811.Size = New System.Drawing.Size(37, 15)
        Me.Label811.TabIndex = 3
        Me.Label811.Text = "上側"
        '
        'Panel388
        '
        Me.Panel388.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel388.Controls.Add(Me.Label812)
        Me.Panel388.Controls.Add(Me.Label813)
        Me.Panel388.Location = New System.Drawing.Point(2, 145)
        Me.Panel388.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel388.Name = "Panel388"
        Me.Panel388.Size = New System.Drawing.Size(166, 21)
        Me.Panel388.TabIndex = 160
        '
        'Label812
        '
        Me.Label812.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label812.Location = New System.Drawing.Point(90, 8)
        Me.Label812.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label812.Name = "Label812"
        Me.Label812.Size = New System.Drawing.Size(21, 11)
        Me.Label812.TabIndex = 157
        Me.Label812.Text = "sa"
        '
        'Label813
        '
        Me.Label813.AutoSize = True
        Me.Label813.Location = New System.Drawing.Point(2, 2)
        Me.Label813.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label813.Name = "Label813"
        Me.Label813.Size = New System.Drawing.Size(97, 15)
        Me.Label813.TabIndex = 3
        Me.Label813.Text = "許容応力度σ"
        '
        'Panel389
        '
        Me.Panel389.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel389.Controls.Add(Me.Label814)
        Me.Panel389.Controls.Add(Me.Label815)
        Me.Panel389.Location = New System.Drawing.Point(2, 125)
        Me.Panel389.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel389.Name = "Panel389"
        Me.Panel389.Size = New System.Drawing.Size(166, 21)
        Me.Panel389.TabIndex = 159
        '
        'Label814
        '
        Me.Label814.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label814.Location = New System.Drawing.Point(77, 8)
        Me.Label814.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label814.Name = "Label814"
        Me.Label814.Size = New System.Drawing.Size(11, 11)
        Me.Label814.TabIndex = 157
        Me.Label814.Text = "s"
        '
        'Label815
        '
        Me.Label815.AutoSize = True
        Me.Label815.Location = New System.Drawing.Point(2, 2)
        Me.Label815.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label815.Name = "Label815"
        Me.Label815.Size = New System.Drawing.Size(82, 15)
        Me.Label815.TabIndex = 3
        Me.Label815.Text = "応力度   σ"
        '
        'Panel390
        '
        Me.Panel390.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel390.Controls.Add(Me.Label816)
        Me.Panel390.Controls.Add(Me.Label817)
        Me.Panel390.Location = New System.Drawing.Point(2, 105)
        Me.Panel390.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel390.Name = "Panel390"
        Me.Panel390.Size = New System.Drawing.Size(166, 21)
        Me.Panel390.TabIndex = 158
        '
        'Label816
        '
        Me.Label816.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label816.Location = New System.Drawing.Point(90, 8)
        Me.Label816.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label816.Name = "Label816"
        Me.Label816.Size = New System.Drawing.Size(21, 11)
        Me.Label816.TabIndex = 157
        Me.Label816.Text = "ca"
        '
        'Label817
        '
        Me.Label817.AutoSize = True
        Me.Label817.Location = New System.Drawing.Point(2, 2)
        Me.Label817.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label817.Name = "Label817"
        Me.Label817.Size = New System.Drawing.Size(97, 15)
        Me.Label817.TabIndex = 3
        Me.Label817.Text = "許容応力度σ"
        '
        'Panel391
        '
        Me.Panel391.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel391.Controls.Add(Me.Label818)
        Me.Panel391.Controls.Add(Me.Label819)
        Me.Panel391.Location = New System.Drawing.Point(2, 85)
        Me.Panel391.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel391.Name = "Panel391"
        Me.Panel391.Size = New System.Drawing.Size(166, 21)
        Me.Panel391.TabIndex = 157
        '
        'Label818
        '
        Me.Label818.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label818.Location = New System.Drawing.Point(77, 8)
        Me.Label818.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label818.Name = "Label818"
        Me.Label818.Size = New System.Drawing.Size(11, 11)
        Me.Label818.TabIndex = 157
        Me.Label818.Text = "c"
        '
        'Label819
        '
        Me.Label819.AutoSize = True
        Me.Label819.Location = New System.Drawing.Point(2, 2)
        Me.Label819.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label819.Name = "Label819"
        Me.Label819.Size = New System.Drawing.Size(82, 15)
        Me.Label819.TabIndex = 3
        Me.Label819.Text = "応力度   σ"
        '
        'Panel392
        '
        Me.Panel392.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel392.Controls.Add(Me.Label820)
        Me.Panel392.Controls.Add(Me.Label821)
        Me.Panel392.Location = New System.Drawing.Point(2, 25)
        Me.Panel392.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel392.Name = "Panel392"
        Me.Panel392.Size = New System.Drawing.Size(166, 21)
        Me.Panel392.TabIndex = 156
        '
        'Label820
        '
        Me.Label820.AutoSize = True
        Me.Label820.Location = New System.Drawing.Point(105, 2)
        Me.Label820.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label820.Name = "Label820"
        Me.Label820.Size = New System.Drawing.Size(53, 15)
        Me.Label820.TabIndex = 129
        Me.Label820.Text = "(kN・m)"
        '
        'Label821
        '
        Me.Label821.AutoSize = True
        Me.Label821.Location = New System.Drawing.Point(2, 2)
        Me.Label821.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label821.Name = "Label821"
        Me.Label821.Size = New System.Drawing.Size(78, 15)
        Me.Label821.TabIndex = 3
        Me.Label821.Text = "モーメント M"
        '
        'Panel393
        '
        Me.Panel393.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel393.Controls.Add(Me.Label822)
        Me.Panel393.Location = New System.Drawing.Point(2, 2)
        Me.Panel393.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel393.Name = "Panel393"
        Me.Panel393.Size = New System.Drawing.Size(166, 24)
        Me.Panel393.TabIndex = 155
        '
        'Label822
        '
        Me.Label822.AutoSize = True
        Me.Label822.Location = New System.Drawing.Point(31, 4)
        Me.Label822.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label822.Name = "Label822"
        Me.Label822.Size = New System.Drawing.Size(76, 15)
        Me.Label822.TabIndex = 3
        Me.Label822.Text = "曲げの検討"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(43, 8)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(23, 11)
        Me.Label1.TabIndex = 159
        Me.Label1.Text = "wd"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(29, 2)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 15)
        Me.Label4.TabIndex = 158
        Me.Label4.Text = "σ    の照査省略"
        '
        'frmR_Hr_Page
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1815, 1532)
        Me.Controls.Add(Me.Tab_C001)
        Me.Controls.Add(Me.Tab_C003)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmR_Hr_Page"
        Me.Text = "frmR_Hr_Page"
        Me.Tab_C001.ResumeLayout(False)
        Me.Tab_P010.ResumeLayout(False)
        Me.Gpb_Hr003.ResumeLayout(False)
        Me.Pnl_Hr007.ResumeLayout(False)
        CType(Me.GridofGnk_Hr007, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel75.ResumeLayout(False)
        Me.Panel75.PerformLayout()
        Me.Panel76.ResumeLayout(False)
        Me.Panel76.PerformLayout()
        Me.Panel74.ResumeLayout(False)
        Me.Panel74.PerformLayout()
        Me.Panel73.ResumeLayout(False)
        Me.Panel73.PerformLayout()
        Me.Panel65.ResumeLayout(False)
        Me.Panel65.PerformLayout()
        Me.Pnl_Hr008.ResumeLayout(False)
        CType(Me.GridofGnk_Hr008, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel83.ResumeLayout(False)
        Me.Panel83.PerformLayout()
        Me.Panel82.ResumeLayout(False)
        Me.Panel82.PerformLayout()
        Me.Panel81.ResumeLayout(False)
        Me.Panel81.PerformLayout()
        Me.Panel80.ResumeLayout(False)
        Me.Panel80.PerformLayout()
        Me.Panel66.ResumeLayout(False)
        Me.Panel66.PerformLayout()
        Me.Gpb_Hr002.ResumeLayout(False)
        Me.Pnl_Hr005.ResumeLayout(False)
        Me.Pnl_Hr005.PerformLayout()
        CType(Me.GridofGnk_Hr006, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel64.ResumeLayout(False)
        Me.Panel64.PerformLayout()
        Me.Panel72.ResumeLayout(False)
        Me.Panel72.PerformLayout()
        Me.Panel71.ResumeLayout(False)
        Me.Panel71.PerformLayout()
        Me.Panel70.ResumeLayout(False)
        Me.Panel70.PerformLayout()
        Me.Pnl_Hr006.ResumeLayout(False)
        Me.Pnl_Hr006.PerformLayout()
        CType(Me.Pic_Hr000, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_Hr004.ResumeLayout(False)
        CType(Me.GridofGnk_Hr005, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel69.ResumeLayout(False)
        Me.Panel69.PerformLayout()
        Me.Panel68.ResumeLayout(False)
        Me.Panel68.PerformLayout()
        Me.Panel67.ResumeLayout(False)
        Me.Panel67.PerformLayout()
        Me.Panel63.ResumeLayout(False)
        Me.Panel63.PerformLayout()
        Me.Gpb_Hr001.ResumeLayout(False)
        Me.Pnl_Hr009.ResumeLayout(False)
        CType(Me.GridofGnk_Hr009, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Pnl_Hr002.ResumeLayout(False)
        CType(Me.GridofGnk_Hr003, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel52.ResumeLayout(False)
        Me.Panel52.PerformLayout()
        Me.Panel51.ResumeLayout(False)
        Me.Panel51.PerformLayout()
        Me.Panel48.ResumeLayout(False)
        Me.Panel48.PerformLayout()
        Me.Pnl_Hr003.ResumeLayout(False)
        CType(Me.GridofGnk_Hr004, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel58.ResumeLayout(False)
        Me.Panel58.PerformLayout()
        Me.Panel57.ResumeLayout(False)
        Me.Panel57.PerformLayout()
        Me.Panel56.ResumeLayout(False)
        Me.Panel56.PerformLayout()
        Me.Panel55.ResumeLayout(False)
        Me.Panel55.PerformLayout()
        Me.Gpb_Hr000.ResumeLayout(False)
        Me.Pnl_Hr000.ResumeLayout(False)
        CType(Me.GridofGnk_Hr000, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.Pnl_Hr001.ResumeLayout(False)
        CType(Me.GridofGnk_Hr002, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofGnk_Hr001, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel46.ResumeLayout(False)
        Me.Panel46.PerformLayout()
        Me.Panel45.ResumeLayout(False)
        Me.Panel45.PerformLayout()
        Me.Panel44.ResumeLayout(False)
        Me.Panel44.PerformLayout()
        Me.Panel43.ResumeLayout(False)
        Me.Panel43.PerformLayout()
        Me.Panel42.ResumeLayout(False)
        Me.Panel42.PerformLayout()
        Me.Panel41.ResumeLayout(False)
        Me.Panel41.PerformLayout()
        Me.Panel40.ResumeLayout(False)
        Me.Panel40.PerformLayout()
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel38.ResumeLayout(False)
        Me.Panel38.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        CType(Me.GridofTK_Hr000, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofTK_HrH000, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_C003.ResumeLayout(False)
        Me.Tab_P030.ResumeLayout(False)
        Me.Panel289.ResumeLayout(False)
        Me.Panel289.PerformLayout()
        Me.Panel302.ResumeLayout(False)
        Me.Panel302.PerformLayout()
        Me.Panel308.ResumeLayout(False)
        Me.Panel308.PerformLayout()
        Me.Panel314.ResumeLayout(False)
        Me.Panel314.PerformLayout()
        Me.Panel319.ResumeLayout(False)
        Me.Panel319.PerformLayout()
        Me.Panel320.ResumeLayout(False)
        Me.Panel320.PerformLayout()
        Me.Panel325.ResumeLayout(False)
        Me.Panel325.PerformLayout()
        Me.Panel331.ResumeLayout(False)
        Me.Panel331.PerformLayout()
        Me.Panel337.ResumeLayout(False)
        Me.Panel337.PerformLayout()
        CType(Me.GridofTK_HrH100, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofTK_Hr100, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox25.ResumeLayout(False)
        Me.Panel367.ResumeLayout(False)
        CType(Me.GridofKyy_Hr001, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel396.ResumeLayout(False)
        Me.Panel396.PerformLayout()
        Me.Panel363.ResumeLayout(False)
        Me.Panel363.PerformLayout()
        Me.Panel364.ResumeLayout(False)
        Me.Panel364.PerformLayout()
        Me.Panel344.ResumeLayout(False)
        Me.Panel344.PerformLayout()
        Me.Panel370.ResumeLayout(False)
        Me.Panel370.PerformLayout()
        Me.Panel362.ResumeLayout(False)
        Me.Panel362.PerformLayout()
        Me.Panel371.ResumeLayout(False)
        Me.Panel371.PerformLayout()
        Me.Panel374.ResumeLayout(False)
        Me.Panel374.PerformLayout()
        Me.Panel376.ResumeLayout(False)
        CType(Me.GridofKyy_Hr000, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel394.ResumeLayout(False)
        Me.Panel394.PerformLayout()
        Me.Panel395.ResumeLayout(False)
        Me.Panel395.PerformLayout()
        Me.Panel386.ResumeLayout(False)
        Me.Panel386.PerformLayout()
        Me.Panel387.ResumeLayout(False)
        Me.Panel387.PerformLayout()
        Me.Panel388.ResumeLayout(False)
        Me.Panel388.PerformLayout()
        Me.Panel389.ResumeLayout(False)
        Me.Panel389.PerformLayout()
        Me.Panel390.ResumeLayout(False)
        Me.Panel390.PerformLayout()
        Me.Panel391.ResumeLayout(False)
        Me.Panel391.PerformLayout()
        Me.Panel392.ResumeLayout(False)
        Me.Panel392.PerformLayout()
        Me.Panel393.ResumeLayout(False)
        Me.Panel393.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
