Partial Class frmM_KMSkju
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'Label355
        '
        Me.Label355.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label355.Name = "Label355"
        Me.Label355.Size = New System.Drawing.Size(71, 22)
        Me.Label355.TabIndex = 3
        Me.Label355.Text = "Case-1"
        Me.Label355.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label357
        '
        Me.Label357.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label357.Location = New System.Drawing.Point(5, 21)
        Me.Label357.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label357.Name = "Label357"
        Me.Label357.Size = New System.Drawing.Size(71, 22)
        Me.Label357.TabIndex = 3
        Me.Label357.Text = "Case-2"
        Me.Label357.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label358
        '
        Me.Label358.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label358.Location = New System.Drawing.Point(5, 105)
        Me.Label358.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label358.Name = "Label358"
        Me.Label358.Size = New System.Drawing.Size(71, 22)
        Me.Label358.TabIndex = 3
        Me.Label358.Text = "Case-6"
        Me.Label358.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label638
        '
        Me.Label638.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label638.Location = New System.Drawing.Point(5, 42)
        Me.Label638.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label638.Name = "Label638"
        Me.Label638.Size = New System.Drawing.Size(71, 22)
        Me.Label638.TabIndex = 3
        Me.Label638.Text = "Case-3"
        Me.Label638.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label639
        '
        Me.Label639.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label639.Location = New System.Drawing.Point(5, 84)
        Me.Label639.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label639.Name = "Label639"
        Me.Label639.Size = New System.Drawing.Size(71, 22)
        Me.Label639.TabIndex = 3
        Me.Label639.Text = "Case-5"
        Me.Label639.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label798
        '
        Me.Label798.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label798.Location = New System.Drawing.Point(5, 63)
        Me.Label798.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label798.Name = "Label798"
        Me.Label798.Size = New System.Drawing.Size(71, 22)
        Me.Label798.TabIndex = 3
        Me.Label798.Text = "Case-4"
        Me.Label798.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Gpb_gm0910
        '
        Me.Gpb_gm0910.Controls.Add(Me.Panel21)
        Me.Gpb_gm0910.Controls.Add(Me.Panel20)
        Me.Gpb_gm0910.Controls.Add(Me.Panel18)
        Me.Gpb_gm0910.Controls.Add(Me.GridofCombi_Hr00)
        Me.Gpb_gm0910.Location = New System.Drawing.Point(16, 28)
        Me.Gpb_gm0910.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0910.Name = "Gpb_gm0910"
        Me.Gpb_gm0910.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0910.Size = New System.Drawing.Size(911, 226)
        Me.Gpb_gm0910.TabIndex = 0
        Me.Gpb_gm0910.TabStop = False
        Me.Gpb_gm0910.Text = "終局限界状態"
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.Label657)
        Me.Panel21.Controls.Add(Me.Btn_gmH000)
        Me.Panel21.Controls.Add(Me.Btn_gmH001)
        Me.Panel21.Controls.Add(Me.Btn_gmH002)
        Me.Panel21.Controls.Add(Me.Btn_gmH006)
        Me.Panel21.Controls.Add(Me.Btn_gmH003)
        Me.Panel21.Controls.Add(Me.Btn_gmH005)
        Me.Panel21.Controls.Add(Me.Btn_gmH004)
        Me.Panel21.Location = New System.Drawing.Point(775, 19)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(37, 198)
        Me.Panel21.TabIndex = 145
        '
        'Label657
        '
        Me.Label657.Location = New System.Drawing.Point(6, 2)
        Me.Label657.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label657.Name = "Label657"
        Me.Label657.Size = New System.Drawing.Size(17, 45)
        Me.Label657.TabIndex = 142
        Me.Label657.Text = "削除▼"
        '
        'Btn_gmH000
        '
        Me.Btn_gmH000.Location = New System.Drawing.Point(3, 48)
        Me.Btn_gmH000.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH000.Name = "Btn_gmH000"
        Me.Btn_gmH000.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH000.TabIndex = 2
        Me.Btn_gmH000.UseVisualStyleBackColor = True
        '
        'Btn_gmH001
        '
        Me.Btn_gmH001.Location = New System.Drawing.Point(3, 69)
        Me.Btn_gmH001.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH001.Name = "Btn_gmH001"
        Me.Btn_gmH001.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH001.TabIndex = 136
        Me.Btn_gmH001.UseVisualStyleBackColor = True
        '
        'Btn_gmH002
        '
        Me.Btn_gmH002.Location = New System.Drawing.Point(3, 90)
        Me.Btn_gmH002.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH002.Name = "Btn_gmH002"
        Me.Btn_gmH002.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH002.TabIndex = 4
        Me.Btn_gmH002.UseVisualStyleBackColor = True
        '
        'Btn_gmH006
        '
        Me.Btn_gmH006.Location = New System.Drawing.Point(3, 174)
        Me.Btn_gmH006.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH006.Name = "Btn_gmH006"
        Me.Btn_gmH006.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH006.TabIndex = 7
        Me.Btn_gmH006.UseVisualStyleBackColor = True
        '
        'Btn_gmH003
        '
        Me.Btn_gmH003.Location = New System.Drawing.Point(3, 111)
        Me.Btn_gmH003.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH003.Name = "Btn_gmH003"
        Me.Btn_gmH003.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH003.TabIndex = 138
        Me.Btn_gmH003.UseVisualStyleBackColor = True
        '
        'Btn_gmH005
        '
        Me.Btn_gmH005.Location = New System.Drawing.Point(3, 153)
        Me.Btn_gmH005.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH005.Name = "Btn_gmH005"
        Me.Btn_gmH005.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH005.TabIndex = 140
        Me.Btn_gmH005.UseVisualStyleBackColor = True
        '
        'Btn_gmH004
        '
        Me.Btn_gmH004.Location = New System.Drawing.Point(3, 132)
        Me.Btn_gmH004.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH004.Name = "Btn_gmH004"
        Me.Btn_gmH004.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH004.TabIndex = 6
        Me.Btn_gmH004.UseVisualStyleBackColor = True
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.Label450)
        Me.Panel20.Controls.Add(Me.Label454)
        Me.Panel20.Controls.Add(Me.Label453)
        Me.Panel20.Controls.Add(Me.Label452)
        Me.Panel20.Controls.Add(Me.Label451)
        Me.Panel20.Controls.Add(Me.Lbl_gm09021)
        Me.Panel20.Controls.Add(Me.Lbl_gm09011)
        Me.Panel20.Controls.Add(Me.Lbl_gm09020)
        Me.Panel20.Controls.Add(Me.Lbl_gm09010)
        Me.Panel20.Controls.Add(Me.Label447)
        Me.Panel20.Controls.Add(Me.Lbl_gm0902)
        Me.Panel20.Controls.Add(Me.Label446)
        Me.Panel20.Controls.Add(Me.Label444)
        Me.Panel20.Controls.Add(Me.Label445)
        Me.Panel20.Controls.Add(Me.Label441)
        Me.Panel20.Controls.Add(Me.Label437)
        Me.Panel20.Controls.Add(Me.Label436)
        Me.Panel20.Location = New System.Drawing.Point(85, 16)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(690, 51)
        Me.Panel20.TabIndex = 144
        '
        'Label450
        '
        Me.Label450.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label450.Location = New System.Drawing.Point(490, 3)
        Me.Label450.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label450.Name = "Label450"
        Me.Label450.Size = New System.Drawing.Size(197, 25)
        Me.Label450.TabIndex = 3
        Me.Label450.Text = "作用力"
        Me.Label450.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label454
        '
        Me.Label454.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label454.Location = New System.Drawing.Point(637, 27)
        Me.Label454.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label454.Name = "Label454"
        Me.Label454.Size = New System.Drawing.Size(50, 24)
        Me.Label454.TabIndex = 3
        Me.Label454.Text = "No.04"
        Me.Label454.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label453
        '
        Me.Label453.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label453.Location = New System.Drawing.Point(588, 27)
        Me.Label453.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label453.Name = "Label453"
        Me.Label453.Size = New System.Drawing.Size(50, 24)
        Me.Label453.TabIndex = 3
        Me.Label453.Text = "No.03"
        Me.Label453.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label452
        '
        Me.Label452.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label452.Location = New System.Drawing.Point(539, 27)
        Me.Label452.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label452.Name = "Label452"
        Me.Label452.Size = New System.Drawing.Size(50, 24)
        Me.Label452.TabIndex = 3
        Me.Label452.Text = "No.02"
        Me.Label452.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label451
        '
        Me.Label451.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label451.Location = New System.Drawing.Point(490, 27)
        Me.Label451.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label451.Name = "Label451"
        Me.Label451.Size = New System.Drawing.Size(50, 24)
        Me.Label451.TabIndex = 3
        Me.Label451.Text = "No.01"
        Me.Label451.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm09021
        '
        Me.Lbl_gm09021.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm09021.Location = New System.Drawing.Point(441, 27)
        Me.Lbl_gm09021.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09021.Name = "Lbl_gm09021"
        Me.Lbl_gm09021.Size = New System.Drawing.Size(50, 24)
        Me.Lbl_gm09021.TabIndex = 3
        Me.Lbl_gm09021.Text = "地震"
        Me.Lbl_gm09021.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm09011
        '
        Me.Lbl_gm09011.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm09011.Location = New System.Drawing.Point(392, 27)
        Me.Lbl_gm09011.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09011.Name = "Lbl_gm09011"
        Me.Lbl_gm09011.Size = New System.Drawing.Size(50, 24)
        Me.Lbl_gm09011.TabIndex = 3
        Me.Lbl_gm09011.Text = "永続"
        Me.Lbl_gm09011.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm09020
        '
        Me.Lbl_gm09020.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm09020.Location = New System.Drawing.Point(147, 27)
        Me.Lbl_gm09020.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09020.Name = "Lbl_gm09020"
        Me.Lbl_gm09020.Size = New System.Drawing.Size(50, 24)
        Me.Lbl_gm09020.TabIndex = 3
        Me.Lbl_gm09020.Text = "地震"
        Me.Lbl_gm09020.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm09010
        '
        Me.Lbl_gm09010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm09010.Location = New System.Drawing.Point(98, 27)
        Me.Lbl_gm09010.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09010.Name = "Lbl_gm09010"
        Me.Lbl_gm09010.Size = New System.Drawing.Size(50, 24)
        Me.Lbl_gm09010.TabIndex = 3
        Me.Lbl_gm09010.Text = "永続"
        Me.Lbl_gm09010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label447
        '
        Me.Label447.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label447.Location = New System.Drawing.Point(392, 3)
        Me.Label447.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label447.Name = "Label447"
        Me.Label447.Size = New System.Drawing.Size(99, 25)
        Me.Label447.TabIndex = 3
        Me.Label447.Text = "クレーン荷重"
        Me.Label447.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm0902
        '
        Me.Lbl_gm0902.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0902.Location = New System.Drawing.Point(98, 3)
        Me.Lbl_gm0902.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0902.Name = "Lbl_gm0902"
        Me.Lbl_gm0902.Size = New System.Drawing.Size(99, 25)
        Me.Lbl_gm0902.TabIndex = 3
        Me.Lbl_gm0902.Text = "　載荷重"
        Me.Lbl_gm0902.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label446
        '
        Me.Label446.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label446.Location = New System.Drawing.Point(343, 3)
        Me.Label446.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label446.Name = "Label446"
        Me.Label446.Size = New System.Drawing.Size(50, 48)
        Me.Label446.TabIndex = 3
        Me.Label446.Text = "車両" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "荷重"
        Me.Label446.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label444
        '
        Me.Label444.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label444.Location = New System.Drawing.Point(294, 3)
        Me.Label444.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label444.Name = "Label444"
        Me.Label444.Size = New System.Drawing.Size(50, 48)
        Me.Label444.TabIndex = 3
        Me.Label444.Text = "地震力"
        Me.Label444.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label445
        '
        Me.Label445.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label445.Location = New System.Drawing.Point(245, 3)
        Me.Label445.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label445.Name = "Label445"
        Me.Label445.Size = New System.Drawing.Size(50, 48)
        Me.Label445.TabIndex = 3
        Me.Label445.Text = "風" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "荷重"
        Me.Label445.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label441
        '
        Me.Label441.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label441.Location = New System.Drawing.Point(196, 3)
        Me.Label441.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label441.Name = "Label441"
        Me.Label441.Size = New System.Drawing.Size(50, 48)
        Me.Label441.TabIndex = 3
        Me.Label441.Text = "揚圧力"
        Me.Label441.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label437
        '
        Me.Label437.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label437.Location = New System.Drawing.Point(49, 3)
        Me.Label437.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label437.Name = "Label437"
        Me.Label437.Size = New System.Drawing.Size(50, 48)
        Me.Label437.TabIndex = 3
        Me.Label437.Text = "浮力"
        Me.Label437.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label436
        '
        Me.Label436.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label436.Location = New System.Drawing.Point(0, 3)
        Me.Label436.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label436.Name = "Label436"
        Me.Label436.Size = New System.Drawing.Size(50, 48)
        Me.Label436.TabIndex = 3
        Me.Label436.Text = "自重"
        Me.Label436.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.Label343)
        Me.Panel18.Controls.Add(Me.Label354)
        Me.Panel18.Controls.Add(Me.Label349)
        Me.Panel18.Controls.Add(Me.Label353)
        Me.Panel18.Controls.Add(Me.Label350)
        Me.Panel18.Controls.Add(Me.Label352)
        Me.Panel18.Controls.Add(Me.Label351)
        Me.Panel18.Location = New System.Drawing.Point(10, 66)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(76, 154)
        Me.Panel18.TabIndex = 143
        '
        'Label343
        '
        Me.Label343.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label343.Location = New System.Drawing.Point(5, 0)
        Me.Label343.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label343.Name = "Label343"
        Me.Label343.Size = New System.Drawing.Size(71, 22)
        Me.Label343.TabIndex = 3
        Me.Label343.Text = "Case-1"
        Me.Label343.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label354
        '
        Me.Label354.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label354.Location = New System.Drawing.Point(5, 126)
        Me.Label354.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label354.Name = "Label354"
        Me.Label354.Size = New System.Drawing.Size(71, 22)
        Me.Label354.TabIndex = 3
        Me.Label354.Text = "Case-7"
        Me.Label354.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label349
        '
        Me.Label349.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label349.Location = New System.Drawing.Point(5, 21)
        Me.Label349.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label349.Name = "Label349"
        Me.Label349.Size = New System.Drawing.Size(71, 22)
        Me.Label349.TabIndex = 3
        Me.Label349.Text = "Case-2"
        Me.Label349.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label353
        '
        Me.Label353.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label353.Location = New System.Drawing.Point(5, 105)
        Me.Label353.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label353.Name = "Label353"
        Me.Label353.Size = New System.Drawing.Size(71, 22)
        Me.Label353.TabIndex = 3
        Me.Label353.Text = "Case-6"
        Me.Label353.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label350
        '
        Me.Label350.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label350.Location = New System.Drawing.Point(5, 42)
        Me.Label350.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label350.Name = "Label350"
        Me.Label350.Size = New System.Drawing.Size(71, 22)
        Me.Label350.TabIndex = 3
        Me.Label350.Text = "Case-3"
        Me.Label350.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label352
        '
        Me.Label352.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label352.Location = New System.Drawing.Point(5, 84)
        Me.Label352.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label352.Name = "Label352"
        Me.Label352.Size = New System.Drawing.Size(71, 22)
        Me.Label352.TabIndex = 3
        Me.Label352.Text = "Case-5"
        Me.Label352.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label351
        '
        Me.Label351.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label351.Location = New System.Drawing.Point(5, 63)
        Me.Label351.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label351.Name = "Label351"
        Me.Label351.Size = New System.Drawing.Size(71, 22)
        Me.Label351.TabIndex = 3
        Me.Label351.Text = "Case-4"
        Me.Label351.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Tab_P092
        '
        Me.Tab_P092.Controls.Add(Me.Lbl_gm0920)
        Me.Tab_P092.Controls.Add(Me.Bt_Help092)
        Me.Tab_P092.Controls.Add(Me.GroupBox116)
        Me.Tab_P092.Controls.Add(Me.Gpb_gm0921)
        Me.Tab_P092.Controls.Add(Me.Gpb_gm0920)
        Me.Tab_P092.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P092.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P092.Name = "Tab_P092"
        Me.Tab_P092.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P092.TabIndex = 2
        Me.Tab_P092.Text = "梁－法線平行方向２"
        Me.Tab_P092.UseVisualStyleBackColor = True
        '
        'Lbl_gm0920
        '
        Me.Lbl_gm0920.AutoSize = True
        Me.Lbl_gm0920.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_gm0920.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0920.Location = New System.Drawing.Point(13, 4)
        Me.Lbl_gm0920.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0920.Name = "Lbl_gm0920"
        Me.Lbl_gm0920.Size = New System.Drawing.Size(61, 15)
        Me.Lbl_gm0920.TabIndex = 37
        Me.Lbl_gm0920.Text = "検討名称"
        '
        'Bt_Help092
        '
        Me.Bt_Help092.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help092.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help092.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help092.Name = "Bt_Help092"
        Me.Bt_Help092.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help092.TabIndex = 3
        Me.Bt_Help092.Text = "ヘルプ"
        Me.Bt_Help092.UseVisualStyleBackColor = True
        '
        'GroupBox116
        '
        Me.GroupBox116.Controls.Add(Me.Txt_Dm0913)
        Me.GroupBox116.Controls.Add(Me.Label469)
        Me.GroupBox116.Controls.Add(Me.Txt_Dm0912)
        Me.GroupBox116.Controls.Add(Me.Label471)
        Me.GroupBox116.Controls.Add(Me.Txt_Dm0911)
        Me.GroupBox116.Controls.Add(Me.Label490)
        Me.GroupBox116.Controls.Add(Me.Txt_Dm0910)
        Me.GroupBox116.Controls.Add(Me.Label491)
        Me.GroupBox116.Location = New System.Drawing.Point(16, 477)
        Me.GroupBox116.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox116.Name = "GroupBox116"
        Me.GroupBox116.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox116.Size = New System.Drawing.Size(756, 47)
        Me.GroupBox116.TabIndex = 2
        Me.GroupBox116.TabStop = False
        Me.GroupBox116.Text = "作用力名称"
        '
        'Txt_Dm0913
        '
        Me.Txt_Dm0913.Location = New System.Drawing.Point(620, 17)
        Me.Txt_Dm0913.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Dm0913.Name = "Txt_Dm0913"
        Me.Txt_Dm0913.Size = New System.Drawing.Size(119, 22)
        Me.Txt_Dm0913.TabIndex = 3
        '
        'Label469
        '
        Me.Label469.AutoSize = True
        Me.Label469.Location = New System.Drawing.Point(575, 21)
        Me.Label469.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label469.Name = "Label469"
        Me.Label469.Size = New System.Drawing.Size(44, 15)
        Me.Label469.TabIndex = 6
        Me.Label469.Text = "No.04"
        '
        'Txt_Dm0912
        '
        Me.Txt_Dm0912.Location = New System.Drawing.Point(432, 17)
        Me.Txt_Dm0912.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Dm0912.Name = "Txt_Dm0912"
        Me.Txt_Dm0912.Size = New System.Drawing.Size(119, 22)
        Me.Txt_Dm0912.TabIndex = 2
        '
        'Label471
        '
        Me.Label471.AutoSize = True
        Me.Label471.Location = New System.Drawing.Point(387, 21)
        Me.Label471.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label471.Name = "Label471"
        Me.Label471.Size = New System.Drawing.Size(44, 15)
        Me.Label471.TabIndex = 4
        Me.Label471.Text = "No.03"
        '
        'Txt_Dm0911
        '
        Me.Txt_Dm0911.Location = New System.Drawing.Point(245, 17)
        Me.Txt_Dm0911.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Dm0911.Name = "Txt_Dm0911"
        Me.Txt_Dm0911.Size = New System.Drawing.Size(119, 22)
        Me.Txt_Dm0911.TabIndex = 1
        '
        'Label490
        '
        Me.Label490.AutoSize = True
        Me.Label490.Location = New System.Drawing.Point(200, 21)
        Me.Label490.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label490.Name = "Label490"
        Me.Label490.Size = New System.Drawing.Size(44, 15)
        Me.Label490.TabIndex = 2
        Me.Label490.Text = "No.02"
        '
        'Txt_Dm0910
        '
        Me.Txt_Dm0910.Location = New System.Drawing.Point(63, 17)
        Me.Txt_Dm0910.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Dm0910.Name = "Txt_Dm0910"
        Me.Txt_Dm0910.Size = New System.Drawing.Size(119, 22)
        Me.Txt_Dm0910.TabIndex = 0
        '
        'Label491
        '
        Me.Label491.AutoSize = True
        Me.Label491.Location = New System.Drawing.Point(17, 21)
        Me.Label491.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label491.Name = "Label491"
        Me.Label491.Size = New System.Drawing.Size(44, 15)
        Me.Label491.TabIndex = 0
        Me.Label491.Text = "No.01"
        '
        'Gpb_gm0921
        '
        Me.Gpb_gm0921.Controls.Add(Me.Panel41)
        Me.Gpb_gm0921.Controls.Add(Me.Panel34)
        Me.Gpb_gm0921.Controls.Add(Me.Panel28)
        Me.Gpb_gm0921.Controls.Add(Me.GridofCombi_Hr11)
        Me.Gpb_gm0921.Location = New System.Drawing.Point(16, 261)
        Me.Gpb_gm0921.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0921.Name = "Gpb_gm0921"
        Me.Gpb_gm0921.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0921.Size = New System.Drawing.Size(911, 207)
        Me.Gpb_gm0921.TabIndex = 1
        Me.Gpb_gm0921.TabStop = False
        Me.Gpb_gm0921.Text = "使用限界状態"
        '
        'Panel41
        '
        Me.Panel41.Controls.Add(Me.Label662)
        Me.Panel41.Controls.Add(Me.Btn_gmH110)
        Me.Panel41.Controls.Add(Me.Btn_gmH111)
        Me.Panel41.Controls.Add(Me.Btn_gmH112)
        Me.Panel41.Controls.Add(Me.Btn_gmH115)
        Me.Panel41.Controls.Add(Me.Btn_gmH113)
        Me.Panel41.Controls.Add(Me.Btn_gmH114)
        Me.Panel41.Location = New System.Drawing.Point(726, 19)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(37, 177)
        Me.Panel41.TabIndex = 165
        '
        'Label662
        '
        Me.Label662.Location = New System.Drawing.Point(6, 2)
        Me.Label662.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label662.Name = "Label662"
        Me.Label662.Size = New System.Drawing.Size(17, 45)
        Me.Label662.TabIndex = 161
        Me.Label662.Text = "削除▼"
        '
        'Btn_gmH110
        '
        Me.Btn_gmH110.Location = New System.Drawing.Point(3, 48)
        Me.Btn_gmH110.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH110.Name = "Btn_gmH110"
        Me.Btn_gmH110.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH110.TabIndex = 1
        Me.Btn_gmH110.UseVisualStyleBackColor = True
        '
        'Btn_gmH111
        '
        Me.Btn_gmH111.Location = New System.Drawing.Point(3, 69)
        Me.Btn_gmH111.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH111.Name = "Btn_gmH111"
        Me.Btn_gmH111.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH111.TabIndex = 2
        Me.Btn_gmH111.UseVisualStyleBackColor = True
        '
        'Btn_gmH112
        '
        Me.Btn_gmH112.Location = New System.Drawing.Point(3, 90)
        Me.Btn_gmH112.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH112.Name = "Btn_gmH112"
        Me.Btn_gmH112.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH112.TabIndex = 3
        Me.Btn_gmH112.UseVisualStyleBackColor = True
        '
        'Btn_gmH115
        '
        Me.Btn_gmH115.Location = New System.Drawing.Point(3, 153)
        Me.Btn_gmH115.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH115.Name = "Btn_gmH115"
        Me.Btn_gmH115.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH115.TabIndex = 6
        Me.Btn_gmH115.UseVisualStyleBackColor = True
        '
        'Btn_gmH113
        '
        Me.Btn_gmH113.Location = New System.Drawing.Point(3, 111)
        Me.Btn_gmH113.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH113.Name = "Btn_gmH113"
        Me.Btn_gmH113.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH113.TabIndex = 4
        Me.Btn_gmH113.UseVisualStyleBackColor = True
        '
        'Btn_gmH114
        '
        Me.Btn_gmH114.Location = New System.Drawing.Point(3, 132)
        Me.Btn_gmH114.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH114.Name = "Btn_gmH114"
        Me.Btn_gmH114.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH114.TabIndex = 5
        Me.Btn_gmH114.UseVisualStyleBackColor = True
        '
        'Panel34
        '
        Me.Panel34.Controls.Add(Me.Lbl_gm0905)
        Me.Panel34.Controls.Add(Me.Lbl_gm09123)
        Me.Panel34.Controls.Add(Me.Label832)
        Me.Panel34.Controls.Add(Me.Lbl_gm09113)
        Me.Panel34.Controls.Add(Me.Label834)
        Me.Panel34.Controls.Add(Me.Lbl_gm09122)
        Me.Panel34.Controls.Add(Me.Label836)
        Me.Panel34.Controls.Add(Me.Lbl_gm09112)
        Me.Panel34.Controls.Add(Me.Label838)
        Me.Panel34.Controls.Add(Me.Label839)
        Me.Panel34.Controls.Add(Me.Label840)
        Me.Panel34.Controls.Add(Me.Label842)
        Me.Panel34.Controls.Add(Me.Label843)
        Me.Panel34.Controls.Add(Me.Label844)
        Me.Panel34.Controls.Add(Me.Label845)
        Me.Panel34.Controls.Add(Me.Label846)
        Me.Panel34.Location = New System.Drawing.Point(85, 16)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(641, 51)
        Me.Panel34.TabIndex = 164
        '
        'Lbl_gm0905
        '
        Me.Lbl_gm0905.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0905.Location = New System.Drawing.Point(98, 3)
        Me.Lbl_gm0905.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0905.Name = "Lbl_gm0905"
        Me.Lbl_gm0905.Size = New System.Drawing.Size(99, 25)
        Me.Lbl_gm0905.TabIndex = 4
        Me.Lbl_gm0905.Text = "　載荷重"
        Me.Lbl_gm0905.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm09123
        '
        Me.Lbl_gm09123.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm09123.Location = New System.Drawing.Point(392, 27)
        Me.Lbl_gm09123.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09123.Name = "Lbl_gm09123"
        Me.Lbl_gm09123.Size = New System.Drawing.Size(50, 24)
        Me.Lbl_gm09123.TabIndex = 3
        Me.Lbl_gm09123.Text = "地震"
        Me.Lbl_gm09123.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label832
        '
        Me.Label832.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label832.Location = New System.Drawing.Point(441, 3)
        Me.Label832.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label832.Name = "Label832"
        Me.Label832.Size = New System.Drawing.Size(197, 25)
        Me.Label832.TabIndex = 3
        Me.Label832.Text = "作用力"
        Me.Label832.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm09113
        '
        Me.Lbl_gm09113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm09113.Location = New System.Drawing.Point(343, 27)
        Me.Lbl_gm09113.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09113.Name = "Lbl_gm09113"
        Me.Lbl_gm09113.Size = New System.Drawing.Size(50, 24)
        Me.Lbl_gm09113.TabIndex = 3
        Me.Lbl_gm09113.Text = "永続"
        Me.Lbl_gm09113.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label834
        '
        Me.Label834.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label834.Location = New System.Drawing.Point(588, 27)
        Me.Label834.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label834.Name = "Label834"
        Me.Label834.Size = New System.Drawing.Size(50, 24)
        Me.Label834.TabIndex = 3
        Me.Label834.Text = "No.04"
        Me.Label834.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm09122
        '
        Me.Lbl_gm09122.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm09122.Location = New System.Drawing.Point(147, 27)
        Me.Lbl_gm09122.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09122.Name = "Lbl_gm09122"
        Me.Lbl_gm09122.Size = New System.Drawing.Size(50, 24)
        Me.Lbl_gm09122.TabIndex = 3
        Me.Lbl_gm09122.Text = "地震"
        Me.Lbl_gm09122.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label836
        '
        Me.Label836.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label836.Location = New System.Drawing.Point(539, 27)
        Me.Label836.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label836.Name = "Label836"
        Me.Label836.Size = New System.Drawing.Size(50, 24)
        Me.Label836.TabIndex = 3
        Me.Label836.Text = "No.03"
        Me.Label836.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm09112
        '
        Me.Lbl_gm09112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm09112.Location = New System.Drawing.Point(98, 27)
        Me.Lbl_gm09112.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09112.Name = "Lbl_gm09112"
        Me.Lbl_gm09112.Size = New System.Drawing.Size(50, 24)
        Me.Lbl_gm09112.TabIndex = 3
        Me.Lbl_gm09112.Text = "永続"
        Me.Lbl_gm09112.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label838
        '
        Me.Label838.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label838.Location = New System.Drawing.Point(490, 27)
        Me.Label838.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label838.Name = "Label838"
        Me.Label838.Size = New System.Drawing.Size(50, 24)
        Me.Label838.TabIndex = 3
        Me.Label838.Text = "No.02"
        Me.Label838.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label839
        '
        Me.Label839.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label839.Location = New System.Drawing.Point(441, 27)
        Me.Label839.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label839.Name = "Label839"
        Me.Label839.Size = New System.Drawing.Size(50, 24)
        Me.Label839.TabIndex = 3
        Me.Label839.Text = "No.01"
        Me.Label839.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label840
        '
        Me.Label840.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label840.Location = New System.Drawing.Point(343, 3)
        Me.Label840.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label840.Name = "Label840"
        Me.Label840.Size = New System.Drawing.Size(99, 25)
        Me.Label840.TabIndex = 3
        Me.Label840.Text = "クレーン荷重"
        Me.Label840.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label842
        '
        Me.Label842.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label842.Location = New System.Drawing.Point(294, 3)
        Me.Label842.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label842.Name = "Label842"
        Me.Label842.Size = New System.Drawing.Size(50, 48)
        Me.Label842.TabIndex = 3
        Me.Label842.Text = "車両" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "荷重"
        Me.Label842.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label843
        '
        Me.Label843.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label843.Location = New System.Drawing.Point(245, 3)
        Me.Label843.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label843.Name = "Label843"
        Me.Label843.Size = New System.Drawing.Size(50, 48)
        Me.Label843.TabIndex = 3
        Me.Label843.Text = "地震力"
        Me.Label843.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label844
        '
        Me.Label844.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label844.Location = New System.Drawing.Point(196, 3)
        Me.Label844.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label844.Name = "Label844"
        Me.Label844.Size = New System.Drawing.Size(50, 48)
        Me.Label844.TabIndex = 3
        Me.Label844.Text = "風" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "荷重"
        Me.Label844.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label845
        '
        Me.Label845.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label845.Location = New System.Drawing.Point(49, 3)
        Me.Label845.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label845.Name = "Label845"
        Me.Label845.Size = New System.Drawing.Size(50, 48)
        Me.Label845.TabIndex = 3
        Me.Label845.Text = "浮力"
        Me.Label845.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label846
        '
        Me.Label846.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label846.Location = New System.Drawing.Point(0, 3)
        Me.Label846.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label846.Name = "Label846"
        Me.Label846.Size = New System.Drawing.Size(50, 48)
        Me.Label846.TabIndex = 3
        Me.Label846.Text = "自重"
        Me.Label846.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel28
        '
        Me.Panel28.Controls.Add(Me.Label359)
        Me.Panel28.Controls.Add(Me.Label360)
        Me.Panel28.Controls.Add(Me.Label361)
        Me.Panel28.Controls.Add(Me.Label362)
        Me.Panel28.Controls.Add(Me.Label432)
        Me.Panel28.Controls.Add(Me.Label433)
        Me.Panel28.Location = New System.Drawing.Point(10, 66)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(76, 135)
        Me.Panel28.TabIndex = 163
        '
        'Label359
        '
        Me.Label359.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label359.Location = New System.Drawing.Point(5, 0)
        Me.Label359.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label359.Name = "Label359"
        Me.Label359.Size = New System.Drawing.Size(71, 22)
        Me.Label359.TabIndex = 3
        Me.Label359.Text = "Case-1"
        Me.Label359.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label360
        '
        Me.Label360.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label360.Location = New System.Drawing.Point(5, 21)
        Me.Label360.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label360.Name = "Label360"
        Me.Label360.Size = New System.Drawing.Size(71, 22)
        Me.Label360.TabIndex = 3
        Me.Label360.Text = "Case-2"
        Me.Label360.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label361
        '
        Me.Label361.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label361.Location = New System.Drawing.Point(5, 105)
        Me.Label361.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label361.Name = "Label361"
        Me.Label361.Size = New System.Drawing.Size(71, 22)
        Me.Label361.TabIndex = 3
        Me.Label361.Text = "Case-6"
        Me.Label361.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label362
        '
        Me.Label362.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label362.Location = New System.Drawing.Point(5, 42)
        Me.Label362.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label362.Name = "Label362"
        Me.Label362.Size = New System.Drawing.Size(71, 22)
        Me.Label362.TabIndex = 3
        Me.Label362.Text = "Case-3"
        Me.Label362.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label432
        '
        Me.Label432.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label432.Location = New System.Drawing.Point(5, 84)
        Me.Label432.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label432.Name = "Label432"
        Me.Label432.Size = New System.Drawing.Size(71, 22)
        Me.Label432.TabIndex = 3
        Me.Label432.Text = "Case-5"
        Me.Label432.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label433
        '
        Me.Label433.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label433.Location = New System.Drawing.Point(5, 63)
        Me.Label433.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label433.Name = "Label433"
        Me.Label433.Size = New System.Drawing.Size(71, 22)
        Me.Label433.TabIndex = 3
        Me.Label433.Text = "Case-4"
        Me.Label433.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Gpb_gm0920
        '
        Me.Gpb_gm0920.Controls.Add(Me.Panel39)
        Me.Gpb_gm0920.Controls.Add(Me.Panel33)
        Me.Gpb_gm0920.Controls.Add(Me.Panel24)
        Me.Gpb_gm0920.Controls.Add(Me.GridofCombi_Hr10)
        Me.Gpb_gm0920.Location = New System.Drawing.Point(16, 28)
        Me.Gpb_gm0920.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0920.Name = "Gpb_gm0920"
        Me.Gpb_gm0920.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0920.Size = New System.Drawing.Size(911, 226)
        Me.Gpb_gm0920.TabIndex = 0
        Me.Gpb_gm0920.TabStop = False
        Me.Gpb_gm0920.Text = "終局限界状態"
        '
        'Panel39
        '
        Me.Panel39.Controls.Add(Me.Label659)
        Me.Panel39.Controls.Add(Me.Btn_gmH100)
        Me.Panel39.Controls.Add(Me.Btn_gmH101)
        Me.Panel39.Controls.Add(Me.Btn_gmH102)
        Me.Panel39.Controls.Add(Me.Btn_gmH106)
        Me.Panel39.Controls.Add(Me.Btn_gmH103)
        Me.Panel39.Controls.Add(Me.Btn_gmH105)
        Me.Panel39.Controls.Add(Me.Btn_gmH104)
        Me.Panel39.Location = New System.Drawing.Point(775, 19)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(37, 198)
        Me.Panel39.TabIndex = 146
        '
        'Label659
        '
        Me.Label659.Location = New System.Drawing.Point(6, 2)
        Me.Label659.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label659.Name = "Label659"
        Me.Label659.Size = New System.Drawing.Size(17, 45)
        Me.Label659.TabIndex = 142
        Me.Label659.Text = "削除▼"
        '
        'Btn_gmH100
        '
        Me.Btn_gmH100.Location = New System.Drawing.Point(3, 48)
        Me.Btn_gmH100.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH100.Name = "Btn_gmH100"
        Me.Btn_gmH100.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH100.TabIndex = 2
        Me.Btn_gmH100.UseVisualStyleBackColor = True
        '
        'Btn_gmH101
        '
        Me.Btn_gmH101.Location = New System.Drawing.Point(3, 69)
        Me.Btn_gmH101.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH101.Name = "Btn_gmH101"
        Me.Btn_gmH101.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH101.TabIndex = 3
        Me.Btn_gmH101.UseVisualStyleBackColor = True
        '
        'Btn_gmH102
        '
        Me.Btn_gmH102.Location = New System.Drawing.Point(3, 90)
        Me.Btn_gmH102.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH102.Name = "Btn_gmH102"
        Me.Btn_gmH102.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH102.TabIndex = 4
        Me.Btn_gmH102.UseVisualStyleBackColor = True
        '
        'Btn_gmH106
        '
        Me.Btn_gmH106.Location = New System.Drawing.Point(3, 174)
        Me.Btn_gmH106.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH106.Name = "Btn_gmH106"
        Me.Btn_gmH106.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH106.TabIndex = 7
        Me.Btn_gmH106.UseVisualStyleBackColor = True
        '
        'Btn_gmH103
        '
        Me.Btn_gmH103.Location = New System.Drawing.Point(3, 111)
        Me.Btn_gmH103.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH103.Name = "Btn_gmH103"
        Me.Btn_gmH103.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH103.TabIndex = 5
        Me.Btn_gmH103.UseVisualStyleBackColor = True
        '
        'Btn_gmH105
        '
        Me.Btn_gmH105.Location = New System.Drawing.Point(3, 153)
        Me.Btn_gmH105.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH105.Name = "Btn_gmH105"
        Me.Btn_gmH105.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH105.TabIndex = 140
        Me.Btn_gmH105.UseVisualStyleBackColor = True
        '
        'Btn_gmH104
        '
        Me.Btn_gmH104.Location = New System.Drawing.Point(3, 132)
        Me.Btn_gmH104.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH104.Name = "Btn_gmH104"
        Me.Btn_gmH104.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH104.TabIndex = 6
        Me.Btn_gmH104.UseVisualStyleBackColor = True
        '
        'Panel33
        '
        Me.Panel33.Controls.Add(Me.Lbl_gm0904)
        Me.Panel33.Controls.Add(Me.Lbl_gm09023)
        Me.Panel33.Controls.Add(Me.Label479)
        Me.Panel33.Controls.Add(Me.Lbl_gm09013)
        Me.Panel33.Controls.Add(Me.Label480)
        Me.Panel33.Controls.Add(Me.Lbl_gm09022)
        Me.Panel33.Controls.Add(Me.Label481)
        Me.Panel33.Controls.Add(Me.Lbl_gm09012)
        Me.Panel33.Controls.Add(Me.Label482)
        Me.Panel33.Controls.Add(Me.Label483)
        Me.Panel33.Controls.Add(Me.Label644)
        Me.Panel33.Controls.Add(Me.Label803)
        Me.Panel33.Controls.Add(Me.Label804)
        Me.Panel33.Controls.Add(Me.Label805)
        Me.Panel33.Controls.Add(Me.Label806)
        Me.Panel33.Controls.Add(Me.Label812)
        Me.Panel33.Controls.Add(Me.Label830)
        Me.Panel33.Location = New System.Drawing.Point(85, 16)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(690, 51)
        Me.Panel33.TabIndex = 145
        '
        'Lbl_gm0904
        '
        Me.Lbl_gm0904.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0904.Location = New System.Drawing.Point(98, 3)
        Me.Lbl_gm0904.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0904.Name = "Lbl_gm0904"
        Me.Lbl_gm0904.Size = New System.Drawing.Size(99, 25)
        Me.Lbl_gm0904.TabIndex = 4
        Me.Lbl_gm0904.Text = "　載荷重"
        Me.Lbl_gm0904.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm09023
        '
        Me.Lbl_gm09023.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm09023.Location = New System.Drawing.Point(441, 27)
        Me.Lbl_gm09023.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09023.Name = "Lbl_gm09023"
        Me.Lbl_gm09023.Size = New System.Drawing.Size(50, 24)
        Me.Lbl_gm09023.TabIndex = 3
        Me.Lbl_gm09023.Text = "地震"
        Me.Lbl_gm09023.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label479
        '
        Me.Label479.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label479.Location = New System.Drawing.Point(490, 3)
        Me.Label479.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label479.Name = "Label479"
        Me.Label479.Size = New System.Drawing.Size(197, 25)
        Me.Label479.TabIndex = 3
        Me.Label479.Text = "作用力"
        Me.Label479.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm09013
        '
        Me.Lbl_gm09013.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm09013.Location = New System.Drawing.Point(392, 27)
        Me.Lbl_gm09013.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09013.Name = "Lbl_gm09013"
        Me.Lbl_gm09013.Size = New System.Drawing.Size(50, 24)
        Me.Lbl_gm09013.TabIndex = 3
        Me.Lbl_gm09013.Text = "永続"
        Me.Lbl_gm09013.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label480
        '
        Me.Label480.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label480.Location = New System.Drawing.Point(637, 27)
        Me.Label480.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label480.Name = "Label480"
        Me.Label480.Size = New System.Drawing.Size(50, 24)
        Me.Label480.TabIndex = 3
        Me.Label480.Text = "No.04"
        Me.Label480.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm09022
        '
        Me.Lbl_gm09022.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm09022.Location = New System.Drawing.Point(147, 27)
        Me.Lbl_gm09022.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09022.Name = "Lbl_gm09022"
        Me.Lbl_gm09022.Size = New System.Drawing.Size(50, 24)
        Me.Lbl_gm09022.TabIndex = 3
        Me.Lbl_gm09022.Text = "地震"
        Me.Lbl_gm09022.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label481
        '
        Me.Label481.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label481.Location = New System.Drawing.Point(588, 27)
        Me.Label481.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label481.Name = "Label481"
        Me.Label481.Size = New System.Drawing.Size(50, 24)
        Me.Label481.TabIndex = 3
        Me.Label481.Text = "No.03"
        Me.Label481.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm09012
        '
        Me.Lbl_gm09012.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm09012.Location = New System.Drawing.Point(98, 27)
        Me.Lbl_gm09012.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09012.Name = "Lbl_gm09012"
        Me.Lbl_gm09012.Size = New System.Drawing.Size(50, 24)
        Me.Lbl_gm09012.TabIndex = 3
        Me.Lbl_gm09012.Text = "永続"
        Me.Lbl_gm09012.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label482
        '
        Me.Label482.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label482.Location = New System.Drawing.Point(539, 27)
        Me.Label482.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label482.Name = "Label482"
        Me.Label482.Size = New System.Drawing.Size(50, 24)
        Me.Label482.TabIndex = 3
        Me.Label482.Text = "No.02"
        Me.Label482.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label483
        '
        Me.Label483.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label483.Location = New System.Drawing.Point(490, 27)
        Me.Label483.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label483.Name = "Label483"
        Me.Label483.Size = New System.Drawing.Size(50, 24)
        Me.Label483.TabIndex = 3
        Me.Label483.Text = "No.01"
        Me.Label483.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label644
        '
        Me.Label644.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label644.Location = New System.Drawing.Point(392, 3)
        Me.Label644.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label644.Name = "Label644"
        Me.Label644.Size = New System.Drawing.Size(99, 25)
        Me.Label644.TabIndex = 3
        Me.Label644.Text = "クレーン荷重"
        Me.Label644.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label803
        '
        Me.Label803.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label803.Location = New System.Drawing.Point(343, 3)
        Me.Label803.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label803.Name = "Label803"
        Me.Label803.Size = New System.Drawing.Size(50, 48)
        Me.Label803.TabIndex = 3
        Me.Label803.Text = "車両" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "荷重"
        Me.Label803.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label804
        '
        Me.Label804.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label804.Location = New System.Drawing.Point(294, 3)
        Me.Label804.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label804.Name = "Label804"
        Me.Label804.Size = New System.Drawing.Size(50, 48)
        Me.Label804.TabIndex = 3
        Me.Label804.Text = "地震力"
        Me.Label804.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label805
        '
        Me.Label805.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label805.Location = New System.Drawing.Point(245, 3)
        Me.Label805.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label805.Name = "Label805"
        Me.Label805.Size = New System.Drawing.Size(50, 48)
        Me.Label805.TabIndex = 3
        Me.Label805.Text = "風" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "荷重"
        Me.Label805.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label806
        '
        Me.Label806.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label806.Location = New System.Drawing.Point(196, 3)
        Me.Label806.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label806.Name = "Label806"
        Me.Label806.Size = New System.Drawing.Size(50, 48)
        Me.Label806.TabIndex = 3
        Me.Label806.Text = "揚圧力"
        Me.Label806.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label812
        '
        Me.Label812.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label812.Location = New System.Drawing.Point(49, 3)
        Me.Label812.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label812.Name = "Label812"
        Me.Label812.Size = New System.Drawing.Size(50, 48)
        Me.Label812.TabIndex = 3
        Me.Label812.Text = "浮力"
        Me.Label812.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label830
        '
        Me.Label830.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label830.Location = New System.Drawing.Point(0, 3)
        Me.Label830.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label830.Name = "Label830"
        Me.Label830.Size = New System.Drawing.Size(50, 48)
        Me.Label830.TabIndex = 3
        Me.Label830.Text = "自重"
        Me.Label830.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.Label381)
        Me.Panel24.Controls.Add(Me.Label382)
        Me.Panel24.Controls.Add(Me.Label383)
        Me.Panel24.Controls.Add(Me.Label384)
        Me.Panel24.Controls.Add(Me.Label385)
        Me.Panel24.Controls.Add(Me.Label386)
        Me.Panel24.Controls.Add(Me.Label387)
        Me.Panel24.Location = New System.Drawing.Point(10, 66)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(76, 154)
        Me.Panel24.TabIndex = 144
        '
        'Label381
        '
        Me.Label381.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label381.Location = New System.Drawing.Point(5, 0)
        Me.Label381.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label381.Name = "Label381"
        Me.Label381.Size = New System.Drawing.Size(71, 22)
        Me.Label381.TabIndex = 3
        Me.Label381.Text = "Case-1"
        Me.Label381.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label382
        '
        Me.Label382.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label382.Location = New System.Drawing.Point(5, 126)
        Me.Label382.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label382.Name = "Label382"
        Me.Label382.Size = New System.Drawing.Size(71, 22)
        Me.Label382.TabIndex = 3
        Me.Label382.Text = "Case-7"
        Me.Label382.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label383
        '
        Me.Label383.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label383.Location = New System.Drawing.Point(5, 21)
        Me.Label383.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label383.Name = "Label383"
        Me.Label383.Size = New System.Drawing.Size(71, 22)
        Me.Label383.TabIndex = 3
        Me.Label383.Text = "Case-2"
        Me.Label383.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label384
        '
        Me.Label384.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label384.Location = New System.Drawing.Point(5, 105)
        Me.Label384.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label384.Name = "Label384"
        Me.Label384.Size = New System.Drawing.Size(71, 22)
        Me.Label384.TabIndex = 3
        Me.Label384.Text = "Case-6"
        Me.Label384.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label385
        '
        Me.Label385.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label385.Location = New System.Drawing.Point(5, 42)
        Me.Label385.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label385.Name = "Label385"
        Me.Label385.Size = New System.Drawing.Size(71, 22)
        Me.Label385.TabIndex = 3
        Me.Label385.Text = "Case-3"
        Me.Label385.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label386
        '
        Me.Label386.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label386.Location = New System.Drawing.Point(5, 84)
        Me.Label386.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label386.Name = "Label386"
        Me.Label386.Size = New System.Drawing.Size(71, 22)
        Me.Label386.TabIndex = 3
        Me.Label386.Text = "Case-5"
        Me.Label386.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label387
        '
        Me.Label387.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label387.Location = New System.Drawing.Point(5, 63)
        Me.Label387.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label387.Name = "Label387"
        Me.Label387.Size = New System.Drawing.Size(71, 22)
        Me.Label387.TabIndex = 3
        Me.Label387.Text = "Case-4"
        Me.Label387.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Tab_P093
        '
        Me.Tab_P093.Controls.Add(Me.Lbl_gm0930)
        Me.Tab_P093.Controls.Add(Me.Bt_Help093)
        Me.Tab_P093.Controls.Add(Me.GroupBox117)
        Me.Tab_P093.Controls.Add(Me.Gpb_gm0931)
        Me.Tab_P093.Controls.Add(Me.Gpb_gm0930)
        Me.Tab_P093.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P093.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P093.Name = "Tab_P093"
        Me.Tab_P093.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P093.TabIndex = 3
        Me.Tab_P093.Text = "梁－法線直角方向１"
        Me.Tab_P093.UseVisualStyleBackColor = True
        '
        'Lbl_gm0930
        '
        Me.Lbl_gm0930.AutoSize = True
        Me.Lbl_gm0930.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_gm0930.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    End Sub

End Class
