Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_FB001.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.GridofGnk_FB001.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle18.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGnk_FB001.DefaultCellStyle = DataGridViewCellStyle18
        Me.GridofGnk_FB001.Location = New System.Drawing.Point(153, 26)
        Me.GridofGnk_FB001.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGnk_FB001.Name = "GridofGnk_FB001"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_FB001.RowHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.GridofGnk_FB001.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGnk_FB001.RowTemplate.Height = 18
        Me.GridofGnk_FB001.ShowCellToolTips = False
        Me.GridofGnk_FB001.Size = New System.Drawing.Size(76, 41)
        Me.GridofGnk_FB001.TabIndex = 0
        Me.GridofGnk_FB001.TabStop = False
        '
        'Panel47
        '
        Me.Panel47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel47.Controls.Add(Me.Label608)
        Me.Panel47.Location = New System.Drawing.Point(4, 4)
        Me.Panel47.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(225, 23)
        Me.Panel47.TabIndex = 163
        '
        'Label608
        '
        Me.Label608.AutoSize = True
        Me.Label608.Location = New System.Drawing.Point(40, 4)
        Me.Label608.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label608.Name = "Label608"
        Me.Label608.Size = New System.Drawing.Size(141, 15)
        Me.Label608.TabIndex = 3
        Me.Label608.Text = "押し抜きせん断の検討"
        '
        'Panel294
        '
        Me.Panel294.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel294.Controls.Add(Me.Label598)
        Me.Panel294.Controls.Add(Me.Label599)
        Me.Panel294.Controls.Add(Me.Label600)
        Me.Panel294.Location = New System.Drawing.Point(4, 26)
        Me.Panel294.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel294.Name = "Panel294"
        Me.Panel294.Size = New System.Drawing.Size(150, 21)
        Me.Panel294.TabIndex = 159
        '
        'Label598
        '
        Me.Label598.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label598.Location = New System.Drawing.Point(80, 8)
        Me.Label598.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label598.Name = "Label598"
        Me.Label598.Size = New System.Drawing.Size(21, 11)
        Me.Label598.TabIndex = 157
        Me.Label598.Text = "d"
        '
        'Label599
        '
        Me.Label599.AutoSize = True
        Me.Label599.Location = New System.Drawing.Point(110, 2)
        Me.Label599.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label599.Name = "Label599"
        Me.Label599.Size = New System.Drawing.Size(34, 15)
        Me.Label599.TabIndex = 129
        Me.Label599.Text = "(kN)"
        '
        'Label600
        '
        Me.Label600.AutoSize = True
        Me.Label600.Location = New System.Drawing.Point(67, 2)
        Me.Label600.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label600.Name = "Label600"
        Me.Label600.Size = New System.Drawing.Size(16, 15)
        Me.Label600.TabIndex = 3
        Me.Label600.Text = "V"
        '
        'Panel291
        '
        Me.Panel291.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel291.Controls.Add(Me.Label588)
        Me.Panel291.Controls.Add(Me.Label589)
        Me.Panel291.Controls.Add(Me.Label590)
        Me.Panel291.Location = New System.Drawing.Point(4, 46)
        Me.Panel291.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel291.Name = "Panel291"
        Me.Panel291.Size = New System.Drawing.Size(150, 21)
        Me.Panel291.TabIndex = 162
        '
        'Label588
        '
        Me.Label588.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label588.Location = New System.Drawing.Point(80, 8)
        Me.Label588.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label588.Name = "Label588"
        Me.Label588.Size = New System.Drawing.Size(31, 11)
        Me.Label588.TabIndex = 157
        Me.Label588.Text = "pcd"
        '
        'Label589
        '
        Me.Label589.AutoSize = True
        Me.Label589.Location = New System.Drawing.Point(110, 2)
        Me.Label589.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label589.Name = "Label589"
        Me.Label589.Size = New System.Drawing.Size(34, 15)
        Me.Label589.TabIndex = 129
        Me.Label589.Text = "(kN)"
        '
        'Label590
        '
        Me.Label590.AutoSize = True
        Me.Label590.Location = New System.Drawing.Point(67, 2)
        Me.Label590.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label590.Name = "Label590"
        Me.Label590.Size = New System.Drawing.Size(16, 15)
        Me.Label590.TabIndex = 3
        Me.Label590.Text = "V"
        '
        'Pnl_FB000
        '
        Me.Pnl_FB000.Controls.Add(Me.GridofGnk_FB000)
        Me.Pnl_FB000.Controls.Add(Me.Panel283)
        Me.Pnl_FB000.Controls.Add(Me.Panel284)
        Me.Pnl_FB000.Controls.Add(Me.Panel285)
        Me.Pnl_FB000.Controls.Add(Me.Panel286)
        Me.Pnl_FB000.Controls.Add(Me.Panel287)
        Me.Pnl_FB000.Controls.Add(Me.Panel288)
        Me.Pnl_FB000.Location = New System.Drawing.Point(2, 16)
        Me.Pnl_FB000.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_FB000.Name = "Pnl_FB000"
        Me.Pnl_FB000.Size = New System.Drawing.Size(233, 134)
        Me.Pnl_FB000.TabIndex = 163
        '
        'GridofGnk_FB000
        '
        Me.GridofGnk_FB000.AEC_Cell_Col_Flg = True
        Me.GridofGnk_FB000.AEC_Cell_EditFlg = True
        Me.GridofGnk_FB000.AEC_Cell_MAX_Value = 0
        Me.GridofGnk_FB000.AEC_Cell_MIN_Value = 0
        Me.GridofGnk_FB000.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGnk_FB000.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGnk_FB000.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGnk_FB000.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGnk_FB000.AEC_EnterFlg = False
        Me.GridofGnk_FB000.AEC_GridName = ""
        Me.GridofGnk_FB000.AEC_Gyo_CFlg = False
        Me.GridofGnk_FB000.AEC_Gyo_Nmax = 0
        Me.GridofGnk_FB000.AEC_HelpMsgCtl = Nothing
        Me.GridofGnk_FB000.AEC_HelpMsgFlag = False
        Me.GridofGnk_FB000.Aec_Img_Click_Flg = True
        Me.GridofGnk_FB000.AEC_Img_Enb_Change = 0
        Me.GridofGnk_FB000.AEC_KeyCmdDelFlg = False
        Me.GridofGnk_FB000.AEC_LeaveEv_Flg = 0
        Me.GridofGnk_FB000.AEC_LineMenuFlag = False
        Me.GridofGnk_FB000.AEC_LineNoFlag = False
        Me.GridofGnk_FB000.AEC_ReadOnly_Flg = False
        Me.GridofGnk_FB000.AEC_RowCount = 0
        Me.GridofGnk_FB000.AEC_SelectCellColor_Flg = False
        Me.GridofGnk_FB000.AEC_Txt_Enb_Change = 0
        Me.GridofGnk_FB000.AllowUserToAddRows = False
        Me.GridofGnk_FB000.AllowUserToDeleteRows = False
        Me.GridofGnk_FB000.AllowUserToResizeColumns = False
        Me.GridofGnk_FB000.AllowUserToResizeRows = False
        Me.GridofGnk_FB000.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_FB000.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.GridofGnk_FB000.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGnk_FB000.DefaultCellStyle = DataGridViewCellStyle6
        Me.GridofGnk_FB000.Location = New System.Drawing.Point(153, 26)
        Me.GridofGnk_FB000.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGnk_FB000.Name = "GridofGnk_FB000"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_FB000.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridofGnk_FB000.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGnk_FB000.RowTemplate.Height = 18
        Me.GridofGnk_FB000.ShowCellToolTips = False
        Me.GridofGnk_FB000.Size = New System.Drawing.Size(76, 101)
        Me.GridofGnk_FB000.TabIndex = 0
        Me.GridofGnk_FB000.TabStop = False
        '
        'Panel283
        '
        Me.Panel283.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel283.Controls.Add(Me.Label569)
        Me.Panel283.Controls.Add(Me.Label570)
        Me.Panel283.Controls.Add(Me.Label571)
        Me.Panel283.Controls.Add(Me.Label572)
        Me.Panel283.Location = New System.Drawing.Point(4, 106)
        Me.Panel283.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel283.Name = "Panel283"
        Me.Panel283.Size = New System.Drawing.Size(150, 21)
        Me.Panel283.TabIndex = 160
        '
        'Label569
        '
        Me.Label569.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label569.Location = New System.Drawing.Point(95, 8)
        Me.Label569.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label569.Name = "Label569"
        Me.Label569.Size = New System.Drawing.Size(11, 11)
        Me.Label569.TabIndex = 159
        Me.Label569.Text = "u"
        '
        'Label570
        '
        Me.Label570.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label570.Location = New System.Drawing.Point(66, 8)
        Me.Label570.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label570.Name = "Label570"
        Me.Label570.Size = New System.Drawing.Size(7, 11)
        Me.Label570.TabIndex = 158
        Me.Label570.Text = "d"
        '
        'Label571
        '
        Me.Label571.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label571.Location = New System.Drawing.Point(37, 8)
        Me.Label571.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label571.Name = "Label571"
        Me.Label571.Size = New System.Drawing.Size(11, 11)
        Me.Label571.TabIndex = 157
        Me.Label571.Text = "i"
        '
        'Label572
        '
        Me.Label572.AutoSize = True
        Me.Label572.Location = New System.Drawing.Point(24, 2)
        Me.Label572.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label572.Name = "Label572"
        Me.Label572.Size = New System.Drawing.Size(75, 15)
        Me.Label572.TabIndex = 3
        Me.Label572.Text = "γ ・M  /M"
        '
        'Panel284
        '
        Me.Panel284.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel284.Controls.Add(Me.Label573)
        Me.Panel284.Controls.Add(Me.Label574)
        Me.Panel284.Controls.Add(Me.Label575)
        Me.Panel284.Location = New System.Drawing.Point(4, 86)
        Me.Panel284.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel284.Name = "Panel284"
        Me.Panel284.Size = New System.Drawing.Size(150, 21)
        Me.Panel284.TabIndex = 159
        '
        'Label573
        '
        Me.Label573.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label573.Location = New System.Drawing.Point(78, 8)
        Me.Label573.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label573.Name = "Label573"
        Me.Label573.Size = New System.Drawing.Size(11, 11)
        Me.Label573.TabIndex = 157
        Me.Label573.Text = "u"
        '
        'Label574
        '
        Me.Label574.AutoSize = True
        Me.Label574.Location = New System.Drawing.Point(92, 2)
        Me.Label574.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label574.Name = "Label574"
        Me.Label574.Size = New System.Drawing.Size(53, 15)
        Me.Label574.TabIndex = 129
        Me.Label574.Text = "(kN・m)"
        '
        'Label575
        '
        Me.Label575.AutoSize = True
        Me.Label575.Location = New System.Drawing.Point(2, 2)
        Me.Label575.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label575.Name = "Label575"
        Me.Label575.Size = New System.Drawing.Size(80, 15)
        Me.Label575.TabIndex = 3
        Me.Label575.Text = "曲げ耐力 M"
        '
        'Panel285
        '
        Me.Panel285.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel285.Controls.Add(Me.Label576)
        Me.Panel285.Controls.Add(Me.Label577)
        Me.Panel285.Location = New System.Drawing.Point(4, 66)
        Me.Panel285.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel285.Name = "Panel285"
        Me.Panel285.Size = New System.Drawing.Size(150, 21)
        Me.Panel285.TabIndex = 158
        '
        'Label576
        '
        Me.Label576.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label576.Location = New System.Drawing.Point(90, 8)
        Me.Label576.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label576.Name = "Label576"
        Me.Label576.Size = New System.Drawing.Size(21, 11)
        Me.Label576.TabIndex = 157
        Me.Label576.Text = "sn"
        '
        'Label577
        '
        Me.Label577.AutoSize = True
        Me.Label577.Location = New System.Drawing.Point(2, 2)
        Me.Label577.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label577.Name = "Label577"
        Me.Label577.Size = New System.Drawing.Size(91, 15)
        Me.Label577.TabIndex = 3
        Me.Label577.Text = "必要鉄筋量A"
        '
        'Panel286
        '
        Me.Panel286.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel286.Controls.Add(Me.Label578)
        Me.Panel286.Controls.Add(Me.Label579)
        Me.Panel286.Location = New System.Drawing.Point(4, 46)
        Me.Panel286.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel286.Name = "Panel286"
        Me.Panel286.Size = New System.Drawing.Size(150, 21)
        Me.Panel286.TabIndex = 157
        '
        'Label578
        '
        Me.Label578.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label578.Location = New System.Drawing.Point(81, 8)
        Me.Label578.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label578.Name = "Label578"
        Me.Label578.Size = New System.Drawing.Size(11, 11)
        Me.Label578.TabIndex = 157
        Me.Label578.Text = "s"
        '
        'Label579
        '
        Me.Label579.AutoSize = True
        Me.Label579.Location = New System.Drawing.Point(2, 2)
        Me.Label579.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label579.Name = "Label579"
        Me.Label579.Size = New System.Drawing.Size(81, 15)
        Me.Label579.TabIndex = 3
        Me.Label579.Text = "鉄筋量    A"
        '
        'Panel287
        '
        Me.Panel287.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel287.Controls.Add(Me.Label580)
        Me.Panel287.Controls.Add(Me.Label581)
        Me.Panel287.Controls.Add(Me.Label582)
        Me.Panel287.Location = New System.Drawing.Point(4, 26)
        Me.Panel287.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel287.Name = "Panel287"
        Me.Panel287.Size = New System.Drawing.Size(150, 21)
        Me.Panel287.TabIndex = 156
        '
        'Label580
        '
        Me.Label580.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label580.Location = New System.Drawing.Point(81, 8)
        Me.Label580.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label580.Name = "Label580"
        Me.Label580.Size = New System.Drawing.Size(11, 11)
        Me.Label580.TabIndex = 157
        Me.Label580.Text = "d"
        '
        'Label581
        '
        Me.Label581.AutoSize = True
        Me.Label581.Location = New System.Drawing.Point(92, 2)
        Me.Label581.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label581.Name = "Label581"
        Me.Label581.Size = New System.Drawing.Size(53, 15)
        Me.Label581.TabIndex = 129
        Me.Label581.Text = "(kN・m)"
        '
        'Label582
        '
        Me.Label582.AutoSize = True
        Me.Label582.Location = New System.Drawing.Point(2, 2)
        Me.Label582.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label582.Name = "Label582"
        Me.Label582.Size = New System.Drawing.Size(83, 15)
        Me.Label582.TabIndex = 3
        Me.Label582.Text = "設計用値 M"
        '
        'Panel288
        '
        Me.Panel288.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel288.Controls.Add(Me.Label583)
        Me.Panel288.Location = New System.Drawing.Point(4, 4)
        Me.Panel288.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel288.Name = "Panel288"
        Me.Panel288.Size = New System.Drawing.Size(225, 23)
        Me.Panel288.TabIndex = 155
        '
        'Label583
        '
        Me.Label583.AutoSize = True
        Me.Label583.Location = New System.Drawing.Point(40, 2)
        Me.Label583.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label583.Name = "Label583"
        Me.Label583.Size = New System.Drawing.Size(76, 15)
        Me.Label583.TabIndex = 3
        Me.Label583.Text = "曲げの検討"
        '
        'Pnl_FB002
        '
        Me.Pnl_FB002.Controls.Add(Me.GridofGnk_FB002)
        Me.Pnl_FB002.Controls.Add(Me.Panel292)
        Me.Pnl_FB002.Controls.Add(Me.Panel295)
        Me.Pnl_FB002.Controls.Add(Me.Panel296)
        Me.Pnl_FB002.Controls.Add(Me.Panel297)
        Me.Pnl_FB002.Location = New System.Drawing.Point(2, 231)
        Me.Pnl_FB002.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_FB002.Name = "Pnl_FB002"
        Me.Pnl_FB002.Size = New System.Drawing.Size(233, 94)
        Me.Pnl_FB002.TabIndex = 164
        '
        'GridofGnk_FB002
        '
        Me.GridofGnk_FB002.AEC_Cell_Col_Flg = True
        Me.GridofGnk_FB002.AEC_Cell_EditFlg = True
        Me.GridofGnk_FB002.AEC_Cell_MAX_Value = 0
        Me.GridofGnk_FB002.AEC_Cell_MIN_Value = 0
        Me.GridofGnk_FB002.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGnk_FB002.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGnk_FB002.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGnk_FB002.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGnk_FB002.AEC_EnterFlg = False
        Me.GridofGnk_FB002.AEC_GridName = ""
        Me.GridofGnk_FB002.AEC_Gyo_CFlg = False
        Me.GridofGnk_FB002.AEC_Gyo_Nmax = 0
        Me.GridofGnk_FB002.AEC_HelpMsgCtl = Nothing
        Me.GridofGnk_FB002.AEC_HelpMsgFlag = False
        Me.GridofGnk_FB002.Aec_Img_Click_Flg = True
        Me.GridofGnk_FB002.AEC_Img_Enb_Change = 0
        Me.GridofGnk_FB002.AEC_KeyCmdDelFlg = False
        Me.GridofGnk_FB002.AEC_LeaveEv_Flg = 0
        Me.GridofGnk_FB002.AEC_LineMenuFlag = False
        Me.GridofGnk_FB002.AEC_LineNoFlag = False
        Me.GridofGnk_FB002.AEC_ReadOnly_Flg = False
        Me.GridofGnk_FB002.AEC_RowCount = 0
        Me.GridofGnk_FB002.AEC_SelectCellColor_Flg = False
        Me.GridofGnk_FB002.AEC_Txt_Enb_Change = 0
        Me.GridofGnk_FB002.AllowUserToAddRows = False
        Me.GridofGnk_FB002.AllowUserToDeleteRows = False
        Me.GridofGnk_FB002.AllowUserToResizeColumns = False
        Me.GridofGnk_FB002.AllowUserToResizeRows = False
        Me.GridofGnk_FB002.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_FB002.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.GridofGnk_FB002.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGnk_FB002.DefaultCellStyle = DataGridViewCellStyle9
        Me.GridofGnk_FB002.Location = New System.Drawing.Point(153, 26)
        Me.GridofGnk_FB002.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGnk_FB002.Name = "GridofGnk_FB002"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_FB002.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GridofGnk_FB002.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGnk_FB002.RowTemplate.Height = 18
        Me.GridofGnk_FB002.ShowCellToolTips = False
        Me.GridofGnk_FB002.Size = New System.Drawing.Size(76, 61)
        Me.GridofGnk_FB002.TabIndex = 0
        Me.GridofGnk_FB002.TabStop = False
        '
        'Panel292
        '
        Me.Panel292.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel292.Controls.Add(Me.Label591)
        Me.Panel292.Controls.Add(Me.Label592)
        Me.Panel292.Controls.Add(Me.Label593)
        Me.Panel292.Controls.Add(Me.Label594)
        Me.Panel292.Location = New System.Drawing.Point(4, 66)
        Me.Panel292.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel292.Name = "Panel292"
        Me.Panel292.Size = New System.Drawing.Size(150, 21)
        Me.Panel292.TabIndex = 161
        '
        'Label591
        '
        Me.Label591.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label591.Location = New System.Drawing.Point(92, 8)
        Me.Label591.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label591.Name = "Label591"
        Me.Label591.Size = New System.Drawing.Size(21, 11)
        Me.Label591.TabIndex = 159
        Me.Label591.Text = "cd"
        '
        'Label592
        '
        Me.Label592.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label592.Location = New System.Drawing.Point(66, 8)
        Me.Label592.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label592.Name = "Label592"
        Me.Label592.Size = New System.Drawing.Size(7, 11)
        Me.Label592.TabIndex = 158
        Me.Label592.Text = "d"
        '
        'Label593
        '
        Me.Label593.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label593.Location = New System.Drawing.Point(37, 8)
        Me.Label593.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label593.Name = "Label593"
        Me.Label593.Size = New System.Drawing.Size(11, 11)
        Me.Label593.TabIndex = 157
        Me.Label593.Text = "i"
        '
        'Label594
        '
        Me.Label594.AutoSize = True
        Me.Label594.Location = New System.Drawing.Point(24, 2)
        Me.Label594.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label594.Name = "Label594"
        Me.Label594.Size = New System.Drawing.Size(71, 15)
        Me.Label594.TabIndex = 3
        Me.Label594.Text = "γ ・V  /V"
        '
        'Panel295
        '
        Me.Panel295.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel295.Controls.Add(Me.Label601)
        Me.Panel295.Controls.Add(Me.Label602)
        Me.Panel295.Controls.Add(Me.Label603)
        Me.Panel295.Location = New System.Drawing.Point(4, 46)
        Me.Panel295.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel295.Name = "Panel295"
        Me.Panel295.Size = New System.Drawing.Size(150, 21)
        Me.Panel295.TabIndex = 158
        '
        'Label601
        '
        Me.Label601.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label601.Location = New System.Drawing.Point(80, 8)
        Me.Label601.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label601.Name = "Label601"
        Me.Label601.Size = New System.Drawing.Size(21, 11)
        Me.Label601.TabIndex = 157
        Me.Label601.Text = "cd"
        '
        'Label602
        '
        Me.Label602.AutoSize = True
        Me.Label602.Location = New System.Drawing.Point(110, 2)
        Me.Label602.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label602.Name = "Label602"
        Me.Label602.Size = New System.Drawing.Size(34, 15)
        Me.Label602.TabIndex = 129
        Me.Label602.Text = "(kN)"
        '
        'Label603
        '
        Me.Label603.AutoSize = True
        Me.Label603.Location = New System.Drawing.Point(67, 2)
        Me.Label603.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label603.Name = "Label603"
        Me.Label603.Size = New System.Drawing.Size(16, 15)
        Me.Label603.TabIndex = 3
        Me.Label603.Text = "V"
        '
        'Panel296
        '
        Me.Panel296.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel296.Controls.Add(Me.Label604)
        Me.Panel296.Controls.Add(Me.Label605)
        Me.Panel296.Controls.Add(Me.Label606)
        Me.Panel296.Location = New System.Drawing.Point(4, 26)
        Me.Panel296.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel296.Name = "Panel296"
        Me.Panel296.Size = New System.Drawing.Size(150, 21)
        Me.Panel296.TabIndex = 157
        '
        'Label604
        '
        Me.Label604.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label604.Location = New System.Drawing.Point(80, 8)
        Me.Label604.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label604.Name = "Label604"
        Me.Label604.Size = New System.Drawing.Size(11, 11)
        Me.Label604.TabIndex = 157
        Me.Label604.Text = "d"
        '
        'Label605
        '
        Me.Label605.AutoSize = True
        Me.Label605.Location = New System.Drawing.Point(110, 2)
        Me.Label605.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label605.Name = "Label605"
        Me.Label605.Size = New System.Drawing.Size(34, 15)
        Me.Label605.TabIndex = 129
        Me.Label605.Text = "(kN)"
        '
        'Label606
        '
        Me.Label606.AutoSize = True
        Me.Label606.Location = New System.Drawing.Point(2, 2)
        Me.Label606.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label606.Name = "Label606"
        Me.Label606.Size = New System.Drawing.Size(81, 15)
        Me.Label606.TabIndex = 3
        Me.Label606.Text = "設計用値 V"
        '
        'Panel297
        '
        Me.Panel297.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel297.Controls.Add(Me.Label607)
        Me.Panel297.Location = New System.Drawing.Point(4, 4)
        Me.Panel297.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel297.Name = "Panel297"
        Me.Panel297.Size = New System.Drawing.Size(225, 23)
        Me.Panel297.TabIndex = 156
        '
        'Label607
        '
        Me.Label607.AutoSize = True
        Me.Label607.Location = New System.Drawing.Point(40, 4)
        Me.Label607.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label607.Name = "Label607"
        Me.Label607.Size = New System.Drawing.Size(89, 15)
        Me.Label607.TabIndex = 3
        Me.Label607.Text = "せん断の検討"
        '
        'Tab_C002
        '
        Me.Tab_C002.Controls.Add(Me.Tab_P020)
        Me.Tab_C002.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C002.Location = New System.Drawing.Point(371, 172)
        Me.Tab_C002.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C002.Name = "Tab_C002"
        Me.Tab_C002.SelectedIndex = 0
        Me.Tab_C002.Size = New System.Drawing.Size(944, 600)
        Me.Tab_C002.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C002.TabIndex = 3
        '
        'Tab_P020
        '
        Me.Tab_P020.Controls.Add(Me.Panel37)
        Me.Tab_P020.Controls.Add(Me.GroupBox28)
        Me.Tab_P020.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P020.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P020.Name = "Tab_P020"
        Me.Tab_P020.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P020.Size = New System.Drawing.Size(936, 568)
        Me.Tab_P020.TabIndex = 0
        Me.Tab_P020.Text = "床版"
        Me.Tab_P020.UseVisualStyleBackColor = True
        '
        'Panel37
        '
        Me.Panel37.Controls.Add(Me.Panel53)
        Me.Panel37.Controls.Add(Me.Panel115)
        Me.Panel37.Controls.Add(Me.Panel157)
        Me.Panel37.Controls.Add(Me.Panel90)
        Me.Panel37.Controls.Add(Me.Panel166)
        Me.Panel37.Controls.Add(Me.Panel171)
        Me.Panel37.Controls.Add(Me.Panel150)
        Me.Panel37.Controls.Add(Me.Panel182)
        Me.Panel37.Controls.Add(Me.Panel164)
        Me.Panel37.Controls.Add(Me.Panel176)
        Me.Panel37.Controls.Add(Me.Panel188)
        Me.Panel37.Controls.Add(Me.Panel170)
        Me.Panel37.Controls.Add(Me.Panel190)
        Me.Panel37.Controls.Add(Me.Panel196)
        Me.Panel37.Controls.Add(Me.Cmb_EdF11)
        Me.Panel37.Controls.Add(Me.Txt_EdF10)
        Me.Panel37.Controls.Add(Me.Cmb_EdF10)
        Me.Panel37.Controls.Add(Me.Cmb_FB100)
        Me.Panel37.Controls.Add(Me.Btn_FB100)
        Me.Panel37.Controls.Add(Me.Btn_FB101)
        Me.Panel37.Controls.Add(Me.Btn_FB102)
        Me.Panel37.Controls.Add(Me.Btn_FB103)
        Me.Panel37.Controls.Add(Me.GridofTK_FB100)
        Me.Panel37.Location = New System.Drawing.Point(2, 5)
        Me.Panel37.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(430, 190)
        Me.Panel37.TabIndex = 0
        '
        'Panel53
        '
        Me.Panel53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel53.Controls.Add(Me.Label314)
        Me.Panel53.Location = New System.Drawing.Point(283, 5)
        Me.Panel53.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(141, 24)
        Me.Panel53.TabIndex = 198
        '
        'Label314
        '
        Me.Label314.AutoSize = True
        Me.Label314.Location = New System.Drawing.Point(23, 4)
        Me.Label314.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(97, 15)
        Me.Label314.TabIndex = 3
        Me.Label314.Text = "法線直角方向"
        '
        'Panel115
        '
        Me.Panel115.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel115.Controls.Add(Me.Label276)
        Me.Panel115.Controls.Add(Me.Label277)
        Me.Panel115.Location = New System.Drawing.Point(26, 51)
        Me.Panel115.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel115.Name = "Panel115"
        Me.Panel115.Size = New System.Drawing.Size(118, 23)
        Me.Panel115.TabIndex = 185
        '
        'Label276
        '
        Me.Label276.AutoSize = True
        Me.Label276.Location = New System.Drawing.Point(74, 6)
        Me.Label276.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(39, 15)
        Me.Label276.TabIndex = 128
        Me.Label276.Text = "(mm)"
        '
        'Label277
        '
        Me.Label277.AutoSize = True
        Me.Label277.Location = New System.Drawing.Point(3, 4)
        Me.Label277.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(37, 15)
        Me.Label277.TabIndex = 3
        Me.Label277.Text = "主筋"
        '
        'Panel157
        '
        Me.Panel157.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel157.Controls.Add(Me.Label282)
        Me.Panel157.Controls.Add(Me.Label283)
        Me.Panel157.Location = New System.Drawing.Point(26, 73)
        Me.Panel157.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel157.Name = "Panel157"
        Me.Panel157.Size = New System.Drawing.Size(118, 23)
        Me.Panel157.TabIndex = 186
        '
        'Label282
        '
        Me.Label282.AutoSize = True
        Me.Label282.Location = New System.Drawing.Point(74, 6)
        Me.Label282.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label282.Name = "Label282"
        Me.Label282.Size = New System.Drawing.Size(39, 15)
        Me.Label282.TabIndex = 128
        Me.Label282.Text = "(mm)"
        '
        'Label283
        '
        Me.Label283.AutoSize = True
        Me.Label283.Location = New System.Drawing.Point(3, 4)
        Me.Label283.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label283.Name = "Label283"
        Me.Label283.Size = New System.Drawing.Size(37, 15)
        Me.Label283.TabIndex = 3
        Me.Label283.Text = "副筋"
        '
        'Panel90
        '
        Me.Panel90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel90.Controls.Add(Me.Label439)
        Me.Panel90.Location = New System.Drawing.Point(353, 28)
        Me.Panel90.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel90.Name = "Panel90"
        Me.Panel90.Size = New System.Drawing.Size(71, 24)
        Me.Panel90.TabIndex = 197
        '
        'Label439
        '
        Me.Label439.AutoSize = True
        Me.Label439.Location = New System.Drawing.Point(9, 4)
        Me.Label439.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label439.Name = "Label439"
        Me.Label439.Size = New System.Drawing.Size(52, 15)
        Me.Label439.TabIndex = 3
        Me.Label439.Text = "支間部"
        '
        'Panel166
        '
        Me.Panel166.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel166.Controls.Add(Me.Label315)
        Me.Panel166.Location = New System.Drawing.Point(2, 51)
        Me.Panel166.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel166.Name = "Panel166"
        Me.Panel166.Size = New System.Drawing.Size(25, 67)
        Me.Panel166.TabIndex = 187
        '
        'Label315
        '
        Me.Label315.Location = New System.Drawing.Point(1, 20)
        Me.Label315.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label315.Name = "Label315"
        Me.Label315.Size = New System.Drawing.Size(23, 31)
        Me.Label315.TabIndex = 3
        Me.Label315.Text = "上側"
        '
        'Panel171
        '
        Me.Panel171.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel171.Controls.Add(Me.Label440)
        Me.Panel171.Controls.Add(Me.Label597)
        Me.Panel171.Location = New System.Drawing.Point(26, 95)
        Me.Panel171.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel171.Name = "Panel171"
        Me.Panel171.Size = New System.Drawing.Size(118, 23)
        Me.Panel171.TabIndex = 188
        '
        'Label440
        '
        Me.Label440.AutoSize = True
        Me.Label440.Location = New System.Drawing.Point(74, 6)
        Me.Label440.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label440.Name = "Label440"
        Me.Label440.Size = New System.Drawing.Size(39, 15)
        Me.Label440.TabIndex = 128
        Me.Label440.Text = "(mm)"
        '
        'Label597
        '
        Me.Label597.AutoSize = True
        Me.Label597.Location = New System.Drawing.Point(3, 4)
        Me.Label597.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label597.Name = "Label597"
        Me.Label597.Size = New System.Drawing.Size(67, 15)
        Me.Label597.TabIndex = 3
        Me.Label597.Text = "配筋間隔"
        '
        'Panel150
        '
        Me.Panel150.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel150.Controls.Add(Me.Label749)
        Me.Panel150.Location = New System.Drawing.Point(283, 28)
        Me.Panel150.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel150.Name = "Panel150"
        Me.Panel150.Size = New System.Drawing.Size(71, 24)
        Me.Panel150.TabIndex = 196
        '
        'Label749
        '
        Me.Label749.AutoSize = True
        Me.Label749.Location = New System.Drawing.Point(9, 4)
        Me.Label749.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label749.Name = "Label749"
        Me.Label749.Size = New System.Drawing.Size(52, 15)
        Me.Label749.TabIndex = 3
        Me.Label749.Text = "支点部"
        '
        'Panel182
        '
        Me.Panel182.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel182.Controls.Add(Me.Label624)
        Me.Panel182.Controls.Add(Me.Label647)
        Me.Panel182.Location = New System.Drawing.Point(26, 117)
        Me.Panel182.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel182.Name = "Panel182"
        Me.Panel182.Size = New System.Drawing.Size(118, 23)
        Me.Panel182.TabIndex = 189
        '
        'Label624
        '
        Me.Label624.AutoSize = True
        Me.Label624.Location = New System.Drawing.Point(74, 6)
        Me.Label624.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label624.Name = "Label624"
        Me.Label624.Size = New System.Drawing.Size(39, 15)
        Me.Label624.TabIndex = 128
        Me.Label624.Text = "(mm)"
        '
        'Label647
        '
        Me.Label647.AutoSize = True
        Me.Label647.Location = New System.Drawing.Point(3, 4)
        Me.Label647.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label647.Name = "Label647"
        Me.Label647.Size = New System.Drawing.Size(37, 15)
        Me.Label647.TabIndex = 3
        Me.Label647.Text = "主筋"
        '
        'Panel164
        '
        Me.Panel164.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel164.Controls.Add(Me.Label752)
        Me.Panel164.Location = New System.Drawing.Point(143, 5)
        Me.Panel164.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel164.Name = "Panel164"
        Me.Panel164.Size = New System.Drawing.Size(141, 24)
        Me.Panel164.TabIndex = 195
        '
        'Label752
        '
        Me.Label752.AutoSize = True
        Me.Label752.Location = New System.Drawing.Point(23, 4)
        Me.Label752.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label752.Name = "Label752"
        Me.Label752.Size = New System.Drawing.Size(97, 15)
        Me.Label752.TabIndex = 3
        Me.Label752.Text = "法線平行方向"
        '
        'Panel176
        '
        Me.Panel176.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel176.Controls.Add(Me.Label756)
        Me.Panel176.Location = New System.Drawing.Point(143, 28)
        Me.Panel176.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel176.Name = "Panel176"
        Me.Panel176.Size = New System.Drawing.Size(71, 24)
        Me.Panel176.TabIndex = 193
        '
        'Label756
        '
        Me.Label756.AutoSize = True
        Me.Label756.Location = New System.Drawing.Point(9, 4)
        Me.Label756.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label756.Name = "Label756"
        Me.Label756.Size = New System.Drawing.Size(52, 15)
        Me.Label756.TabIndex = 3
        Me.Label756.Text = "支点部"
        '
        'Panel188
        '
        Me.Panel188.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel188.Controls.Add(Me.Label648)
        Me.Panel188.Controls.Add(Me.Label750)
        Me.Panel188.Location = New System.Drawing.Point(26, 161)
        Me.Panel188.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel188.Name = "Panel188"
        Me.Panel188.Size = New System.Drawing.Size(118, 23)
        Me.Panel188.TabIndex = 192
        '
        'Label648
        '
        Me.Label648.AutoSize = True
        Me.Label648.Location = New System.Drawing.Point(74, 6)
        Me.Label648.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label648.Name = "Label648"
        Me.Label648.Size = New System.Drawing.Size(39, 15)
        Me.Label648.TabIndex = 128
        Me.Label648.Text = "(mm)"
        '
        'Label750
        '
        Me.Label750.AutoSize = True
        Me.Label750.Location = New System.Drawing.Point(3, 4)
        Me.Label750.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label750.Name = "Label750"
        Me.Label750.Size = New System.Drawing.Size(67, 15)
        Me.Label750.TabIndex = 3
        Me.Label750.Text = "配筋間隔"
        '
        'Panel170
        '
        Me.Panel170.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel170.Controls.Add(Me.Label754)
        Me.Panel170.Location = New System.Drawing.Point(213, 28)
        Me.Panel170.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel170.Name = "Panel170"
        Me.Panel170.Size = New System.Drawing.Size(71, 24)
        Me.Panel170.TabIndex = 194
        '
        'Label754
        '
        Me.Label754.AutoSize = True
        Me.Label754.Location = New System.Drawing.Point(9, 4)
        Me.Label754.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label754.Name = "Label754"
        Me.Label754.Size = New System.Drawing.Size(52, 15)
        Me.Label754.TabIndex = 3
        Me.Label754.Text = "支間部"
        '
        'Panel190
        '
        Me.Panel190.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel190.Controls.Add(Me.Label751)
        Me.Panel190.Controls.Add(Me.Label753)
        Me.Panel190.Location = New System.Drawing.Point(26, 139)
        Me.Panel190.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel190.Name = "Panel190"
        Me.Panel190.Size = New System.Drawing.Size(118, 23)
        Me.Panel190.TabIndex = 190
        '
        'Label751
        '
        Me.Label751.AutoSize = True
        Me.Label751.Location = New System.Drawing.Point(74, 6)
        Me.Label751.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label751.Name = "Label751"
        Me.Label751.Size = New System.Drawing.Size(39, 15)
        Me.Label751.TabIndex = 128
        Me.Label751.Text = "(mm)"
        '
        'Label753
        '
        Me.Label753.AutoSize = True
        Me.Label753.Location = New System.Drawing.Point(3, 4)
        Me.Label753.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label753.Name = "Label753"
        Me.Label753.Size = New System.Drawing.Size(37, 15)
        Me.Label753.TabIndex = 3
        Me.Label753.Text = "副筋"
        '
        'Panel196
        '
        Me.Panel196.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel196.Controls.Add(Me.Label755)
        Me.Panel196.Location = New System.Drawing.Point(2, 117)
        Me.Panel196.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel196.Name = "Panel196"
        Me.Panel196.Size = New System.Drawing.Size(25, 67)
        Me.Panel196.TabIndex = 191
        '
        'Label755
        '
        Me.Label755.Location = New System.Drawing.Point(1, 20)
        Me.Label755.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label755.Name = "Label755"
        Me.Label755.Size = New System.Drawing.Size(23, 31)
        Me.Label755.TabIndex = 3
        Me.Label755.Text = "下側"
        '
        'Cmb_EdF11
        '
        Me.Cmb_EdF11.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_EdF11.FormattingEnabled = True
        Me.Cmb_EdF11.ItemHeight = 16
        Me.Cmb_EdF11.Location = New System.Drawing.Point(322, 69)
        Me.Cmb_EdF11.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_EdF11.Name = "Cmb_EdF11"
        Me.Cmb_EdF11.Size = New System.Drawing.Size(84, 22)
        Me.Cmb_EdF11.TabIndex = 184
        '
        'Txt_EdF10
        '
        Me.Txt_EdF10.Location = New System.Drawing.Point(277, 109)
        Me.Txt_EdF10.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_EdF10.Name = "Txt_EdF10"
        Me.Txt_EdF10.Size = New System.Drawing.Size(88, 22)
        Me.Txt_EdF10.TabIndex = 182
        '
        'Cmb_EdF10
        '
        Me.Cmb_EdF10.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_EdF10.FormattingEnabled = True
        Me.Cmb_EdF10.ItemHeight = 16
        Me.Cmb_EdF10.Location = New System.Drawing.Point(280, 138)
        Me.Cmb_EdF10.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_EdF10.Name = "Cmb_EdF10"
        Me.Cmb_EdF10.Size = New System.Drawing.Size(84, 22)
        Me.Cmb_EdF10.TabIndex = 183
        '
        'Cmb_FB100
        '
        Me.Cmb_FB100.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_FB100.FormattingEnabled = True
        Me.Cmb_FB100.Location = New System.Drawing.Point(3, 4)
        Me.Cmb_FB100.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_FB100.Name = "Cmb_FB100"
        Me.Cmb_FB100.Size = New System.Drawing.Size(139, 23)
        Me.Cmb_FB100.TabIndex = 0
        '
        'Btn_FB100
        '
        Me.Btn_FB100.Location = New System.Drawing.Point(2, 27)
        Me.Btn_FB100.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_FB100.Name = "Btn_FB100"
        Me.Btn_FB100.Size = New System.Drawing.Size(36, 24)
        Me.Btn_FB100.TabIndex = 1
        Me.Btn_FB100.Text = "<<"
        Me.Btn_FB100.UseVisualStyleBackColor = True
        '
        'Btn_FB101
        '
        Me.Btn_FB101.Location = New System.Drawing.Point(37, 27)
        Me.Btn_FB101.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_FB101.Name = "Btn_FB101"
        Me.Btn_FB101.Size = New System.Drawing.Size(36, 24)
        Me.Btn_FB101.TabIndex = 2
        Me.Btn_FB101.Text = "<"
        Me.Btn_FB101.UseVisualStyleBackColor = True
        '
        'Btn_FB102
        '
        Me.Btn_FB102.Location = New System.Drawing.Point(72, 27)
        Me.Btn_FB102.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_FB102.Name = "Btn_FB102"
        Me.Btn_FB102.Size = New System.Drawing.Size(36, 24)
        Me.Btn_FB102.TabIndex = 3
        Me.Btn_FB102.Text = ">"
        Me.Btn_FB102.UseVisualStyleBackColor = True
        '
        'Btn_FB103
        '
        Me.Btn_FB103.Location = New System.Drawing.Point(107, 27)
        Me.Btn_FB103.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_FB103.Name = "Btn_FB103"
        Me.Btn_FB103.Size = New System.Drawing.Size(36, 24)
        Me.Btn_FB103.TabIndex = 4
        Me.Btn_FB103.Text = ">>"
        Me.Btn_FB103.UseVisualStyleBackColor = True
        '
        'GridofTK_FB100
        '
        Me.GridofTK_FB100.AEC_Cell_Col_Flg = True
        Me.GridofTK_FB100.AEC_Cell_EditFlg = True
        Me.GridofTK_FB100.AEC_Cell_MAX_Value = 0
        Me.GridofTK_FB100.AEC_Cell_MIN_Value = 0
        Me.GridofTK_FB100.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofTK_FB100.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofTK_FB100.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofTK_FB100.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofTK_FB100.AEC_EnterFlg = False
        Me.GridofTK_FB100.AEC_GridName = ""
        Me.GridofTK_FB100.AEC_Gyo_CFlg = False
        Me.GridofTK_FB100.AEC_Gyo_Nmax = 0
        Me.GridofTK_FB100.AEC_HelpMsgCtl = Nothing
        Me.GridofTK_FB100.AEC_HelpMsgFlag = False
        Me.GridofTK_FB100.Aec_Img_Click_Flg = True
        Me.GridofTK_FB100.AEC_Img_Enb_Change = 0
        Me.GridofTK_FB100.AEC_KeyCmdDelFlg = False
        Me.GridofTK_FB100.AEC_LeaveEv_Flg = 0
        Me.GridofTK_FB100.AEC_LineMenuFlag = False
        Me.GridofTK_FB100.AEC_LineNoFlag = False
        Me.GridofTK_FB100.AEC_ReadOnly_Flg = False
        Me.GridofTK_FB100.AEC_RowCount = 0
        Me.GridofTK_FB100.AEC_SelectCellColor_Flg = False
        Me.GridofTK_FB100.AEC_Txt_Enb_Change = 0
        Me.GridofTK_FB100.AllowUserToAddRows = False
        Me.GridofTK_FB100.AllowUserToDeleteRows = False
        Me.GridofTK_FB100.AllowUserToResizeColumns = False
        Me.GridofTK_FB100.AllowUserToResizeRows = False
        Me.GridofTK_FB100.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTK_FB100.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.GridofTK_FB100.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofTK_FB100.DefaultCellStyle = DataGridViewCellStyle12
        Me.GridofTK_FB100.Location = New System.Drawing.Point(143, 51)
        Me.GridofTK_FB100.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofTK_FB100.Name = "GridofTK_FB100"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTK_FB100.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.GridofTK_FB100.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofTK_FB100.RowTemplate.Height = 18
        Me.GridofTK_FB100.ShowCellToolTips = False
        Me.GridofTK_FB100.Size = New System.Drawing.Size(281, 133)
        Me.GridofTK_FB100.TabIndex = 5
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.Panel372)
        Me.GroupBox28.Controls.Add(Me.Panel377)
        Me.GroupBox28.Location = New System.Drawing.Point(3, 228)
        Me.GroupBox28.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox28.Size = New System.Drawing.Size(441, 286)
        Me.GroupBox28.TabIndex = 173
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "許容応力度法"
        '
        'Panel372
        '
        Me.Panel372.Controls.Add(Me.Panel276)
        Me.Panel372.Controls.Add(Me.Panel282)
        Me.Panel372.Controls.Add(Me.Panel414)
        Me.Panel372.Controls.Add(Me.Panel260)
        Me.Panel372.Controls.Add(Me.Panel270)
        Me.Panel372.Controls.Add(Me.Panel373)
        Me.Panel372.Controls.Add(Me.GridofKyy_FB001)
        Me.Panel372.Location = New System.Drawing.Point(4, 185)
        Me.Panel372.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel372.Name = "Panel372"
        Me.Panel372.Size = New System.Drawing.Size(434, 92)
        Me.Panel372.TabIndex = 165
        '
        'Panel276
        '
        Me.Panel276.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel276.Controls.Add(Me.Label763)
        Me.Panel276.Location = New System.Drawing.Point(291, 2)
        Me.Panel276.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel276.Name = "Panel276"
        Me.Panel276.Size = New System.Drawing.Size(141, 24)
        Me.Panel276.TabIndex = 206
        '
        'Label763
        '
        Me.Label763.AutoSize = True
        Me.Label763.Location = New System.Drawing.Point(23, 4)
        Me.Label763.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label763.Name = "Label763"
        Me.Label763.Size = New System.Drawing.Size(97, 15)
        Me.Label763.TabIndex = 3
        Me.Label763.Text = "法線直角方向"
        '
        'Panel282
        '
        Me.Panel282.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel282.Controls.Add(Me.Label764)
        Me.Panel282.Location = New System.Drawing.Point(151, 2)
        Me.Panel282.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel282.Name = "Panel282"
        Me.Panel282.Size = New System.Drawing.Size(141, 24)
        Me.Panel282.TabIndex = 205
        '
        'Label764
        '
        Me.Label764.AutoSize = True
        Me.Label764.Location = New System.Drawing.Point(23, 4)
        Me.Label764.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label764.Name = "Label764"
        Me.Label764.Size = New System.Drawing.Size(97, 15)
        Me.Label764.TabIndex = 3
        Me.Label764.Text = "法線平行方向"
        '
        'Panel414
        '
        Me.Panel414.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel414.Controls.Add(Me.Label851)
        Me.Panel414.Controls.Add(Me.Label852)
        Me.Panel414.Location = New System.Drawing.Point(2, 25)
        Me.Panel414.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel414.Name = "Panel414"
        Me.Panel414.Size = New System.Drawing.Size(150, 21)
        Me.Panel414.TabIndex = 169
        '
        'Label851
        '
        Me.Label851.AutoSize = True
        Me.Label851.Location = New System.Drawing.Point(108, 2)
        Me.Label851.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label851.Name = "Label851"
        Me.Label851.Size = New System.Drawing.Size(34, 15)
        Me.Label851.TabIndex = 129
        Me.Label851.Text = "(kN)"
        '
        'Label852
        '
        Me.Label852.AutoSize = True
        Me.Label852.Location = New System.Drawing.Point(2, 2)
        Me.Label852.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label852.Name = "Label852"
        Me.Label852.Size = New System.Drawing.Size(76, 15)
        Me.Label852.TabIndex = 3
        Me.Label852.Text = "せん断力 S"
        '
        'Panel260
        '
        Me.Panel260.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    End Sub

End Class
