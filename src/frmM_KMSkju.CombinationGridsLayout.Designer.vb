Partial Class frmM_KMSkju
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmM_KMSkju))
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
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label455.Text = "Case-1"
        Me.Label455.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label456.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label456.Location = New System.Drawing.Point(5, 21)
        Me.Label456.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label456.Name = "Label456"
        Me.Label456.Size = New System.Drawing.Size(71, 22)
        Me.Label456.TabIndex = 3
        Me.Label456.Text = "Case-2"
        Me.Label456.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label457.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label457.Location = New System.Drawing.Point(5, 105)
        Me.Label457.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label457.Name = "Label457"
        Me.Label457.Size = New System.Drawing.Size(71, 22)
        Me.Label457.TabIndex = 3
        Me.Label457.Text = "Case-6"
        Me.Label457.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label458.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label458.Location = New System.Drawing.Point(5, 42)
        Me.Label458.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label458.Name = "Label458"
        Me.Label458.Size = New System.Drawing.Size(71, 22)
        Me.Label458.TabIndex = 3
        Me.Label458.Text = "Case-3"
        Me.Label458.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label477.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label477.Location = New System.Drawing.Point(5, 84)
        Me.Label477.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label477.Name = "Label477"
        Me.Label477.Size = New System.Drawing.Size(71, 22)
        Me.Label477.TabIndex = 3
        Me.Label477.Text = "Case-5"
        Me.Label477.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label478.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label478.Location = New System.Drawing.Point(5, 63)
        Me.Label478.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label478.Name = "Label478"
        Me.Label478.Size = New System.Drawing.Size(71, 22)
        Me.Label478.TabIndex = 3
        Me.Label478.Text = "Case-4"
        Me.Label478.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Gpb_gm0940
        '
        Me.Gpb_gm0940.Controls.Add(Me.Panel43)
        Me.Gpb_gm0940.Controls.Add(Me.Panel37)
        Me.Gpb_gm0940.Controls.Add(Me.Panel26)
        Me.Gpb_gm0940.Controls.Add(Me.GridofCombi_Hr30)
        Me.Gpb_gm0940.Location = New System.Drawing.Point(16, 28)
        Me.Gpb_gm0940.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0940.Name = "Gpb_gm0940"
        Me.Gpb_gm0940.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0940.Size = New System.Drawing.Size(911, 226)
        Me.Gpb_gm0940.TabIndex = 0
        Me.Gpb_gm0940.TabStop = False
        Me.Gpb_gm0940.Text = "終局限界状態"
        '
        'Panel43
        '
        Me.Panel43.Controls.Add(Me.Label663)
        Me.Panel43.Controls.Add(Me.Btn_gmH300)
        Me.Panel43.Controls.Add(Me.Btn_gmH301)
        Me.Panel43.Controls.Add(Me.Btn_gmH302)
        Me.Panel43.Controls.Add(Me.Btn_gmH306)
        Me.Panel43.Controls.Add(Me.Btn_gmH303)
        Me.Panel43.Controls.Add(Me.Btn_gmH305)
        Me.Panel43.Controls.Add(Me.Btn_gmH304)
        Me.Panel43.Location = New System.Drawing.Point(873, 19)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(35, 198)
        Me.Panel43.TabIndex = 148
        '
        'Label663
        '
        Me.Label663.Location = New System.Drawing.Point(6, 2)
        Me.Label663.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label663.Name = "Label663"
        Me.Label663.Size = New System.Drawing.Size(17, 45)
        Me.Label663.TabIndex = 143
        Me.Label663.Text = "削除▼"
        '
        'Btn_gmH300
        '
        Me.Btn_gmH300.Location = New System.Drawing.Point(3, 48)
        Me.Btn_gmH300.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH300.Name = "Btn_gmH300"
        Me.Btn_gmH300.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH300.TabIndex = 1
        Me.Btn_gmH300.UseVisualStyleBackColor = True
        '
        'Btn_gmH301
        '
        Me.Btn_gmH301.Location = New System.Drawing.Point(3, 69)
        Me.Btn_gmH301.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH301.Name = "Btn_gmH301"
        Me.Btn_gmH301.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH301.TabIndex = 3
        Me.Btn_gmH301.UseVisualStyleBackColor = True
        '
        'Btn_gmH302
        '
        Me.Btn_gmH302.Location = New System.Drawing.Point(3, 90)
        Me.Btn_gmH302.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH302.Name = "Btn_gmH302"
        Me.Btn_gmH302.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH302.TabIndex = 130
        Me.Btn_gmH302.UseVisualStyleBackColor = True
        '
        'Btn_gmH306
        '
        Me.Btn_gmH306.Location = New System.Drawing.Point(3, 174)
        Me.Btn_gmH306.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH306.Name = "Btn_gmH306"
        Me.Btn_gmH306.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH306.TabIndex = 7
        Me.Btn_gmH306.UseVisualStyleBackColor = True
        '
        'Btn_gmH303
        '
        Me.Btn_gmH303.Location = New System.Drawing.Point(3, 111)
        Me.Btn_gmH303.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH303.Name = "Btn_gmH303"
        Me.Btn_gmH303.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH303.TabIndex = 5
        Me.Btn_gmH303.UseVisualStyleBackColor = True
        '
        'Btn_gmH305
        '
        Me.Btn_gmH305.Location = New System.Drawing.Point(3, 153)
        Me.Btn_gmH305.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH305.Name = "Btn_gmH305"
        Me.Btn_gmH305.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH305.TabIndex = 133
        Me.Btn_gmH305.UseVisualStyleBackColor = True
        '
        'Btn_gmH304
        '
        Me.Btn_gmH304.Location = New System.Drawing.Point(3, 132)
        Me.Btn_gmH304.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH304.Name = "Btn_gmH304"
        Me.Btn_gmH304.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH304.TabIndex = 132
        Me.Btn_gmH304.UseVisualStyleBackColor = True
        '
        'Panel37
        '
        Me.Panel37.Controls.Add(Me.Lbl_gm0908)
        Me.Panel37.Controls.Add(Me.Lbl_gm09027)
        Me.Panel37.Controls.Add(Me.Lbl_gm09017)
        Me.Panel37.Controls.Add(Me.Lbl_gm09026)
        Me.Panel37.Controls.Add(Me.Lbl_gm09016)
        Me.Panel37.Controls.Add(Me.Label320)
        Me.Panel37.Controls.Add(Me.Label321)
        Me.Panel37.Controls.Add(Me.Label324)
        Me.Panel37.Controls.Add(Me.Label325)
        Me.Panel37.Controls.Add(Me.Label326)
        Me.Panel37.Controls.Add(Me.Label327)
        Me.Panel37.Controls.Add(Me.Label328)
        Me.Panel37.Controls.Add(Me.Label329)
        Me.Panel37.Controls.Add(Me.Label331)
        Me.Panel37.Controls.Add(Me.Label332)
        Me.Panel37.Controls.Add(Me.Label333)
        Me.Panel37.Controls.Add(Me.Label334)
        Me.Panel37.Controls.Add(Me.Label337)
        Me.Panel37.Controls.Add(Me.Label338)
        Me.Panel37.Location = New System.Drawing.Point(85, 16)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(788, 51)
        Me.Panel37.TabIndex = 147
        '
        'Lbl_gm0908
        '
        Me.Lbl_gm0908.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0908.Location = New System.Drawing.Point(98, 3)
        Me.Lbl_gm0908.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0908.Name = "Lbl_gm0908"
        Me.Lbl_gm0908.Size = New System.Drawing.Size(99, 25)
        Me.Lbl_gm0908.TabIndex = 5
        Me.Lbl_gm0908.Text = "　載荷重"
        Me.Lbl_gm0908.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm09027
        '
        Me.Lbl_gm09027.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm09027.Location = New System.Drawing.Point(539, 27)
        Me.Lbl_gm09027.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09027.Name = "Lbl_gm09027"
        Me.Lbl_gm09027.Size = New System.Drawing.Size(50, 24)
        Me.Lbl_gm09027.TabIndex = 3
        Me.Lbl_gm09027.Text = "地震"
        Me.Lbl_gm09027.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm09017
        '
        Me.Lbl_gm09017.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm09017.Location = New System.Drawing.Point(490, 27)
        Me.Lbl_gm09017.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09017.Name = "Lbl_gm09017"
        Me.Lbl_gm09017.Size = New System.Drawing.Size(50, 24)
        Me.Lbl_gm09017.TabIndex = 3
        Me.Lbl_gm09017.Text = "永続"
        Me.Lbl_gm09017.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm09026
        '
        Me.Lbl_gm09026.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm09026.Location = New System.Drawing.Point(147, 27)
        Me.Lbl_gm09026.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09026.Name = "Lbl_gm09026"
        Me.Lbl_gm09026.Size = New System.Drawing.Size(50, 24)
        Me.Lbl_gm09026.TabIndex = 3
        Me.Lbl_gm09026.Text = "地震"
        Me.Lbl_gm09026.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm09016
        '
        Me.Lbl_gm09016.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm09016.Location = New System.Drawing.Point(98, 27)
        Me.Lbl_gm09016.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09016.Name = "Lbl_gm09016"
        Me.Lbl_gm09016.Size = New System.Drawing.Size(50, 24)
        Me.Lbl_gm09016.TabIndex = 3
        Me.Lbl_gm09016.Text = "永続"
        Me.Lbl_gm09016.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label320
        '
        Me.Label320.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label320.Location = New System.Drawing.Point(294, 3)
        Me.Label320.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label320.Name = "Label320"
        Me.Label320.Size = New System.Drawing.Size(50, 48)
        Me.Label320.TabIndex = 3
        Me.Label320.Text = "接岸力"
        Me.Label320.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label321
        '
        Me.Label321.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label321.Location = New System.Drawing.Point(588, 3)
        Me.Label321.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label321.Name = "Label321"
        Me.Label321.Size = New System.Drawing.Size(197, 25)
        Me.Label321.TabIndex = 3
        Me.Label321.Text = "作用力"
        Me.Label321.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label324
        '
        Me.Label324.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label324.Location = New System.Drawing.Point(245, 3)
        Me.Label324.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label324.Name = "Label324"
        Me.Label324.Size = New System.Drawing.Size(50, 48)
        Me.Label324.TabIndex = 3
        Me.Label324.Text = "牽引力"
        Me.Label324.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label325
        '
        Me.Label325.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label325.Location = New System.Drawing.Point(735, 27)
        Me.Label325.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label325.Name = "Label325"
        Me.Label325.Size = New System.Drawing.Size(50, 24)
        Me.Label325.TabIndex = 3
        Me.Label325.Text = "No.04"
        Me.Label325.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label326
        '
        Me.Label326.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label326.Location = New System.Drawing.Point(686, 27)
        Me.Label326.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label326.Name = "Label326"
        Me.Label326.Size = New System.Drawing.Size(50, 24)
        Me.Label326.TabIndex = 3
        Me.Label326.Text = "No.03"
        Me.Label326.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label327
        '
        Me.Label327.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label327.Location = New System.Drawing.Point(637, 27)
        Me.Label327.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label327.Name = "Label327"
        Me.Label327.Size = New System.Drawing.Size(50, 24)
        Me.Label327.TabIndex = 3
        Me.Label327.Text = "No.02"
        Me.Label327.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label328
        '
        Me.Label328.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label328.Location = New System.Drawing.Point(588, 27)
        Me.Label328.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label328.Name = "Label328"
        Me.Label328.Size = New System.Drawing.Size(50, 24)
        Me.Label328.TabIndex = 3
        Me.Label328.Text = "No.01"
        Me.Label328.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label329
        '
        Me.Label329.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label329.Location = New System.Drawing.Point(490, 3)
        Me.Label329.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label329.Name = "Label329"
        Me.Label329.Size = New System.Drawing.Size(99, 25)
        Me.Label329.TabIndex = 3
        Me.Label329.Text = "クレーン荷重"
        Me.Label329.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label331
        '
        Me.Label331.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label331.Location = New System.Drawing.Point(441, 3)
        Me.Label331.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label331.Name = "Label331"
        Me.Label331.Size = New System.Drawing.Size(50, 48)
        Me.Label331.TabIndex = 3
        Me.Label331.Text = "車両" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "荷重"
        Me.Label331.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label332
        '
        Me.Label332.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label332.Location = New System.Drawing.Point(392, 3)
        Me.Label332.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label332.Name = "Label332"
        Me.Label332.Size = New System.Drawing.Size(50, 48)
        Me.Label332.TabIndex = 3
        Me.Label332.Text = "地震力"
        Me.Label332.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label333
        '
        Me.Label333.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label333.Location = New System.Drawing.Point(343, 3)
        Me.Label333.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label333.Name = "Label333"
        Me.Label333.Size = New System.Drawing.Size(50, 48)
        Me.Label333.TabIndex = 3
        Me.Label333.Text = "風" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "荷重"
        Me.Label333.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label334
        '
        Me.Label334.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label334.Location = New System.Drawing.Point(196, 3)
        Me.Label334.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label334.Name = "Label334"
        Me.Label334.Size = New System.Drawing.Size(50, 48)
        Me.Label334.TabIndex = 3
        Me.Label334.Text = "揚圧力"
        Me.Label334.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label337
        '
        Me.Label337.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label337.Location = New System.Drawing.Point(49, 3)
        Me.Label337.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label337.Name = "Label337"
        Me.Label337.Size = New System.Drawing.Size(50, 48)
        Me.Label337.TabIndex = 3
        Me.Label337.Text = "浮力"
        Me.Label337.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label338
        '
        Me.Label338.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label338.Location = New System.Drawing.Point(0, 3)
        Me.Label338.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label338.Name = "Label338"
        Me.Label338.Size = New System.Drawing.Size(50, 48)
        Me.Label338.TabIndex = 3
        Me.Label338.Text = "自重"
        Me.Label338.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me.Label425)
        Me.Panel26.Controls.Add(Me.Label426)
        Me.Panel26.Controls.Add(Me.Label427)
        Me.Panel26.Controls.Add(Me.Label428)
        Me.Panel26.Controls.Add(Me.Label429)
        Me.Panel26.Controls.Add(Me.Label430)
        Me.Panel26.Controls.Add(Me.Label431)
        Me.Panel26.Location = New System.Drawing.Point(10, 66)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(76, 154)
        Me.Panel26.TabIndex = 144
        '
        'Label425
        '
        Me.Label425.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label425.Location = New System.Drawing.Point(5, 0)
        Me.Label425.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label425.Name = "Label425"
        Me.Label425.Size = New System.Drawing.Size(71, 22)
        Me.Label425.TabIndex = 3
        Me.Label425.Text = "Case-1"
        Me.Label425.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label426
        '
        Me.Label426.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label426.Location = New System.Drawing.Point(5, 126)
        Me.Label426.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label426.Name = "Label426"
        Me.Label426.Size = New System.Drawing.Size(71, 22)
        Me.Label426.TabIndex = 3
        Me.Label426.Text = "Case-7"
        Me.Label426.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label427
        '
        Me.Label427.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label427.Location = New System.Drawing.Point(5, 21)
        Me.Label427.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label427.Name = "Label427"
        Me.Label427.Size = New System.Drawing.Size(71, 22)
        Me.Label427.TabIndex = 3
        Me.Label427.Text = "Case-2"
        Me.Label427.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label428
        '
        Me.Label428.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label428.Location = New System.Drawing.Point(5, 105)
        Me.Label428.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label428.Name = "Label428"
        Me.Label428.Size = New System.Drawing.Size(71, 22)
        Me.Label428.TabIndex = 3
        Me.Label428.Text = "Case-6"
        Me.Label428.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label429
        '
        Me.Label429.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label429.Location = New System.Drawing.Point(5, 42)
        Me.Label429.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label429.Name = "Label429"
        Me.Label429.Size = New System.Drawing.Size(71, 22)
        Me.Label429.TabIndex = 3
        Me.Label429.Text = "Case-3"
        Me.Label429.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label430
        '
        Me.Label430.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label430.Location = New System.Drawing.Point(5, 84)
        Me.Label430.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label430.Name = "Label430"
        Me.Label430.Size = New System.Drawing.Size(71, 22)
        Me.Label430.TabIndex = 3
        Me.Label430.Text = "Case-5"
        Me.Label430.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label431
        '
        Me.Label431.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label431.Location = New System.Drawing.Point(5, 63)
        Me.Label431.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label431.Name = "Label431"
        Me.Label431.Size = New System.Drawing.Size(71, 22)
        Me.Label431.TabIndex = 3
        Me.Label431.Text = "Case-4"
        Me.Label431.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "check_off.png")
        Me.ImageList1.Images.SetKeyName(1, "check_onn.png")
        '
        'GridofCombi_Fb01
        '
        Me.GridofCombi_Fb01.AEC_Cell_Col_Flg = True
        Me.GridofCombi_Fb01.AEC_Cell_EditFlg = True
        Me.GridofCombi_Fb01.AEC_Cell_MAX_Value = 0
        Me.GridofCombi_Fb01.AEC_Cell_MIN_Value = 0
        Me.GridofCombi_Fb01.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofCombi_Fb01.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofCombi_Fb01.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofCombi_Fb01.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofCombi_Fb01.AEC_EnterFlg = False
        Me.GridofCombi_Fb01.AEC_GridName = ""
        Me.GridofCombi_Fb01.AEC_Gyo_CFlg = False
        Me.GridofCombi_Fb01.AEC_Gyo_Nmax = 0
        Me.GridofCombi_Fb01.AEC_HelpMsgCtl = Nothing
        Me.GridofCombi_Fb01.AEC_HelpMsgFlag = False
        Me.GridofCombi_Fb01.Aec_Img_Click_Flg = True
        Me.GridofCombi_Fb01.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofCombi_Fb01.AEC_KeyCmdDelFlg = False
        Me.GridofCombi_Fb01.AEC_LeaveEv_Flg = 0
        Me.GridofCombi_Fb01.AEC_LineMenuFlag = False
        Me.GridofCombi_Fb01.AEC_LineNoFlag = False
        Me.GridofCombi_Fb01.AEC_ReadOnly_Flg = False
        Me.GridofCombi_Fb01.AEC_RowCount = 0
        Me.GridofCombi_Fb01.AEC_SelectCellColor_Flg = False
        Me.GridofCombi_Fb01.AEC_Txt_Enb_Change = 0
        Me.GridofCombi_Fb01.AllowUserToAddRows = False
        Me.GridofCombi_Fb01.AllowUserToDeleteRows = False
        Me.GridofCombi_Fb01.AllowUserToResizeColumns = False
        Me.GridofCombi_Fb01.AllowUserToResizeRows = False
        Me.GridofCombi_Fb01.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCombi_Fb01.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofCombi_Fb01.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofCombi_Fb01.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofCombi_Fb01.Location = New System.Drawing.Point(85, 69)
        Me.GridofCombi_Fb01.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofCombi_Fb01.Name = "GridofCombi_Fb01"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCombi_Fb01.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofCombi_Fb01.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofCombi_Fb01.RowTemplate.Height = 18
        Me.GridofCombi_Fb01.ShowCellToolTips = False
        Me.GridofCombi_Fb01.Size = New System.Drawing.Size(525, 64)
        Me.GridofCombi_Fb01.TabIndex = 0
        '
        'GridofCombi_Fb00
        '
        Me.GridofCombi_Fb00.AEC_Cell_Col_Flg = True
        Me.GridofCombi_Fb00.AEC_Cell_EditFlg = True
        Me.GridofCombi_Fb00.AEC_Cell_MAX_Value = 0
        Me.GridofCombi_Fb00.AEC_Cell_MIN_Value = 0
        Me.GridofCombi_Fb00.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofCombi_Fb00.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofCombi_Fb00.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofCombi_Fb00.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofCombi_Fb00.AEC_EnterFlg = False
        Me.GridofCombi_Fb00.AEC_GridName = ""
        Me.GridofCombi_Fb00.AEC_Gyo_CFlg = False
        Me.GridofCombi_Fb00.AEC_Gyo_Nmax = 0
        Me.GridofCombi_Fb00.AEC_HelpMsgCtl = Nothing
        Me.GridofCombi_Fb00.AEC_HelpMsgFlag = False
        Me.GridofCombi_Fb00.Aec_Img_Click_Flg = True
        Me.GridofCombi_Fb00.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofCombi_Fb00.AEC_KeyCmdDelFlg = False
        Me.GridofCombi_Fb00.AEC_LeaveEv_Flg = 0
        Me.GridofCombi_Fb00.AEC_LineMenuFlag = False
        Me.GridofCombi_Fb00.AEC_LineNoFlag = False
        Me.GridofCombi_Fb00.AEC_ReadOnly_Flg = False
        Me.GridofCombi_Fb00.AEC_RowCount = 0
        Me.GridofCombi_Fb00.AEC_SelectCellColor_Flg = False
        Me.GridofCombi_Fb00.AEC_Txt_Enb_Change = 0
        Me.GridofCombi_Fb00.AllowUserToAddRows = False
        Me.GridofCombi_Fb00.AllowUserToDeleteRows = False
        Me.GridofCombi_Fb00.AllowUserToResizeColumns = False
        Me.GridofCombi_Fb00.AllowUserToResizeRows = False
        Me.GridofCombi_Fb00.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCombi_Fb00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofCombi_Fb00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofCombi_Fb00.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofCombi_Fb00.Location = New System.Drawing.Point(85, 69)
        Me.GridofCombi_Fb00.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofCombi_Fb00.Name = "GridofCombi_Fb00"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCombi_Fb00.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofCombi_Fb00.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofCombi_Fb00.RowTemplate.Height = 18
        Me.GridofCombi_Fb00.ShowCellToolTips = False
        Me.GridofCombi_Fb00.Size = New System.Drawing.Size(656, 85)
        Me.GridofCombi_Fb00.TabIndex = 0
        '
        'GridofCombi_Hr01
        '
        Me.GridofCombi_Hr01.AEC_Cell_Col_Flg = True
        Me.GridofCombi_Hr01.AEC_Cell_EditFlg = True
        Me.GridofCombi_Hr01.AEC_Cell_MAX_Value = 0
        Me.GridofCombi_Hr01.AEC_Cell_MIN_Value = 0
        Me.GridofCombi_Hr01.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofCombi_Hr01.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofCombi_Hr01.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofCombi_Hr01.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofCombi_Hr01.AEC_EnterFlg = False
        Me.GridofCombi_Hr01.AEC_GridName = ""
        Me.GridofCombi_Hr01.AEC_Gyo_CFlg = False
        Me.GridofCombi_Hr01.AEC_Gyo_Nmax = 0
        Me.GridofCombi_Hr01.AEC_HelpMsgCtl = Nothing
        Me.GridofCombi_Hr01.AEC_HelpMsgFlag = False
        Me.GridofCombi_Hr01.Aec_Img_Click_Flg = True
        Me.GridofCombi_Hr01.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofCombi_Hr01.AEC_KeyCmdDelFlg = False
        Me.GridofCombi_Hr01.AEC_LeaveEv_Flg = 0
        Me.GridofCombi_Hr01.AEC_LineMenuFlag = False
        Me.GridofCombi_Hr01.AEC_LineNoFlag = False
        Me.GridofCombi_Hr01.AEC_ReadOnly_Flg = False
        Me.GridofCombi_Hr01.AEC_RowCount = 0
        Me.GridofCombi_Hr01.AEC_SelectCellColor_Flg = False
        Me.GridofCombi_Hr01.AEC_Txt_Enb_Change = 0
        Me.GridofCombi_Hr01.AllowUserToAddRows = False
        Me.GridofCombi_Hr01.AllowUserToDeleteRows = False
        Me.GridofCombi_Hr01.AllowUserToResizeColumns = False
        Me.GridofCombi_Hr01.AllowUserToResizeRows = False
        Me.GridofCombi_Hr01.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCombi_Hr01.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridofCombi_Hr01.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofCombi_Hr01.DefaultCellStyle = DataGridViewCellStyle8
        Me.GridofCombi_Hr01.Location = New System.Drawing.Point(85, 66)
        Me.GridofCombi_Hr01.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofCombi_Hr01.Name = "GridofCombi_Hr01"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCombi_Hr01.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridofCombi_Hr01.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofCombi_Hr01.RowTemplate.Height = 18
        Me.GridofCombi_Hr01.ShowCellToolTips = False
        Me.GridofCombi_Hr01.Size = New System.Drawing.Size(639, 127)
        Me.GridofCombi_Hr01.TabIndex = 0
        '
        'GridofCombi_Hr00
        '
        Me.GridofCombi_Hr00.AEC_Cell_Col_Flg = True
        Me.GridofCombi_Hr00.AEC_Cell_EditFlg = True
        Me.GridofCombi_Hr00.AEC_Cell_MAX_Value = 0
        Me.GridofCombi_Hr00.AEC_Cell_MIN_Value = 0
        Me.GridofCombi_Hr00.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofCombi_Hr00.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofCombi_Hr00.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofCombi_Hr00.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofCombi_Hr00.AEC_EnterFlg = False
        Me.GridofCombi_Hr00.AEC_GridName = ""
        Me.GridofCombi_Hr00.AEC_Gyo_CFlg = False
        Me.GridofCombi_Hr00.AEC_Gyo_Nmax = 0
        Me.GridofCombi_Hr00.AEC_HelpMsgCtl = Nothing
        Me.GridofCombi_Hr00.AEC_HelpMsgFlag = False
        Me.GridofCombi_Hr00.Aec_Img_Click_Flg = True
        Me.GridofCombi_Hr00.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofCombi_Hr00.AEC_KeyCmdDelFlg = False
        Me.GridofCombi_Hr00.AEC_LeaveEv_Flg = 0
        Me.GridofCombi_Hr00.AEC_LineMenuFlag = False
        Me.GridofCombi_Hr00.AEC_LineNoFlag = False
        Me.GridofCombi_Hr00.AEC_ReadOnly_Flg = False
        Me.GridofCombi_Hr00.AEC_RowCount = 0
        Me.GridofCombi_Hr00.AEC_SelectCellColor_Flg = False
        Me.GridofCombi_Hr00.AEC_Txt_Enb_Change = 0
        Me.GridofCombi_Hr00.AllowUserToAddRows = False
        Me.GridofCombi_Hr00.AllowUserToDeleteRows = False
        Me.GridofCombi_Hr00.AllowUserToResizeColumns = False
        Me.GridofCombi_Hr00.AllowUserToResizeRows = False
        Me.GridofCombi_Hr00.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCombi_Hr00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GridofCombi_Hr00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofCombi_Hr00.DefaultCellStyle = DataGridViewCellStyle11
        Me.GridofCombi_Hr00.Location = New System.Drawing.Point(85, 66)
        Me.GridofCombi_Hr00.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofCombi_Hr00.Name = "GridofCombi_Hr00"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCombi_Hr00.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.GridofCombi_Hr00.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofCombi_Hr00.RowTemplate.Height = 18
        Me.GridofCombi_Hr00.ShowCellToolTips = False
        Me.GridofCombi_Hr00.Size = New System.Drawing.Size(687, 148)
        Me.GridofCombi_Hr00.TabIndex = 0
        '
        'GridofCombi_Hr11
        '
        Me.GridofCombi_Hr11.AEC_Cell_Col_Flg = True
        Me.GridofCombi_Hr11.AEC_Cell_EditFlg = True
        Me.GridofCombi_Hr11.AEC_Cell_MAX_Value = 0
        Me.GridofCombi_Hr11.AEC_Cell_MIN_Value = 0
        Me.GridofCombi_Hr11.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofCombi_Hr11.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofCombi_Hr11.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofCombi_Hr11.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofCombi_Hr11.AEC_EnterFlg = False
        Me.GridofCombi_Hr11.AEC_GridName = ""
        Me.GridofCombi_Hr11.AEC_Gyo_CFlg = False
        Me.GridofCombi_Hr11.AEC_Gyo_Nmax = 0
        Me.GridofCombi_Hr11.AEC_HelpMsgCtl = Nothing
        Me.GridofCombi_Hr11.AEC_HelpMsgFlag = False
        Me.GridofCombi_Hr11.Aec_Img_Click_Flg = True
        Me.GridofCombi_Hr11.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofCombi_Hr11.AEC_KeyCmdDelFlg = False
        Me.GridofCombi_Hr11.AEC_LeaveEv_Flg = 0
        Me.GridofCombi_Hr11.AEC_LineMenuFlag = False
        Me.GridofCombi_Hr11.AEC_LineNoFlag = False
        Me.GridofCombi_Hr11.AEC_ReadOnly_Flg = False
        Me.GridofCombi_Hr11.AEC_RowCount = 0
        Me.GridofCombi_Hr11.AEC_SelectCellColor_Flg = False
        Me.GridofCombi_Hr11.AEC_Txt_Enb_Change = 0
        Me.GridofCombi_Hr11.AllowUserToAddRows = False
        Me.GridofCombi_Hr11.AllowUserToDeleteRows = False
        Me.GridofCombi_Hr11.AllowUserToResizeColumns = False
        Me.GridofCombi_Hr11.AllowUserToResizeRows = False
        Me.GridofCombi_Hr11.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCombi_Hr11.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.GridofCombi_Hr11.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofCombi_Hr11.DefaultCellStyle = DataGridViewCellStyle14
        Me.GridofCombi_Hr11.Location = New System.Drawing.Point(85, 66)
        Me.GridofCombi_Hr11.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofCombi_Hr11.Name = "GridofCombi_Hr11"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCombi_Hr11.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.GridofCombi_Hr11.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofCombi_Hr11.RowTemplate.Height = 18
        Me.GridofCombi_Hr11.ShowCellToolTips = False
        Me.GridofCombi_Hr11.Size = New System.Drawing.Size(639, 127)
        Me.GridofCombi_Hr11.TabIndex = 0
        '
        'GridofCombi_Hr10
        '
        Me.GridofCombi_Hr10.AEC_Cell_Col_Flg = True
        Me.GridofCombi_Hr10.AEC_Cell_EditFlg = True
        Me.GridofCombi_Hr10.AEC_Cell_MAX_Value = 0
        Me.GridofCombi_Hr10.AEC_Cell_MIN_Value = 0
        Me.GridofCombi_Hr10.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofCombi_Hr10.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofCombi_Hr10.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofCombi_Hr10.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofCombi_Hr10.AEC_EnterFlg = False
        Me.GridofCombi_Hr10.AEC_GridName = ""
        Me.GridofCombi_Hr10.AEC_Gyo_CFlg = False
        Me.GridofCombi_Hr10.AEC_Gyo_Nmax = 0
        Me.GridofCombi_Hr10.AEC_HelpMsgCtl = Nothing
        Me.GridofCombi_Hr10.AEC_HelpMsgFlag = False
        Me.GridofCombi_Hr10.Aec_Img_Click_Flg = True
        Me.GridofCombi_Hr10.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofCombi_Hr10.AEC_KeyCmdDelFlg = False
        Me.GridofCombi_Hr10.AEC_LeaveEv_Flg = 0
        Me.GridofCombi_Hr10.AEC_LineMenuFlag = False
        Me.GridofCombi_Hr10.AEC_LineNoFlag = False
        Me.GridofCombi_Hr10.AEC_ReadOnly_Flg = False
        Me.GridofCombi_Hr10.AEC_RowCount = 0
        Me.GridofCombi_Hr10.AEC_SelectCellColor_Flg = False
        Me.GridofCombi_Hr10.AEC_Txt_Enb_Change = 0
        Me.GridofCombi_Hr10.AllowUserToAddRows = False
        Me.GridofCombi_Hr10.AllowUserToDeleteRows = False
        Me.GridofCombi_Hr10.AllowUserToResizeColumns = False
        Me.GridofCombi_Hr10.AllowUserToResizeRows = False
        Me.GridofCombi_Hr10.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCombi_Hr10.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.GridofCombi_Hr10.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofCombi_Hr10.DefaultCellStyle = DataGridViewCellStyle17
        Me.GridofCombi_Hr10.Location = New System.Drawing.Point(85, 66)
        Me.GridofCombi_Hr10.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofCombi_Hr10.Name = "GridofCombi_Hr10"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCombi_Hr10.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.GridofCombi_Hr10.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofCombi_Hr10.RowTemplate.Height = 18
        Me.GridofCombi_Hr10.ShowCellToolTips = False
        Me.GridofCombi_Hr10.Size = New System.Drawing.Size(687, 148)
        Me.GridofCombi_Hr10.TabIndex = 0
        '
        'GridofCombi_Hr21
        '
        Me.GridofCombi_Hr21.AEC_Cell_Col_Flg = True
        Me.GridofCombi_Hr21.AEC_Cell_EditFlg = True
        Me.GridofCombi_Hr21.AEC_Cell_MAX_Value = 0
        Me.GridofCombi_Hr21.AEC_Cell_MIN_Value = 0
        Me.GridofCombi_Hr21.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofCombi_Hr21.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofCombi_Hr21.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofCombi_Hr21.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofCombi_Hr21.AEC_EnterFlg = False
        Me.GridofCombi_Hr21.AEC_GridName = ""
        Me.GridofCombi_Hr21.AEC_Gyo_CFlg = False
        Me.GridofCombi_Hr21.AEC_Gyo_Nmax = 0
        Me.GridofCombi_Hr21.AEC_HelpMsgCtl = Nothing
        Me.GridofCombi_Hr21.AEC_HelpMsgFlag = False
        Me.GridofCombi_Hr21.Aec_Img_Click_Flg = True
        Me.GridofCombi_Hr21.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofCombi_Hr21.AEC_KeyCmdDelFlg = False
        Me.GridofCombi_Hr21.AEC_LeaveEv_Flg = 0
        Me.GridofCombi_Hr21.AEC_LineMenuFlag = False
        Me.GridofCombi_Hr21.AEC_LineNoFlag = False
        Me.GridofCombi_Hr21.AEC_ReadOnly_Flg = False
        Me.GridofCombi_Hr21.AEC_RowCount = 0
        Me.GridofCombi_Hr21.AEC_SelectCellColor_Flg = False
        Me.GridofCombi_Hr21.AEC_Txt_Enb_Change = 0
        Me.GridofCombi_Hr21.AllowUserToAddRows = False
        Me.GridofCombi_Hr21.AllowUserToDeleteRows = False
        Me.GridofCombi_Hr21.AllowUserToResizeColumns = False
        Me.GridofCombi_Hr21.AllowUserToResizeRows = False
        Me.GridofCombi_Hr21.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCombi_Hr21.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.GridofCombi_Hr21.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle20.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofCombi_Hr21.DefaultCellStyle = DataGridViewCellStyle20
        Me.GridofCombi_Hr21.Location = New System.Drawing.Point(85, 66)
        Me.GridofCombi_Hr21.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofCombi_Hr21.Name = "GridofCombi_Hr21"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCombi_Hr21.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.GridofCombi_Hr21.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofCombi_Hr21.RowTemplate.Height = 18
        Me.GridofCombi_Hr21.ShowCellToolTips = False
        Me.GridofCombi_Hr21.Size = New System.Drawing.Size(736, 127)
        Me.GridofCombi_Hr21.TabIndex = 0
        '
        'GridofCombi_Hr20
        '
        Me.GridofCombi_Hr20.AEC_Cell_Col_Flg = True
        Me.GridofCombi_Hr20.AEC_Cell_EditFlg = True
        Me.GridofCombi_Hr20.AEC_Cell_MAX_Value = 0
        Me.GridofCombi_Hr20.AEC_Cell_MIN_Value = 0
        Me.GridofCombi_Hr20.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofCombi_Hr20.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofCombi_Hr20.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofCombi_Hr20.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofCombi_Hr20.AEC_EnterFlg = False
        Me.GridofCombi_Hr20.AEC_GridName = ""
        Me.GridofCombi_Hr20.AEC_Gyo_CFlg = False
        Me.GridofCombi_Hr20.AEC_Gyo_Nmax = 0
        Me.GridofCombi_Hr20.AEC_HelpMsgCtl = Nothing
        Me.GridofCombi_Hr20.AEC_HelpMsgFlag = False
        Me.GridofCombi_Hr20.Aec_Img_Click_Flg = True
        Me.GridofCombi_Hr20.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofCombi_Hr20.AEC_KeyCmdDelFlg = False
        Me.GridofCombi_Hr20.AEC_LeaveEv_Flg = 0
        Me.GridofCombi_Hr20.AEC_LineMenuFlag = False
        Me.GridofCombi_Hr20.AEC_LineNoFlag = False
        Me.GridofCombi_Hr20.AEC_ReadOnly_Flg = False
        Me.GridofCombi_Hr20.AEC_RowCount = 0
        Me.GridofCombi_Hr20.AEC_SelectCellColor_Flg = False
        Me.GridofCombi_Hr20.AEC_Txt_Enb_Change = 0
        Me.GridofCombi_Hr20.AllowUserToAddRows = False
        Me.GridofCombi_Hr20.AllowUserToDeleteRows = False
        Me.GridofCombi_Hr20.AllowUserToResizeColumns = False
        Me.GridofCombi_Hr20.AllowUserToResizeRows = False
        Me.GridofCombi_Hr20.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
    End Sub

End Class
