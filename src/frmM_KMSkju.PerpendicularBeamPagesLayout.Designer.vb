Partial Class frmM_KMSkju
    Inherits System.Windows.Forms.Form

    Friend WithEvents Lbl_gm0930 As System.Windows.Forms.Label
    Friend WithEvents Bt_Help093 As System.Windows.Forms.Button
    Friend WithEvents GroupBox117 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_Dm0923 As System.Windows.Forms.TextBox
    Friend WithEvents Label513 As System.Windows.Forms.Label
    Friend WithEvents Txt_Dm0922 As System.Windows.Forms.TextBox
    Friend WithEvents Label520 As System.Windows.Forms.Label
    Friend WithEvents Txt_Dm0921 As System.Windows.Forms.TextBox
    Friend WithEvents Label521 As System.Windows.Forms.Label
    Friend WithEvents Txt_Dm0920 As System.Windows.Forms.TextBox
    Friend WithEvents Label522 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0931 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel45 As System.Windows.Forms.Panel
    Friend WithEvents Label661 As System.Windows.Forms.Label
    Friend WithEvents Btn_gmH210 As System.Windows.Forms.Button
    Friend WithEvents Btn_gmH211 As System.Windows.Forms.Button
    Friend WithEvents Btn_gmH212 As System.Windows.Forms.Button
    Friend WithEvents Btn_gmH215 As System.Windows.Forms.Button
    Friend WithEvents Btn_gmH213 As System.Windows.Forms.Button
    Friend WithEvents Btn_gmH214 As System.Windows.Forms.Button
    Friend WithEvents Panel36 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_gm0907 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm09125 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm09115 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm09124 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm09114 As System.Windows.Forms.Label
    Friend WithEvents Label459 As System.Windows.Forms.Label
    Friend WithEvents Label460 As System.Windows.Forms.Label
    Friend WithEvents Label461 As System.Windows.Forms.Label
    Friend WithEvents Label462 As System.Windows.Forms.Label
    Friend WithEvents Label464 As System.Windows.Forms.Label
    Friend WithEvents Label466 As System.Windows.Forms.Label
    Friend WithEvents Label468 As System.Windows.Forms.Label
    Friend WithEvents Label484 As System.Windows.Forms.Label
    Friend WithEvents Label489 As System.Windows.Forms.Label
    Friend WithEvents Label492 As System.Windows.Forms.Label
    Friend WithEvents Label493 As System.Windows.Forms.Label
    Friend WithEvents Label495 As System.Windows.Forms.Label
    Friend WithEvents Label498 As System.Windows.Forms.Label
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents Label407 As System.Windows.Forms.Label
    Friend WithEvents Label408 As System.Windows.Forms.Label
    Friend WithEvents Label409 As System.Windows.Forms.Label
    Friend WithEvents Label410 As System.Windows.Forms.Label
    Friend WithEvents Label434 As System.Windows.Forms.Label
    Friend WithEvents Label435 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0930 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel42 As System.Windows.Forms.Panel
    Friend WithEvents Label660 As System.Windows.Forms.Label
    Friend WithEvents Btn_gmH200 As System.Windows.Forms.Button
    Friend WithEvents Btn_gmH201 As System.Windows.Forms.Button
    Friend WithEvents Btn_gmH202 As System.Windows.Forms.Button
    Friend WithEvents Btn_gmH206 As System.Windows.Forms.Button
    Friend WithEvents Btn_gmH203 As System.Windows.Forms.Button
    Friend WithEvents Btn_gmH205 As System.Windows.Forms.Button
    Friend WithEvents Btn_gmH204 As System.Windows.Forms.Button
    Friend WithEvents Panel35 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_gm0906 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm09025 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm09015 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm09024 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm09014 As System.Windows.Forms.Label
    Friend WithEvents Label314 As System.Windows.Forms.Label
    Friend WithEvents Label847 As System.Windows.Forms.Label
    Friend WithEvents Label312 As System.Windows.Forms.Label
    Friend WithEvents Label848 As System.Windows.Forms.Label
    Friend WithEvents Label849 As System.Windows.Forms.Label
    Friend WithEvents Label850 As System.Windows.Forms.Label
    Friend WithEvents Label851 As System.Windows.Forms.Label
    Friend WithEvents Label856 As System.Windows.Forms.Label
    Friend WithEvents Label858 As System.Windows.Forms.Label
    Friend WithEvents Label859 As System.Windows.Forms.Label
    Friend WithEvents Label860 As System.Windows.Forms.Label
    Friend WithEvents Label861 As System.Windows.Forms.Label
    Friend WithEvents Label862 As System.Windows.Forms.Label
    Friend WithEvents Label863 As System.Windows.Forms.Label
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Label411 As System.Windows.Forms.Label
    Friend WithEvents Label412 As System.Windows.Forms.Label
    Friend WithEvents Label413 As System.Windows.Forms.Label
    Friend WithEvents Label414 As System.Windows.Forms.Label
    Friend WithEvents Label416 As System.Windows.Forms.Label
    Friend WithEvents Label418 As System.Windows.Forms.Label
    Friend WithEvents Label420 As System.Windows.Forms.Label
    Friend WithEvents Tab_P094 As System.Windows.Forms.TabPage
    Friend WithEvents Lbl_gm0940 As System.Windows.Forms.Label
    Friend WithEvents Bt_Help094 As System.Windows.Forms.Button
    Friend WithEvents GroupBox118 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_Dm0933 As System.Windows.Forms.TextBox
    Friend WithEvents Label523 As System.Windows.Forms.Label
    Friend WithEvents Txt_Dm0932 As System.Windows.Forms.TextBox
    Friend WithEvents Label524 As System.Windows.Forms.Label
    Friend WithEvents Txt_Dm0931 As System.Windows.Forms.TextBox
    Friend WithEvents Label525 As System.Windows.Forms.Label
    Friend WithEvents Txt_Dm0930 As System.Windows.Forms.TextBox
    Friend WithEvents Label526 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0941 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0940 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel46 As System.Windows.Forms.Panel
    Friend WithEvents Label664 As System.Windows.Forms.Label
    Friend WithEvents Btn_gmH310 As System.Windows.Forms.Button
    Friend WithEvents Btn_gmH311 As System.Windows.Forms.Button
    Friend WithEvents Btn_gmH315 As System.Windows.Forms.Button
    Friend WithEvents Btn_gmH312 As System.Windows.Forms.Button
    Friend WithEvents Btn_gmH314 As System.Windows.Forms.Button
    Friend WithEvents Btn_gmH313 As System.Windows.Forms.Button
    Friend WithEvents Panel38 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_gm0909 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm09127 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm09117 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm09126 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm09116 As System.Windows.Forms.Label
    Friend WithEvents Label339 As System.Windows.Forms.Label
    Friend WithEvents Label340 As System.Windows.Forms.Label
    Friend WithEvents Label341 As System.Windows.Forms.Label
    Friend WithEvents Label342 As System.Windows.Forms.Label
    Friend WithEvents Label347 As System.Windows.Forms.Label
    Friend WithEvents Label348 As System.Windows.Forms.Label
    Friend WithEvents Label473 As System.Windows.Forms.Label
    Friend WithEvents Label474 As System.Windows.Forms.Label
    Friend WithEvents Label476 As System.Windows.Forms.Label
    Friend WithEvents Label494 As System.Windows.Forms.Label
    Friend WithEvents Label499 As System.Windows.Forms.Label
    Friend WithEvents Label500 As System.Windows.Forms.Label
    Friend WithEvents Label501 As System.Windows.Forms.Label
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    Friend WithEvents Label455 As System.Windows.Forms.Label
    Friend WithEvents Label456 As System.Windows.Forms.Label
    Friend WithEvents Label457 As System.Windows.Forms.Label
    Friend WithEvents Label458 As System.Windows.Forms.Label
    Friend WithEvents Label477 As System.Windows.Forms.Label
    Friend WithEvents Label478 As System.Windows.Forms.Label

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.Lbl_gm0930.Location = New System.Drawing.Point(13, 4)
        Me.Lbl_gm0930.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0930.Name = "Lbl_gm0930"
        Me.Lbl_gm0930.Size = New System.Drawing.Size(61, 15)
        Me.Lbl_gm0930.TabIndex = 37
        Me.Lbl_gm0930.Text = "検討名称"
        Me.Bt_Help093.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help093.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help093.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help093.Name = "Bt_Help093"
        Me.Bt_Help093.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help093.TabIndex = 3
        Me.Bt_Help093.Text = "ヘルプ"
        Me.Bt_Help093.UseVisualStyleBackColor = True
        Me.GroupBox117.Controls.Add(Me.Txt_Dm0923)
        Me.GroupBox117.Controls.Add(Me.Label513)
        Me.GroupBox117.Controls.Add(Me.Txt_Dm0922)
        Me.GroupBox117.Controls.Add(Me.Label520)
        Me.GroupBox117.Controls.Add(Me.Txt_Dm0921)
        Me.GroupBox117.Controls.Add(Me.Label521)
        Me.GroupBox117.Controls.Add(Me.Txt_Dm0920)
        Me.GroupBox117.Controls.Add(Me.Label522)
        Me.GroupBox117.Location = New System.Drawing.Point(16, 477)
        Me.GroupBox117.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox117.Name = "GroupBox117"
        Me.GroupBox117.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox117.Size = New System.Drawing.Size(756, 47)
        Me.GroupBox117.TabIndex = 2
        Me.GroupBox117.TabStop = False
        Me.GroupBox117.Text = "作用力名称"
        Me.Txt_Dm0923.Location = New System.Drawing.Point(620, 17)
        Me.Txt_Dm0923.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Dm0923.Name = "Txt_Dm0923"
        Me.Txt_Dm0923.Size = New System.Drawing.Size(119, 22)
        Me.Txt_Dm0923.TabIndex = 3
        Me.Label513.AutoSize = True
        Me.Label513.Location = New System.Drawing.Point(575, 21)
        Me.Label513.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label513.Name = "Label513"
        Me.Label513.Size = New System.Drawing.Size(44, 15)
        Me.Label513.TabIndex = 6
        Me.Label513.Text = "No.04"
        Me.Txt_Dm0922.Location = New System.Drawing.Point(432, 17)
        Me.Txt_Dm0922.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Dm0922.Name = "Txt_Dm0922"
        Me.Txt_Dm0922.Size = New System.Drawing.Size(119, 22)
        Me.Txt_Dm0922.TabIndex = 2
        Me.Label520.AutoSize = True
        Me.Label520.Location = New System.Drawing.Point(387, 21)
        Me.Label520.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label520.Name = "Label520"
        Me.Label520.Size = New System.Drawing.Size(44, 15)
        Me.Label520.TabIndex = 4
        Me.Label520.Text = "No.03"
        Me.Txt_Dm0921.Location = New System.Drawing.Point(245, 17)
        Me.Txt_Dm0921.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Dm0921.Name = "Txt_Dm0921"
        Me.Txt_Dm0921.Size = New System.Drawing.Size(119, 22)
        Me.Txt_Dm0921.TabIndex = 1
        Me.Label521.AutoSize = True
        Me.Label521.Location = New System.Drawing.Point(200, 21)
        Me.Label521.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label521.Name = "Label521"
        Me.Label521.Size = New System.Drawing.Size(44, 15)
        Me.Label521.TabIndex = 2
        Me.Label521.Text = "No.02"
        Me.Txt_Dm0920.Location = New System.Drawing.Point(63, 17)
        Me.Txt_Dm0920.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Dm0920.Name = "Txt_Dm0920"
        Me.Txt_Dm0920.Size = New System.Drawing.Size(119, 22)
        Me.Txt_Dm0920.TabIndex = 0
        Me.Label522.AutoSize = True
        Me.Label522.Location = New System.Drawing.Point(17, 21)
        Me.Label522.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label522.Name = "Label522"
        Me.Label522.Size = New System.Drawing.Size(44, 15)
        Me.Label522.TabIndex = 0
        Me.Label522.Text = "No.01"
        Me.Gpb_gm0931.Controls.Add(Me.Panel45)
        Me.Gpb_gm0931.Controls.Add(Me.Panel36)
        Me.Gpb_gm0931.Controls.Add(Me.Panel29)
        Me.Gpb_gm0931.Controls.Add(Me.GridofCombi_Hr21)
        Me.Gpb_gm0931.Location = New System.Drawing.Point(16, 261)
        Me.Gpb_gm0931.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0931.Name = "Gpb_gm0931"
        Me.Gpb_gm0931.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0931.Size = New System.Drawing.Size(911, 207)
        Me.Gpb_gm0931.TabIndex = 1
        Me.Gpb_gm0931.TabStop = False
        Me.Gpb_gm0931.Text = "使用限界状態"
        Me.Panel45.Controls.Add(Me.Label661)
        Me.Panel45.Controls.Add(Me.Btn_gmH210)
        Me.Panel45.Controls.Add(Me.Btn_gmH211)
        Me.Panel45.Controls.Add(Me.Btn_gmH212)
        Me.Panel45.Controls.Add(Me.Btn_gmH215)
        Me.Panel45.Controls.Add(Me.Btn_gmH213)
        Me.Panel45.Controls.Add(Me.Btn_gmH214)
        Me.Panel45.Location = New System.Drawing.Point(824, 19)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(37, 177)
        Me.Panel45.TabIndex = 165
        Me.Label661.Location = New System.Drawing.Point(6, 2)
        Me.Label661.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label661.Name = "Label661"
        Me.Label661.Size = New System.Drawing.Size(17, 45)
        Me.Label661.TabIndex = 161
        Me.Label661.Text = "削除▼"
        Me.Btn_gmH210.Location = New System.Drawing.Point(3, 48)
        Me.Btn_gmH210.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH210.Name = "Btn_gmH210"
        Me.Btn_gmH210.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH210.TabIndex = 1
        Me.Btn_gmH210.UseVisualStyleBackColor = True
        Me.Btn_gmH211.Location = New System.Drawing.Point(3, 69)
        Me.Btn_gmH211.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH211.Name = "Btn_gmH211"
        Me.Btn_gmH211.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH211.TabIndex = 2
        Me.Btn_gmH211.UseVisualStyleBackColor = True
        Me.Btn_gmH212.Location = New System.Drawing.Point(3, 90)
        Me.Btn_gmH212.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH212.Name = "Btn_gmH212"
        Me.Btn_gmH212.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH212.TabIndex = 3
        Me.Btn_gmH212.UseVisualStyleBackColor = True
        Me.Btn_gmH215.Location = New System.Drawing.Point(3, 153)
        Me.Btn_gmH215.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH215.Name = "Btn_gmH215"
        Me.Btn_gmH215.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH215.TabIndex = 6
        Me.Btn_gmH215.UseVisualStyleBackColor = True
        Me.Btn_gmH213.Location = New System.Drawing.Point(3, 111)
        Me.Btn_gmH213.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH213.Name = "Btn_gmH213"
        Me.Btn_gmH213.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH213.TabIndex = 4
        Me.Btn_gmH213.UseVisualStyleBackColor = True
        Me.Btn_gmH214.Location = New System.Drawing.Point(3, 132)
        Me.Btn_gmH214.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH214.Name = "Btn_gmH214"
        Me.Btn_gmH214.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH214.TabIndex = 5
        Me.Btn_gmH214.UseVisualStyleBackColor = True
        Me.Panel36.Controls.Add(Me.Lbl_gm0907)
        Me.Panel36.Controls.Add(Me.Lbl_gm09125)
        Me.Panel36.Controls.Add(Me.Lbl_gm09115)
        Me.Panel36.Controls.Add(Me.Lbl_gm09124)
        Me.Panel36.Controls.Add(Me.Lbl_gm09114)
        Me.Panel36.Controls.Add(Me.Label459)
        Me.Panel36.Controls.Add(Me.Label460)
        Me.Panel36.Controls.Add(Me.Label461)
        Me.Panel36.Controls.Add(Me.Label462)
        Me.Panel36.Controls.Add(Me.Label464)
        Me.Panel36.Controls.Add(Me.Label466)
        Me.Panel36.Controls.Add(Me.Label468)
        Me.Panel36.Controls.Add(Me.Label484)
        Me.Panel36.Controls.Add(Me.Label489)
        Me.Panel36.Controls.Add(Me.Label492)
        Me.Panel36.Controls.Add(Me.Label493)
        Me.Panel36.Controls.Add(Me.Label495)
        Me.Panel36.Controls.Add(Me.Label498)
        Me.Panel36.Location = New System.Drawing.Point(85, 16)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(739, 51)
        Me.Panel36.TabIndex = 164
        Me.Lbl_gm0907.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0907.Location = New System.Drawing.Point(98, 3)
        Me.Lbl_gm0907.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0907.Name = "Lbl_gm0907"
        Me.Lbl_gm0907.Size = New System.Drawing.Size(99, 25)
        Me.Lbl_gm0907.TabIndex = 4
        Me.Lbl_gm0907.Text = "　載荷重"
        Me.Lbl_gm0907.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_gm09125.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm09125.Location = New System.Drawing.Point(490, 27)
        Me.Lbl_gm09125.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09125.Name = "Lbl_gm09125"
        Me.Lbl_gm09125.Size = New System.Drawing.Size(50, 24)
        Me.Lbl_gm09125.TabIndex = 3
        Me.Lbl_gm09125.Text = "地震"
        Me.Lbl_gm09125.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_gm09115.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm09115.Location = New System.Drawing.Point(441, 27)
        Me.Lbl_gm09115.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09115.Name = "Lbl_gm09115"
        Me.Lbl_gm09115.Size = New System.Drawing.Size(50, 24)
        Me.Lbl_gm09115.TabIndex = 3
        Me.Lbl_gm09115.Text = "永続"
        Me.Lbl_gm09115.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_gm09124.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm09124.Location = New System.Drawing.Point(147, 27)
        Me.Lbl_gm09124.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09124.Name = "Lbl_gm09124"
        Me.Lbl_gm09124.Size = New System.Drawing.Size(50, 24)
        Me.Lbl_gm09124.TabIndex = 3
        Me.Lbl_gm09124.Text = "地震"
        Me.Lbl_gm09124.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_gm09114.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm09114.Location = New System.Drawing.Point(98, 27)
        Me.Lbl_gm09114.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09114.Name = "Lbl_gm09114"
        Me.Lbl_gm09114.Size = New System.Drawing.Size(50, 24)
        Me.Lbl_gm09114.TabIndex = 3
        Me.Lbl_gm09114.Text = "永続"
        Me.Lbl_gm09114.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label459.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label459.Location = New System.Drawing.Point(245, 3)
        Me.Label459.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label459.Name = "Label459"
        Me.Label459.Size = New System.Drawing.Size(50, 48)
        Me.Label459.TabIndex = 3
        Me.Label459.Text = "接岸力"
        Me.Label459.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label460.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label460.Location = New System.Drawing.Point(539, 3)
        Me.Label460.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label460.Name = "Label460"
        Me.Label460.Size = New System.Drawing.Size(197, 25)
        Me.Label460.TabIndex = 3
        Me.Label460.Text = "作用力"
        Me.Label460.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label461.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label461.Location = New System.Drawing.Point(196, 3)
        Me.Label461.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label461.Name = "Label461"
        Me.Label461.Size = New System.Drawing.Size(50, 48)
        Me.Label461.TabIndex = 3
        Me.Label461.Text = "牽引力"
        Me.Label461.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label462.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label462.Location = New System.Drawing.Point(686, 27)
        Me.Label462.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label462.Name = "Label462"
        Me.Label462.Size = New System.Drawing.Size(50, 24)
        Me.Label462.TabIndex = 3
        Me.Label462.Text = "No.04"
        Me.Label462.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label464.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label464.Location = New System.Drawing.Point(637, 27)
        Me.Label464.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label464.Name = "Label464"
        Me.Label464.Size = New System.Drawing.Size(50, 24)
        Me.Label464.TabIndex = 3
        Me.Label464.Text = "No.03"
        Me.Label464.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label466.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label466.Location = New System.Drawing.Point(588, 27)
        Me.Label466.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label466.Name = "Label466"
        Me.Label466.Size = New System.Drawing.Size(50, 24)
        Me.Label466.TabIndex = 3
        Me.Label466.Text = "No.02"
        Me.Label466.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label468.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label468.Location = New System.Drawing.Point(539, 27)
        Me.Label468.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label468.Name = "Label468"
        Me.Label468.Size = New System.Drawing.Size(50, 24)
        Me.Label468.TabIndex = 3
        Me.Label468.Text = "No.01"
        Me.Label468.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label484.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label484.Location = New System.Drawing.Point(441, 3)
        Me.Label484.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label484.Name = "Label484"
        Me.Label484.Size = New System.Drawing.Size(99, 25)
        Me.Label484.TabIndex = 3
        Me.Label484.Text = "クレーン荷重"
        Me.Label484.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label489.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label489.Location = New System.Drawing.Point(392, 3)
        Me.Label489.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label489.Name = "Label489"
        Me.Label489.Size = New System.Drawing.Size(50, 48)
        Me.Label489.TabIndex = 3
        Me.Label489.Text = "車両" & vbCrLf & "荷重"
        Me.Label489.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label492.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label492.Location = New System.Drawing.Point(343, 3)
        Me.Label492.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label492.Name = "Label492"
        Me.Label492.Size = New System.Drawing.Size(50, 48)
        Me.Label492.TabIndex = 3
        Me.Label492.Text = "地震力"
        Me.Label492.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label493.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label493.Location = New System.Drawing.Point(294, 3)
        Me.Label493.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label493.Name = "Label493"
        Me.Label493.Size = New System.Drawing.Size(50, 48)
        Me.Label493.TabIndex = 3
        Me.Label493.Text = "風" & vbCrLf & "荷重"
        Me.Label493.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label495.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label495.Location = New System.Drawing.Point(49, 3)
        Me.Label495.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label495.Name = "Label495"
        Me.Label495.Size = New System.Drawing.Size(50, 48)
        Me.Label495.TabIndex = 3
        Me.Label495.Text = "浮力"
        Me.Label495.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label498.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label498.Location = New System.Drawing.Point(0, 3)
        Me.Label498.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label498.Name = "Label498"
        Me.Label498.Size = New System.Drawing.Size(50, 48)
        Me.Label498.TabIndex = 3
        Me.Label498.Text = "自重"
        Me.Label498.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Panel29.Controls.Add(Me.Label407)
        Me.Panel29.Controls.Add(Me.Label408)
        Me.Panel29.Controls.Add(Me.Label409)
        Me.Panel29.Controls.Add(Me.Label410)
        Me.Panel29.Controls.Add(Me.Label434)
        Me.Panel29.Controls.Add(Me.Label435)
        Me.Panel29.Location = New System.Drawing.Point(10, 66)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(76, 135)
        Me.Panel29.TabIndex = 163
        Me.Label407.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label407.Location = New System.Drawing.Point(5, 0)
        Me.Label407.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label407.Name = "Label407"
        Me.Label407.Size = New System.Drawing.Size(71, 22)
        Me.Label407.TabIndex = 3
        Me.Label407.Text = "Case-1"
        Me.Label407.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label408.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label408.Location = New System.Drawing.Point(5, 21)
        Me.Label408.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label408.Name = "Label408"
        Me.Label408.Size = New System.Drawing.Size(71, 22)
        Me.Label408.TabIndex = 3
        Me.Label408.Text = "Case-2"
        Me.Label408.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label409.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label409.Location = New System.Drawing.Point(5, 105)
        Me.Label409.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label409.Name = "Label409"
        Me.Label409.Size = New System.Drawing.Size(71, 22)
        Me.Label409.TabIndex = 3
        Me.Label409.Text = "Case-6"
        Me.Label409.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label410.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label410.Location = New System.Drawing.Point(5, 42)
        Me.Label410.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label410.Name = "Label410"
        Me.Label410.Size = New System.Drawing.Size(71, 22)
        Me.Label410.TabIndex = 3
        Me.Label410.Text = "Case-3"
        Me.Label410.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label434.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label434.Location = New System.Drawing.Point(5, 84)
        Me.Label434.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label434.Name = "Label434"
        Me.Label434.Size = New System.Drawing.Size(71, 22)
        Me.Label434.TabIndex = 3
        Me.Label434.Text = "Case-5"
        Me.Label434.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label435.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label435.Location = New System.Drawing.Point(5, 63)
        Me.Label435.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label435.Name = "Label435"
        Me.Label435.Size = New System.Drawing.Size(71, 22)
        Me.Label435.TabIndex = 3
        Me.Label435.Text = "Case-4"
        Me.Label435.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Gpb_gm0930.Controls.Add(Me.Panel42)
        Me.Gpb_gm0930.Controls.Add(Me.Panel35)
        Me.Gpb_gm0930.Controls.Add(Me.Panel25)
        Me.Gpb_gm0930.Controls.Add(Me.GridofCombi_Hr20)
        Me.Gpb_gm0930.Location = New System.Drawing.Point(16, 28)
        Me.Gpb_gm0930.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0930.Name = "Gpb_gm0930"
        Me.Gpb_gm0930.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0930.Size = New System.Drawing.Size(911, 226)
        Me.Gpb_gm0930.TabIndex = 0
        Me.Gpb_gm0930.TabStop = False
        Me.Gpb_gm0930.Text = "終局限界状態"
        Me.Panel42.Controls.Add(Me.Label660)
        Me.Panel42.Controls.Add(Me.Btn_gmH200)
        Me.Panel42.Controls.Add(Me.Btn_gmH201)
        Me.Panel42.Controls.Add(Me.Btn_gmH202)
        Me.Panel42.Controls.Add(Me.Btn_gmH206)
        Me.Panel42.Controls.Add(Me.Btn_gmH203)
        Me.Panel42.Controls.Add(Me.Btn_gmH205)
        Me.Panel42.Controls.Add(Me.Btn_gmH204)
        Me.Panel42.Location = New System.Drawing.Point(873, 19)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(35, 198)
        Me.Panel42.TabIndex = 147
        Me.Label660.Location = New System.Drawing.Point(7, 2)
        Me.Label660.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label660.Name = "Label660"
        Me.Label660.Size = New System.Drawing.Size(17, 45)
        Me.Label660.TabIndex = 142
        Me.Label660.Text = "削除▼"
        Me.Btn_gmH200.Location = New System.Drawing.Point(3, 48)
        Me.Btn_gmH200.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH200.Name = "Btn_gmH200"
        Me.Btn_gmH200.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH200.TabIndex = 1
        Me.Btn_gmH200.UseVisualStyleBackColor = True
        Me.Btn_gmH201.Location = New System.Drawing.Point(3, 69)
        Me.Btn_gmH201.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH201.Name = "Btn_gmH201"
        Me.Btn_gmH201.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH201.TabIndex = 2
        Me.Btn_gmH201.UseVisualStyleBackColor = True
        Me.Btn_gmH202.Location = New System.Drawing.Point(3, 90)
        Me.Btn_gmH202.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH202.Name = "Btn_gmH202"
        Me.Btn_gmH202.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH202.TabIndex = 3
        Me.Btn_gmH202.UseVisualStyleBackColor = True
        Me.Btn_gmH206.Location = New System.Drawing.Point(3, 174)
        Me.Btn_gmH206.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH206.Name = "Btn_gmH206"
        Me.Btn_gmH206.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH206.TabIndex = 7
        Me.Btn_gmH206.UseVisualStyleBackColor = True
        Me.Btn_gmH203.Location = New System.Drawing.Point(3, 111)
        Me.Btn_gmH203.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH203.Name = "Btn_gmH203"
        Me.Btn_gmH203.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH203.TabIndex = 5
        Me.Btn_gmH203.UseVisualStyleBackColor = True
        Me.Btn_gmH205.Location = New System.Drawing.Point(3, 153)
        Me.Btn_gmH205.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH205.Name = "Btn_gmH205"
        Me.Btn_gmH205.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH205.TabIndex = 6
        Me.Btn_gmH205.UseVisualStyleBackColor = True
        Me.Btn_gmH204.Location = New System.Drawing.Point(3, 132)
        Me.Btn_gmH204.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH204.Name = "Btn_gmH204"
        Me.Btn_gmH204.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH204.TabIndex = 139
        Me.Btn_gmH204.UseVisualStyleBackColor = True
        Me.Panel35.Controls.Add(Me.Lbl_gm0906)
        Me.Panel35.Controls.Add(Me.Lbl_gm09025)
        Me.Panel35.Controls.Add(Me.Lbl_gm09015)
        Me.Panel35.Controls.Add(Me.Lbl_gm09024)
        Me.Panel35.Controls.Add(Me.Lbl_gm09014)
        Me.Panel35.Controls.Add(Me.Label314)
        Me.Panel35.Controls.Add(Me.Label847)
        Me.Panel35.Controls.Add(Me.Label312)
        Me.Panel35.Controls.Add(Me.Label848)
        Me.Panel35.Controls.Add(Me.Label849)
        Me.Panel35.Controls.Add(Me.Label850)
        Me.Panel35.Controls.Add(Me.Label851)
        Me.Panel35.Controls.Add(Me.Label856)
        Me.Panel35.Controls.Add(Me.Label858)
        Me.Panel35.Controls.Add(Me.Label859)
        Me.Panel35.Controls.Add(Me.Label860)
        Me.Panel35.Controls.Add(Me.Label861)
        Me.Panel35.Controls.Add(Me.Label862)
        Me.Panel35.Controls.Add(Me.Label863)
        Me.Panel35.Location = New System.Drawing.Point(85, 16)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(788, 51)
        Me.Panel35.TabIndex = 146
        Me.Lbl_gm0906.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0906.Location = New System.Drawing.Point(98, 3)
        Me.Lbl_gm0906.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0906.Name = "Lbl_gm0906"
        Me.Lbl_gm0906.Size = New System.Drawing.Size(99, 25)
        Me.Lbl_gm0906.TabIndex = 4
        Me.Lbl_gm0906.Text = "　載荷重"
        Me.Lbl_gm0906.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_gm09025.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm09025.Location = New System.Drawing.Point(539, 27)
        Me.Lbl_gm09025.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09025.Name = "Lbl_gm09025"
        Me.Lbl_gm09025.Size = New System.Drawing.Size(50, 24)
        Me.Lbl_gm09025.TabIndex = 3
        Me.Lbl_gm09025.Text = "地震"
        Me.Lbl_gm09025.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_gm09015.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm09015.Location = New System.Drawing.Point(490, 27)
        Me.Lbl_gm09015.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09015.Name = "Lbl_gm09015"
        Me.Lbl_gm09015.Size = New System.Drawing.Size(50, 24)
        Me.Lbl_gm09015.TabIndex = 3
        Me.Lbl_gm09015.Text = "永続"
        Me.Lbl_gm09015.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_gm09024.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm09024.Location = New System.Drawing.Point(147, 27)
        Me.Lbl_gm09024.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09024.Name = "Lbl_gm09024"
        Me.Lbl_gm09024.Size = New System.Drawing.Size(50, 24)
        Me.Lbl_gm09024.TabIndex = 3
        Me.Lbl_gm09024.Text = "地震"
        Me.Lbl_gm09024.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_gm09014.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm09014.Location = New System.Drawing.Point(98, 27)
        Me.Lbl_gm09014.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09014.Name = "Lbl_gm09014"
        Me.Lbl_gm09014.Size = New System.Drawing.Size(50, 24)
        Me.Lbl_gm09014.TabIndex = 3
        Me.Lbl_gm09014.Text = "永続"
        Me.Lbl_gm09014.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label314.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label314.Location = New System.Drawing.Point(294, 3)
        Me.Label314.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(50, 48)
        Me.Label314.TabIndex = 3
        Me.Label314.Text = "接岸力"
        Me.Label314.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label847.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label847.Location = New System.Drawing.Point(588, 3)
        Me.Label847.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label847.Name = "Label847"
        Me.Label847.Size = New System.Drawing.Size(197, 25)
        Me.Label847.TabIndex = 3
        Me.Label847.Text = "作用力"
        Me.Label847.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label312.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label312.Location = New System.Drawing.Point(245, 3)
        Me.Label312.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label312.Name = "Label312"
        Me.Label312.Size = New System.Drawing.Size(50, 48)
        Me.Label312.TabIndex = 3
        Me.Label312.Text = "牽引力"
        Me.Label312.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label848.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label848.Location = New System.Drawing.Point(735, 27)
        Me.Label848.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label848.Name = "Label848"
        Me.Label848.Size = New System.Drawing.Size(50, 24)
        Me.Label848.TabIndex = 3
        Me.Label848.Text = "No.04"
        Me.Label848.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label849.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label849.Location = New System.Drawing.Point(686, 27)
        Me.Label849.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label849.Name = "Label849"
        Me.Label849.Size = New System.Drawing.Size(50, 24)
        Me.Label849.TabIndex = 3
        Me.Label849.Text = "No.03"
        Me.Label849.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label850.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label850.Location = New System.Drawing.Point(637, 27)
        Me.Label850.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label850.Name = "Label850"
        Me.Label850.Size = New System.Drawing.Size(50, 24)
        Me.Label850.TabIndex = 3
        Me.Label850.Text = "No.02"
        Me.Label850.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label851.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label851.Location = New System.Drawing.Point(588, 27)
        Me.Label851.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label851.Name = "Label851"
        Me.Label851.Size = New System.Drawing.Size(50, 24)
        Me.Label851.TabIndex = 3
        Me.Label851.Text = "No.01"
        Me.Label851.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label856.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label856.Location = New System.Drawing.Point(490, 3)
        Me.Label856.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label856.Name = "Label856"
        Me.Label856.Size = New System.Drawing.Size(99, 25)
        Me.Label856.TabIndex = 3
        Me.Label856.Text = "クレーン荷重"
        Me.Label856.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label858.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label858.Location = New System.Drawing.Point(441, 3)
        Me.Label858.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label858.Name = "Label858"
        Me.Label858.Size = New System.Drawing.Size(50, 48)
        Me.Label858.TabIndex = 3
        Me.Label858.Text = "車両" & vbCrLf & "荷重"
        Me.Label858.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label859.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label859.Location = New System.Drawing.Point(392, 3)
        Me.Label859.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label859.Name = "Label859"
        Me.Label859.Size = New System.Drawing.Size(50, 48)
        Me.Label859.TabIndex = 3
        Me.Label859.Text = "地震力"
        Me.Label859.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label860.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label860.Location = New System.Drawing.Point(343, 3)
        Me.Label860.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label860.Name = "Label860"
        Me.Label860.Size = New System.Drawing.Size(50, 48)
        Me.Label860.TabIndex = 3
        Me.Label860.Text = "風" & vbCrLf & "荷重"
        Me.Label860.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label861.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label861.Location = New System.Drawing.Point(196, 3)
        Me.Label861.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label861.Name = "Label861"
        Me.Label861.Size = New System.Drawing.Size(50, 48)
        Me.Label861.TabIndex = 3
        Me.Label861.Text = "揚圧力"
        Me.Label861.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label862.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label862.Location = New System.Drawing.Point(49, 3)
        Me.Label862.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label862.Name = "Label862"
        Me.Label862.Size = New System.Drawing.Size(50, 48)
        Me.Label862.TabIndex = 3
        Me.Label862.Text = "浮力"
        Me.Label862.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label863.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label863.Location = New System.Drawing.Point(0, 3)
        Me.Label863.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label863.Name = "Label863"
        Me.Label863.Size = New System.Drawing.Size(50, 48)
        Me.Label863.TabIndex = 3
        Me.Label863.Text = "自重"
        Me.Label863.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Panel25.Controls.Add(Me.Label411)
        Me.Panel25.Controls.Add(Me.Label412)
        Me.Panel25.Controls.Add(Me.Label413)
        Me.Panel25.Controls.Add(Me.Label414)
        Me.Panel25.Controls.Add(Me.Label416)
        Me.Panel25.Controls.Add(Me.Label418)
        Me.Panel25.Controls.Add(Me.Label420)
        Me.Panel25.Location = New System.Drawing.Point(10, 66)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(76, 154)
        Me.Panel25.TabIndex = 144
        Me.Label411.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label411.Location = New System.Drawing.Point(5, 0)
        Me.Label411.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label411.Name = "Label411"
        Me.Label411.Size = New System.Drawing.Size(71, 22)
        Me.Label411.TabIndex = 3
        Me.Label411.Text = "Case-1"
        Me.Label411.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label412.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label412.Location = New System.Drawing.Point(5, 126)
        Me.Label412.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label412.Name = "Label412"
        Me.Label412.Size = New System.Drawing.Size(71, 22)
        Me.Label412.TabIndex = 3
        Me.Label412.Text = "Case-7"
        Me.Label412.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label413.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label413.Location = New System.Drawing.Point(5, 21)
        Me.Label413.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label413.Name = "Label413"
        Me.Label413.Size = New System.Drawing.Size(71, 22)
        Me.Label413.TabIndex = 3
        Me.Label413.Text = "Case-2"
        Me.Label413.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label414.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label414.Location = New System.Drawing.Point(5, 105)
        Me.Label414.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label414.Name = "Label414"
        Me.Label414.Size = New System.Drawing.Size(71, 22)
        Me.Label414.TabIndex = 3
        Me.Label414.Text = "Case-6"
        Me.Label414.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label416.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label416.Location = New System.Drawing.Point(5, 42)
        Me.Label416.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label416.Name = "Label416"
        Me.Label416.Size = New System.Drawing.Size(71, 22)
        Me.Label416.TabIndex = 3
        Me.Label416.Text = "Case-3"
        Me.Label416.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label418.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label418.Location = New System.Drawing.Point(5, 84)
        Me.Label418.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label418.Name = "Label418"
        Me.Label418.Size = New System.Drawing.Size(71, 22)
        Me.Label418.TabIndex = 3
        Me.Label418.Text = "Case-5"
        Me.Label418.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label420.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label420.Location = New System.Drawing.Point(5, 63)
        Me.Label420.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label420.Name = "Label420"
        Me.Label420.Size = New System.Drawing.Size(71, 22)
        Me.Label420.TabIndex = 3
        Me.Label420.Text = "Case-4"
        Me.Label420.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Tab_P094.Controls.Add(Me.Lbl_gm0940)
        Me.Tab_P094.Controls.Add(Me.Bt_Help094)
        Me.Tab_P094.Controls.Add(Me.GroupBox118)
        Me.Tab_P094.Controls.Add(Me.Gpb_gm0941)
        Me.Tab_P094.Controls.Add(Me.Gpb_gm0940)
        Me.Tab_P094.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P094.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P094.Name = "Tab_P094"
        Me.Tab_P094.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P094.TabIndex = 4
        Me.Tab_P094.Text = "梁－法線直角方向２"
        Me.Tab_P094.UseVisualStyleBackColor = True
        Me.Lbl_gm0940.AutoSize = True
        Me.Lbl_gm0940.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_gm0940.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0940.Location = New System.Drawing.Point(13, 4)
        Me.Lbl_gm0940.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0940.Name = "Lbl_gm0940"
        Me.Lbl_gm0940.Size = New System.Drawing.Size(61, 15)
        Me.Lbl_gm0940.TabIndex = 37
        Me.Lbl_gm0940.Text = "検討名称"
        Me.Bt_Help094.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help094.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help094.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help094.Name = "Bt_Help094"
        Me.Bt_Help094.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help094.TabIndex = 3
        Me.Bt_Help094.Text = "ヘルプ"
        Me.Bt_Help094.UseVisualStyleBackColor = True
        Me.GroupBox118.Controls.Add(Me.Txt_Dm0933)
        Me.GroupBox118.Controls.Add(Me.Label523)
        Me.GroupBox118.Controls.Add(Me.Txt_Dm0932)
        Me.GroupBox118.Controls.Add(Me.Label524)
        Me.GroupBox118.Controls.Add(Me.Txt_Dm0931)
        Me.GroupBox118.Controls.Add(Me.Label525)
        Me.GroupBox118.Controls.Add(Me.Txt_Dm0930)
        Me.GroupBox118.Controls.Add(Me.Label526)
        Me.GroupBox118.Location = New System.Drawing.Point(16, 477)
        Me.GroupBox118.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox118.Name = "GroupBox118"
        Me.GroupBox118.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox118.Size = New System.Drawing.Size(756, 47)
        Me.GroupBox118.TabIndex = 2
        Me.GroupBox118.TabStop = False
        Me.GroupBox118.Text = "作用力名称"
        Me.Txt_Dm0933.Location = New System.Drawing.Point(620, 17)
        Me.Txt_Dm0933.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Dm0933.Name = "Txt_Dm0933"
        Me.Txt_Dm0933.Size = New System.Drawing.Size(119, 22)
        Me.Txt_Dm0933.TabIndex = 3
        Me.Label523.AutoSize = True
        Me.Label523.Location = New System.Drawing.Point(575, 21)
        Me.Label523.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label523.Name = "Label523"
        Me.Label523.Size = New System.Drawing.Size(44, 15)
        Me.Label523.TabIndex = 6
        Me.Label523.Text = "No.04"
        Me.Txt_Dm0932.Location = New System.Drawing.Point(432, 17)
        Me.Txt_Dm0932.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Dm0932.Name = "Txt_Dm0932"
        Me.Txt_Dm0932.Size = New System.Drawing.Size(119, 22)
        Me.Txt_Dm0932.TabIndex = 2
        Me.Label524.AutoSize = True
        Me.Label524.Location = New System.Drawing.Point(387, 21)
        Me.Label524.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label524.Name = "Label524"
        Me.Label524.Size = New System.Drawing.Size(44, 15)
        Me.Label524.TabIndex = 4
        Me.Label524.Text = "No.03"
        Me.Txt_Dm0931.Location = New System.Drawing.Point(245, 17)
        Me.Txt_Dm0931.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Dm0931.Name = "Txt_Dm0931"
        Me.Txt_Dm0931.Size = New System.Drawing.Size(119, 22)
        Me.Txt_Dm0931.TabIndex = 1
        Me.Label525.AutoSize = True
        Me.Label525.Location = New System.Drawing.Point(200, 21)
        Me.Label525.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label525.Name = "Label525"
        Me.Label525.Size = New System.Drawing.Size(44, 15)
        Me.Label525.TabIndex = 2
        Me.Label525.Text = "No.02"
        Me.Txt_Dm0930.Location = New System.Drawing.Point(63, 17)
        Me.Txt_Dm0930.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Dm0930.Name = "Txt_Dm0930"
        Me.Txt_Dm0930.Size = New System.Drawing.Size(119, 22)
        Me.Txt_Dm0930.TabIndex = 0
        Me.Label526.AutoSize = True
        Me.Label526.Location = New System.Drawing.Point(17, 21)
        Me.Label526.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label526.Name = "Label526"
        Me.Label526.Size = New System.Drawing.Size(44, 15)
        Me.Label526.TabIndex = 0
        Me.Label526.Text = "No.01"
        Me.Gpb_gm0941.Controls.Add(Me.Panel46)
        Me.Gpb_gm0941.Controls.Add(Me.Panel38)
        Me.Gpb_gm0941.Controls.Add(Me.Panel32)
        Me.Gpb_gm0941.Controls.Add(Me.GridofCombi_Hr31)
        Me.Gpb_gm0941.Location = New System.Drawing.Point(16, 261)
        Me.Gpb_gm0941.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0941.Name = "Gpb_gm0941"
        Me.Gpb_gm0941.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0941.Size = New System.Drawing.Size(911, 207)
        Me.Gpb_gm0941.TabIndex = 1
        Me.Gpb_gm0941.TabStop = False
        Me.Gpb_gm0941.Text = "使用限界状態"
        Me.Panel46.Controls.Add(Me.Label664)
        Me.Panel46.Controls.Add(Me.Btn_gmH310)
        Me.Panel46.Controls.Add(Me.Btn_gmH311)
        Me.Panel46.Controls.Add(Me.Btn_gmH315)
        Me.Panel46.Controls.Add(Me.Btn_gmH312)
        Me.Panel46.Controls.Add(Me.Btn_gmH314)
        Me.Panel46.Controls.Add(Me.Btn_gmH313)
        Me.Panel46.Location = New System.Drawing.Point(824, 19)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(37, 177)
        Me.Panel46.TabIndex = 166
        Me.Label664.Location = New System.Drawing.Point(6, 2)
        Me.Label664.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label664.Name = "Label664"
        Me.Label664.Size = New System.Drawing.Size(17, 45)
        Me.Label664.TabIndex = 155
        Me.Label664.Text = "削除▼"
        Me.Btn_gmH310.Location = New System.Drawing.Point(3, 48)
        Me.Btn_gmH310.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH310.Name = "Btn_gmH310"
        Me.Btn_gmH310.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH310.TabIndex = 2
        Me.Btn_gmH310.UseVisualStyleBackColor = True
        Me.Btn_gmH311.Location = New System.Drawing.Point(3, 69)
        Me.Btn_gmH311.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH311.Name = "Btn_gmH311"
        Me.Btn_gmH311.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH311.TabIndex = 150
        Me.Btn_gmH311.UseVisualStyleBackColor = True
        Me.Btn_gmH315.Location = New System.Drawing.Point(3, 153)
        Me.Btn_gmH315.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH315.Name = "Btn_gmH315"
        Me.Btn_gmH315.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH315.TabIndex = 6
        Me.Btn_gmH315.UseVisualStyleBackColor = True
        Me.Btn_gmH312.Location = New System.Drawing.Point(3, 90)
        Me.Btn_gmH312.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH312.Name = "Btn_gmH312"
        Me.Btn_gmH312.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH312.TabIndex = 3
        Me.Btn_gmH312.UseVisualStyleBackColor = True
        Me.Btn_gmH314.Location = New System.Drawing.Point(3, 132)
        Me.Btn_gmH314.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH314.Name = "Btn_gmH314"
        Me.Btn_gmH314.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH314.TabIndex = 153
        Me.Btn_gmH314.UseVisualStyleBackColor = True
        Me.Btn_gmH313.Location = New System.Drawing.Point(3, 111)
        Me.Btn_gmH313.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH313.Name = "Btn_gmH313"
        Me.Btn_gmH313.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH313.TabIndex = 5
        Me.Btn_gmH313.UseVisualStyleBackColor = True
        Me.Panel38.Controls.Add(Me.Lbl_gm0909)
        Me.Panel38.Controls.Add(Me.Lbl_gm09127)
        Me.Panel38.Controls.Add(Me.Lbl_gm09117)
        Me.Panel38.Controls.Add(Me.Lbl_gm09126)
        Me.Panel38.Controls.Add(Me.Lbl_gm09116)
        Me.Panel38.Controls.Add(Me.Label339)
        Me.Panel38.Controls.Add(Me.Label340)
        Me.Panel38.Controls.Add(Me.Label341)
        Me.Panel38.Controls.Add(Me.Label342)
        Me.Panel38.Controls.Add(Me.Label347)
        Me.Panel38.Controls.Add(Me.Label348)
        Me.Panel38.Controls.Add(Me.Label473)
        Me.Panel38.Controls.Add(Me.Label474)
        Me.Panel38.Controls.Add(Me.Label476)
        Me.Panel38.Controls.Add(Me.Label494)
        Me.Panel38.Controls.Add(Me.Label499)
        Me.Panel38.Controls.Add(Me.Label500)
        Me.Panel38.Controls.Add(Me.Label501)
        Me.Panel38.Location = New System.Drawing.Point(85, 16)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(739, 51)
        Me.Panel38.TabIndex = 165
        Me.Lbl_gm0909.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0909.Location = New System.Drawing.Point(98, 3)
        Me.Lbl_gm0909.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0909.Name = "Lbl_gm0909"
        Me.Lbl_gm0909.Size = New System.Drawing.Size(99, 25)
        Me.Lbl_gm0909.TabIndex = 5
        Me.Lbl_gm0909.Text = "　載荷重"
        Me.Lbl_gm0909.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_gm09127.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm09127.Location = New System.Drawing.Point(490, 27)
        Me.Lbl_gm09127.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09127.Name = "Lbl_gm09127"
        Me.Lbl_gm09127.Size = New System.Drawing.Size(50, 24)
        Me.Lbl_gm09127.TabIndex = 3
        Me.Lbl_gm09127.Text = "地震"
        Me.Lbl_gm09127.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_gm09117.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm09117.Location = New System.Drawing.Point(441, 27)
        Me.Lbl_gm09117.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09117.Name = "Lbl_gm09117"
        Me.Lbl_gm09117.Size = New System.Drawing.Size(50, 24)
        Me.Lbl_gm09117.TabIndex = 3
        Me.Lbl_gm09117.Text = "永続"
        Me.Lbl_gm09117.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_gm09126.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm09126.Location = New System.Drawing.Point(147, 27)
        Me.Lbl_gm09126.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09126.Name = "Lbl_gm09126"
        Me.Lbl_gm09126.Size = New System.Drawing.Size(50, 24)
        Me.Lbl_gm09126.TabIndex = 3
        Me.Lbl_gm09126.Text = "地震"
        Me.Lbl_gm09126.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_gm09116.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm09116.Location = New System.Drawing.Point(98, 27)
        Me.Lbl_gm09116.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09116.Name = "Lbl_gm09116"
        Me.Lbl_gm09116.Size = New System.Drawing.Size(50, 24)
        Me.Lbl_gm09116.TabIndex = 3
        Me.Lbl_gm09116.Text = "永続"
        Me.Lbl_gm09116.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label339.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label339.Location = New System.Drawing.Point(245, 3)
        Me.Label339.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label339.Name = "Label339"
        Me.Label339.Size = New System.Drawing.Size(50, 48)
        Me.Label339.TabIndex = 3
        Me.Label339.Text = "接岸力"
        Me.Label339.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label340.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label340.Location = New System.Drawing.Point(539, 3)
        Me.Label340.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label340.Name = "Label340"
        Me.Label340.Size = New System.Drawing.Size(197, 25)
        Me.Label340.TabIndex = 3
        Me.Label340.Text = "作用力"
        Me.Label340.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label341.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label341.Location = New System.Drawing.Point(196, 3)
        Me.Label341.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label341.Name = "Label341"
        Me.Label341.Size = New System.Drawing.Size(50, 48)
        Me.Label341.TabIndex = 3
        Me.Label341.Text = "牽引力"
        Me.Label341.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label342.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label342.Location = New System.Drawing.Point(686, 27)
        Me.Label342.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label342.Name = "Label342"
        Me.Label342.Size = New System.Drawing.Size(50, 24)
        Me.Label342.TabIndex = 3
        Me.Label342.Text = "No.04"
        Me.Label342.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label347.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label347.Location = New System.Drawing.Point(637, 27)
        Me.Label347.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label347.Name = "Label347"
        Me.Label347.Size = New System.Drawing.Size(50, 24)
        Me.Label347.TabIndex = 3
        Me.Label347.Text = "No.03"
        Me.Label347.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label348.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label348.Location = New System.Drawing.Point(588, 27)
        Me.Label348.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label348.Name = "Label348"
        Me.Label348.Size = New System.Drawing.Size(50, 24)
        Me.Label348.TabIndex = 3
        Me.Label348.Text = "No.02"
        Me.Label348.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label473.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label473.Location = New System.Drawing.Point(539, 27)
        Me.Label473.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label473.Name = "Label473"
        Me.Label473.Size = New System.Drawing.Size(50, 24)
        Me.Label473.TabIndex = 3
        Me.Label473.Text = "No.01"
        Me.Label473.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label474.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label474.Location = New System.Drawing.Point(441, 3)
        Me.Label474.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label474.Name = "Label474"
        Me.Label474.Size = New System.Drawing.Size(99, 25)
        Me.Label474.TabIndex = 3
        Me.Label474.Text = "クレーン荷重"
        Me.Label474.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label476.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label476.Location = New System.Drawing.Point(392, 3)
        Me.Label476.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label476.Name = "Label476"
        Me.Label476.Size = New System.Drawing.Size(50, 48)
        Me.Label476.TabIndex = 3
        Me.Label476.Text = "車両" & vbCrLf & "荷重"
        Me.Label476.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label494.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label494.Location = New System.Drawing.Point(343, 3)
        Me.Label494.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label494.Name = "Label494"
        Me.Label494.Size = New System.Drawing.Size(50, 48)
        Me.Label494.TabIndex = 3
        Me.Label494.Text = "地震力"
        Me.Label494.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label499.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label499.Location = New System.Drawing.Point(294, 3)
        Me.Label499.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label499.Name = "Label499"
        Me.Label499.Size = New System.Drawing.Size(50, 48)
        Me.Label499.TabIndex = 3
        Me.Label499.Text = "風" & vbCrLf & "荷重"
        Me.Label499.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label500.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label500.Location = New System.Drawing.Point(49, 3)
        Me.Label500.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label500.Name = "Label500"
        Me.Label500.Size = New System.Drawing.Size(50, 48)
        Me.Label500.TabIndex = 3
        Me.Label500.Text = "浮力"
        Me.Label500.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label501.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label501.Location = New System.Drawing.Point(0, 3)
        Me.Label501.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label501.Name = "Label501"
        Me.Label501.Size = New System.Drawing.Size(50, 48)
        Me.Label501.TabIndex = 3
        Me.Label501.Text = "自重"
        Me.Label501.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Panel32.Controls.Add(Me.Label455)
        Me.Panel32.Controls.Add(Me.Label456)
        Me.Panel32.Controls.Add(Me.Label457)
        Me.Panel32.Controls.Add(Me.Label458)
        Me.Panel32.Controls.Add(Me.Label477)
        Me.Panel32.Controls.Add(Me.Label478)
        Me.Panel32.Location = New System.Drawing.Point(10, 66)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(76, 135)
        Me.Panel32.TabIndex = 163
        Me.Label455.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label455.Location = New System.Drawing.Point(5, 0)
        Me.Label455.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label455.Name = "Label455"
        Me.Label455.Size = New System.Drawing.Size(71, 22)
        Me.Label455.TabIndex = 3
    End Sub
End Class
