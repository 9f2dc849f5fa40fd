Partial Class frmR_Hr_Page
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Me.Panel72.Controls.Add(Me.Label124)
        Me.Panel72.Location = New System.Drawing.Point(2, 24)
        Me.Panel72.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel72.Name = "Panel72"
        Me.Panel72.Size = New System.Drawing.Size(127, 21)
        Me.Panel72.TabIndex = 167
        '
        'Label123
        '
        Me.Label123.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label123.Location = New System.Drawing.Point(62, 8)
        Me.Label123.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(12, 11)
        Me.Label123.TabIndex = 157
        Me.Label123.Text = "d"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(50, 1)
        Me.Label124.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(17, 15)
        Me.Label124.TabIndex = 3
        Me.Label124.Text = "C"
        '
        'Panel71
        '
        Me.Panel71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel71.Controls.Add(Me.Label121)
        Me.Panel71.Controls.Add(Me.Label122)
        Me.Panel71.Location = New System.Drawing.Point(2, 44)
        Me.Panel71.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel71.Name = "Panel71"
        Me.Panel71.Size = New System.Drawing.Size(127, 21)
        Me.Panel71.TabIndex = 168
        '
        'Label121
        '
        Me.Label121.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label121.Location = New System.Drawing.Point(62, 8)
        Me.Label121.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(23, 11)
        Me.Label121.TabIndex = 157
        Me.Label121.Text = "lim"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(50, 1)
        Me.Label122.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(17, 15)
        Me.Label122.TabIndex = 3
        Me.Label122.Text = "C"
        '
        'Panel70
        '
        Me.Panel70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel70.Controls.Add(Me.Label118)
        Me.Panel70.Controls.Add(Me.Label119)
        Me.Panel70.Controls.Add(Me.Label120)
        Me.Panel70.Location = New System.Drawing.Point(2, 64)
        Me.Panel70.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel70.Name = "Panel70"
        Me.Panel70.Size = New System.Drawing.Size(127, 21)
        Me.Panel70.TabIndex = 169
        '
        'Label118
        '
        Me.Label118.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label118.Location = New System.Drawing.Point(78, 8)
        Me.Label118.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(23, 11)
        Me.Label118.TabIndex = 161
        Me.Label118.Text = "lim"
        '
        'Label119
        '
        Me.Label119.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label119.Location = New System.Drawing.Point(45, 8)
        Me.Label119.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(7, 11)
        Me.Label119.TabIndex = 159
        Me.Label119.Text = "d"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(33, 1)
        Me.Label120.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(50, 15)
        Me.Label120.TabIndex = 158
        Me.Label120.Text = "C  / C"
        '
        'Pnl_Hr006
        '
        Me.Pnl_Hr006.Controls.Add(Me.Label162)
        Me.Pnl_Hr006.Controls.Add(Me.Label161)
        Me.Pnl_Hr006.Controls.Add(Me.Label160)
        Me.Pnl_Hr006.Controls.Add(Me.Label159)
        Me.Pnl_Hr006.Controls.Add(Me.Pic_Hr000)
        Me.Pnl_Hr006.Location = New System.Drawing.Point(214, 10)
        Me.Pnl_Hr006.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Hr006.Name = "Pnl_Hr006"
        Me.Pnl_Hr006.Size = New System.Drawing.Size(387, 306)
        Me.Pnl_Hr006.TabIndex = 168
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Location = New System.Drawing.Point(167, 289)
        Me.Label162.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(98, 15)
        Me.Label162.TabIndex = 178
        Me.Label162.Text = "経過年数（年）"
        '
        'Label161
        '
        Me.Label161.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label161.Location = New System.Drawing.Point(40, 155)
        Me.Label161.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(8, 9)
        Me.Label161.TabIndex = 177
        Me.Label161.Text = "3"
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(1, 159)
        Me.Label160.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(55, 15)
        Me.Label160.TabIndex = 176
        Me.Label160.Text = "(kg/m )"
        '
        'Label159
        '
        Me.Label159.Location = New System.Drawing.Point(18, 11)
        Me.Label159.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(19, 132)
        Me.Label159.TabIndex = 169
        Me.Label159.Text = "塩化物イオン濃度"
        Me.Label159.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pic_Hr000
        '
        Me.Pic_Hr000.BackColor = System.Drawing.Color.Black
        Me.Pic_Hr000.Location = New System.Drawing.Point(56, 5)
        Me.Pic_Hr000.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_Hr000.Name = "Pic_Hr000"
        Me.Pic_Hr000.Size = New System.Drawing.Size(328, 280)
        Me.Pic_Hr000.TabIndex = 175
        Me.Pic_Hr000.TabStop = False
        '
        'Pnl_Hr004
        '
        Me.Pnl_Hr004.Controls.Add(Me.GridofGnk_Hr005)
        Me.Pnl_Hr004.Controls.Add(Me.Panel69)
        Me.Pnl_Hr004.Controls.Add(Me.Panel68)
        Me.Pnl_Hr004.Controls.Add(Me.Panel67)
        Me.Pnl_Hr004.Controls.Add(Me.Panel63)
        Me.Pnl_Hr004.Location = New System.Drawing.Point(2, 15)
        Me.Pnl_Hr004.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Hr004.Name = "Pnl_Hr004"
        Me.Pnl_Hr004.Size = New System.Drawing.Size(211, 90)
        Me.Pnl_Hr004.TabIndex = 167
        '
        'GridofGnk_Hr005
        '
        Me.GridofGnk_Hr005.AEC_Cell_Col_Flg = True
        Me.GridofGnk_Hr005.AEC_Cell_EditFlg = True
        Me.GridofGnk_Hr005.AEC_Cell_MAX_Value = 0
        Me.GridofGnk_Hr005.AEC_Cell_MIN_Value = 0
        Me.GridofGnk_Hr005.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGnk_Hr005.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGnk_Hr005.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGnk_Hr005.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGnk_Hr005.AEC_EnterFlg = False
        Me.GridofGnk_Hr005.AEC_GridName = ""
        Me.GridofGnk_Hr005.AEC_Gyo_CFlg = False
        Me.GridofGnk_Hr005.AEC_Gyo_Nmax = 0
        Me.GridofGnk_Hr005.AEC_HelpMsgCtl = Nothing
        Me.GridofGnk_Hr005.AEC_HelpMsgFlag = False
        Me.GridofGnk_Hr005.Aec_Img_Click_Flg = True
        Me.GridofGnk_Hr005.AEC_Img_Enb_Change = 0
        Me.GridofGnk_Hr005.AEC_KeyCmdDelFlg = False
        Me.GridofGnk_Hr005.AEC_LeaveEv_Flg = 0
        Me.GridofGnk_Hr005.AEC_LineMenuFlag = False
        Me.GridofGnk_Hr005.AEC_LineNoFlag = False
        Me.GridofGnk_Hr005.AEC_ReadOnly_Flg = False
        Me.GridofGnk_Hr005.AEC_RowCount = 0
        Me.GridofGnk_Hr005.AEC_SelectCellColor_Flg = False
        Me.GridofGnk_Hr005.AEC_Txt_Enb_Change = 0
        Me.GridofGnk_Hr005.AllowUserToAddRows = False
        Me.GridofGnk_Hr005.AllowUserToDeleteRows = False
        Me.GridofGnk_Hr005.AllowUserToResizeColumns = False
        Me.GridofGnk_Hr005.AllowUserToResizeRows = False
        Me.GridofGnk_Hr005.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_Hr005.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofGnk_Hr005.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGnk_Hr005.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofGnk_Hr005.Location = New System.Drawing.Point(128, 24)
        Me.GridofGnk_Hr005.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGnk_Hr005.Name = "GridofGnk_Hr005"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_Hr005.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofGnk_Hr005.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGnk_Hr005.RowTemplate.Height = 18
        Me.GridofGnk_Hr005.ShowCellToolTips = False
        Me.GridofGnk_Hr005.Size = New System.Drawing.Size(81, 61)
        Me.GridofGnk_Hr005.TabIndex = 0
        Me.GridofGnk_Hr005.TabStop = False
        '
        'Panel69
        '
        Me.Panel69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel69.Controls.Add(Me.Label117)
        Me.Panel69.Controls.Add(Me.Label115)
        Me.Panel69.Controls.Add(Me.Label116)
        Me.Panel69.Location = New System.Drawing.Point(2, 64)
        Me.Panel69.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel69.Name = "Panel69"
        Me.Panel69.Size = New System.Drawing.Size(127, 21)
        Me.Panel69.TabIndex = 166
        '
        'Label117
        '
        Me.Label117.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label117.Location = New System.Drawing.Point(72, 8)
        Me.Label117.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(23, 11)
        Me.Label117.TabIndex = 161
        Me.Label117.Text = "lim"
        '
        'Label115
        '
        Me.Label115.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label115.Location = New System.Drawing.Point(42, 8)
        Me.Label115.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(7, 11)
        Me.Label115.TabIndex = 159
        Me.Label115.Text = "d"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(33, 1)
        Me.Label116.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(44, 15)
        Me.Label116.TabIndex = 158
        Me.Label116.Text = "y  / y"
        '
        'Panel68
        '
        Me.Panel68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel68.Controls.Add(Me.Label113)
        Me.Panel68.Controls.Add(Me.Label114)
        Me.Panel68.Location = New System.Drawing.Point(2, 44)
        Me.Panel68.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(127, 21)
        Me.Panel68.TabIndex = 165
        '
        'Label113
        '
        Me.Label113.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label113.Location = New System.Drawing.Point(59, 8)
        Me.Label113.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(23, 11)
        Me.Label113.TabIndex = 157
        Me.Label113.Text = "lim"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(50, 1)
        Me.Label114.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(14, 15)
        Me.Label114.TabIndex = 3
        Me.Label114.Text = "y"
        '
        'Panel67
        '
        Me.Panel67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel67.Controls.Add(Me.Label111)
        Me.Panel67.Controls.Add(Me.Label112)
        Me.Panel67.Location = New System.Drawing.Point(2, 24)
        Me.Panel67.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(127, 21)
        Me.Panel67.TabIndex = 164
        '
        'Label111
        '
        Me.Label111.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label111.Location = New System.Drawing.Point(59, 8)
        Me.Label111.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(23, 11)
        Me.Label111.TabIndex = 157
        Me.Label111.Text = "d"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(50, 1)
        Me.Label112.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(14, 15)
        Me.Label112.TabIndex = 3
        Me.Label112.Text = "y"
        '
        'Panel63
        '
        Me.Panel63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel63.Controls.Add(Me.Label107)
        Me.Panel63.Location = New System.Drawing.Point(2, 2)
        Me.Panel63.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(207, 23)
        Me.Panel63.TabIndex = 161
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(32, 3)
        Me.Label107.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(94, 15)
        Me.Label107.TabIndex = 3
        Me.Label107.Text = "中性化の検討"
        '
        'Gpb_Hr001
        '
        Me.Gpb_Hr001.Controls.Add(Me.Pnl_Hr009)
        Me.Gpb_Hr001.Controls.Add(Me.Pnl_Hr002)
        Me.Gpb_Hr001.Controls.Add(Me.Pnl_Hr003)
        Me.Gpb_Hr001.Location = New System.Drawing.Point(295, 4)
        Me.Gpb_Hr001.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_Hr001.Name = "Gpb_Hr001"
        Me.Gpb_Hr001.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_Hr001.Size = New System.Drawing.Size(317, 240)
        Me.Gpb_Hr001.TabIndex = 172
        Me.Gpb_Hr001.TabStop = False
        Me.Gpb_Hr001.Text = "使用限界状態の検討"
        '
        'Pnl_Hr009
        '
        Me.Pnl_Hr009.Controls.Add(Me.GridofGnk_Hr009)
        Me.Pnl_Hr009.Controls.Add(Me.Panel3)
        Me.Pnl_Hr009.Controls.Add(Me.Panel4)
        Me.Pnl_Hr009.Controls.Add(Me.Panel6)
        Me.Pnl_Hr009.Location = New System.Drawing.Point(2, 16)
        Me.Pnl_Hr009.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Hr009.Name = "Pnl_Hr009"
        Me.Pnl_Hr009.Size = New System.Drawing.Size(312, 67)
        Me.Pnl_Hr009.TabIndex = 176
        '
        'GridofGnk_Hr009
        '
        Me.GridofGnk_Hr009.AEC_Cell_Col_Flg = True
        Me.GridofGnk_Hr009.AEC_Cell_EditFlg = True
        Me.GridofGnk_Hr009.AEC_Cell_MAX_Value = 0
        Me.GridofGnk_Hr009.AEC_Cell_MIN_Value = 0
        Me.GridofGnk_Hr009.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGnk_Hr009.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGnk_Hr009.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGnk_Hr009.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGnk_Hr009.AEC_EnterFlg = False
        Me.GridofGnk_Hr009.AEC_GridName = ""
        Me.GridofGnk_Hr009.AEC_Gyo_CFlg = False
        Me.GridofGnk_Hr009.AEC_Gyo_Nmax = 0
        Me.GridofGnk_Hr009.AEC_HelpMsgCtl = Nothing
        Me.GridofGnk_Hr009.AEC_HelpMsgFlag = False
        Me.GridofGnk_Hr009.Aec_Img_Click_Flg = True
        Me.GridofGnk_Hr009.AEC_Img_Enb_Change = 0
        Me.GridofGnk_Hr009.AEC_KeyCmdDelFlg = False
        Me.GridofGnk_Hr009.AEC_LeaveEv_Flg = 0
        Me.GridofGnk_Hr009.AEC_LineMenuFlag = False
        Me.GridofGnk_Hr009.AEC_LineNoFlag = False
        Me.GridofGnk_Hr009.AEC_ReadOnly_Flg = False
        Me.GridofGnk_Hr009.AEC_RowCount = 0
        Me.GridofGnk_Hr009.AEC_SelectCellColor_Flg = False
        Me.GridofGnk_Hr009.AEC_Txt_Enb_Change = 0
        Me.GridofGnk_Hr009.AllowUserToAddRows = False
        Me.GridofGnk_Hr009.AllowUserToDeleteRows = False
        Me.GridofGnk_Hr009.AllowUserToResizeColumns = False
        Me.GridofGnk_Hr009.AllowUserToResizeRows = False
        Me.GridofGnk_Hr009.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_Hr009.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofGnk_Hr009.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGnk_Hr009.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofGnk_Hr009.Location = New System.Drawing.Point(149, 2)
        Me.GridofGnk_Hr009.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGnk_Hr009.Name = "GridofGnk_Hr009"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_Hr009.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofGnk_Hr009.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGnk_Hr009.RowTemplate.Height = 18
        Me.GridofGnk_Hr009.ShowCellToolTips = False
        Me.GridofGnk_Hr009.Size = New System.Drawing.Size(161, 63)
        Me.GridofGnk_Hr009.TabIndex = 0
        Me.GridofGnk_Hr009.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Location = New System.Drawing.Point(2, 44)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(148, 21)
        Me.Panel3.TabIndex = 161
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(33, 2)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "0.4×f'ck"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Location = New System.Drawing.Point(2, 24)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(148, 21)
        Me.Panel4.TabIndex = 160
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(33, 2)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(109, 15)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "曲げ圧縮応力度"
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label7)
        Me.Panel6.Location = New System.Drawing.Point(2, 2)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(148, 23)
        Me.Panel6.TabIndex = 156
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 3)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(106, 15)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "曲げ圧縮の検討"
        '
        'Pnl_Hr002
        '
        Me.Pnl_Hr002.Controls.Add(Me.GridofGnk_Hr003)
        Me.Pnl_Hr002.Controls.Add(Me.Panel52)
        Me.Pnl_Hr002.Controls.Add(Me.Panel51)
        Me.Pnl_Hr002.Controls.Add(Me.Panel48)
        Me.Pnl_Hr002.Location = New System.Drawing.Point(2, 82)
        Me.Pnl_Hr002.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Hr002.Name = "Pnl_Hr002"
        Me.Pnl_Hr002.Size = New System.Drawing.Size(312, 67)
        Me.Pnl_Hr002.TabIndex = 165
        '
        'GridofGnk_Hr003
        '
        Me.GridofGnk_Hr003.AEC_Cell_Col_Flg = True
        Me.GridofGnk_Hr003.AEC_Cell_EditFlg = True
        Me.GridofGnk_Hr003.AEC_Cell_MAX_Value = 0
        Me.GridofGnk_Hr003.AEC_Cell_MIN_Value = 0
        Me.GridofGnk_Hr003.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGnk_Hr003.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGnk_Hr003.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGnk_Hr003.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGnk_Hr003.AEC_EnterFlg = False
        Me.GridofGnk_Hr003.AEC_GridName = ""
        Me.GridofGnk_Hr003.AEC_Gyo_CFlg = False
        Me.GridofGnk_Hr003.AEC_Gyo_Nmax = 0
        Me.GridofGnk_Hr003.AEC_HelpMsgCtl = Nothing
        Me.GridofGnk_Hr003.AEC_HelpMsgFlag = False
        Me.GridofGnk_Hr003.Aec_Img_Click_Flg = True
        Me.GridofGnk_Hr003.AEC_Img_Enb_Change = 0
        Me.GridofGnk_Hr003.AEC_KeyCmdDelFlg = False
        Me.GridofGnk_Hr003.AEC_LeaveEv_Flg = 0
        Me.GridofGnk_Hr003.AEC_LineMenuFlag = False
        Me.GridofGnk_Hr003.AEC_LineNoFlag = False
        Me.GridofGnk_Hr003.AEC_ReadOnly_Flg = False
        Me.GridofGnk_Hr003.AEC_RowCount = 0
        Me.GridofGnk_Hr003.AEC_SelectCellColor_Flg = False
        Me.GridofGnk_Hr003.AEC_Txt_Enb_Change = 0
        Me.GridofGnk_Hr003.AllowUserToAddRows = False
        Me.GridofGnk_Hr003.AllowUserToDeleteRows = False
        Me.GridofGnk_Hr003.AllowUserToResizeColumns = False
        Me.GridofGnk_Hr003.AllowUserToResizeRows = False
        Me.GridofGnk_Hr003.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_Hr003.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridofGnk_Hr003.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGnk_Hr003.DefaultCellStyle = DataGridViewCellStyle8
        Me.GridofGnk_Hr003.Location = New System.Drawing.Point(149, 2)
        Me.GridofGnk_Hr003.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGnk_Hr003.Name = "GridofGnk_Hr003"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_Hr003.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridofGnk_Hr003.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGnk_Hr003.RowTemplate.Height = 18
        Me.GridofGnk_Hr003.ShowCellToolTips = False
        Me.GridofGnk_Hr003.Size = New System.Drawing.Size(161, 63)
        Me.GridofGnk_Hr003.TabIndex = 0
        Me.GridofGnk_Hr003.TabStop = False
        '
        'Panel52
        '
        Me.Panel52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel52.Controls.Add(Me.Label96)
        Me.Panel52.Location = New System.Drawing.Point(2, 44)
        Me.Panel52.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(148, 21)
        Me.Panel52.TabIndex = 162
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(33, 2)
        Me.Label96.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(90, 15)
        Me.Label96.TabIndex = 3
        Me.Label96.Text = "ひび割れ幅 W"
        '
        'Panel51
        '
        Me.Panel51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel51.Controls.Add(Me.Label94)
        Me.Panel51.Location = New System.Drawing.Point(2, 24)
        Me.Panel51.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(148, 21)
        Me.Panel51.TabIndex = 161
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(33, 2)
        Me.Label94.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(104, 15)
        Me.Label94.TabIndex = 3
        Me.Label94.Text = "許容ひび割れ幅"
        '
        'Panel48
        '
        Me.Panel48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel48.Controls.Add(Me.Label90)
        Me.Panel48.Location = New System.Drawing.Point(2, 2)
        Me.Panel48.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(148, 23)
        Me.Panel48.TabIndex = 156
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(8, 3)
        Me.Label90.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(128, 15)
        Me.Label90.TabIndex = 3
        Me.Label90.Text = "曲げひび割れの検討"
        '
        'Pnl_Hr003
        '
        Me.Pnl_Hr003.Controls.Add(Me.GridofGnk_Hr004)
        Me.Pnl_Hr003.Controls.Add(Me.Panel58)
        Me.Pnl_Hr003.Controls.Add(Me.Panel57)
        Me.Pnl_Hr003.Controls.Add(Me.Panel56)
        Me.Pnl_Hr003.Controls.Add(Me.Panel55)
        Me.Pnl_Hr003.Location = New System.Drawing.Point(2, 148)
        Me.Pnl_Hr003.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Hr003.Name = "Pnl_Hr003"
        Me.Pnl_Hr003.Size = New System.Drawing.Size(312, 89)
        Me.Pnl_Hr003.TabIndex = 166
        '
        'GridofGnk_Hr004
        '
        Me.GridofGnk_Hr004.AEC_Cell_Col_Flg = True
        Me.GridofGnk_Hr004.AEC_Cell_EditFlg = True
        Me.GridofGnk_Hr004.AEC_Cell_MAX_Value = 0
        Me.GridofGnk_Hr004.AEC_Cell_MIN_Value = 0
        Me.GridofGnk_Hr004.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGnk_Hr004.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGnk_Hr004.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGnk_Hr004.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGnk_Hr004.AEC_EnterFlg = False
        Me.GridofGnk_Hr004.AEC_GridName = ""
        Me.GridofGnk_Hr004.AEC_Gyo_CFlg = False
        Me.GridofGnk_Hr004.AEC_Gyo_Nmax = 0
        Me.GridofGnk_Hr004.AEC_HelpMsgCtl = Nothing
        Me.GridofGnk_Hr004.AEC_HelpMsgFlag = False
        Me.GridofGnk_Hr004.Aec_Img_Click_Flg = True
        Me.GridofGnk_Hr004.AEC_Img_Enb_Change = 0
        Me.GridofGnk_Hr004.AEC_KeyCmdDelFlg = False
        Me.GridofGnk_Hr004.AEC_LeaveEv_Flg = 0
        Me.GridofGnk_Hr004.AEC_LineMenuFlag = False
        Me.GridofGnk_Hr004.AEC_LineNoFlag = False
        Me.GridofGnk_Hr004.AEC_ReadOnly_Flg = False
        Me.GridofGnk_Hr004.AEC_RowCount = 0
        Me.GridofGnk_Hr004.AEC_SelectCellColor_Flg = False
        Me.GridofGnk_Hr004.AEC_Txt_Enb_Change = 0
        Me.GridofGnk_Hr004.AllowUserToAddRows = False
        Me.GridofGnk_Hr004.AllowUserToDeleteRows = False
        Me.GridofGnk_Hr004.AllowUserToResizeColumns = False
        Me.GridofGnk_Hr004.AllowUserToResizeRows = False
        Me.GridofGnk_Hr004.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_Hr004.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GridofGnk_Hr004.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGnk_Hr004.DefaultCellStyle = DataGridViewCellStyle11
        Me.GridofGnk_Hr004.Location = New System.Drawing.Point(149, 2)
        Me.GridofGnk_Hr004.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGnk_Hr004.Name = "GridofGnk_Hr004"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_Hr004.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.GridofGnk_Hr004.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGnk_Hr004.RowTemplate.Height = 18
        Me.GridofGnk_Hr004.ShowCellToolTips = False
        Me.GridofGnk_Hr004.Size = New System.Drawing.Size(161, 83)
        Me.GridofGnk_Hr004.TabIndex = 0
        Me.GridofGnk_Hr004.TabStop = False
        '
        'Panel58
        '
        Me.Panel58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel58.Controls.Add(Me.Label105)
        Me.Panel58.Controls.Add(Me.Label106)
        Me.Panel58.Location = New System.Drawing.Point(2, 64)
        Me.Panel58.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(148, 21)
        Me.Panel58.TabIndex = 164
        '
        'Label105
        '
        Me.Label105.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label105.Location = New System.Drawing.Point(42, 8)
        Me.Label105.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(23, 11)
        Me.Label105.TabIndex = 157
        Me.Label105.Text = "wd"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(28, 2)
        Me.Label106.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(99, 15)
        Me.Label106.TabIndex = 3
        Me.Label106.Text = "σ    の制限値"
        '
        'Panel57
        '
        Me.Panel57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel57.Controls.Add(Me.Label102)
        Me.Panel57.Controls.Add(Me.Label104)
        Me.Panel57.Location = New System.Drawing.Point(2, 44)
        Me.Panel57.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(148, 21)
        Me.Panel57.TabIndex = 163
        '
        'Label102
        '
        Me.Label102.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label102.Location = New System.Drawing.Point(66, 8)
        Me.Label102.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(23, 11)
        Me.Label102.TabIndex = 157
        Me.Label102.Text = "wd"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(53, 2)
        Me.Label104.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(22, 15)
        Me.Label104.TabIndex = 3
        Me.Label104.Text = "σ"
        '
        'Panel56
        '
        Me.Panel56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel56.Controls.Add(Me.Label1)
        Me.Panel56.Controls.Add(Me.Label4)
        Me.Panel56.Location = New System.Drawing.Point(2, 24)
        Me.Panel56.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(148, 21)
        Me.Panel56.TabIndex = 162
        '
        'Panel55
        '
        Me.Panel55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel55.Controls.Add(Me.Label100)
        Me.Panel55.Location = New System.Drawing.Point(2, 2)
        Me.Panel55.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(148, 23)
        Me.Panel55.TabIndex = 160
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(4, 3)
        Me.Label100.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(141, 15)
        Me.Label100.TabIndex = 3
        Me.Label100.Text = "せん断ひび割れの検討"
        '
        'Gpb_Hr000
        '
        Me.Gpb_Hr000.Controls.Add(Me.Pnl_Hr000)
        Me.Gpb_Hr000.Controls.Add(Me.Pnl_Hr001)
        Me.Gpb_Hr000.Location = New System.Drawing.Point(4, 243)
        Me.Gpb_Hr000.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_Hr000.Name = "Gpb_Hr000"
        Me.Gpb_Hr000.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_Hr000.Size = New System.Drawing.Size(318, 320)
        Me.Gpb_Hr000.TabIndex = 171
        Me.Gpb_Hr000.TabStop = False
        Me.Gpb_Hr000.Text = "終局限界状態の検討"
        '
        'Pnl_Hr000
        '
        Me.Pnl_Hr000.Controls.Add(Me.GridofGnk_Hr000)
        Me.Pnl_Hr000.Controls.Add(Me.Panel36)
        Me.Pnl_Hr000.Controls.Add(Me.Panel35)
        Me.Pnl_Hr000.Controls.Add(Me.Panel34)
        Me.Pnl_Hr000.Controls.Add(Me.Panel33)
        Me.Pnl_Hr000.Controls.Add(Me.Panel32)
        Me.Pnl_Hr000.Controls.Add(Me.Panel31)
        Me.Pnl_Hr000.Location = New System.Drawing.Point(2, 16)
        Me.Pnl_Hr000.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Hr000.Name = "Pnl_Hr000"
        Me.Pnl_Hr000.Size = New System.Drawing.Size(314, 129)
        Me.Pnl_Hr000.TabIndex = 163
        '
        'GridofGnk_Hr000
        '
        Me.GridofGnk_Hr000.AEC_Cell_Col_Flg = True
        Me.GridofGnk_Hr000.AEC_Cell_EditFlg = True
        Me.GridofGnk_Hr000.AEC_Cell_MAX_Value = 0
        Me.GridofGnk_Hr000.AEC_Cell_MIN_Value = 0
        Me.GridofGnk_Hr000.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGnk_Hr000.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGnk_Hr000.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGnk_Hr000.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGnk_Hr000.AEC_EnterFlg = False
        Me.GridofGnk_Hr000.AEC_GridName = ""
        Me.GridofGnk_Hr000.AEC_Gyo_CFlg = False
        Me.GridofGnk_Hr000.AEC_Gyo_Nmax = 0
        Me.GridofGnk_Hr000.AEC_HelpMsgCtl = Nothing
        Me.GridofGnk_Hr000.AEC_HelpMsgFlag = False
        Me.GridofGnk_Hr000.Aec_Img_Click_Flg = True
        Me.GridofGnk_Hr000.AEC_Img_Enb_Change = 0
        Me.GridofGnk_Hr000.AEC_KeyCmdDelFlg = False
        Me.GridofGnk_Hr000.AEC_LeaveEv_Flg = 0
        Me.GridofGnk_Hr000.AEC_LineMenuFlag = False
        Me.GridofGnk_Hr000.AEC_LineNoFlag = False
        Me.GridofGnk_Hr000.AEC_ReadOnly_Flg = False
        Me.GridofGnk_Hr000.AEC_RowCount = 0
        Me.GridofGnk_Hr000.AEC_SelectCellColor_Flg = False
        Me.GridofGnk_Hr000.AEC_Txt_Enb_Change = 0
        Me.GridofGnk_Hr000.AllowUserToAddRows = False
        Me.GridofGnk_Hr000.AllowUserToDeleteRows = False
        Me.GridofGnk_Hr000.AllowUserToResizeColumns = False
        Me.GridofGnk_Hr000.AllowUserToResizeRows = False
        Me.GridofGnk_Hr000.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_Hr000.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.GridofGnk_Hr000.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGnk_Hr000.DefaultCellStyle = DataGridViewCellStyle14
        Me.GridofGnk_Hr000.Location = New System.Drawing.Point(151, 2)
        Me.GridofGnk_Hr000.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGnk_Hr000.Name = "GridofGnk_Hr000"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_Hr000.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.GridofGnk_Hr000.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGnk_Hr000.RowTemplate.Height = 18
        Me.GridofGnk_Hr000.ShowCellToolTips = False
        Me.GridofGnk_Hr000.Size = New System.Drawing.Size(161, 123)
        Me.GridofGnk_Hr000.TabIndex = 0
        Me.GridofGnk_Hr000.TabStop = False
        '
        'Panel36
        '
        Me.Panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel36.Controls.Add(Me.Label57)
        Me.Panel36.Controls.Add(Me.Label54)
        Me.Panel36.Controls.Add(Me.Label62)
        Me.Panel36.Controls.Add(Me.Label64)
        Me.Panel36.Location = New System.Drawing.Point(2, 104)
        Me.Panel36.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(150, 21)
        Me.Panel36.TabIndex = 160
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label57.Location = New System.Drawing.Point(95, 8)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(7, 11)
        Me.Label57.TabIndex = 159
        Me.Label57.Text = "u"
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label54.Location = New System.Drawing.Point(67, 8)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(7, 11)
        Me.Label54.TabIndex = 158
        Me.Label54.Text = "d"
        '
        'Label62
        '
        Me.Label62.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label62.Location = New System.Drawing.Point(37, 8)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(7, 11)
        Me.Label62.TabIndex = 157
        Me.Label62.Text = "i"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(24, 2)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(75, 15)
        Me.Label64.TabIndex = 3
        Me.Label64.Text = "γ ・M  /M"
        '
        'Panel35
        '
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel35.Controls.Add(Me.Label59)
        Me.Panel35.Controls.Add(Me.Label60)
        Me.Panel35.Controls.Add(Me.Label61)
        Me.Panel35.Location = New System.Drawing.Point(2, 84)
        Me.Panel35.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(150, 21)
        Me.Panel35.TabIndex = 159
        '
        'Label59
        '
        Me.Label59.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label59.Location = New System.Drawing.Point(78, 8)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(7, 11)
        Me.Label59.TabIndex = 157
        Me.Label59.Text = "u"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(92, 2)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(53, 15)
        Me.Label60.TabIndex = 129
        Me.Label60.Text = "(kN・m)"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(2, 2)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(80, 15)
        Me.Label61.TabIndex = 3
        Me.Label61.Text = "曲げ耐力 M"
        '
        'Panel34
        '
        Me.Panel34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel34.Controls.Add(Me.Label56)
        Me.Panel34.Controls.Add(Me.Label58)
        Me.Panel34.Location = New System.Drawing.Point(2, 64)
        Me.Panel34.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(150, 21)
        Me.Panel34.TabIndex = 158
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label56.Location = New System.Drawing.Point(90, 8)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(16, 11)
        Me.Label56.TabIndex = 157
        Me.Label56.Text = "sn"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(2, 2)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(91, 15)
        Me.Label58.TabIndex = 3
        Me.Label58.Text = "必要鉄筋量A"
        '
        'Panel33
        '
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel33.Controls.Add(Me.Label53)
        Me.Panel33.Controls.Add(Me.Label55)
        Me.Panel33.Location = New System.Drawing.Point(2, 44)
        Me.Panel33.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(150, 21)
        Me.Panel33.TabIndex = 157
        '
        'Label53
        '
        Me.Label53.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label53.Location = New System.Drawing.Point(81, 8)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(7, 11)
        Me.Label53.TabIndex = 157
        Me.Label53.Text = "s"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(2, 2)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(81, 15)
        Me.Label55.TabIndex = 3
        Me.Label55.Text = "鉄筋量    A"
        '
        'Panel32
        '
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel32.Controls.Add(Me.Label52)
        Me.Panel32.Controls.Add(Me.Label51)
        Me.Panel32.Controls.Add(Me.Label29)
        Me.Panel32.Location = New System.Drawing.Point(2, 24)
        Me.Panel32.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(150, 21)
        Me.Panel32.TabIndex = 156
        '
        'Label52
        '
        Me.Label52.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label52.Location = New System.Drawing.Point(81, 8)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(7, 11)
        Me.Label52.TabIndex = 157
        Me.Label52.Text = "d"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(92, 2)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(53, 15)
        Me.Label51.TabIndex = 129
        Me.Label51.Text = "(kN・m)"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(2, 2)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(83, 15)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "設計用値 M"
        '
        'Panel31
        '
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel31.Controls.Add(Me.Label50)
        Me.Panel31.Location = New System.Drawing.Point(2, 2)
        Me.Panel31.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(150, 23)
        Me.Panel31.TabIndex = 155
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(38, 3)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(76, 15)
        Me.Label50.TabIndex = 3
        Me.Label50.Text = "曲げの検討"
        '
        'Pnl_Hr001
        '
        Me.Pnl_Hr001.Controls.Add(Me.GridofGnk_Hr002)
        Me.Pnl_Hr001.Controls.Add(Me.GridofGnk_Hr001)
        Me.Pnl_Hr001.Controls.Add(Me.Panel46)
        Me.Pnl_Hr001.Controls.Add(Me.Panel45)
        Me.Pnl_Hr001.Controls.Add(Me.Panel44)
        Me.Pnl_Hr001.Controls.Add(Me.Panel43)
        Me.Pnl_Hr001.Controls.Add(Me.Panel42)
        Me.Pnl_Hr001.Controls.Add(Me.Panel41)
        Me.Pnl_Hr001.Controls.Add(Me.Panel40)
        Me.Pnl_Hr001.Controls.Add(Me.Panel39)
        Me.Pnl_Hr001.Location = New System.Drawing.Point(2, 146)
        Me.Pnl_Hr001.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Hr001.Name = "Pnl_Hr001"
        Me.Pnl_Hr001.Size = New System.Drawing.Size(315, 170)
        Me.Pnl_Hr001.TabIndex = 164
        '
        'GridofGnk_Hr002
        '
        Me.GridofGnk_Hr002.AEC_Cell_Col_Flg = True
        Me.GridofGnk_Hr002.AEC_Cell_EditFlg = True
        Me.GridofGnk_Hr002.AEC_Cell_MAX_Value = 0
        Me.GridofGnk_Hr002.AEC_Cell_MIN_Value = 0
        Me.GridofGnk_Hr002.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGnk_Hr002.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGnk_Hr002.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGnk_Hr002.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGnk_Hr002.AEC_EnterFlg = False
        Me.GridofGnk_Hr002.AEC_GridName = ""
        Me.GridofGnk_Hr002.AEC_Gyo_CFlg = False
        Me.GridofGnk_Hr002.AEC_Gyo_Nmax = 0
        Me.GridofGnk_Hr002.AEC_HelpMsgCtl = Nothing
        Me.GridofGnk_Hr002.AEC_HelpMsgFlag = False
        Me.GridofGnk_Hr002.Aec_Img_Click_Flg = True
        Me.GridofGnk_Hr002.AEC_Img_Enb_Change = 0
        Me.GridofGnk_Hr002.AEC_KeyCmdDelFlg = False
        Me.GridofGnk_Hr002.AEC_LeaveEv_Flg = 0
        Me.GridofGnk_Hr002.AEC_LineMenuFlag = False
        Me.GridofGnk_Hr002.AEC_LineNoFlag = False
        Me.GridofGnk_Hr002.AEC_ReadOnly_Flg = False
        Me.GridofGnk_Hr002.AEC_RowCount = 0
        Me.GridofGnk_Hr002.AEC_SelectCellColor_Flg = False
        Me.GridofGnk_Hr002.AEC_Txt_Enb_Change = 0
        Me.GridofGnk_Hr002.AllowUserToAddRows = False
        Me.GridofGnk_Hr002.AllowUserToDeleteRows = False
        Me.GridofGnk_Hr002.AllowUserToResizeColumns = False
        Me.GridofGnk_Hr002.AllowUserToResizeRows = False
        Me.GridofGnk_Hr002.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_Hr002.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.GridofGnk_Hr002.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    End Sub

End Class
