Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Lbl_FB000.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_FB000.Location = New System.Drawing.Point(139, 111)
        Me.Lbl_FB000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_FB000.Name = "Lbl_FB000"
        Me.Lbl_FB000.Size = New System.Drawing.Size(64, 15)
        Me.Lbl_FB000.TabIndex = 180
        Me.Lbl_FB000.Text = "77.7年後"
        'Pnl_FB005
        Me.Pnl_FB005.Controls.Add(Me.GridofGnk_FB005)
        Me.Pnl_FB005.Controls.Add(Me.Panel208)
        Me.Pnl_FB005.Controls.Add(Me.Panel214)
        Me.Pnl_FB005.Controls.Add(Me.Panel223)
        Me.Pnl_FB005.Controls.Add(Me.Panel228)
        Me.Pnl_FB005.Location = New System.Drawing.Point(3, 20)
        Me.Pnl_FB005.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_FB005.Name = "Pnl_FB005"
        Me.Pnl_FB005.Size = New System.Drawing.Size(210, 92)
        Me.Pnl_FB005.TabIndex = 167
        'GridofGnk_FB005
        Me.GridofGnk_FB005.AEC_Cell_Col_Flg = True
        Me.GridofGnk_FB005.AEC_Cell_EditFlg = True
        Me.GridofGnk_FB005.AEC_Cell_MAX_Value = 0.0R
        Me.GridofGnk_FB005.AEC_Cell_MIN_Value = 0.0R
        Me.GridofGnk_FB005.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGnk_FB005.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGnk_FB005.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGnk_FB005.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGnk_FB005.AEC_EnterFlg = False
        Me.GridofGnk_FB005.AEC_GridName = ""
        Me.GridofGnk_FB005.AEC_Gyo_CFlg = False
        Me.GridofGnk_FB005.AEC_Gyo_Nmax = CType(0, Short)
        Me.GridofGnk_FB005.AEC_HelpMsgCtl = Nothing
        Me.GridofGnk_FB005.AEC_HelpMsgFlag = False
        Me.GridofGnk_FB005.Aec_Img_Click_Flg = True
        Me.GridofGnk_FB005.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofGnk_FB005.AEC_KeyCmdDelFlg = False
        Me.GridofGnk_FB005.AEC_LeaveEv_Flg = 0
        Me.GridofGnk_FB005.AEC_LineMenuFlag = False
        Me.GridofGnk_FB005.AEC_LineNoFlag = False
        Me.GridofGnk_FB005.AEC_ReadOnly_Flg = False
        Me.GridofGnk_FB005.AEC_RowCount = CType(0, Short)
        Me.GridofGnk_FB005.AEC_SelectCellColor_Flg = False
        Me.GridofGnk_FB005.AEC_Txt_Enb_Change = CType(0, Short)
        Me.GridofGnk_FB005.AllowUserToAddRows = False
        Me.GridofGnk_FB005.AllowUserToDeleteRows = False
        Me.GridofGnk_FB005.AllowUserToResizeColumns = False
        Me.GridofGnk_FB005.AllowUserToResizeRows = False
        Me.GridofGnk_FB005.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle32.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle32.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_FB005.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle32
        Me.GridofGnk_FB005.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle33.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGnk_FB005.DefaultCellStyle = DataGridViewCellStyle33
        Me.GridofGnk_FB005.Location = New System.Drawing.Point(130, 26)
        Me.GridofGnk_FB005.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGnk_FB005.Name = "GridofGnk_FB005"
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle34.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle34.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle34.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle34.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_FB005.RowHeadersDefaultCellStyle = DataGridViewCellStyle34
        Me.GridofGnk_FB005.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGnk_FB005.RowTemplate.Height = 18
        Me.GridofGnk_FB005.ShowCellToolTips = False
        Me.GridofGnk_FB005.Size = New System.Drawing.Size(76, 61)
        Me.GridofGnk_FB005.TabIndex = 0
        Me.GridofGnk_FB005.TabStop = False
        'Panel208
        Me.Panel208.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel208.Controls.Add(Me.Label659)
        Me.Panel208.Controls.Add(Me.Label660)
        Me.Panel208.Controls.Add(Me.Label661)
        Me.Panel208.Location = New System.Drawing.Point(4, 66)
        Me.Panel208.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel208.Name = "Panel208"
        Me.Panel208.Size = New System.Drawing.Size(127, 21)
        Me.Panel208.TabIndex = 166
        'Label659
        Me.Label659.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label659.Location = New System.Drawing.Point(88, 6)
        Me.Label659.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label659.Name = "Label659"
        Me.Label659.Size = New System.Drawing.Size(23, 11)
        Me.Label659.TabIndex = 161
        Me.Label659.Text = "lim"
        'Label660
        Me.Label660.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label660.Location = New System.Drawing.Point(56, 5)
        Me.Label660.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label660.Name = "Label660"
        Me.Label660.Size = New System.Drawing.Size(8, 11)
        Me.Label660.TabIndex = 159
        Me.Label660.Text = "d"
        'Label661
        Me.Label661.AutoSize = True
        Me.Label661.Location = New System.Drawing.Point(47, 1)
        Me.Label661.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label661.Name = "Label661"
        Me.Label661.Size = New System.Drawing.Size(44, 15)
        Me.Label661.TabIndex = 158
        Me.Label661.Text = "y  / y"
        'Panel214
        Me.Panel214.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel214.Controls.Add(Me.Label662)
        Me.Panel214.Controls.Add(Me.Label663)
        Me.Panel214.Location = New System.Drawing.Point(4, 46)
        Me.Panel214.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel214.Name = "Panel214"
        Me.Panel214.Size = New System.Drawing.Size(127, 21)
        Me.Panel214.TabIndex = 165
        'Label662
        Me.Label662.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label662.Location = New System.Drawing.Point(68, 6)
        Me.Label662.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label662.Name = "Label662"
        Me.Label662.Size = New System.Drawing.Size(23, 11)
        Me.Label662.TabIndex = 157
        Me.Label662.Text = "lim"
        'Label663
        Me.Label663.AutoSize = True
        Me.Label663.Location = New System.Drawing.Point(59, 2)
        Me.Label663.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label663.Name = "Label663"
        Me.Label663.Size = New System.Drawing.Size(14, 15)
        Me.Label663.TabIndex = 3
        Me.Label663.Text = "y"
        'Panel223
        Me.Panel223.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel223.Controls.Add(Me.Label664)
        Me.Panel223.Controls.Add(Me.Label665)
        Me.Panel223.Location = New System.Drawing.Point(4, 26)
        Me.Panel223.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel223.Name = "Panel223"
        Me.Panel223.Size = New System.Drawing.Size(127, 21)
        Me.Panel223.TabIndex = 164
        'Label664
        Me.Label664.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label664.Location = New System.Drawing.Point(68, 6)
        Me.Label664.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label664.Name = "Label664"
        Me.Label664.Size = New System.Drawing.Size(23, 11)
        Me.Label664.TabIndex = 157
        Me.Label664.Text = "d"
        'Label665
        Me.Label665.AutoSize = True
        Me.Label665.Location = New System.Drawing.Point(59, 2)
        Me.Label665.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label665.Name = "Label665"
        Me.Label665.Size = New System.Drawing.Size(14, 15)
        Me.Label665.TabIndex = 3
        Me.Label665.Text = "y"
        'Panel228
        Me.Panel228.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel228.Controls.Add(Me.Label666)
        Me.Panel228.Location = New System.Drawing.Point(4, 4)
        Me.Panel228.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel228.Name = "Panel228"
        Me.Panel228.Size = New System.Drawing.Size(202, 23)
        Me.Panel228.TabIndex = 161
        'Label666
        Me.Label666.AutoSize = True
        Me.Label666.Location = New System.Drawing.Point(32, 4)
        Me.Label666.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label666.Name = "Label666"
        Me.Label666.Size = New System.Drawing.Size(94, 15)
        Me.Label666.TabIndex = 3
        Me.Label666.Text = "中性化の検討"
        'Pnl_FB007
        Me.Pnl_FB007.Controls.Add(Me.Label625)
        Me.Pnl_FB007.Controls.Add(Me.Label626)
        Me.Pnl_FB007.Controls.Add(Me.Label627)
        Me.Pnl_FB007.Controls.Add(Me.Label628)
        Me.Pnl_FB007.Controls.Add(Me.Pic_FB000)
        Me.Pnl_FB007.Location = New System.Drawing.Point(225, 19)
        Me.Pnl_FB007.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_FB007.Name = "Pnl_FB007"
        Me.Pnl_FB007.Size = New System.Drawing.Size(388, 308)
        Me.Pnl_FB007.TabIndex = 169
        'Label625
        Me.Label625.AutoSize = True
        Me.Label625.Location = New System.Drawing.Point(164, 289)
        Me.Label625.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label625.Name = "Label625"
        Me.Label625.Size = New System.Drawing.Size(98, 15)
        Me.Label625.TabIndex = 178
        Me.Label625.Text = "経過年数（年）"
        'Label626
        Me.Label626.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label626.Location = New System.Drawing.Point(40, 155)
        Me.Label626.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label626.Name = "Label626"
        Me.Label626.Size = New System.Drawing.Size(8, 9)
        Me.Label626.TabIndex = 177
        Me.Label626.Text = "3"
        'Label627
        Me.Label627.AutoSize = True
        Me.Label627.Location = New System.Drawing.Point(1, 159)
        Me.Label627.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label627.Name = "Label627"
        Me.Label627.Size = New System.Drawing.Size(55, 15)
        Me.Label627.TabIndex = 176
        Me.Label627.Text = "(kg/m )"
        'Label628
        Me.Label628.Location = New System.Drawing.Point(18, 11)
        Me.Label628.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label628.Name = "Label628"
        Me.Label628.Size = New System.Drawing.Size(19, 132)
        Me.Label628.TabIndex = 169
        Me.Label628.Text = "塩化物イオン濃度"
        Me.Label628.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Pic_FB000
        Me.Pic_FB000.BackColor = System.Drawing.Color.Black
        Me.Pic_FB000.Location = New System.Drawing.Point(56, 5)
        Me.Pic_FB000.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_FB000.Name = "Pic_FB000"
        Me.Pic_FB000.Size = New System.Drawing.Size(328, 280)
        Me.Pic_FB000.TabIndex = 175
        Me.Pic_FB000.TabStop = False
        'Gpb_Fb003
        Me.Gpb_Fb003.Controls.Add(Me.Pnl_FB008)
        Me.Gpb_Fb003.Controls.Add(Me.Pnl_FB009)
        Me.Gpb_Fb003.Location = New System.Drawing.Point(687, 5)
        Me.Gpb_Fb003.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_Fb003.Name = "Gpb_Fb003"
        Me.Gpb_Fb003.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_Fb003.Size = New System.Drawing.Size(237, 220)
        Me.Gpb_Fb003.TabIndex = 4
        Me.Gpb_Fb003.TabStop = False
        Me.Gpb_Fb003.Text = "疲労限界状態の検討"
        'Pnl_FB008
        Me.Pnl_FB008.Controls.Add(Me.GridofGnk_FB007)
        Me.Pnl_FB008.Controls.Add(Me.Panel59)
        Me.Pnl_FB008.Controls.Add(Me.Panel60)
        Me.Pnl_FB008.Controls.Add(Me.Panel61)
        Me.Pnl_FB008.Controls.Add(Me.Panel62)
        Me.Pnl_FB008.Controls.Add(Me.Panel84)
        Me.Pnl_FB008.Location = New System.Drawing.Point(2, 16)
        Me.Pnl_FB008.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_FB008.Name = "Pnl_FB008"
        Me.Pnl_FB008.Size = New System.Drawing.Size(233, 110)
        Me.Pnl_FB008.TabIndex = 169
        'GridofGnk_FB007
        Me.GridofGnk_FB007.AEC_Cell_Col_Flg = True
        Me.GridofGnk_FB007.AEC_Cell_EditFlg = True
        Me.GridofGnk_FB007.AEC_Cell_MAX_Value = 0.0R
        Me.GridofGnk_FB007.AEC_Cell_MIN_Value = 0.0R
        Me.GridofGnk_FB007.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGnk_FB007.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGnk_FB007.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGnk_FB007.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGnk_FB007.AEC_EnterFlg = False
        Me.GridofGnk_FB007.AEC_GridName = ""
        Me.GridofGnk_FB007.AEC_Gyo_CFlg = False
        Me.GridofGnk_FB007.AEC_Gyo_Nmax = CType(0, Short)
        Me.GridofGnk_FB007.AEC_HelpMsgCtl = Nothing
        Me.GridofGnk_FB007.AEC_HelpMsgFlag = False
        Me.GridofGnk_FB007.Aec_Img_Click_Flg = True
        Me.GridofGnk_FB007.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofGnk_FB007.AEC_KeyCmdDelFlg = False
        Me.GridofGnk_FB007.AEC_LeaveEv_Flg = 0
        Me.GridofGnk_FB007.AEC_LineMenuFlag = False
        Me.GridofGnk_FB007.AEC_LineNoFlag = False
        Me.GridofGnk_FB007.AEC_ReadOnly_Flg = False
        Me.GridofGnk_FB007.AEC_RowCount = CType(0, Short)
        Me.GridofGnk_FB007.AEC_SelectCellColor_Flg = False
        Me.GridofGnk_FB007.AEC_Txt_Enb_Change = CType(0, Short)
        Me.GridofGnk_FB007.AllowUserToAddRows = False
        Me.GridofGnk_FB007.AllowUserToDeleteRows = False
        Me.GridofGnk_FB007.AllowUserToResizeColumns = False
        Me.GridofGnk_FB007.AllowUserToResizeRows = False
        Me.GridofGnk_FB007.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle35.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle35.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle35.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle35.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle35.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_FB007.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle35
        Me.GridofGnk_FB007.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle36.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle36.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle36.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle36.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle36.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle36.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGnk_FB007.DefaultCellStyle = DataGridViewCellStyle36
        Me.GridofGnk_FB007.Location = New System.Drawing.Point(153, 26)
        Me.GridofGnk_FB007.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGnk_FB007.Name = "GridofGnk_FB007"
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle37.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle37.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle37.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_FB007.RowHeadersDefaultCellStyle = DataGridViewCellStyle37
        Me.GridofGnk_FB007.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGnk_FB007.RowTemplate.Height = 18
        Me.GridofGnk_FB007.ShowCellToolTips = False
        Me.GridofGnk_FB007.Size = New System.Drawing.Size(76, 81)
        Me.GridofGnk_FB007.TabIndex = 0
        Me.GridofGnk_FB007.TabStop = False
        'Panel59
        Me.Panel59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel59.Controls.Add(Me.Label609)
        Me.Panel59.Controls.Add(Me.Label610)
        Me.Panel59.Controls.Add(Me.Label611)
        Me.Panel59.Controls.Add(Me.Label612)
        Me.Panel59.Controls.Add(Me.Label613)
        Me.Panel59.Location = New System.Drawing.Point(4, 86)
        Me.Panel59.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(150, 21)
        Me.Panel59.TabIndex = 167
        'Label609
        Me.Label609.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label609.Location = New System.Drawing.Point(115, 8)
        Me.Label609.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label609.Name = "Label609"
        Me.Label609.Size = New System.Drawing.Size(11, 11)
        Me.Label609.TabIndex = 166
        Me.Label609.Text = "b"
        'Label610
        Me.Label610.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label610.Location = New System.Drawing.Point(78, 8)
        Me.Label610.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label610.Name = "Label610"
        Me.Label610.Size = New System.Drawing.Size(20, 11)
        Me.Label610.TabIndex = 159
        Me.Label610.Text = "crd"
        'Label611
        Me.Label611.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label611.Location = New System.Drawing.Point(42, 8)
        Me.Label611.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label611.Name = "Label611"
        Me.Label611.Size = New System.Drawing.Size(14, 11)
        Me.Label611.TabIndex = 158
        Me.Label611.Text = "rd"
        'Label612
        Me.Label612.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label612.Location = New System.Drawing.Point(13, 8)
        Me.Label612.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label612.Name = "Label612"
        Me.Label612.Size = New System.Drawing.Size(11, 11)
        Me.Label612.TabIndex = 157
        Me.Label612.Text = "i"
        'Label613
        Me.Label613.AutoSize = True
        Me.Label613.Location = New System.Drawing.Point(0, 1)
        Me.Label613.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label613.Name = "Label613"
        Me.Label613.Size = New System.Drawing.Size(136, 15)
        Me.Label613.TabIndex = 3
        Me.Label613.Text = "γ ・σ   /(f    /γ )"
        'Panel60
        Me.Panel60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel60.Controls.Add(Me.Label614)
        Me.Panel60.Controls.Add(Me.Label615)
        Me.Panel60.Location = New System.Drawing.Point(4, 66)
        Me.Panel60.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(150, 21)
        Me.Panel60.TabIndex = 166
        'Label614
        Me.Label614.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label614.Location = New System.Drawing.Point(118, 8)
        Me.Label614.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label614.Name = "Label614"
        Me.Label614.Size = New System.Drawing.Size(25, 11)
        Me.Label614.TabIndex = 157
        Me.Label614.Text = "crd"
        'Label615
        Me.Label615.AutoSize = True
        Me.Label615.Location = New System.Drawing.Point(15, 2)
        Me.Label615.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label615.Name = "Label615"
        Me.Label615.Size = New System.Drawing.Size(107, 15)
        Me.Label615.TabIndex = 3
        Me.Label615.Text = "設計疲労強度 f"
        'Panel61
        Me.Panel61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel61.Controls.Add(Me.Label616)
        Me.Panel61.Controls.Add(Me.Label617)
        Me.Panel61.Controls.Add(Me.Label618)
        Me.Panel61.Controls.Add(Me.Label619)
        Me.Panel61.Controls.Add(Me.Label620)
        Me.Panel61.Location = New System.Drawing.Point(4, 46)
        Me.Panel61.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(150, 21)
        Me.Panel61.TabIndex = 165
        'Label616
        Me.Label616.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label616.Location = New System.Drawing.Point(115, 8)
        Me.Label616.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label616.Name = "Label616"
        Me.Label616.Size = New System.Drawing.Size(11, 11)
        Me.Label616.TabIndex = 166
        Me.Label616.Text = "b"
        'Label617
        Me.Label617.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label617.Location = New System.Drawing.Point(78, 8)
        Me.Label617.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label617.Name = "Label617"
        Me.Label617.Size = New System.Drawing.Size(19, 11)
        Me.Label617.TabIndex = 159
        Me.Label617.Text = "srd"
        'Label618
        Me.Label618.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label618.Location = New System.Drawing.Point(42, 8)
        Me.Label618.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label618.Name = "Label618"
        Me.Label618.Size = New System.Drawing.Size(14, 11)
        Me.Label618.TabIndex = 158
        Me.Label618.Text = "rd"
        'Label619
        Me.Label619.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label619.Location = New System.Drawing.Point(13, 8)
        Me.Label619.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label619.Name = "Label619"
        Me.Label619.Size = New System.Drawing.Size(11, 11)
        Me.Label619.TabIndex = 157
        Me.Label619.Text = "i"
        'Label620
        Me.Label620.AutoSize = True
        Me.Label620.Location = New System.Drawing.Point(0, 1)
        Me.Label620.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label620.Name = "Label620"
        Me.Label620.Size = New System.Drawing.Size(136, 15)
        Me.Label620.TabIndex = 3
        Me.Label620.Text = "γ ・σ   /(f    /γ )"
        'Panel62
        Me.Panel62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel62.Controls.Add(Me.Label621)
        Me.Panel62.Controls.Add(Me.Label622)
        Me.Panel62.Location = New System.Drawing.Point(4, 26)
        Me.Panel62.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(150, 21)
        Me.Panel62.TabIndex = 164
        'Label621
        Me.Label621.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label621.Location = New System.Drawing.Point(118, 8)
        Me.Label621.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label621.Name = "Label621"
        Me.Label621.Size = New System.Drawing.Size(25, 11)
        Me.Label621.TabIndex = 157
        Me.Label621.Text = "srd"
        'Label622
        Me.Label622.AutoSize = True
        Me.Label622.Location = New System.Drawing.Point(15, 2)
        Me.Label622.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label622.Name = "Label622"
        Me.Label622.Size = New System.Drawing.Size(107, 15)
        Me.Label622.TabIndex = 3
        Me.Label622.Text = "設計疲労強度 f"
        'Panel84
        Me.Panel84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel84.Controls.Add(Me.Label623)
        Me.Panel84.Location = New System.Drawing.Point(4, 4)
        Me.Panel84.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel84.Name = "Panel84"
        Me.Panel84.Size = New System.Drawing.Size(225, 23)
        Me.Panel84.TabIndex = 161
        'Label623
        Me.Label623.AutoSize = True
        Me.Label623.Location = New System.Drawing.Point(41, 4)
        Me.Label623.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label623.Name = "Label623"
        Me.Label623.Size = New System.Drawing.Size(76, 15)
        Me.Label623.TabIndex = 3
        Me.Label623.Text = "曲げの検討"
        'Pnl_FB009
        Me.Pnl_FB009.Controls.Add(Me.GridofGnk_FB008)
        Me.Pnl_FB009.Controls.Add(Me.Panel109)
        Me.Pnl_FB009.Controls.Add(Me.Panel99)
        Me.Pnl_FB009.Controls.Add(Me.Panel104)
        Me.Pnl_FB009.Controls.Add(Me.Panel152)
        Me.Pnl_FB009.Location = New System.Drawing.Point(2, 125)
        Me.Pnl_FB009.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_FB009.Name = "Pnl_FB009"
        Me.Pnl_FB009.Size = New System.Drawing.Size(233, 90)
        Me.Pnl_FB009.TabIndex = 170
        'GridofGnk_FB008
        Me.GridofGnk_FB008.AEC_Cell_Col_Flg = True
        Me.GridofGnk_FB008.AEC_Cell_EditFlg = True
        Me.GridofGnk_FB008.AEC_Cell_MAX_Value = 0.0R
        Me.GridofGnk_FB008.AEC_Cell_MIN_Value = 0.0R
        Me.GridofGnk_FB008.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGnk_FB008.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGnk_FB008.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGnk_FB008.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGnk_FB008.AEC_EnterFlg = False
        Me.GridofGnk_FB008.AEC_GridName = ""
        Me.GridofGnk_FB008.AEC_Gyo_CFlg = False
        Me.GridofGnk_FB008.AEC_Gyo_Nmax = CType(0, Short)
        Me.GridofGnk_FB008.AEC_HelpMsgCtl = Nothing
        Me.GridofGnk_FB008.AEC_HelpMsgFlag = False
        Me.GridofGnk_FB008.Aec_Img_Click_Flg = True
        Me.GridofGnk_FB008.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofGnk_FB008.AEC_KeyCmdDelFlg = False
        Me.GridofGnk_FB008.AEC_LeaveEv_Flg = 0
        Me.GridofGnk_FB008.AEC_LineMenuFlag = False
        Me.GridofGnk_FB008.AEC_LineNoFlag = False
        Me.GridofGnk_FB008.AEC_ReadOnly_Flg = False
        Me.GridofGnk_FB008.AEC_RowCount = CType(0, Short)
        Me.GridofGnk_FB008.AEC_SelectCellColor_Flg = False
        Me.GridofGnk_FB008.AEC_Txt_Enb_Change = CType(0, Short)
        Me.GridofGnk_FB008.AllowUserToAddRows = False
        Me.GridofGnk_FB008.AllowUserToDeleteRows = False
        Me.GridofGnk_FB008.AllowUserToResizeColumns = False
        Me.GridofGnk_FB008.AllowUserToResizeRows = False
        Me.GridofGnk_FB008.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle38.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle38.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle38.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle38.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle38.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle38.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_FB008.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle38
        Me.GridofGnk_FB008.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle39.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle39.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle39.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle39.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle39.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle39.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGnk_FB008.DefaultCellStyle = DataGridViewCellStyle39
        Me.GridofGnk_FB008.Location = New System.Drawing.Point(153, 26)
        Me.GridofGnk_FB008.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGnk_FB008.Name = "GridofGnk_FB008"
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle40.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle40.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle40.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle40.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle40.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle40.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_FB008.RowHeadersDefaultCellStyle = DataGridViewCellStyle40
        Me.GridofGnk_FB008.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGnk_FB008.RowTemplate.Height = 18
        Me.GridofGnk_FB008.ShowCellToolTips = False
        Me.GridofGnk_FB008.Size = New System.Drawing.Size(76, 61)
        Me.GridofGnk_FB008.TabIndex = 0
        Me.GridofGnk_FB008.TabStop = False
        'Panel109
        Me.Panel109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel109.Controls.Add(Me.Label586)
        Me.Panel109.Controls.Add(Me.Label587)
        Me.Panel109.Controls.Add(Me.Label595)
        Me.Panel109.Controls.Add(Me.Label596)
        Me.Panel109.Location = New System.Drawing.Point(4, 66)
        Me.Panel109.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel109.Name = "Panel109"
        Me.Panel109.Size = New System.Drawing.Size(150, 21)
        Me.Panel109.TabIndex = 165
        'Label586
        Me.Label586.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label586.Location = New System.Drawing.Point(103, 8)
        Me.Label586.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label586.Name = "Label586"
        Me.Label586.Size = New System.Drawing.Size(25, 11)
        Me.Label586.TabIndex = 159
        Me.Label586.Text = "rpd"
        'Label587
        Me.Label587.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label587.Location = New System.Drawing.Point(65, 8)
        Me.Label587.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label587.Name = "Label587"
        Me.Label587.Size = New System.Drawing.Size(19, 11)
        Me.Label587.TabIndex = 158
        Me.Label587.Text = "rd"
        'Label595
        Me.Label595.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label595.Location = New System.Drawing.Point(37, 8)
        Me.Label595.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label595.Name = "Label595"
        Me.Label595.Size = New System.Drawing.Size(11, 11)
        Me.Label595.TabIndex = 157
        Me.Label595.Text = "i"
        'Label596
        Me.Label596.AutoSize = True
        Me.Label596.Location = New System.Drawing.Point(24, 2)
        Me.Label596.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label596.Name = "Label596"
        Me.Label596.Size = New System.Drawing.Size(81, 15)
        Me.Label596.TabIndex = 3
        Me.Label596.Text = "γ ・V    /V"
        'Panel99
        Me.Panel99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel99.Controls.Add(Me.Label559)
        Me.Panel99.Controls.Add(Me.Label560)
        Me.Panel99.Controls.Add(Me.Label561)
        Me.Panel99.Location = New System.Drawing.Point(4, 26)
        Me.Panel99.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel99.Name = "Panel99"
        Me.Panel99.Size = New System.Drawing.Size(150, 21)
        Me.Panel99.TabIndex = 163
        'Label559
        Me.Label559.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label559.Location = New System.Drawing.Point(85, 8)
        Me.Label559.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label559.Name = "Label559"
        Me.Label559.Size = New System.Drawing.Size(21, 11)
        Me.Label559.TabIndex = 157
        Me.Label559.Text = "d"
        'Label560
        Me.Label560.AutoSize = True
        Me.Label560.Location = New System.Drawing.Point(110, 2)
        Me.Label560.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label560.Name = "Label560"
        Me.Label560.Size = New System.Drawing.Size(34, 15)
        Me.Label560.TabIndex = 129
        Me.Label560.Text = "(kN)"
        'Label561
        Me.Label561.AutoSize = True
        Me.Label561.Location = New System.Drawing.Point(73, 2)
        Me.Label561.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label561.Name = "Label561"
        Me.Label561.Size = New System.Drawing.Size(16, 15)
        Me.Label561.TabIndex = 3
        Me.Label561.Text = "V"
        'Panel104
        Me.Panel104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel104.Controls.Add(Me.Label562)
        Me.Panel104.Controls.Add(Me.Label584)
        Me.Panel104.Controls.Add(Me.Label585)
        Me.Panel104.Location = New System.Drawing.Point(4, 46)
        Me.Panel104.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel104.Name = "Panel104"
        Me.Panel104.Size = New System.Drawing.Size(150, 21)
        Me.Panel104.TabIndex = 164
        'Label562
        Me.Label562.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label562.Location = New System.Drawing.Point(85, 8)
        Me.Label562.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label562.Name = "Label562"
        Me.Label562.Size = New System.Drawing.Size(22, 11)
        Me.Label562.TabIndex = 157
        Me.Label562.Text = "pcd"
        'Label584
        Me.Label584.AutoSize = True
        Me.Label584.Location = New System.Drawing.Point(110, 2)
        Me.Label584.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label584.Name = "Label584"
        Me.Label584.Size = New System.Drawing.Size(34, 15)
        Me.Label584.TabIndex = 129
        Me.Label584.Text = "(kN)"
        'Label585
        Me.Label585.AutoSize = True
        Me.Label585.Location = New System.Drawing.Point(73, 2)
        Me.Label585.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label585.Name = "Label585"
        Me.Label585.Size = New System.Drawing.Size(16, 15)
        Me.Label585.TabIndex = 3
        Me.Label585.Text = "V"
        'Panel152
        Me.Panel152.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel152.Controls.Add(Me.Label644)
        Me.Panel152.Location = New System.Drawing.Point(4, 4)
        Me.Panel152.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel152.Name = "Panel152"
        Me.Panel152.Size = New System.Drawing.Size(225, 23)
        Me.Panel152.TabIndex = 161
        'Label644
        Me.Label644.AutoSize = True
        Me.Label644.Location = New System.Drawing.Point(33, 4)
        Me.Label644.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label644.Name = "Label644"
        Me.Label644.Size = New System.Drawing.Size(89, 15)
        Me.Label644.TabIndex = 3
        Me.Label644.Text = "せん断の検討"
        'Gpb_Fb001
        Me.Gpb_Fb001.Controls.Add(Me.Panel10)
        Me.Gpb_Fb001.Controls.Add(Me.Pnl_FB003)
        Me.Gpb_Fb001.Controls.Add(Me.Pnl_FB004)
        Me.Gpb_Fb001.Location = New System.Drawing.Point(441, 5)
        Me.Gpb_Fb001.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_Fb001.Name = "Gpb_Fb001"
        Me.Gpb_Fb001.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_Fb001.Size = New System.Drawing.Size(237, 220)
        Me.Gpb_Fb001.TabIndex = 2
        Me.Gpb_Fb001.TabStop = False
        Me.Gpb_Fb001.Text = "使用限界状態の検討"
        'Pnl_FB003
        Me.Pnl_FB003.Controls.Add(Me.GridofGnk_FB003)
        Me.Pnl_FB003.Controls.Add(Me.Panel271)
        Me.Pnl_FB003.Controls.Add(Me.Panel272)
        Me.Pnl_FB003.Controls.Add(Me.Panel275)
        Me.Pnl_FB003.Location = New System.Drawing.Point(2, 82)
        Me.Pnl_FB003.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_FB003.Name = "Pnl_FB003"
        Me.Pnl_FB003.Size = New System.Drawing.Size(233, 66)
        Me.Pnl_FB003.TabIndex = 0
        'GridofGnk_FB003
        Me.GridofGnk_FB003.AEC_Cell_Col_Flg = True
        Me.GridofGnk_FB003.AEC_Cell_EditFlg = True
        Me.GridofGnk_FB003.AEC_Cell_MAX_Value = 0R
        Me.GridofGnk_FB003.AEC_Cell_MIN_Value = 0R
        Me.GridofGnk_FB003.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGnk_FB003.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGnk_FB003.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGnk_FB003.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGnk_FB003.AEC_EnterFlg = False
        Me.GridofGnk_FB003.AEC_GridName = ""
        Me.GridofGnk_FB003.AEC_Gyo_CFlg = False
        Me.GridofGnk_FB003.AEC_Gyo_Nmax = 0
        Me.GridofGnk_FB003.AEC_HelpMsgCtl = Nothing
        Me.GridofGnk_FB003.AEC_HelpMsgFlag = False
        Me.GridofGnk_FB003.Aec_Img_Click_Flg = True
        Me.GridofGnk_FB003.AEC_Img_Enb_Change = 0S
        Me.GridofGnk_FB003.AEC_KeyCmdDelFlg = False
        Me.GridofGnk_FB003.AEC_LeaveEv_Flg = 0
        Me.GridofGnk_FB003.AEC_LineMenuFlag = False
        Me.GridofGnk_FB003.AEC_LineNoFlag = False
        Me.GridofGnk_FB003.AEC_ReadOnly_Flg = False
        Me.GridofGnk_FB003.AEC_RowCount = 0S
        Me.GridofGnk_FB003.AEC_SelectCellColor_Flg = False
        Me.GridofGnk_FB003.AEC_Txt_Enb_Change = 0S
        Me.GridofGnk_FB003.AllowUserToAddRows = False
        Me.GridofGnk_FB003.AllowUserToDeleteRows = False
        Me.GridofGnk_FB003.AllowUserToResizeColumns = False
        Me.GridofGnk_FB003.AllowUserToResizeRows = False
        Me.GridofGnk_FB003.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle41.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle41.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle41.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle41.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle41.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle41.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_FB003.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle41
        Me.GridofGnk_FB003.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle42.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle42.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle42.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle42.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle42.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle42.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGnk_FB003.DefaultCellStyle = DataGridViewCellStyle42
        Me.GridofGnk_FB003.Location = New System.Drawing.Point(153, 24)
        Me.GridofGnk_FB003.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGnk_FB003.Name = "GridofGnk_FB003"
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle43.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle43.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle43.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle43.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle43.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle43.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_FB003.RowHeadersDefaultCellStyle = DataGridViewCellStyle43
        Me.GridofGnk_FB003.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGnk_FB003.RowTemplate.Height = 18
        Me.GridofGnk_FB003.ShowCellToolTips = False
        Me.GridofGnk_FB003.Size = New System.Drawing.Size(76, 41)
        Me.GridofGnk_FB003.TabIndex = 158
        Me.GridofGnk_FB003.TabStop = False
        'Panel271
        Me.Panel271.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel271.Controls.Add(Me.Label164)
        Me.Panel271.Location = New System.Drawing.Point(4, 44)
        Me.Panel271.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel271.Name = "Panel271"
        Me.Panel271.Size = New System.Drawing.Size(150, 21)
        Me.Panel271.TabIndex = 162
        'Label164
        Me.Label164.AutoSize = True
        Me.Label164.Location = New System.Drawing.Point(28, 2)
        Me.Label164.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(90, 15)
        Me.Label164.TabIndex = 3
        Me.Label164.Text = "ひび割れ幅 W"
        'Panel272
        Me.Panel272.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel272.Controls.Add(Me.Label202)
        Me.Panel272.Location = New System.Drawing.Point(4, 24)
        Me.Panel272.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel272.Name = "Panel272"
        Me.Panel272.Size = New System.Drawing.Size(150, 21)
        Me.Panel272.TabIndex = 161
        'Label202
        Me.Label202.AutoSize = True
        Me.Label202.Location = New System.Drawing.Point(28, 2)
        Me.Label202.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(104, 15)
        Me.Label202.TabIndex = 3
        Me.Label202.Text = "許容ひび割れ幅"
        'Panel275
        Me.Panel275.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel275.Controls.Add(Me.Label558)
        Me.Panel275.Location = New System.Drawing.Point(4, 2)
        Me.Panel275.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel275.Name = "Panel275"
        Me.Panel275.Size = New System.Drawing.Size(225, 23)
        Me.Panel275.TabIndex = 156
        'Label558
        Me.Label558.AutoSize = True
        Me.Label558.Location = New System.Drawing.Point(11, 4)
        Me.Label558.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label558.Name = "Label558"
        Me.Label558.Size = New System.Drawing.Size(128, 15)
        Me.Label558.TabIndex = 3
        Me.Label558.Text = "曲げひび割れの検討"
        'Pnl_FB004
        Me.Pnl_FB004.Controls.Add(Me.GridofGnk_FB004)
        Me.Pnl_FB004.Controls.Add(Me.Panel400)
        Me.Pnl_FB004.Controls.Add(Me.Panel280)
        Me.Pnl_FB004.Controls.Add(Me.Panel281)
        Me.Pnl_FB004.Location = New System.Drawing.Point(2, 148)
        Me.Pnl_FB004.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_FB004.Name = "Pnl_FB004"
        Me.Pnl_FB004.Size = New System.Drawing.Size(233, 66)
        Me.Pnl_FB004.TabIndex = 1
        'GridofGnk_FB004
        Me.GridofGnk_FB004.AEC_Cell_Col_Flg = True
        Me.GridofGnk_FB004.AEC_Cell_EditFlg = True
        Me.GridofGnk_FB004.AEC_Cell_MAX_Value = 0R
        Me.GridofGnk_FB004.AEC_Cell_MIN_Value = 0R
        Me.GridofGnk_FB004.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGnk_FB004.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGnk_FB004.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGnk_FB004.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGnk_FB004.AEC_EnterFlg = False
        Me.GridofGnk_FB004.AEC_GridName = ""
        Me.GridofGnk_FB004.AEC_Gyo_CFlg = False
        Me.GridofGnk_FB004.AEC_Gyo_Nmax = 0
        Me.GridofGnk_FB004.AEC_HelpMsgCtl = Nothing
        Me.GridofGnk_FB004.AEC_HelpMsgFlag = False
        Me.GridofGnk_FB004.Aec_Img_Click_Flg = True
        Me.GridofGnk_FB004.AEC_Img_Enb_Change = 0S
        Me.GridofGnk_FB004.AEC_KeyCmdDelFlg = False
        Me.GridofGnk_FB004.AEC_LeaveEv_Flg = 0
        Me.GridofGnk_FB004.AEC_LineMenuFlag = False
        Me.GridofGnk_FB004.AEC_LineNoFlag = False
        Me.GridofGnk_FB004.AEC_ReadOnly_Flg = False
        Me.GridofGnk_FB004.AEC_RowCount = 0S
        Me.GridofGnk_FB004.AEC_SelectCellColor_Flg = False
        Me.GridofGnk_FB004.AEC_Txt_Enb_Change = 0S
        Me.GridofGnk_FB004.AllowUserToAddRows = False
        Me.GridofGnk_FB004.AllowUserToDeleteRows = False
        Me.GridofGnk_FB004.AllowUserToResizeColumns = False
        Me.GridofGnk_FB004.AllowUserToResizeRows = False
        Me.GridofGnk_FB004.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle44.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle44.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle44.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle44.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle44.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle44.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_FB004.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle44
        Me.GridofGnk_FB004.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle45.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle45.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle45.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle45.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle45.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle45.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGnk_FB004.DefaultCellStyle = DataGridViewCellStyle45
        Me.GridofGnk_FB004.Location = New System.Drawing.Point(153, 24)
        Me.GridofGnk_FB004.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGnk_FB004.Name = "GridofGnk_FB004"
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle46.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle46.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle46.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle46.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle46.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle46.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_FB004.RowHeadersDefaultCellStyle = DataGridViewCellStyle46
        Me.GridofGnk_FB004.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGnk_FB004.RowTemplate.Height = 18
        Me.GridofGnk_FB004.ShowCellToolTips = False
        Me.GridofGnk_FB004.Size = New System.Drawing.Size(76, 41)
        Me.GridofGnk_FB004.TabIndex = 0
        Me.GridofGnk_FB004.TabStop = False
        'Panel400
        Me.Panel400.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel400.Controls.Add(Me.Label275)
        Me.Panel400.Controls.Add(Me.Label272)
        Me.Panel400.Controls.Add(Me.Label273)
        Me.Panel400.Location = New System.Drawing.Point(4, 44)
        Me.Panel400.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel400.Name = "Panel400"
        Me.Panel400.Size = New System.Drawing.Size(150, 21)
        Me.Panel400.TabIndex = 163
        'Label275
        Me.Label275.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label275.Location = New System.Drawing.Point(64, 8)
        Me.Label275.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(8, 11)
        Me.Label275.TabIndex = 158
        Me.Label275.Text = "d"
        'Label272
        Me.Label272.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label272.Location = New System.Drawing.Point(92, 8)
        Me.Label272.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label272.Name = "Label272"
        Me.Label272.Size = New System.Drawing.Size(21, 11)
        Me.Label272.TabIndex = 157
        Me.Label272.Text = "cd"
        'Label273
        Me.Label273.AutoSize = True
        Me.Label273.Location = New System.Drawing.Point(53, 2)
        Me.Label273.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(58, 15)
        Me.Label273.TabIndex = 3
        Me.Label273.Text = "V  /V   "
        'Panel280
        Me.Panel280.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel280.Controls.Add(Me.Label565)
        Me.Panel280.Controls.Add(Me.Label566)
        Me.Panel280.Controls.Add(Me.Label567)
        Me.Panel280.Location = New System.Drawing.Point(4, 24)
        Me.Panel280.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel280.Name = "Panel280"
        Me.Panel280.Size = New System.Drawing.Size(150, 21)
        Me.Panel280.TabIndex = 161
        'Label565
        Me.Label565.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label565.Location = New System.Drawing.Point(80, 8)
        Me.Label565.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label565.Name = "Label565"
        Me.Label565.Size = New System.Drawing.Size(11, 11)
        Me.Label565.TabIndex = 157
        Me.Label565.Text = "d"
        'Label566
        Me.Label566.AutoSize = True
        Me.Label566.Location = New System.Drawing.Point(110, 2)
        Me.Label566.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label566.Name = "Label566"
        Me.Label566.Size = New System.Drawing.Size(34, 15)
        Me.Label566.TabIndex = 129
        Me.Label566.Text = "(kN)"
        'Label567
        Me.Label567.AutoSize = True
        Me.Label567.Location = New System.Drawing.Point(2, 2)
        Me.Label567.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label567.Name = "Label567"
        Me.Label567.Size = New System.Drawing.Size(81, 15)
        Me.Label567.TabIndex = 3
        Me.Label567.Text = "設計用値 V"
        'Panel281
        Me.Panel281.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel281.Controls.Add(Me.Label568)
        Me.Panel281.Location = New System.Drawing.Point(4, 2)
        Me.Panel281.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel281.Name = "Panel281"
        Me.Panel281.Size = New System.Drawing.Size(225, 23)
        Me.Panel281.TabIndex = 160
        'Label568
        Me.Label568.AutoSize = True
        Me.Label568.Location = New System.Drawing.Point(7, 4)
        Me.Label568.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label568.Name = "Label568"
        Me.Label568.Size = New System.Drawing.Size(141, 15)
        Me.Label568.TabIndex = 3
        Me.Label568.Text = "せん断ひび割れの検討"
        'Gpb_Fb000
        Me.Gpb_Fb000.Controls.Add(Me.Pnl_FB001)
        Me.Gpb_Fb000.Controls.Add(Me.Pnl_FB000)
        Me.Gpb_Fb000.Controls.Add(Me.Pnl_FB002)
        Me.Gpb_Fb000.Location = New System.Drawing.Point(3, 228)
        Me.Gpb_Fb000.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_Fb000.Name = "Gpb_Fb000"
        Me.Gpb_Fb000.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_Fb000.Size = New System.Drawing.Size(237, 331)
        Me.Gpb_Fb000.TabIndex = 1
        Me.Gpb_Fb000.TabStop = False
        Me.Gpb_Fb000.Text = "終局限界状態の検討"
        'Pnl_FB001
        Me.Pnl_FB001.Controls.Add(Me.GridofGnk_FB001)
        Me.Pnl_FB001.Controls.Add(Me.Panel47)
        Me.Pnl_FB001.Controls.Add(Me.Panel294)
        Me.Pnl_FB001.Controls.Add(Me.Panel291)
        Me.Pnl_FB001.Location = New System.Drawing.Point(2, 154)
        Me.Pnl_FB001.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_FB001.Name = "Pnl_FB001"
        Me.Pnl_FB001.Size = New System.Drawing.Size(233, 72)
        Me.Pnl_FB001.TabIndex = 165
        'GridofGnk_FB001
        Me.GridofGnk_FB001.AEC_Cell_Col_Flg = True
        Me.GridofGnk_FB001.AEC_Cell_EditFlg = True
        Me.GridofGnk_FB001.AEC_Cell_MAX_Value = 0.0R
        Me.GridofGnk_FB001.AEC_Cell_MIN_Value = 0.0R
        Me.GridofGnk_FB001.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGnk_FB001.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGnk_FB001.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGnk_FB001.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGnk_FB001.AEC_EnterFlg = False
        Me.GridofGnk_FB001.AEC_GridName = ""
        Me.GridofGnk_FB001.AEC_Gyo_CFlg = False
        Me.GridofGnk_FB001.AEC_Gyo_Nmax = CType(0, Short)
        Me.GridofGnk_FB001.AEC_HelpMsgCtl = Nothing
        Me.GridofGnk_FB001.AEC_HelpMsgFlag = False
        Me.GridofGnk_FB001.Aec_Img_Click_Flg = True
        Me.GridofGnk_FB001.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofGnk_FB001.AEC_KeyCmdDelFlg = False
        Me.GridofGnk_FB001.AEC_LeaveEv_Flg = 0
        Me.GridofGnk_FB001.AEC_LineMenuFlag = False
        Me.GridofGnk_FB001.AEC_LineNoFlag = False
        Me.GridofGnk_FB001.AEC_ReadOnly_Flg = False
        Me.GridofGnk_FB001.AEC_RowCount = CType(0, Short)
        Me.GridofGnk_FB001.AEC_SelectCellColor_Flg = False
        Me.GridofGnk_FB001.AEC_Txt_Enb_Change = CType(0, Short)
        Me.GridofGnk_FB001.AllowUserToAddRows = False
        Me.GridofGnk_FB001.AllowUserToDeleteRows = False
        Me.GridofGnk_FB001.AllowUserToResizeColumns = False
        Me.GridofGnk_FB001.AllowUserToResizeRows = False
        Me.GridofGnk_FB001.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
    End Sub

End Class
