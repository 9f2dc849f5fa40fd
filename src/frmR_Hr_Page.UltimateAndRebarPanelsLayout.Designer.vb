Partial Class frmR_Hr_Page
    Inherits System.Windows.Forms.Form

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim DataGridViewCellStyle351 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle352 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle353 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle354 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle355 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle356 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle357 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle358 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle359 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle360 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle361 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle362 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle363 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle364 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle351.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle351.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle351.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle351.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle351.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle351.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle351.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGnk_Hr002.DefaultCellStyle = DataGridViewCellStyle351
        Me.GridofGnk_Hr002.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GridofGnk_Hr002.Location = New System.Drawing.Point(151, 124)
        Me.GridofGnk_Hr002.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGnk_Hr002.Name = "GridofGnk_Hr002"
        DataGridViewCellStyle352.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle352.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle352.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle352.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle352.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle352.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle352.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_Hr002.RowHeadersDefaultCellStyle = DataGridViewCellStyle352
        Me.GridofGnk_Hr002.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGnk_Hr002.RowTemplate.Height = 18
        Me.GridofGnk_Hr002.ShowCellToolTips = False
        Me.GridofGnk_Hr002.Size = New System.Drawing.Size(161, 41)
        Me.GridofGnk_Hr002.TabIndex = 0
        Me.GridofGnk_Hr002.TabStop = False
        '
        'GridofGnk_Hr001
        '
        Me.GridofGnk_Hr001.AEC_Cell_Col_Flg = True
        Me.GridofGnk_Hr001.AEC_Cell_EditFlg = True
        Me.GridofGnk_Hr001.AEC_Cell_MAX_Value = 0
        Me.GridofGnk_Hr001.AEC_Cell_MIN_Value = 0
        Me.GridofGnk_Hr001.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGnk_Hr001.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGnk_Hr001.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGnk_Hr001.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGnk_Hr001.AEC_EnterFlg = False
        Me.GridofGnk_Hr001.AEC_GridName = ""
        Me.GridofGnk_Hr001.AEC_Gyo_CFlg = False
        Me.GridofGnk_Hr001.AEC_Gyo_Nmax = 0
        Me.GridofGnk_Hr001.AEC_HelpMsgCtl = Nothing
        Me.GridofGnk_Hr001.AEC_HelpMsgFlag = False
        Me.GridofGnk_Hr001.Aec_Img_Click_Flg = True
        Me.GridofGnk_Hr001.AEC_Img_Enb_Change = 0
        Me.GridofGnk_Hr001.AEC_KeyCmdDelFlg = False
        Me.GridofGnk_Hr001.AEC_LeaveEv_Flg = 0
        Me.GridofGnk_Hr001.AEC_LineMenuFlag = False
        Me.GridofGnk_Hr001.AEC_LineNoFlag = False
        Me.GridofGnk_Hr001.AEC_ReadOnly_Flg = False
        Me.GridofGnk_Hr001.AEC_RowCount = 0
        Me.GridofGnk_Hr001.AEC_SelectCellColor_Flg = False
        Me.GridofGnk_Hr001.AEC_Txt_Enb_Change = 0
        Me.GridofGnk_Hr001.AllowUserToAddRows = False
        Me.GridofGnk_Hr001.AllowUserToDeleteRows = False
        Me.GridofGnk_Hr001.AllowUserToResizeColumns = False
        Me.GridofGnk_Hr001.AllowUserToResizeRows = False
        Me.GridofGnk_Hr001.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle353.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle353.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle353.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle353.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle353.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle353.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle353.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_Hr001.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle353
        Me.GridofGnk_Hr001.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle354.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle354.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle354.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle354.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle354.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle354.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle354.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGnk_Hr001.DefaultCellStyle = DataGridViewCellStyle354
        Me.GridofGnk_Hr001.Location = New System.Drawing.Point(151, 2)
        Me.GridofGnk_Hr001.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGnk_Hr001.Name = "GridofGnk_Hr001"
        DataGridViewCellStyle355.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle355.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle355.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle355.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle355.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle355.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle355.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_Hr001.RowHeadersDefaultCellStyle = DataGridViewCellStyle355
        Me.GridofGnk_Hr001.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGnk_Hr001.RowTemplate.Height = 18
        Me.GridofGnk_Hr001.ShowCellToolTips = False
        Me.GridofGnk_Hr001.Size = New System.Drawing.Size(161, 124)
        Me.GridofGnk_Hr001.TabIndex = 0
        Me.GridofGnk_Hr001.TabStop = False
        '
        'Panel46
        '
        Me.Panel46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel46.Controls.Add(Me.Label86)
        Me.Panel46.Controls.Add(Me.Label87)
        Me.Panel46.Controls.Add(Me.Label88)
        Me.Panel46.Controls.Add(Me.Label89)
        Me.Panel46.Location = New System.Drawing.Point(2, 144)
        Me.Panel46.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(150, 21)
        Me.Panel46.TabIndex = 163
        '
        'Label86
        '
        Me.Label86.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label86.Location = New System.Drawing.Point(92, 8)
        Me.Label86.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(24, 11)
        Me.Label86.TabIndex = 159
        Me.Label86.Text = "wcd"
        '
        'Label87
        '
        Me.Label87.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label87.Location = New System.Drawing.Point(63, 8)
        Me.Label87.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(7, 11)
        Me.Label87.TabIndex = 158
        Me.Label87.Text = "d"
        '
        'Label88
        '
        Me.Label88.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label88.Location = New System.Drawing.Point(37, 8)
        Me.Label88.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(7, 11)
        Me.Label88.TabIndex = 157
        Me.Label88.Text = "i"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(24, 2)
        Me.Label89.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(71, 15)
        Me.Label89.TabIndex = 3
        Me.Label89.Text = "γ ・V  /V"
        '
        'Panel45
        '
        Me.Panel45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel45.Controls.Add(Me.Label83)
        Me.Panel45.Controls.Add(Me.Label84)
        Me.Panel45.Controls.Add(Me.Label85)
        Me.Panel45.Location = New System.Drawing.Point(2, 124)
        Me.Panel45.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(150, 21)
        Me.Panel45.TabIndex = 162
        '
        'Label83
        '
        Me.Label83.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label83.Location = New System.Drawing.Point(80, 8)
        Me.Label83.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(24, 11)
        Me.Label83.TabIndex = 157
        Me.Label83.Text = "wcd"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(110, 2)
        Me.Label84.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(34, 15)
        Me.Label84.TabIndex = 129
        Me.Label84.Text = "(kN)"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(67, 2)
        Me.Label85.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(16, 15)
        Me.Label85.TabIndex = 3
        Me.Label85.Text = "V"
        '
        'Panel44
        '
        Me.Panel44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel44.Controls.Add(Me.Label79)
        Me.Panel44.Controls.Add(Me.Label80)
        Me.Panel44.Controls.Add(Me.Label81)
        Me.Panel44.Controls.Add(Me.Label82)
        Me.Panel44.Location = New System.Drawing.Point(2, 104)
        Me.Panel44.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(150, 21)
        Me.Panel44.TabIndex = 161
        '
        'Label79
        '
        Me.Label79.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label79.Location = New System.Drawing.Point(92, 8)
        Me.Label79.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(16, 11)
        Me.Label79.TabIndex = 159
        Me.Label79.Text = "cd"
        '
        'Label80
        '
        Me.Label80.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label80.Location = New System.Drawing.Point(63, 8)
        Me.Label80.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(7, 11)
        Me.Label80.TabIndex = 158
        Me.Label80.Text = "d"
        '
        'Label81
        '
        Me.Label81.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label81.Location = New System.Drawing.Point(37, 8)
        Me.Label81.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(7, 11)
        Me.Label81.TabIndex = 157
        Me.Label81.Text = "i"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(24, 2)
        Me.Label82.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(71, 15)
        Me.Label82.TabIndex = 3
        Me.Label82.Text = "γ ・V  /V"
        '
        'Panel43
        '
        Me.Panel43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel43.Controls.Add(Me.Label76)
        Me.Panel43.Controls.Add(Me.Label77)
        Me.Panel43.Controls.Add(Me.Label78)
        Me.Panel43.Location = New System.Drawing.Point(2, 84)
        Me.Panel43.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(150, 21)
        Me.Panel43.TabIndex = 160
        '
        'Label76
        '
        Me.Label76.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label76.Location = New System.Drawing.Point(80, 8)
        Me.Label76.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(21, 11)
        Me.Label76.TabIndex = 157
        Me.Label76.Text = "yd"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(110, 2)
        Me.Label77.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(34, 15)
        Me.Label77.TabIndex = 129
        Me.Label77.Text = "(kN)"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(67, 2)
        Me.Label78.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(16, 15)
        Me.Label78.TabIndex = 3
        Me.Label78.Text = "V"
        '
        'Panel42
        '
        Me.Panel42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel42.Controls.Add(Me.Label73)
        Me.Panel42.Controls.Add(Me.Label74)
        Me.Panel42.Controls.Add(Me.Label75)
        Me.Panel42.Location = New System.Drawing.Point(2, 64)
        Me.Panel42.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(150, 21)
        Me.Panel42.TabIndex = 159
        '
        'Label73
        '
        Me.Label73.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label73.Location = New System.Drawing.Point(80, 8)
        Me.Label73.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(21, 11)
        Me.Label73.TabIndex = 157
        Me.Label73.Text = "sd"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(110, 2)
        Me.Label74.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(34, 15)
        Me.Label74.TabIndex = 129
        Me.Label74.Text = "(kN)"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(67, 2)
        Me.Label75.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(16, 15)
        Me.Label75.TabIndex = 3
        Me.Label75.Text = "V"
        '
        'Panel41
        '
        Me.Panel41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel41.Controls.Add(Me.Label70)
        Me.Panel41.Controls.Add(Me.Label71)
        Me.Panel41.Controls.Add(Me.Label72)
        Me.Panel41.Location = New System.Drawing.Point(2, 44)
        Me.Panel41.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(150, 21)
        Me.Panel41.TabIndex = 158
        '
        'Label70
        '
        Me.Label70.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label70.Location = New System.Drawing.Point(80, 8)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(21, 11)
        Me.Label70.TabIndex = 157
        Me.Label70.Text = "cd"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(110, 2)
        Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(34, 15)
        Me.Label71.TabIndex = 129
        Me.Label71.Text = "(kN)"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(67, 2)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(16, 15)
        Me.Label72.TabIndex = 3
        Me.Label72.Text = "V"
        '
        'Panel40
        '
        Me.Panel40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel40.Controls.Add(Me.Label67)
        Me.Panel40.Controls.Add(Me.Label68)
        Me.Panel40.Controls.Add(Me.Label69)
        Me.Panel40.Location = New System.Drawing.Point(2, 24)
        Me.Panel40.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(150, 21)
        Me.Panel40.TabIndex = 157
        '
        'Label67
        '
        Me.Label67.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label67.Location = New System.Drawing.Point(80, 8)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(11, 11)
        Me.Label67.TabIndex = 157
        Me.Label67.Text = "d"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(110, 2)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(34, 15)
        Me.Label68.TabIndex = 129
        Me.Label68.Text = "(kN)"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(2, 2)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(81, 15)
        Me.Label69.TabIndex = 3
        Me.Label69.Text = "設計用値 V"
        '
        'Panel39
        '
        Me.Panel39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel39.Controls.Add(Me.Label63)
        Me.Panel39.Location = New System.Drawing.Point(2, 2)
        Me.Panel39.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(150, 23)
        Me.Panel39.TabIndex = 156
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(32, 3)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(89, 15)
        Me.Label63.TabIndex = 3
        Me.Label63.Text = "せん断の検討"
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.Panel38)
        Me.Panel19.Controls.Add(Me.Cmb_EdH010)
        Me.Panel19.Controls.Add(Me.Txt_EdH000)
        Me.Panel19.Controls.Add(Me.Cmb_EdH000)
        Me.Panel19.Controls.Add(Me.Cmb_Hr000)
        Me.Panel19.Controls.Add(Me.Btn_Hr000)
        Me.Panel19.Controls.Add(Me.Btn_Hr001)
        Me.Panel19.Controls.Add(Me.Btn_Hr002)
        Me.Panel19.Controls.Add(Me.Btn_Hr003)
        Me.Panel19.Controls.Add(Me.Panel21)
        Me.Panel19.Controls.Add(Me.Panel20)
        Me.Panel19.Controls.Add(Me.Panel18)
        Me.Panel19.Controls.Add(Me.Panel17)
        Me.Panel19.Controls.Add(Me.Panel16)
        Me.Panel19.Controls.Add(Me.Panel22)
        Me.Panel19.Controls.Add(Me.Panel14)
        Me.Panel19.Controls.Add(Me.GridofTK_Hr000)
        Me.Panel19.Controls.Add(Me.GridofTK_HrH000)
        Me.Panel19.Location = New System.Drawing.Point(2, 5)
        Me.Panel19.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(289, 233)
        Me.Panel19.TabIndex = 0
        '
        'Panel38
        '
        Me.Panel38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel38.Controls.Add(Me.Label65)
        Me.Panel38.Controls.Add(Me.Label66)
        Me.Panel38.Location = New System.Drawing.Point(2, 205)
        Me.Panel38.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(142, 23)
        Me.Panel38.TabIndex = 152
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(96, 3)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(39, 15)
        Me.Label65.TabIndex = 128
        Me.Label65.Text = "(mm)"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label66.Location = New System.Drawing.Point(3, 5)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(97, 12)
        Me.Label66.TabIndex = 3
        Me.Label66.Text = "せん断補強鉄筋径"
        '
        'Cmb_EdH010
        '
        Me.Cmb_EdH010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_EdH010.FormattingEnabled = True
        Me.Cmb_EdH010.ItemHeight = 16
        Me.Cmb_EdH010.Location = New System.Drawing.Point(165, 136)
        Me.Cmb_EdH010.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_EdH010.Name = "Cmb_EdH010"
        Me.Cmb_EdH010.Size = New System.Drawing.Size(84, 22)
        Me.Cmb_EdH010.TabIndex = 184
        '
        'Txt_EdH000
        '
        Me.Txt_EdH000.Location = New System.Drawing.Point(162, 84)
        Me.Txt_EdH000.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_EdH000.Name = "Txt_EdH000"
        Me.Txt_EdH000.Size = New System.Drawing.Size(88, 22)
        Me.Txt_EdH000.TabIndex = 182
        '
        'Cmb_EdH000
        '
        Me.Cmb_EdH000.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_EdH000.FormattingEnabled = True
        Me.Cmb_EdH000.ItemHeight = 16
        Me.Cmb_EdH000.Location = New System.Drawing.Point(165, 113)
        Me.Cmb_EdH000.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_EdH000.Name = "Cmb_EdH000"
        Me.Cmb_EdH000.Size = New System.Drawing.Size(84, 22)
        Me.Cmb_EdH000.TabIndex = 183
        '
        'Cmb_Hr000
        '
        Me.Cmb_Hr000.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Hr000.FormattingEnabled = True
        Me.Cmb_Hr000.Location = New System.Drawing.Point(3, 4)
        Me.Cmb_Hr000.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Hr000.Name = "Cmb_Hr000"
        Me.Cmb_Hr000.Size = New System.Drawing.Size(139, 23)
        Me.Cmb_Hr000.TabIndex = 0
        '
        'Btn_Hr000
        '
        Me.Btn_Hr000.Location = New System.Drawing.Point(2, 27)
        Me.Btn_Hr000.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Hr000.Name = "Btn_Hr000"
        Me.Btn_Hr000.Size = New System.Drawing.Size(36, 24)
        Me.Btn_Hr000.TabIndex = 1
        Me.Btn_Hr000.Text = "<<"
        Me.Btn_Hr000.UseVisualStyleBackColor = True
        '
        'Btn_Hr001
        '
        Me.Btn_Hr001.Location = New System.Drawing.Point(37, 27)
        Me.Btn_Hr001.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Hr001.Name = "Btn_Hr001"
        Me.Btn_Hr001.Size = New System.Drawing.Size(36, 24)
        Me.Btn_Hr001.TabIndex = 2
        Me.Btn_Hr001.Text = "<"
        Me.Btn_Hr001.UseVisualStyleBackColor = True
        '
        'Btn_Hr002
        '
        Me.Btn_Hr002.Location = New System.Drawing.Point(72, 27)
        Me.Btn_Hr002.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Hr002.Name = "Btn_Hr002"
        Me.Btn_Hr002.Size = New System.Drawing.Size(36, 24)
        Me.Btn_Hr002.TabIndex = 3
        Me.Btn_Hr002.Text = ">"
        Me.Btn_Hr002.UseVisualStyleBackColor = True
        '
        'Btn_Hr003
        '
        Me.Btn_Hr003.Location = New System.Drawing.Point(107, 27)
        Me.Btn_Hr003.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Hr003.Name = "Btn_Hr003"
        Me.Btn_Hr003.Size = New System.Drawing.Size(36, 24)
        Me.Btn_Hr003.TabIndex = 4
        Me.Btn_Hr003.Text = ">>"
        Me.Btn_Hr003.UseVisualStyleBackColor = True
        '
        'Panel21
        '
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.Label32)
        Me.Panel21.Controls.Add(Me.Label33)
        Me.Panel21.Location = New System.Drawing.Point(2, 51)
        Me.Panel21.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(142, 23)
        Me.Panel21.TabIndex = 135
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(96, 3)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(39, 15)
        Me.Label32.TabIndex = 128
        Me.Label32.Text = "(mm)"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(3, 4)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(62, 15)
        Me.Label33.TabIndex = 3
        Me.Label33.Text = "有効高さ"
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.Label30)
        Me.Panel20.Controls.Add(Me.Label31)
        Me.Panel20.Location = New System.Drawing.Point(2, 73)
        Me.Panel20.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(142, 23)
        Me.Panel20.TabIndex = 136
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(96, 3)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(39, 15)
        Me.Label30.TabIndex = 128
        Me.Label30.Text = "(mm)"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(3, 4)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(62, 15)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "鉄筋径１"
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.Label27)
        Me.Panel18.Controls.Add(Me.Label28)
        Me.Panel18.Location = New System.Drawing.Point(2, 95)
        Me.Panel18.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(142, 23)
        Me.Panel18.TabIndex = 138
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(96, 3)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(32, 15)
        Me.Label27.TabIndex = 128
        Me.Label27.Text = "(本)"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(3, 4)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(77, 15)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = "鉄筋本数１"
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.Label25)
        Me.Panel17.Controls.Add(Me.Label26)
        Me.Panel17.Location = New System.Drawing.Point(2, 117)
        Me.Panel17.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(142, 23)
        Me.Panel17.TabIndex = 139
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(96, 3)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(39, 15)
        Me.Label25.TabIndex = 128
        Me.Label25.Text = "(mm)"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(3, 4)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(62, 15)
        Me.Label26.TabIndex = 3
        Me.Label26.Text = "鉄筋径２"
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Label23)
        Me.Panel16.Controls.Add(Me.Label24)
        Me.Panel16.Location = New System.Drawing.Point(2, 139)
        Me.Panel16.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(142, 23)
        Me.Panel16.TabIndex = 140
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(96, 3)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(32, 15)
        Me.Label23.TabIndex = 128
        Me.Label23.Text = "(本)"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(3, 4)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(77, 15)
        Me.Label24.TabIndex = 3
        Me.Label24.Text = "鉄筋本数２"
        '
        'Panel22
        '
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.Label34)
        Me.Panel22.Controls.Add(Me.Label35)
        Me.Panel22.Location = New System.Drawing.Point(2, 183)
        Me.Panel22.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(142, 23)
        Me.Panel22.TabIndex = 143
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(96, 3)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(32, 15)
        Me.Label34.TabIndex = 128
        Me.Label34.Text = "(本)"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(3, 4)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(77, 15)
        Me.Label35.TabIndex = 3
        Me.Label35.Text = "鉄筋本数３"
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.Label20)
        Me.Panel14.Controls.Add(Me.Label21)
        Me.Panel14.Location = New System.Drawing.Point(2, 161)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(142, 23)
        Me.Panel14.TabIndex = 142
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(96, 3)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(39, 15)
        Me.Label20.TabIndex = 128
        Me.Label20.Text = "(mm)"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(3, 4)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(62, 15)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "鉄筋径３"
        '
        'GridofTK_Hr000
        '
        Me.GridofTK_Hr000.AEC_Cell_Col_Flg = True
        Me.GridofTK_Hr000.AEC_Cell_EditFlg = True
        Me.GridofTK_Hr000.AEC_Cell_MAX_Value = 0
        Me.GridofTK_Hr000.AEC_Cell_MIN_Value = 0
        Me.GridofTK_Hr000.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofTK_Hr000.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofTK_Hr000.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofTK_Hr000.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofTK_Hr000.AEC_EnterFlg = False
        Me.GridofTK_Hr000.AEC_GridName = ""
        Me.GridofTK_Hr000.AEC_Gyo_CFlg = False
        Me.GridofTK_Hr000.AEC_Gyo_Nmax = 0
        Me.GridofTK_Hr000.AEC_HelpMsgCtl = Nothing
        Me.GridofTK_Hr000.AEC_HelpMsgFlag = False
        Me.GridofTK_Hr000.Aec_Img_Click_Flg = True
        Me.GridofTK_Hr000.AEC_Img_Enb_Change = 0
        Me.GridofTK_Hr000.AEC_KeyCmdDelFlg = False
        Me.GridofTK_Hr000.AEC_LeaveEv_Flg = 0
        Me.GridofTK_Hr000.AEC_LineMenuFlag = False
        Me.GridofTK_Hr000.AEC_LineNoFlag = False
        Me.GridofTK_Hr000.AEC_ReadOnly_Flg = False
        Me.GridofTK_Hr000.AEC_RowCount = 0
        Me.GridofTK_Hr000.AEC_SelectCellColor_Flg = False
        Me.GridofTK_Hr000.AEC_Txt_Enb_Change = 0
        Me.GridofTK_Hr000.AllowUserToAddRows = False
        Me.GridofTK_Hr000.AllowUserToDeleteRows = False
        Me.GridofTK_Hr000.AllowUserToResizeColumns = False
        Me.GridofTK_Hr000.AllowUserToResizeRows = False
        Me.GridofTK_Hr000.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle356.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle356.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle356.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle356.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle356.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle356.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle356.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTK_Hr000.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle356
        Me.GridofTK_Hr000.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridofTK_Hr000.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        DataGridViewCellStyle357.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle357.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle357.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle357.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle357.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle357.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle357.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofTK_Hr000.DefaultCellStyle = DataGridViewCellStyle357
        Me.GridofTK_Hr000.Location = New System.Drawing.Point(143, 3)
        Me.GridofTK_Hr000.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofTK_Hr000.Name = "GridofTK_Hr000"
        DataGridViewCellStyle358.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle358.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle358.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle358.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle358.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle358.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle358.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTK_Hr000.RowHeadersDefaultCellStyle = DataGridViewCellStyle358
        Me.GridofTK_Hr000.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofTK_Hr000.RowTemplate.Height = 18
        Me.GridofTK_Hr000.ShowCellToolTips = False
        Me.GridofTK_Hr000.Size = New System.Drawing.Size(144, 203)
        Me.GridofTK_Hr000.TabIndex = 5
        '
        'Column1
        '
        DataGridViewCellStyle359.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle359
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column2
        '
        DataGridViewCellStyle360.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle360
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GridofTK_HrH000
        '
        Me.GridofTK_HrH000.AEC_Cell_Col_Flg = True
        Me.GridofTK_HrH000.AEC_Cell_EditFlg = True
        Me.GridofTK_HrH000.AEC_Cell_MAX_Value = 0
        Me.GridofTK_HrH000.AEC_Cell_MIN_Value = 0
        Me.GridofTK_HrH000.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofTK_HrH000.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofTK_HrH000.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofTK_HrH000.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofTK_HrH000.AEC_EnterFlg = False
        Me.GridofTK_HrH000.AEC_GridName = ""
        Me.GridofTK_HrH000.AEC_Gyo_CFlg = False
        Me.GridofTK_HrH000.AEC_Gyo_Nmax = 0
        Me.GridofTK_HrH000.AEC_HelpMsgCtl = Nothing
        Me.GridofTK_HrH000.AEC_HelpMsgFlag = False
        Me.GridofTK_HrH000.Aec_Img_Click_Flg = True
        Me.GridofTK_HrH000.AEC_Img_Enb_Change = 0
        Me.GridofTK_HrH000.AEC_KeyCmdDelFlg = False
        Me.GridofTK_HrH000.AEC_LeaveEv_Flg = 0
        Me.GridofTK_HrH000.AEC_LineMenuFlag = False
        Me.GridofTK_HrH000.AEC_LineNoFlag = False
        Me.GridofTK_HrH000.AEC_ReadOnly_Flg = False
        Me.GridofTK_HrH000.AEC_RowCount = 0
        Me.GridofTK_HrH000.AEC_SelectCellColor_Flg = False
        Me.GridofTK_HrH000.AEC_Txt_Enb_Change = 0
        Me.GridofTK_HrH000.AllowUserToAddRows = False
        Me.GridofTK_HrH000.AllowUserToDeleteRows = False
        Me.GridofTK_HrH000.AllowUserToResizeColumns = False
        Me.GridofTK_HrH000.AllowUserToResizeRows = False
        Me.GridofTK_HrH000.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle361.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle361.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle361.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle361.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle361.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle361.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle361.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTK_HrH000.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle361
        Me.GridofTK_HrH000.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridofTK_HrH000.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column9})
        DataGridViewCellStyle362.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle362.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle362.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle362.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle362.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle362.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle362.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofTK_HrH000.DefaultCellStyle = DataGridViewCellStyle362
        Me.GridofTK_HrH000.Location = New System.Drawing.Point(143, 205)
        Me.GridofTK_HrH000.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofTK_HrH000.Name = "GridofTK_HrH000"
        DataGridViewCellStyle363.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle363.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle363.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle363.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle363.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle363.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle363.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTK_HrH000.RowHeadersDefaultCellStyle = DataGridViewCellStyle363
        Me.GridofTK_HrH000.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofTK_HrH000.RowTemplate.Height = 18
        Me.GridofTK_HrH000.ShowCellToolTips = False
        Me.GridofTK_HrH000.Size = New System.Drawing.Size(144, 23)
        Me.GridofTK_HrH000.TabIndex = 6
        '
        'Column9
        '
        DataGridViewCellStyle364.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle364
        Me.Column9.HeaderText = "Column9"
        Me.Column9.Name = "Column9"
        Me.Column9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Tab_C003
        '
        Me.Tab_C003.Controls.Add(Me.Tab_P030)
        Me.Tab_C003.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C003.Location = New System.Drawing.Point(13, 13)
        Me.Tab_C003.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C003.Name = "Tab_C003"
        Me.Tab_C003.SelectedIndex = 0
        Me.Tab_C003.Size = New System.Drawing.Size(944, 600)
        Me.Tab_C003.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C003.TabIndex = 6
        '
        'Tab_P030
        '
        Me.Tab_P030.Controls.Add(Me.Panel289)
        Me.Tab_P030.Controls.Add(Me.GroupBox25)
        Me.Tab_P030.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P030.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P030.Name = "Tab_P030"
        Me.Tab_P030.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P030.Size = New System.Drawing.Size(936, 568)
        Me.Tab_P030.TabIndex = 0
        Me.Tab_P030.Text = "梁－法線平行方向１"
        Me.Tab_P030.UseVisualStyleBackColor = True
        '
        'Panel289
        '
        Me.Panel289.Controls.Add(Me.Panel302)
        Me.Panel289.Controls.Add(Me.Panel308)
        Me.Panel289.Controls.Add(Me.Panel314)
        Me.Panel289.Controls.Add(Me.Panel319)
        Me.Panel289.Controls.Add(Me.Panel320)
        Me.Panel289.Controls.Add(Me.Panel325)
        Me.Panel289.Controls.Add(Me.Panel331)
        Me.Panel289.Controls.Add(Me.Panel337)
        Me.Panel289.Controls.Add(Me.Txt_EdH100)
        Me.Panel289.Controls.Add(Me.Cmb_EdH110)
        Me.Panel289.Controls.Add(Me.Cmb_EdH100)
        Me.Panel289.Controls.Add(Me.GridofTK_HrH100)
        Me.Panel289.Controls.Add(Me.GridofTK_Hr100)
        Me.Panel289.Controls.Add(Me.Cmb_Hr100)
        Me.Panel289.Controls.Add(Me.Btn_Hr100)
        Me.Panel289.Controls.Add(Me.Btn_Hr101)
        Me.Panel289.Controls.Add(Me.Btn_Hr102)
        Me.Panel289.Controls.Add(Me.Btn_Hr103)
        Me.Panel289.Location = New System.Drawing.Point(2, 5)
        Me.Panel289.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel289.Name = "Panel289"
        Me.Panel289.Size = New System.Drawing.Size(289, 233)
        Me.Panel289.TabIndex = 0
        '
        'Panel302
        '
        Me.Panel302.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel302.Controls.Add(Me.Label780)
        Me.Panel302.Controls.Add(Me.Label781)
        Me.Panel302.Location = New System.Drawing.Point(2, 51)
        Me.Panel302.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel302.Name = "Panel302"
        Me.Panel302.Size = New System.Drawing.Size(142, 23)
        Me.Panel302.TabIndex = 187
        '
        'Label780
        '
        Me.Label780.AutoSize = True
        Me.Label780.Location = New System.Drawing.Point(96, 3)
        Me.Label780.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label780.Name = "Label780"
        Me.Label780.Size = New System.Drawing.Size(39, 15)
        Me.Label780.TabIndex = 128
        Me.Label780.Text = "(mm)"
        '
        'Label781
        '
        Me.Label781.AutoSize = True
        Me.Label781.Location = New System.Drawing.Point(3, 4)
        Me.Label781.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label781.Name = "Label781"
        Me.Label781.Size = New System.Drawing.Size(62, 15)
        Me.Label781.TabIndex = 3
        Me.Label781.Text = "有効高さ"
        '
        'Panel308
        '
        Me.Panel308.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel308.Controls.Add(Me.Label782)
        Me.Panel308.Controls.Add(Me.Label783)
        Me.Panel308.Location = New System.Drawing.Point(2, 73)
        Me.Panel308.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel308.Name = "Panel308"
        Me.Panel308.Size = New System.Drawing.Size(142, 23)
        Me.Panel308.TabIndex = 188
        '
        'Label782
        '
        Me.Label782.AutoSize = True
        Me.Label782.Location = New System.Drawing.Point(96, 3)
        Me.Label782.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label782.Name = "Label782"
        Me.Label782.Size = New System.Drawing.Size(39, 15)
        Me.Label782.TabIndex = 128
        Me.Label782.Text = "(mm)"
        '
        'Label783
        '
        Me.Label783.AutoSize = True
        Me.Label783.Location = New System.Drawing.Point(3, 4)
        Me.Label783.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label783.Name = "Label783"
        Me.Label783.Size = New System.Drawing.Size(62, 15)
        Me.Label783.TabIndex = 3
        Me.Label783.Text = "鉄筋径１"
        '
        'Panel314
        '
        Me.Panel314.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel314.Controls.Add(Me.Label784)
        Me.Panel314.Controls.Add(Me.Label785)
        Me.Panel314.Location = New System.Drawing.Point(2, 95)
        Me.Panel314.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel314.Name = "Panel314"
        Me.Panel314.Size = New System.Drawing.Size(142, 23)
        Me.Panel314.TabIndex = 189
        '
        'Label784
        '
        Me.Label784.AutoSize = True
        Me.Label784.Location = New System.Drawing.Point(96, 3)
        Me.Label784.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label784.Name = "Label784"
        Me.Label784.Size = New System.Drawing.Size(32, 15)
        Me.Label784.TabIndex = 128
        Me.Label784.Text = "(本)"
        '
        'Label785
        '
        Me.Label785.AutoSize = True
        Me.Label785.Location = New System.Drawing.Point(3, 4)
        Me.Label785.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label785.Name = "Label785"
        Me.Label785.Size = New System.Drawing.Size(77, 15)
        Me.Label785.TabIndex = 3
        Me.Label785.Text = "鉄筋本数１"
        '
        'Panel319
        '
        Me.Panel319.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel319.Controls.Add(Me.Label786)
        Me.Panel319.Controls.Add(Me.Label787)
        Me.Panel319.Location = New System.Drawing.Point(2, 117)
        Me.Panel319.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel319.Name = "Panel319"
        Me.Panel319.Size = New System.Drawing.Size(142, 23)
        Me.Panel319.TabIndex = 190
        '
        'Label786
        '
        Me.Label786.AutoSize = True
        Me.Label786.Location = New System.Drawing.Point(96, 3)
        Me.Label786.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label786.Name = "Label786"
        Me.Label786.Size = New System.Drawing.Size(39, 15)
        Me.Label786.TabIndex = 128
        Me.Label786.Text = "(mm)"
        '
        'Label787
        '
        Me.Label787.AutoSize = True
        Me.Label787.Location = New System.Drawing.Point(3, 4)
        Me.Label787.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label787.Name = "Label787"
        Me.Label787.Size = New System.Drawing.Size(62, 15)
        Me.Label787.TabIndex = 3
        Me.Label787.Text = "鉄筋径２"
        '
        'Panel320
        '
        Me.Panel320.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel320.Controls.Add(Me.Label788)
        Me.Panel320.Controls.Add(Me.Label789)
        Me.Panel320.Location = New System.Drawing.Point(2, 205)
        Me.Panel320.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel320.Name = "Panel320"
        Me.Panel320.Size = New System.Drawing.Size(142, 23)
        Me.Panel320.TabIndex = 194
        '
        'Label788
        '
        Me.Label788.AutoSize = True
        Me.Label788.Location = New System.Drawing.Point(96, 3)
        Me.Label788.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label788.Name = "Label788"
        Me.Label788.Size = New System.Drawing.Size(39, 15)
        Me.Label788.TabIndex = 128
        Me.Label788.Text = "(mm)"
        '
        'Label789
        '
        Me.Label789.AutoSize = True
        Me.Label789.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label789.Location = New System.Drawing.Point(3, 5)
        Me.Label789.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label789.Name = "Label789"
        Me.Label789.Size = New System.Drawing.Size(97, 12)
        Me.Label789.TabIndex = 3
        Me.Label789.Text = "せん断補強鉄筋径"
        '
        'Panel325
        '
        Me.Panel325.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel325.Controls.Add(Me.Label790)
        Me.Panel325.Controls.Add(Me.Label791)
        Me.Panel325.Location = New System.Drawing.Point(2, 139)
        Me.Panel325.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel325.Name = "Panel325"
        Me.Panel325.Size = New System.Drawing.Size(142, 23)
        Me.Panel325.TabIndex = 191
        '
        'Label790
        '
        Me.Label790.AutoSize = True
        Me.Label790.Location = New System.Drawing.Point(96, 3)
        Me.Label790.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label790.Name = "Label790"
        Me.Label790.Size = New System.Drawing.Size(32, 15)
        Me.Label790.TabIndex = 128
        Me.Label790.Text = "(本)"
        '
        'Label791
        '
        Me.Label791.AutoSize = True
        Me.Label791.Location = New System.Drawing.Point(3, 4)
        Me.Label791.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label791.Name = "Label791"
        Me.Label791.Size = New System.Drawing.Size(77, 15)
        Me.Label791.TabIndex = 3
        Me.Label791.Text = "鉄筋本数２"
        '
        'Panel331
        '
        Me.Panel331.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel331.Controls.Add(Me.Label792)
        Me.Panel331.Controls.Add(Me.Label793)
        Me.Panel331.Location = New System.Drawing.Point(2, 183)
        Me.Panel331.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel331.Name = "Panel331"
        Me.Panel331.Size = New System.Drawing.Size(142, 23)
        Me.Panel331.TabIndex = 193
        '
        'Label792
        '
        Me.Label792.AutoSize = True
        Me.Label792.Location = New System.Drawing.Point(96, 3)
        Me.Label792.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label792.Name = "Label792"
        Me.Label792.Size = New System.Drawing.Size(32, 15)
        Me.Label792.TabIndex = 128
        Me.Label792.Text = "(本)"
        '
        'Label793
        '
        Me.Label793.AutoSize = True
        Me.Label793.Location = New System.Drawing.Point(3, 4)
        Me.Label793.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label793.Name = "Label793"
        Me.Label793.Size = New System.Drawing.Size(77, 15)
        Me.Label793.TabIndex = 3
        Me.Label793.Text = "鉄筋本数３"
        '
        'Panel337
        '
        Me.Panel337.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel337.Controls.Add(Me.Label794)
        Me.Panel337.Controls.Add(Me.Label795)
        Me.Panel337.Location = New System.Drawing.Point(2, 161)
        Me.Panel337.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel337.Name = "Panel337"
        Me.Panel337.Size = New System.Drawing.Size(142, 23)
        Me.Panel337.TabIndex = 192
        '
        'Label794
        '
        Me.Label794.AutoSize = True
        Me.Label794.Location = New System.Drawing.Point(96, 3)
        Me.Label794.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label794.Name = "Label794"
        Me.Label794.Size = New System.Drawing.Size(39, 15)
        Me.Label794.TabIndex = 128
        Me.Label794.Text = "(mm)"
        '
        'Label795
        '
        Me.Label795.AutoSize = True
        Me.Label795.Location = New System.Drawing.Point(3, 4)
        Me.Label795.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label795.Name = "Label795"
        Me.Label795.Size = New System.Drawing.Size(62, 15)
        Me.Label795.TabIndex = 3
        Me.Label795.Text = "鉄筋径３"
        '
        'Txt_EdH100
        '
        Me.Txt_EdH100.Location = New System.Drawing.Point(217, 94)
        Me.Txt_EdH100.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_EdH100.Name = "Txt_EdH100"
        Me.Txt_EdH100.Size = New System.Drawing.Size(88, 22)
        Me.Txt_EdH100.TabIndex = 184
        '
        'Cmb_EdH110
        '
        Me.Cmb_EdH110.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_EdH110.FormattingEnabled = True
        Me.Cmb_EdH110.ItemHeight = 16
        Me.Cmb_EdH110.Location = New System.Drawing.Point(221, 151)
        Me.Cmb_EdH110.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_EdH110.Name = "Cmb_EdH110"
        Me.Cmb_EdH110.Size = New System.Drawing.Size(84, 22)
        Me.Cmb_EdH110.TabIndex = 186
        '
        'Cmb_EdH100
        '
        Me.Cmb_EdH100.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_EdH100.FormattingEnabled = True
        Me.Cmb_EdH100.ItemHeight = 16
        Me.Cmb_EdH100.Location = New System.Drawing.Point(220, 122)
        Me.Cmb_EdH100.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_EdH100.Name = "Cmb_EdH100"
        Me.Cmb_EdH100.Size = New System.Drawing.Size(84, 22)
        Me.Cmb_EdH100.TabIndex = 185
        '
        'GridofTK_HrH100
        '
        Me.GridofTK_HrH100.AEC_Cell_Col_Flg = True
        Me.GridofTK_HrH100.AEC_Cell_EditFlg = True
        Me.GridofTK_HrH100.AEC_Cell_MAX_Value = 0
        Me.GridofTK_HrH100.AEC_Cell_MIN_Value = 0
        Me.GridofTK_HrH100.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofTK_HrH100.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofTK_HrH100.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofTK_HrH100.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofTK_HrH100.AEC_EnterFlg = False
        Me.GridofTK_HrH100.AEC_GridName = ""
        Me.GridofTK_HrH100.AEC_Gyo_CFlg = False
        Me.GridofTK_HrH100.AEC_Gyo_Nmax = 0
        Me.GridofTK_HrH100.AEC_HelpMsgCtl = Nothing
        Me.GridofTK_HrH100.AEC_HelpMsgFlag = False
        Me.GridofTK_HrH100.Aec_Img_Click_Flg = True
        Me.GridofTK_HrH100.AEC_Img_Enb_Change = 0
        Me.GridofTK_HrH100.AEC_KeyCmdDelFlg = False
        Me.GridofTK_HrH100.AEC_LeaveEv_Flg = 0
        Me.GridofTK_HrH100.AEC_LineMenuFlag = False
        Me.GridofTK_HrH100.AEC_LineNoFlag = False
        Me.GridofTK_HrH100.AEC_ReadOnly_Flg = False
        Me.GridofTK_HrH100.AEC_RowCount = 0
        Me.GridofTK_HrH100.AEC_SelectCellColor_Flg = False
        Me.GridofTK_HrH100.AEC_Txt_Enb_Change = 0
        Me.GridofTK_HrH100.AllowUserToAddRows = False
        Me.GridofTK_HrH100.AllowUserToDeleteRows = False
        Me.GridofTK_HrH100.AllowUserToResizeColumns = False
        Me.GridofTK_HrH100.AllowUserToResizeRows = False
        Me.GridofTK_HrH100.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
    End Sub

End Class
