Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRslt))
        Dim DataGridViewCellStyle151 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle152 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle153 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle154 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle155 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle156 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle157 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle158 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle159 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'Panel260
        '
        Me.Panel260.Controls.Add(Me.Label775)
        Me.Panel260.Controls.Add(Me.Label776)
        Me.Panel260.Location = New System.Drawing.Point(2, 65)
        Me.Panel260.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel260.Name = "Panel260"
        Me.Panel260.Size = New System.Drawing.Size(150, 21)
        Me.Panel260.TabIndex = 166
        '
        'Label775
        '
        Me.Label775.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label775.Location = New System.Drawing.Point(91, 8)
        Me.Label775.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label775.Name = "Label775"
        Me.Label775.Size = New System.Drawing.Size(21, 11)
        Me.Label775.TabIndex = 157
        Me.Label775.Text = "a"
        '
        'Label776
        '
        Me.Label776.AutoSize = True
        Me.Label776.Location = New System.Drawing.Point(2, 2)
        Me.Label776.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label776.Name = "Label776"
        Me.Label776.Size = New System.Drawing.Size(97, 15)
        Me.Label776.TabIndex = 3
        Me.Label776.Text = "許容応力度τ"
        '
        'Panel270
        '
        Me.Panel270.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel270.Controls.Add(Me.Label778)
        Me.Panel270.Location = New System.Drawing.Point(2, 45)
        Me.Panel270.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel270.Name = "Panel270"
        Me.Panel270.Size = New System.Drawing.Size(150, 21)
        Me.Panel270.TabIndex = 165
        '
        'Label778
        '
        Me.Label778.AutoSize = True
        Me.Label778.Location = New System.Drawing.Point(2, 2)
        Me.Label778.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label778.Name = "Label778"
        Me.Label778.Size = New System.Drawing.Size(82, 15)
        Me.Label778.TabIndex = 3
        Me.Label778.Text = "応力度   τ"
        '
        'Panel373
        '
        Me.Panel373.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel373.Controls.Add(Me.Label826)
        Me.Panel373.Location = New System.Drawing.Point(2, 2)
        Me.Panel373.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel373.Name = "Panel373"
        Me.Panel373.Size = New System.Drawing.Size(150, 24)
        Me.Panel373.TabIndex = 163
        '
        'Label826
        '
        Me.Label826.AutoSize = True
        Me.Label826.Location = New System.Drawing.Point(40, 4)
        Me.Label826.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label826.Name = "Label826"
        Me.Label826.Size = New System.Drawing.Size(89, 15)
        Me.Label826.TabIndex = 3
        Me.Label826.Text = "せん断の検討"
        '
        'GridofKyy_FB001
        '
        Me.GridofKyy_FB001.AEC_Cell_Col_Flg = True
        Me.GridofKyy_FB001.AEC_Cell_EditFlg = True
        Me.GridofKyy_FB001.AEC_Cell_MAX_Value = CType(0, Long)
        Me.GridofKyy_FB001.AEC_Cell_MIN_Value = CType(0, Long)
        Me.GridofKyy_FB001.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKyy_FB001.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKyy_FB001.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKyy_FB001.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKyy_FB001.AEC_EnterFlg = False
        Me.GridofKyy_FB001.AEC_GridName = ""
        Me.GridofKyy_FB001.AEC_Gyo_CFlg = False
        Me.GridofKyy_FB001.AEC_Gyo_Nmax = 0
        Me.GridofKyy_FB001.AEC_HelpMsgCtl = Nothing
        Me.GridofKyy_FB001.AEC_HelpMsgFlag = False
        Me.GridofKyy_FB001.Aec_Img_Click_Flg = True
        Me.GridofKyy_FB001.AEC_Img_Enb_Change = 0
        Me.GridofKyy_FB001.AEC_KeyCmdDelFlg = False
        Me.GridofKyy_FB001.AEC_LeaveEv_Flg = 0
        Me.GridofKyy_FB001.AEC_LineMenuFlag = False
        Me.GridofKyy_FB001.AEC_LineNoFlag = False
        Me.GridofKyy_FB001.AEC_ReadOnly_Flg = False
        Me.GridofKyy_FB001.AEC_RowCount = 0
        Me.GridofKyy_FB001.AEC_SelectCellColor_Flg = False
        Me.GridofKyy_FB001.AEC_Txt_Enb_Change = 0
        Me.GridofKyy_FB001.AllowUserToAddRows = False
        Me.GridofKyy_FB001.AllowUserToDeleteRows = False
        Me.GridofKyy_FB001.AllowUserToResizeColumns = False
        Me.GridofKyy_FB001.AllowUserToResizeRows = False
        Me.GridofKyy_FB001.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle151.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle151.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle151.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle151.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle151.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle151.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle151.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyy_FB001.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle151
        Me.GridofKyy_FB001.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle152.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle152.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle152.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle152.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle152.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle152.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle152.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKyy_FB001.DefaultCellStyle = DataGridViewCellStyle152
        Me.GridofKyy_FB001.Location = New System.Drawing.Point(151, 25)
        Me.GridofKyy_FB001.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKyy_FB001.Name = "GridofKyy_FB001"
        DataGridViewCellStyle153.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle153.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle153.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle153.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle153.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle153.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle153.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyy_FB001.RowHeadersDefaultCellStyle = DataGridViewCellStyle153
        Me.GridofKyy_FB001.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKyy_FB001.RowTemplate.Height = 18
        Me.GridofKyy_FB001.ShowCellToolTips = False
        Me.GridofKyy_FB001.Size = New System.Drawing.Size(281, 61)
        Me.GridofKyy_FB001.TabIndex = 0
        Me.GridofKyy_FB001.TabStop = False
        '
        'Panel377
        '
        Me.Panel377.Controls.Add(Me.Panel230)
        Me.Panel377.Controls.Add(Me.Panel235)
        Me.Panel377.Controls.Add(Me.Panel236)
        Me.Panel377.Controls.Add(Me.Panel241)
        Me.Panel377.Controls.Add(Me.Panel247)
        Me.Panel377.Controls.Add(Me.Panel253)
        Me.Panel377.Controls.Add(Me.Panel216)
        Me.Panel377.Controls.Add(Me.Panel222)
        Me.Panel377.Controls.Add(Me.Panel380)
        Me.Panel377.Controls.Add(Me.Panel381)
        Me.Panel377.Controls.Add(Me.Panel382)
        Me.Panel377.Controls.Add(Me.Panel383)
        Me.Panel377.Controls.Add(Me.GridofKyy_FB000)
        Me.Panel377.Location = New System.Drawing.Point(4, 16)
        Me.Panel377.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel377.Name = "Panel377"
        Me.Panel377.Size = New System.Drawing.Size(434, 155)
        Me.Panel377.TabIndex = 163
        '
        'Panel230
        '
        Me.Panel230.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel230.Controls.Add(Me.Label757)
        Me.Panel230.Location = New System.Drawing.Point(291, 2)
        Me.Panel230.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel230.Name = "Panel230"
        Me.Panel230.Size = New System.Drawing.Size(141, 24)
        Me.Panel230.TabIndex = 204
        '
        'Label757
        '
        Me.Label757.AutoSize = True
        Me.Label757.Location = New System.Drawing.Point(23, 4)
        Me.Label757.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label757.Name = "Label757"
        Me.Label757.Size = New System.Drawing.Size(97, 15)
        Me.Label757.TabIndex = 3
        Me.Label757.Text = "法線直角方向"
        '
        'Panel235
        '
        Me.Panel235.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel235.Controls.Add(Me.Label758)
        Me.Panel235.Location = New System.Drawing.Point(361, 25)
        Me.Panel235.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel235.Name = "Panel235"
        Me.Panel235.Size = New System.Drawing.Size(71, 24)
        Me.Panel235.TabIndex = 203
        '
        'Label758
        '
        Me.Label758.AutoSize = True
        Me.Label758.Location = New System.Drawing.Point(9, 4)
        Me.Label758.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label758.Name = "Label758"
        Me.Label758.Size = New System.Drawing.Size(52, 15)
        Me.Label758.TabIndex = 3
        Me.Label758.Text = "支間部"
        '
        'Panel236
        '
        Me.Panel236.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel236.Controls.Add(Me.Label759)
        Me.Panel236.Location = New System.Drawing.Point(291, 25)
        Me.Panel236.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel236.Name = "Panel236"
        Me.Panel236.Size = New System.Drawing.Size(71, 24)
        Me.Panel236.TabIndex = 202
        '
        'Label759
        '
        Me.Label759.AutoSize = True
        Me.Label759.Location = New System.Drawing.Point(9, 4)
        Me.Label759.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label759.Name = "Label759"
        Me.Label759.Size = New System.Drawing.Size(52, 15)
        Me.Label759.TabIndex = 3
        Me.Label759.Text = "支点部"
        '
        'Panel241
        '
        Me.Panel241.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel241.Controls.Add(Me.Label760)
        Me.Panel241.Location = New System.Drawing.Point(151, 2)
        Me.Panel241.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel241.Name = "Panel241"
        Me.Panel241.Size = New System.Drawing.Size(141, 24)
        Me.Panel241.TabIndex = 201
        '
        'Label760
        '
        Me.Label760.AutoSize = True
        Me.Label760.Location = New System.Drawing.Point(23, 4)
        Me.Label760.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label760.Name = "Label760"
        Me.Label760.Size = New System.Drawing.Size(97, 15)
        Me.Label760.TabIndex = 3
        Me.Label760.Text = "法線平行方向"
        '
        'Panel247
        '
        Me.Panel247.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel247.Controls.Add(Me.Label761)
        Me.Panel247.Location = New System.Drawing.Point(151, 25)
        Me.Panel247.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel247.Name = "Panel247"
        Me.Panel247.Size = New System.Drawing.Size(71, 24)
        Me.Panel247.TabIndex = 199
        '
        'Label761
        '
        Me.Label761.AutoSize = True
        Me.Label761.Location = New System.Drawing.Point(9, 4)
        Me.Label761.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label761.Name = "Label761"
        Me.Label761.Size = New System.Drawing.Size(52, 15)
        Me.Label761.TabIndex = 3
        Me.Label761.Text = "支点部"
        '
        'Panel253
        '
        Me.Panel253.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel253.Controls.Add(Me.Label762)
        Me.Panel253.Location = New System.Drawing.Point(221, 25)
        Me.Panel253.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel253.Name = "Panel253"
        Me.Panel253.Size = New System.Drawing.Size(71, 24)
        Me.Panel253.TabIndex = 200
        '
        'Label762
        '
        Me.Label762.AutoSize = True
        Me.Label762.Location = New System.Drawing.Point(9, 4)
        Me.Label762.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label762.Name = "Label762"
        Me.Label762.Size = New System.Drawing.Size(52, 15)
        Me.Label762.TabIndex = 3
        Me.Label762.Text = "支間部"
        '
        'Panel216
        '
        Me.Panel216.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel216.Controls.Add(Me.Label765)
        Me.Panel216.Controls.Add(Me.Label766)
        Me.Panel216.Location = New System.Drawing.Point(2, 128)
        Me.Panel216.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel216.Name = "Panel216"
        Me.Panel216.Size = New System.Drawing.Size(150, 21)
        Me.Panel216.TabIndex = 160
        '
        'Label765
        '
        Me.Label765.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label765.Location = New System.Drawing.Point(91, 8)
        Me.Label765.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label765.Name = "Label765"
        Me.Label765.Size = New System.Drawing.Size(21, 10)
        Me.Label765.TabIndex = 157
        Me.Label765.Text = "sa"
        '
        'Label766
        '
        Me.Label766.AutoSize = True
        Me.Label766.Location = New System.Drawing.Point(2, 2)
        Me.Label766.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label766.Name = "Label766"
        Me.Label766.Size = New System.Drawing.Size(97, 15)
        Me.Label766.TabIndex = 3
        Me.Label766.Text = "許容応力度σ"
        '
        'Panel222
        '
        Me.Panel222.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel222.Controls.Add(Me.Label767)
        Me.Panel222.Controls.Add(Me.Label768)
        Me.Panel222.Location = New System.Drawing.Point(2, 108)
        Me.Panel222.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel222.Name = "Panel222"
        Me.Panel222.Size = New System.Drawing.Size(150, 21)
        Me.Panel222.TabIndex = 159
        '
        'Label767
        '
        Me.Label767.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label767.Location = New System.Drawing.Point(76, 8)
        Me.Label767.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label767.Name = "Label767"
        Me.Label767.Size = New System.Drawing.Size(11, 11)
        Me.Label767.TabIndex = 157
        Me.Label767.Text = "s"
        '
        'Label768
        '
        Me.Label768.AutoSize = True
        Me.Label768.Location = New System.Drawing.Point(2, 2)
        Me.Label768.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label768.Name = "Label768"
        Me.Label768.Size = New System.Drawing.Size(82, 15)
        Me.Label768.TabIndex = 3
        Me.Label768.Text = "応力度   σ"
        '
        'Panel380
        '
        Me.Panel380.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel380.Controls.Add(Me.Label840)
        Me.Panel380.Controls.Add(Me.Label841)
        Me.Panel380.Location = New System.Drawing.Point(2, 88)
        Me.Panel380.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel380.Name = "Panel380"
        Me.Panel380.Size = New System.Drawing.Size(150, 21)
        Me.Panel380.TabIndex = 158
        '
        'Label840
        '
        Me.Label840.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label840.Location = New System.Drawing.Point(91, 8)
        Me.Label840.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label840.Name = "Label840"
        Me.Label840.Size = New System.Drawing.Size(21, 11)
        Me.Label840.TabIndex = 157
        Me.Label840.Text = "ca"
        '
        'Label841
        '
        Me.Label841.AutoSize = True
        Me.Label841.Location = New System.Drawing.Point(2, 2)
        Me.Label841.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label841.Name = "Label841"
        Me.Label841.Size = New System.Drawing.Size(97, 15)
        Me.Label841.TabIndex = 3
        Me.Label841.Text = "許容応力度σ"
        '
        'Panel381
        '
        Me.Panel381.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel381.Controls.Add(Me.Label842)
        Me.Panel381.Controls.Add(Me.Label843)
        Me.Panel381.Location = New System.Drawing.Point(2, 68)
        Me.Panel381.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel381.Name = "Panel381"
        Me.Panel381.Size = New System.Drawing.Size(150, 21)
        Me.Panel381.TabIndex = 157
        '
        'Label842
        '
        Me.Label842.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label842.Location = New System.Drawing.Point(76, 8)
        Me.Label842.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label842.Name = "Label842"
        Me.Label842.Size = New System.Drawing.Size(11, 11)
        Me.Label842.TabIndex = 157
        Me.Label842.Text = "c"
        '
        'Label843
        '
        Me.Label843.AutoSize = True
        Me.Label843.Location = New System.Drawing.Point(2, 2)
        Me.Label843.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label843.Name = "Label843"
        Me.Label843.Size = New System.Drawing.Size(82, 15)
        Me.Label843.TabIndex = 3
        Me.Label843.Text = "応力度   σ"
        '
        'Panel382
        '
        Me.Panel382.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel382.Controls.Add(Me.Label845)
        Me.Panel382.Controls.Add(Me.Label846)
        Me.Panel382.Location = New System.Drawing.Point(2, 48)
        Me.Panel382.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel382.Name = "Panel382"
        Me.Panel382.Size = New System.Drawing.Size(150, 21)
        Me.Panel382.TabIndex = 156
        '
        'Label845
        '
        Me.Label845.AutoSize = True
        Me.Label845.Location = New System.Drawing.Point(89, 2)
        Me.Label845.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label845.Name = "Label845"
        Me.Label845.Size = New System.Drawing.Size(53, 15)
        Me.Label845.TabIndex = 129
        Me.Label845.Text = "(kN・m)"
        '
        'Label846
        '
        Me.Label846.AutoSize = True
        Me.Label846.Location = New System.Drawing.Point(2, 2)
        Me.Label846.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label846.Name = "Label846"
        Me.Label846.Size = New System.Drawing.Size(78, 15)
        Me.Label846.TabIndex = 3
        Me.Label846.Text = "モーメント M"
        '
        'Panel383
        '
        Me.Panel383.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel383.Controls.Add(Me.Label847)
        Me.Panel383.Location = New System.Drawing.Point(2, 2)
        Me.Panel383.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel383.Name = "Panel383"
        Me.Panel383.Size = New System.Drawing.Size(150, 47)
        Me.Panel383.TabIndex = 155
        '
        'Label847
        '
        Me.Label847.AutoSize = True
        Me.Label847.Location = New System.Drawing.Point(39, 14)
        Me.Label847.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label847.Name = "Label847"
        Me.Label847.Size = New System.Drawing.Size(76, 15)
        Me.Label847.TabIndex = 3
        Me.Label847.Text = "曲げの検討"
        '
        'GridofKyy_FB000
        '
        Me.GridofKyy_FB000.AEC_Cell_Col_Flg = True
        Me.GridofKyy_FB000.AEC_Cell_EditFlg = True
        Me.GridofKyy_FB000.AEC_Cell_MAX_Value = CType(0, Long)
        Me.GridofKyy_FB000.AEC_Cell_MIN_Value = CType(0, Long)
        Me.GridofKyy_FB000.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKyy_FB000.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKyy_FB000.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKyy_FB000.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKyy_FB000.AEC_EnterFlg = False
        Me.GridofKyy_FB000.AEC_GridName = ""
        Me.GridofKyy_FB000.AEC_Gyo_CFlg = False
        Me.GridofKyy_FB000.AEC_Gyo_Nmax = 0
        Me.GridofKyy_FB000.AEC_HelpMsgCtl = Nothing
        Me.GridofKyy_FB000.AEC_HelpMsgFlag = False
        Me.GridofKyy_FB000.Aec_Img_Click_Flg = True
        Me.GridofKyy_FB000.AEC_Img_Enb_Change = 0
        Me.GridofKyy_FB000.AEC_KeyCmdDelFlg = False
        Me.GridofKyy_FB000.AEC_LeaveEv_Flg = 0
        Me.GridofKyy_FB000.AEC_LineMenuFlag = False
        Me.GridofKyy_FB000.AEC_LineNoFlag = False
        Me.GridofKyy_FB000.AEC_ReadOnly_Flg = False
        Me.GridofKyy_FB000.AEC_RowCount = 0
        Me.GridofKyy_FB000.AEC_SelectCellColor_Flg = False
        Me.GridofKyy_FB000.AEC_Txt_Enb_Change = 0
        Me.GridofKyy_FB000.AllowUserToAddRows = False
        Me.GridofKyy_FB000.AllowUserToDeleteRows = False
        Me.GridofKyy_FB000.AllowUserToResizeColumns = False
        Me.GridofKyy_FB000.AllowUserToResizeRows = False
        Me.GridofKyy_FB000.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle154.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle154.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle154.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle154.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle154.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle154.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle154.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyy_FB000.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle154
        Me.GridofKyy_FB000.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle155.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle155.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle155.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle155.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle155.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle155.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle155.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKyy_FB000.DefaultCellStyle = DataGridViewCellStyle155
        Me.GridofKyy_FB000.Location = New System.Drawing.Point(151, 48)
        Me.GridofKyy_FB000.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofKyy_FB000.Name = "GridofKyy_FB000"
        DataGridViewCellStyle156.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle156.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle156.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle156.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle156.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle156.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle156.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyy_FB000.RowHeadersDefaultCellStyle = DataGridViewCellStyle156
        Me.GridofKyy_FB000.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKyy_FB000.RowTemplate.Height = 18
        Me.GridofKyy_FB000.ShowCellToolTips = False
        Me.GridofKyy_FB000.Size = New System.Drawing.Size(281, 101)
        Me.GridofKyy_FB000.TabIndex = 0
        Me.GridofKyy_FB000.TabStop = False
        '
        'Tab_C001
        '
        Me.Tab_C001.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C001.Location = New System.Drawing.Point(230, 242)
        Me.Tab_C001.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C001.Name = "Tab_C001"
        Me.Tab_C001.SelectedIndex = 0
        Me.Tab_C001.Size = New System.Drawing.Size(944, 600)
        Me.Tab_C001.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C001.TabIndex = 2
        '
        'Tab_C003
        '
        Me.Tab_C003.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C003.Location = New System.Drawing.Point(500, 120)
        Me.Tab_C003.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C003.Name = "Tab_C003"
        Me.Tab_C003.SelectedIndex = 0
        Me.Tab_C003.Size = New System.Drawing.Size(944, 600)
        Me.Tab_C003.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C003.TabIndex = 4
        '
        'Bt_OK
        '
        Me.Bt_OK.Location = New System.Drawing.Point(695, 3)
        Me.Bt_OK.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_OK.Name = "Bt_OK"
        Me.Bt_OK.Size = New System.Drawing.Size(120, 25)
        Me.Bt_OK.TabIndex = 8
        Me.Bt_OK.Text = "OK"
        Me.Bt_OK.UseVisualStyleBackColor = True
        '
        'Bt_Cancel
        '
        Me.Bt_Cancel.Location = New System.Drawing.Point(815, 3)
        Me.Bt_Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Cancel.Name = "Bt_Cancel"
        Me.Bt_Cancel.Size = New System.Drawing.Size(120, 25)
        Me.Bt_Cancel.TabIndex = 9
        Me.Bt_Cancel.Text = "キャンセル"
        Me.Bt_Cancel.UseVisualStyleBackColor = True
        '
        'Pnl_gm000
        '
        Me.Pnl_gm000.Controls.Add(Me.Btn_ShowLst)
        Me.Pnl_gm000.Controls.Add(Me.Pnl_gm001)
        Me.Pnl_gm000.Controls.Add(Me.Bt_OK)
        Me.Pnl_gm000.Controls.Add(Me.Bt_Cancel)
        Me.Pnl_gm000.Location = New System.Drawing.Point(41, 1004)
        Me.Pnl_gm000.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm000.Name = "Pnl_gm000"
        Me.Pnl_gm000.Size = New System.Drawing.Size(941, 31)
        Me.Pnl_gm000.TabIndex = 8
        '
        'Btn_ShowLst
        '
        Me.Btn_ShowLst.Location = New System.Drawing.Point(371, 3)
        Me.Btn_ShowLst.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_ShowLst.Name = "Btn_ShowLst"
        Me.Btn_ShowLst.Size = New System.Drawing.Size(120, 25)
        Me.Btn_ShowLst.TabIndex = 20
        Me.Btn_ShowLst.Text = "一覧表示"
        Me.Btn_ShowLst.UseVisualStyleBackColor = True
        '
        'Pnl_gm001
        '
        Me.Pnl_gm001.Controls.Add(Me.Label163)
        Me.Pnl_gm001.Controls.Add(Me.Cmb_gm000)
        Me.Pnl_gm001.Controls.Add(Me.Btn_gm001)
        Me.Pnl_gm001.Controls.Add(Me.Btn_gm000)
        Me.Pnl_gm001.Location = New System.Drawing.Point(4, 2)
        Me.Pnl_gm001.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm001.Name = "Pnl_gm001"
        Me.Pnl_gm001.Size = New System.Drawing.Size(365, 27)
        Me.Pnl_gm001.TabIndex = 19
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Location = New System.Drawing.Point(5, 6)
        Me.Label163.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(64, 15)
        Me.Label163.TabIndex = 16
        Me.Label163.Text = "梁の編集"
        '
        'Cmb_gm000
        '
        Me.Cmb_gm000.FormattingEnabled = True
        Me.Cmb_gm000.Location = New System.Drawing.Point(76, 2)
        Me.Cmb_gm000.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm000.Name = "Cmb_gm000"
        Me.Cmb_gm000.Size = New System.Drawing.Size(209, 23)
        Me.Cmb_gm000.TabIndex = 5
        '
        'Btn_gm001
        '
        Me.Btn_gm001.Location = New System.Drawing.Point(319, 1)
        Me.Btn_gm001.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm001.Name = "Btn_gm001"
        Me.Btn_gm001.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm001.TabIndex = 7
        Me.Btn_gm001.Text = ">"
        Me.Btn_gm001.UseVisualStyleBackColor = True
        '
        'Btn_gm000
        '
        Me.Btn_gm000.Location = New System.Drawing.Point(287, 1)
        Me.Btn_gm000.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm000.Name = "Btn_gm000"
        Me.Btn_gm000.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm000.TabIndex = 6
        Me.Btn_gm000.Text = "<"
        Me.Btn_gm000.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.GridofGnk_FB009)
        Me.Panel10.Controls.Add(Me.Panel11)
        Me.Panel10.Controls.Add(Me.Panel14)
        Me.Panel10.Controls.Add(Me.Panel15)
        Me.Panel10.Location = New System.Drawing.Point(2, 16)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(233, 66)
        Me.Panel10.TabIndex = 2
        '
        'GridofGnk_FB009
        '
        Me.GridofGnk_FB009.AEC_Cell_Col_Flg = True
        Me.GridofGnk_FB009.AEC_Cell_EditFlg = True
        Me.GridofGnk_FB009.AEC_Cell_MAX_Value = CType(0, Long)
        Me.GridofGnk_FB009.AEC_Cell_MIN_Value = CType(0, Long)
        Me.GridofGnk_FB009.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGnk_FB009.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGnk_FB009.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGnk_FB009.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGnk_FB009.AEC_EnterFlg = False
        Me.GridofGnk_FB009.AEC_GridName = ""
        Me.GridofGnk_FB009.AEC_Gyo_CFlg = False
        Me.GridofGnk_FB009.AEC_Gyo_Nmax = 0
        Me.GridofGnk_FB009.AEC_HelpMsgCtl = Nothing
        Me.GridofGnk_FB009.AEC_HelpMsgFlag = False
        Me.GridofGnk_FB009.Aec_Img_Click_Flg = True
        Me.GridofGnk_FB009.AEC_Img_Enb_Change = 0
        Me.GridofGnk_FB009.AEC_KeyCmdDelFlg = False
        Me.GridofGnk_FB009.AEC_LeaveEv_Flg = 0
        Me.GridofGnk_FB009.AEC_LineMenuFlag = False
        Me.GridofGnk_FB009.AEC_LineNoFlag = False
        Me.GridofGnk_FB009.AEC_ReadOnly_Flg = False
        Me.GridofGnk_FB009.AEC_RowCount = 0
        Me.GridofGnk_FB009.AEC_SelectCellColor_Flg = False
        Me.GridofGnk_FB009.AEC_Txt_Enb_Change = 0
        Me.GridofGnk_FB009.AllowUserToAddRows = False
        Me.GridofGnk_FB009.AllowUserToDeleteRows = False
        Me.GridofGnk_FB009.AllowUserToResizeColumns = False
        Me.GridofGnk_FB009.AllowUserToResizeRows = False
        Me.GridofGnk_FB009.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle157.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle157.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle157.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle157.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle157.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle157.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle157.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_FB009.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle157
        Me.GridofGnk_FB009.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle158.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle158.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle158.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle158.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle158.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle158.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle158.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGnk_FB009.DefaultCellStyle = DataGridViewCellStyle158
        Me.GridofGnk_FB009.Location = New System.Drawing.Point(153, 24)
        Me.GridofGnk_FB009.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGnk_FB009.Name = "GridofGnk_FB009"
        DataGridViewCellStyle159.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle159.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle159.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle159.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle159.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle159.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle159.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_FB009.RowHeadersDefaultCellStyle = DataGridViewCellStyle159
        Me.GridofGnk_FB009.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGnk_FB009.RowTemplate.Height = 18
        Me.GridofGnk_FB009.ShowCellToolTips = False
        Me.GridofGnk_FB009.Size = New System.Drawing.Size(76, 41)
        Me.GridofGnk_FB009.TabIndex = 158
        Me.GridofGnk_FB009.TabStop = False
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Label16)
        Me.Panel11.Location = New System.Drawing.Point(4, 44)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(150, 21)
        Me.Panel11.TabIndex = 162
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(28, 2)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(64, 15)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "0.4×f'ck"
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.Label17)
        Me.Panel14.Location = New System.Drawing.Point(4, 24)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(150, 21)
        Me.Panel14.TabIndex = 161
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(28, 2)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(109, 15)
        Me.Label17.TabIndex = 3
        Me.Label17.Text = "曲げ圧縮応力度"
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.Label20)
        Me.Panel15.Location = New System.Drawing.Point(4, 2)
        Me.Panel15.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(225, 23)
        Me.Panel15.TabIndex = 156
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(11, 4)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(106, 15)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "曲げ圧縮の検討"
        '
        'frmRslt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1629, 1091)
        Me.Controls.Add(Me.Tab_C000)
        Me.Controls.Add(Me.Tab_C002)
        Me.Controls.Add(Me.Pnl_gm000)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Tab_C003)
        Me.Controls.Add(Me.Tab_C001)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRslt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "計算結果一覧"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Tab_C000.ResumeLayout(False)
        Me.Tab_P000.ResumeLayout(False)
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Pnl_Dm001.ResumeLayout(False)
        Me.Pnl_Dm001.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel375.ResumeLayout(False)
        Me.Panel375.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Pnl_Dm000.ResumeLayout(False)
        Me.Pnl_Dm000.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        CType(Me.GridofTK_FB000, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_Fb002.ResumeLayout(False)
        Me.Pnl_FB006.ResumeLayout(False)
        Me.Pnl_FB006.PerformLayout()
        CType(Me.GridofGnk_FB006, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel161.ResumeLayout(False)
        Me.Panel161.PerformLayout()
        Me.Panel121.ResumeLayout(False)
        Me.Panel121.PerformLayout()
        Me.Panel128.ResumeLayout(False)
        Me.Panel128.PerformLayout()
        Me.Panel146.ResumeLayout(False)
        Me.Panel146.PerformLayout()
        Me.Pnl_FB005.ResumeLayout(False)
        CType(Me.GridofGnk_FB005, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel208.ResumeLayout(False)
        Me.Panel208.PerformLayout()
        Me.Panel214.ResumeLayout(False)
        Me.Panel214.PerformLayout()
        Me.Panel223.ResumeLayout(False)
        Me.Panel223.PerformLayout()
        Me.Panel228.ResumeLayout(False)
        Me.Panel228.PerformLayout()
        Me.Pnl_FB007.ResumeLayout(False)
        Me.Pnl_FB007.PerformLayout()
        CType(Me.Pic_FB000, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_Fb003.ResumeLayout(False)
        Me.Pnl_FB008.ResumeLayout(False)
        CType(Me.GridofGnk_FB007, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel59.ResumeLayout(False)
        Me.Panel59.PerformLayout()
        Me.Panel60.ResumeLayout(False)
        Me.Panel60.PerformLayout()
        Me.Panel61.ResumeLayout(False)
        Me.Panel61.PerformLayout()
        Me.Panel62.ResumeLayout(False)
        Me.Panel62.PerformLayout()
        Me.Panel84.ResumeLayout(False)
        Me.Panel84.PerformLayout()
        Me.Pnl_FB009.ResumeLayout(False)
        CType(Me.GridofGnk_FB008, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel109.ResumeLayout(False)
        Me.Panel109.PerformLayout()
        Me.Panel99.ResumeLayout(False)
        Me.Panel99.PerformLayout()
        Me.Panel104.ResumeLayout(False)
        Me.Panel104.PerformLayout()
        Me.Panel152.ResumeLayout(False)
        Me.Panel152.PerformLayout()
        Me.Gpb_Fb001.ResumeLayout(False)
        Me.Pnl_FB003.ResumeLayout(False)
        CType(Me.GridofGnk_FB003, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel271.ResumeLayout(False)
        Me.Panel271.PerformLayout()
        Me.Panel272.ResumeLayout(False)
        Me.Panel272.PerformLayout()
        Me.Panel275.ResumeLayout(False)
        Me.Panel275.PerformLayout()
        Me.Pnl_FB004.ResumeLayout(False)
        CType(Me.GridofGnk_FB004, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel400.ResumeLayout(False)
        Me.Panel400.PerformLayout()
        Me.Panel280.ResumeLayout(False)
        Me.Panel280.PerformLayout()
        Me.Panel281.ResumeLayout(False)
        Me.Panel281.PerformLayout()
        Me.Gpb_Fb000.ResumeLayout(False)
        Me.Pnl_FB001.ResumeLayout(False)
        CType(Me.GridofGnk_FB001, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel47.ResumeLayout(False)
        Me.Panel47.PerformLayout()
        Me.Panel294.ResumeLayout(False)
        Me.Panel294.PerformLayout()
        Me.Panel291.ResumeLayout(False)
        Me.Panel291.PerformLayout()
        Me.Pnl_FB000.ResumeLayout(False)
        CType(Me.GridofGnk_FB000, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel283.ResumeLayout(False)
        Me.Panel283.PerformLayout()
        Me.Panel284.ResumeLayout(False)
        Me.Panel284.PerformLayout()
        Me.Panel285.ResumeLayout(False)
        Me.Panel285.PerformLayout()
        Me.Panel286.ResumeLayout(False)
        Me.Panel286.PerformLayout()
        Me.Panel287.ResumeLayout(False)
        Me.Panel287.PerformLayout()
        Me.Panel288.ResumeLayout(False)
        Me.Panel288.PerformLayout()
        Me.Pnl_FB002.ResumeLayout(False)
        CType(Me.GridofGnk_FB002, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel292.ResumeLayout(False)
        Me.Panel292.PerformLayout()
        Me.Panel295.ResumeLayout(False)
        Me.Panel295.PerformLayout()
        Me.Panel296.ResumeLayout(False)
        Me.Panel296.PerformLayout()
        Me.Panel297.ResumeLayout(False)
        Me.Panel297.PerformLayout()
        Me.Tab_C002.ResumeLayout(False)
        Me.Tab_P020.ResumeLayout(False)
        Me.Panel37.ResumeLayout(False)
        Me.Panel37.PerformLayout()
        Me.Panel53.ResumeLayout(False)
        Me.Panel53.PerformLayout()
        Me.Panel115.ResumeLayout(False)
        Me.Panel115.PerformLayout()
        Me.Panel157.ResumeLayout(False)
        Me.Panel157.PerformLayout()
        Me.Panel90.ResumeLayout(False)
        Me.Panel90.PerformLayout()
        Me.Panel166.ResumeLayout(False)
        Me.Panel171.ResumeLayout(False)
        Me.Panel171.PerformLayout()
        Me.Panel150.ResumeLayout(False)
        Me.Panel150.PerformLayout()
        Me.Panel182.ResumeLayout(False)
        Me.Panel182.PerformLayout()
        Me.Panel164.ResumeLayout(False)
        Me.Panel164.PerformLayout()
        Me.Panel176.ResumeLayout(False)
        Me.Panel176.PerformLayout()
        Me.Panel188.ResumeLayout(False)
        Me.Panel188.PerformLayout()
        Me.Panel170.ResumeLayout(False)
        Me.Panel170.PerformLayout()
        Me.Panel190.ResumeLayout(False)
        Me.Panel190.PerformLayout()
        Me.Panel196.ResumeLayout(False)
        CType(Me.GridofTK_FB100, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox28.ResumeLayout(False)
        Me.Panel372.ResumeLayout(False)
        Me.Panel276.ResumeLayout(False)
        Me.Panel276.PerformLayout()
        Me.Panel282.ResumeLayout(False)
        Me.Panel282.PerformLayout()
        Me.Panel414.ResumeLayout(False)
        Me.Panel414.PerformLayout()
        Me.Panel260.ResumeLayout(False)
        Me.Panel260.PerformLayout()
        Me.Panel270.ResumeLayout(False)
        Me.Panel270.PerformLayout()
        Me.Panel373.ResumeLayout(False)
        Me.Panel373.PerformLayout()
        CType(Me.GridofKyy_FB001, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel377.ResumeLayout(False)
        Me.Panel230.ResumeLayout(False)
        Me.Panel230.PerformLayout()
        Me.Panel235.ResumeLayout(False)
        Me.Panel235.PerformLayout()
        Me.Panel236.ResumeLayout(False)
        Me.Panel236.PerformLayout()
        Me.Panel241.ResumeLayout(False)
        Me.Panel241.PerformLayout()
        Me.Panel247.ResumeLayout(False)
        Me.Panel247.PerformLayout()
        Me.Panel253.ResumeLayout(False)
        Me.Panel253.PerformLayout()
        Me.Panel216.ResumeLayout(False)
        Me.Panel216.PerformLayout()
        Me.Panel222.ResumeLayout(False)
        Me.Panel222.PerformLayout()
        Me.Panel380.ResumeLayout(False)
        Me.Panel380.PerformLayout()
        Me.Panel381.ResumeLayout(False)
        Me.Panel381.PerformLayout()
        Me.Panel382.ResumeLayout(False)
        Me.Panel382.PerformLayout()
        Me.Panel383.ResumeLayout(False)
        Me.Panel383.PerformLayout()
        CType(Me.GridofKyy_FB000, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_gm000.ResumeLayout(False)
        Me.Pnl_gm001.ResumeLayout(False)
        Me.Pnl_gm001.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        CType(Me.GridofGnk_FB009, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
