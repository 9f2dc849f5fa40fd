<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmM_JbkHri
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
        Me.Tab_C004 = New System.Windows.Forms.TabControl()
        Me.Tab_P040 = New System.Windows.Forms.TabPage()
        Me.Chk_gm0308 = New System.Windows.Forms.CheckBox()
        Me.Gpb_gm0309 = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm0300 = New System.Windows.Forms.Panel()
        Me.Chk_gm0370 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0373 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0371 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0372 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0307 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0306 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0305 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0304 = New System.Windows.Forms.CheckBox()
        Me.Gpb_gm0303 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0305 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm0363 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0362 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0361 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0360 = New System.Windows.Forms.CheckBox()
        Me.Gpb_gm0304 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm0353 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0352 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0351 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0350 = New System.Windows.Forms.CheckBox()
        Me.Gpb_gm0308 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm0309 = New System.Windows.Forms.CheckBox()
        Me.Opt_gm0308 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0307 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0307 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0306 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0305 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0306 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0304 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0303 = New System.Windows.Forms.RadioButton()
        Me.Bt_Help030 = New System.Windows.Forms.Button()
        Me.Gpb_gm0301 = New System.Windows.Forms.GroupBox()
        Me.Lbl_gm0303 = New System.Windows.Forms.Label()
        Me.Txt_gm0303 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0302 = New System.Windows.Forms.Label()
        Me.Txt_gm0302 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0301 = New System.Windows.Forms.Label()
        Me.Txt_gm0301 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0300 = New System.Windows.Forms.Label()
        Me.Txt_gm0300 = New System.Windows.Forms.TextBox()
        Me.Pic_gm0300 = New System.Windows.Forms.PictureBox()
        Me.Gpb_gm0302 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0302 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0301 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0300 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0300 = New System.Windows.Forms.GroupBox()
        Me.Cmb_gm0303 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0302 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0301 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0300 = New System.Windows.Forms.ComboBox()
        Me.Chk_gm0303 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0302 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0301 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0300 = New System.Windows.Forms.CheckBox()
        Me.Tab_C004.SuspendLayout()
        Me.Tab_P040.SuspendLayout()
        Me.Gpb_gm0309.SuspendLayout()
        Me.Pnl_gm0300.SuspendLayout()
        Me.Gpb_gm0303.SuspendLayout()
        Me.Gpb_gm0305.SuspendLayout()
        Me.Gpb_gm0304.SuspendLayout()
        Me.Gpb_gm0308.SuspendLayout()
        Me.Gpb_gm0307.SuspendLayout()
        Me.Gpb_gm0306.SuspendLayout()
        Me.Gpb_gm0301.SuspendLayout()
        CType(Me.Pic_gm0300, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0302.SuspendLayout()
        Me.Gpb_gm0300.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C004
        '
        Me.Tab_C004.Controls.Add(Me.Tab_P040)
        Me.Tab_C004.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C004.Location = New System.Drawing.Point(48, 102)
        Me.Tab_C004.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C004.Name = "Tab_C004"
        Me.Tab_C004.SelectedIndex = 0
        Me.Tab_C004.Size = New System.Drawing.Size(944, 566)
        Me.Tab_C004.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C004.TabIndex = 9
        '
        'Tab_P040
        '
        Me.Tab_P040.Controls.Add(Me.Chk_gm0308)
        Me.Tab_P040.Controls.Add(Me.Gpb_gm0309)
        Me.Tab_P040.Controls.Add(Me.Gpb_gm0303)
        Me.Tab_P040.Controls.Add(Me.Gpb_gm0308)
        Me.Tab_P040.Controls.Add(Me.Gpb_gm0307)
        Me.Tab_P040.Controls.Add(Me.Gpb_gm0306)
        Me.Tab_P040.Controls.Add(Me.Bt_Help030)
        Me.Tab_P040.Controls.Add(Me.Gpb_gm0301)
        Me.Tab_P040.Controls.Add(Me.Pic_gm0300)
        Me.Tab_P040.Controls.Add(Me.Gpb_gm0302)
        Me.Tab_P040.Controls.Add(Me.Gpb_gm0300)
        Me.Tab_P040.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P040.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P040.Name = "Tab_P040"
        Me.Tab_P040.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P040.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P040.TabIndex = 0
        Me.Tab_P040.Text = "梁諸元"
        Me.Tab_P040.UseVisualStyleBackColor = True
        '
        'Chk_gm0308
        '
        Me.Chk_gm0308.AutoSize = True
        Me.Chk_gm0308.Location = New System.Drawing.Point(184, 165)
        Me.Chk_gm0308.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0308.Name = "Chk_gm0308"
        Me.Chk_gm0308.Size = New System.Drawing.Size(274, 19)
        Me.Chk_gm0308.TabIndex = 2
        Me.Chk_gm0308.Text = "法線平行方向－小梁に渡版荷重を作用"
        Me.Chk_gm0308.UseVisualStyleBackColor = True
        '
        'Gpb_gm0309
        '
        Me.Gpb_gm0309.Controls.Add(Me.Pnl_gm0300)
        Me.Gpb_gm0309.Controls.Add(Me.Chk_gm0307)
        Me.Gpb_gm0309.Controls.Add(Me.Chk_gm0306)
        Me.Gpb_gm0309.Controls.Add(Me.Chk_gm0305)
        Me.Gpb_gm0309.Controls.Add(Me.Chk_gm0304)
        Me.Gpb_gm0309.Location = New System.Drawing.Point(249, 187)
        Me.Gpb_gm0309.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0309.Name = "Gpb_gm0309"
        Me.Gpb_gm0309.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0309.Size = New System.Drawing.Size(229, 122)
        Me.Gpb_gm0309.TabIndex = 27
        Me.Gpb_gm0309.TabStop = False
        Me.Gpb_gm0309.Text = "連続梁の設定"
        '
        'Pnl_gm0300
        '
        Me.Pnl_gm0300.Controls.Add(Me.Chk_gm0370)
        Me.Pnl_gm0300.Controls.Add(Me.Chk_gm0373)
        Me.Pnl_gm0300.Controls.Add(Me.Chk_gm0371)
        Me.Pnl_gm0300.Controls.Add(Me.Chk_gm0372)
        Me.Pnl_gm0300.Location = New System.Drawing.Point(156, 20)
        Me.Pnl_gm0300.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0300.Name = "Pnl_gm0300"
        Me.Pnl_gm0300.Size = New System.Drawing.Size(67, 95)
        Me.Pnl_gm0300.TabIndex = 8
        '
        'Chk_gm0370
        '
        Me.Chk_gm0370.AutoSize = True
        Me.Chk_gm0370.Location = New System.Drawing.Point(4, 4)
        Me.Chk_gm0370.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0370.Name = "Chk_gm0370"
        Me.Chk_gm0370.Size = New System.Drawing.Size(56, 19)
        Me.Chk_gm0370.TabIndex = 4
        Me.Chk_gm0370.Text = "自重"
        Me.Chk_gm0370.UseVisualStyleBackColor = True
        '
        'Chk_gm0373
        '
        Me.Chk_gm0373.AutoSize = True
        Me.Chk_gm0373.Location = New System.Drawing.Point(4, 70)
        Me.Chk_gm0373.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0373.Name = "Chk_gm0373"
        Me.Chk_gm0373.Size = New System.Drawing.Size(56, 19)
        Me.Chk_gm0373.TabIndex = 7
        Me.Chk_gm0373.Text = "自重"
        Me.Chk_gm0373.UseVisualStyleBackColor = True
        '
        'Chk_gm0371
        '
        Me.Chk_gm0371.AutoSize = True
        Me.Chk_gm0371.Location = New System.Drawing.Point(4, 26)
        Me.Chk_gm0371.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0371.Name = "Chk_gm0371"
        Me.Chk_gm0371.Size = New System.Drawing.Size(56, 19)
        Me.Chk_gm0371.TabIndex = 5
        Me.Chk_gm0371.Text = "自重"
        Me.Chk_gm0371.UseVisualStyleBackColor = True
        '
        'Chk_gm0372
        '
        Me.Chk_gm0372.AutoSize = True
        Me.Chk_gm0372.Location = New System.Drawing.Point(4, 48)
        Me.Chk_gm0372.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0372.Name = "Chk_gm0372"
        Me.Chk_gm0372.Size = New System.Drawing.Size(56, 19)
        Me.Chk_gm0372.TabIndex = 6
        Me.Chk_gm0372.Text = "自重"
        Me.Chk_gm0372.UseVisualStyleBackColor = True
        '
        'Chk_gm0307
        '
        Me.Chk_gm0307.AutoSize = True
        Me.Chk_gm0307.Location = New System.Drawing.Point(24, 90)
        Me.Chk_gm0307.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0307.Name = "Chk_gm0307"
        Me.Chk_gm0307.Size = New System.Drawing.Size(126, 19)
        Me.Chk_gm0307.TabIndex = 3
        Me.Chk_gm0307.Text = "法線直角方向２"
        Me.Chk_gm0307.UseVisualStyleBackColor = True
        '
        'Chk_gm0306
        '
        Me.Chk_gm0306.AutoSize = True
        Me.Chk_gm0306.Location = New System.Drawing.Point(24, 68)
        Me.Chk_gm0306.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0306.Name = "Chk_gm0306"
        Me.Chk_gm0306.Size = New System.Drawing.Size(126, 19)
        Me.Chk_gm0306.TabIndex = 2
        Me.Chk_gm0306.Text = "法線直角方向１"
        Me.Chk_gm0306.UseVisualStyleBackColor = True
        '
        'Chk_gm0305
        '
        Me.Chk_gm0305.AutoSize = True
        Me.Chk_gm0305.Location = New System.Drawing.Point(24, 46)
        Me.Chk_gm0305.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0305.Name = "Chk_gm0305"
        Me.Chk_gm0305.Size = New System.Drawing.Size(126, 19)
        Me.Chk_gm0305.TabIndex = 1
        Me.Chk_gm0305.Text = "法線平行方向２"
        Me.Chk_gm0305.UseVisualStyleBackColor = True
        '
        'Chk_gm0304
        '
        Me.Chk_gm0304.AutoSize = True
        Me.Chk_gm0304.Location = New System.Drawing.Point(24, 24)
        Me.Chk_gm0304.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0304.Name = "Chk_gm0304"
        Me.Chk_gm0304.Size = New System.Drawing.Size(126, 19)
        Me.Chk_gm0304.TabIndex = 0
        Me.Chk_gm0304.Text = "法線平行方向１"
        Me.Chk_gm0304.UseVisualStyleBackColor = True
        '
        'Gpb_gm0303
        '
        Me.Gpb_gm0303.Controls.Add(Me.Gpb_gm0305)
        Me.Gpb_gm0303.Controls.Add(Me.Gpb_gm0304)
        Me.Gpb_gm0303.Location = New System.Drawing.Point(16, 385)
        Me.Gpb_gm0303.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0303.Name = "Gpb_gm0303"
        Me.Gpb_gm0303.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0303.Size = New System.Drawing.Size(462, 130)
        Me.Gpb_gm0303.TabIndex = 4
        Me.Gpb_gm0303.TabStop = False
        Me.Gpb_gm0303.Text = "低減係数の作用"
        '
        'Gpb_gm0305
        '
        Me.Gpb_gm0305.Controls.Add(Me.Chk_gm0363)
        Me.Gpb_gm0305.Controls.Add(Me.Chk_gm0362)
        Me.Gpb_gm0305.Controls.Add(Me.Chk_gm0361)
        Me.Gpb_gm0305.Controls.Add(Me.Chk_gm0360)
        Me.Gpb_gm0305.Location = New System.Drawing.Point(234, 19)
        Me.Gpb_gm0305.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0305.Name = "Gpb_gm0305"
        Me.Gpb_gm0305.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0305.Size = New System.Drawing.Size(187, 105)
        Me.Gpb_gm0305.TabIndex = 1
        Me.Gpb_gm0305.TabStop = False
        Me.Gpb_gm0305.Text = "疲労限界状態"
        '
        'Chk_gm0363
        '
        Me.Chk_gm0363.AutoSize = True
        Me.Chk_gm0363.Location = New System.Drawing.Point(24, 79)
        Me.Chk_gm0363.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0363.Name = "Chk_gm0363"
        Me.Chk_gm0363.Size = New System.Drawing.Size(126, 19)
        Me.Chk_gm0363.TabIndex = 3
        Me.Chk_gm0363.Text = "法線直角方向２"
        Me.Chk_gm0363.UseVisualStyleBackColor = True
        '
        'Chk_gm0362
        '
        Me.Chk_gm0362.AutoSize = True
        Me.Chk_gm0362.Location = New System.Drawing.Point(24, 59)
        Me.Chk_gm0362.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0362.Name = "Chk_gm0362"
        Me.Chk_gm0362.Size = New System.Drawing.Size(126, 19)
        Me.Chk_gm0362.TabIndex = 2
        Me.Chk_gm0362.Text = "法線直角方向１"
        Me.Chk_gm0362.UseVisualStyleBackColor = True
        '
        'Chk_gm0361
        '
        Me.Chk_gm0361.AutoSize = True
        Me.Chk_gm0361.Location = New System.Drawing.Point(24, 39)
        Me.Chk_gm0361.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0361.Name = "Chk_gm0361"
        Me.Chk_gm0361.Size = New System.Drawing.Size(126, 19)
        Me.Chk_gm0361.TabIndex = 1
        Me.Chk_gm0361.Text = "法線平行方向２"
        Me.Chk_gm0361.UseVisualStyleBackColor = True
        '
        'Chk_gm0360
        '
        Me.Chk_gm0360.AutoSize = True
        Me.Chk_gm0360.Location = New System.Drawing.Point(24, 19)
        Me.Chk_gm0360.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0360.Name = "Chk_gm0360"
        Me.Chk_gm0360.Size = New System.Drawing.Size(126, 19)
        Me.Chk_gm0360.TabIndex = 0
        Me.Chk_gm0360.Text = "法線平行方向１"
        Me.Chk_gm0360.UseVisualStyleBackColor = True
        '
        'Gpb_gm0304
        '
        Me.Gpb_gm0304.Controls.Add(Me.Chk_gm0353)
        Me.Gpb_gm0304.Controls.Add(Me.Chk_gm0352)
        Me.Gpb_gm0304.Controls.Add(Me.Chk_gm0351)
        Me.Gpb_gm0304.Controls.Add(Me.Chk_gm0350)
        Me.Gpb_gm0304.Location = New System.Drawing.Point(43, 19)
        Me.Gpb_gm0304.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0304.Name = "Gpb_gm0304"
        Me.Gpb_gm0304.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0304.Size = New System.Drawing.Size(187, 105)
        Me.Gpb_gm0304.TabIndex = 0
        Me.Gpb_gm0304.TabStop = False
        Me.Gpb_gm0304.Text = "使用限界状態"
        '
        'Chk_gm0353
        '
        Me.Chk_gm0353.AutoSize = True
        Me.Chk_gm0353.Location = New System.Drawing.Point(24, 79)
        Me.Chk_gm0353.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0353.Name = "Chk_gm0353"
        Me.Chk_gm0353.Size = New System.Drawing.Size(126, 19)
        Me.Chk_gm0353.TabIndex = 3
        Me.Chk_gm0353.Text = "法線直角方向２"
        Me.Chk_gm0353.UseVisualStyleBackColor = True
        '
        'Chk_gm0352
        '
        Me.Chk_gm0352.AutoSize = True
        Me.Chk_gm0352.Location = New System.Drawing.Point(24, 59)
        Me.Chk_gm0352.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0352.Name = "Chk_gm0352"
        Me.Chk_gm0352.Size = New System.Drawing.Size(126, 19)
        Me.Chk_gm0352.TabIndex = 2
        Me.Chk_gm0352.Text = "法線直角方向１"
        Me.Chk_gm0352.UseVisualStyleBackColor = True
        '
        'Chk_gm0351
        '
        Me.Chk_gm0351.AutoSize = True
        Me.Chk_gm0351.Location = New System.Drawing.Point(24, 39)
        Me.Chk_gm0351.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0351.Name = "Chk_gm0351"
        Me.Chk_gm0351.Size = New System.Drawing.Size(126, 19)
        Me.Chk_gm0351.TabIndex = 1
        Me.Chk_gm0351.Text = "法線平行方向２"
        Me.Chk_gm0351.UseVisualStyleBackColor = True
        '
        'Chk_gm0350
        '
        Me.Chk_gm0350.AutoSize = True
        Me.Chk_gm0350.Location = New System.Drawing.Point(24, 19)
        Me.Chk_gm0350.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0350.Name = "Chk_gm0350"
        Me.Chk_gm0350.Size = New System.Drawing.Size(126, 19)
        Me.Chk_gm0350.TabIndex = 0
        Me.Chk_gm0350.Text = "法線平行方向１"
        Me.Chk_gm0350.UseVisualStyleBackColor = True
        '
        'Gpb_gm0308
        '
        Me.Gpb_gm0308.Controls.Add(Me.Chk_gm0309)
        Me.Gpb_gm0308.Controls.Add(Me.Opt_gm0308)
        Me.Gpb_gm0308.Controls.Add(Me.Opt_gm0307)
        Me.Gpb_gm0308.Location = New System.Drawing.Point(249, 315)
        Me.Gpb_gm0308.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0308.Name = "Gpb_gm0308"
        Me.Gpb_gm0308.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0308.Size = New System.Drawing.Size(229, 66)
        Me.Gpb_gm0308.TabIndex = 26
        Me.Gpb_gm0308.TabStop = False
        Me.Gpb_gm0308.Text = "床版の荷重分担（地震時）"
        '
        'Chk_gm0309
        '
        Me.Chk_gm0309.Location = New System.Drawing.Point(155, 21)
        Me.Chk_gm0309.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0309.Name = "Chk_gm0309"
        Me.Chk_gm0309.Size = New System.Drawing.Size(62, 36)
        Me.Chk_gm0309.TabIndex = 28
        Me.Chk_gm0309.Text = "小梁荷重"
        Me.Chk_gm0309.UseVisualStyleBackColor = True
        '
        'Opt_gm0308
        '
        Me.Opt_gm0308.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0308.Location = New System.Drawing.Point(9, 39)
        Me.Opt_gm0308.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0308.Name = "Opt_gm0308"
        Me.Opt_gm0308.Size = New System.Drawing.Size(138, 24)
        Me.Opt_gm0308.TabIndex = 1
        Me.Opt_gm0308.TabStop = True
        Me.Opt_gm0308.Text = "長方形分布"
        Me.Opt_gm0308.UseVisualStyleBackColor = True
        '
        'Opt_gm0307
        '
        Me.Opt_gm0307.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0307.Location = New System.Drawing.Point(9, 16)
        Me.Opt_gm0307.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0307.Name = "Opt_gm0307"
        Me.Opt_gm0307.Size = New System.Drawing.Size(138, 24)
        Me.Opt_gm0307.TabIndex = 0
        Me.Opt_gm0307.TabStop = True
        Me.Opt_gm0307.Text = "三角形・台形分布"
        Me.Opt_gm0307.UseVisualStyleBackColor = True
        '
        'Gpb_gm0307
        '
        Me.Gpb_gm0307.Controls.Add(Me.Opt_gm0306)
        Me.Gpb_gm0307.Controls.Add(Me.Opt_gm0305)
        Me.Gpb_gm0307.Location = New System.Drawing.Point(505, 466)
        Me.Gpb_gm0307.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0307.Name = "Gpb_gm0307"
        Me.Gpb_gm0307.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0307.Size = New System.Drawing.Size(211, 41)
        Me.Gpb_gm0307.TabIndex = 3
        Me.Gpb_gm0307.TabStop = False
        '
        'Opt_gm0306
        '
        Me.Opt_gm0306.AutoSize = True
        Me.Opt_gm0306.Location = New System.Drawing.Point(108, 15)
        Me.Opt_gm0306.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0306.Name = "Opt_gm0306"
        Me.Opt_gm0306.Size = New System.Drawing.Size(80, 19)
        Me.Opt_gm0306.TabIndex = 1
        Me.Opt_gm0306.TabStop = True
        Me.Opt_gm0306.Text = "自重のみ"
        Me.Opt_gm0306.UseVisualStyleBackColor = True
        '
        'Opt_gm0305
        '
        Me.Opt_gm0305.AutoSize = True
        Me.Opt_gm0305.Location = New System.Drawing.Point(13, 15)
        Me.Opt_gm0305.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0305.Name = "Opt_gm0305"
        Me.Opt_gm0305.Size = New System.Drawing.Size(70, 19)
        Me.Opt_gm0305.TabIndex = 0
        Me.Opt_gm0305.TabStop = True
        Me.Opt_gm0305.Text = "全条件"
        Me.Opt_gm0305.UseVisualStyleBackColor = True
        '
        'Gpb_gm0306
        '
        Me.Gpb_gm0306.Controls.Add(Me.Opt_gm0304)
        Me.Gpb_gm0306.Controls.Add(Me.Opt_gm0303)
        Me.Gpb_gm0306.Location = New System.Drawing.Point(16, 315)
        Me.Gpb_gm0306.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0306.Name = "Gpb_gm0306"
        Me.Gpb_gm0306.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0306.Size = New System.Drawing.Size(229, 66)
        Me.Gpb_gm0306.TabIndex = 2
        Me.Gpb_gm0306.TabStop = False
        Me.Gpb_gm0306.Text = "床版の荷重分担"
        '
        'Opt_gm0304
        '
        Me.Opt_gm0304.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0304.Location = New System.Drawing.Point(9, 40)
        Me.Opt_gm0304.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0304.Name = "Opt_gm0304"
        Me.Opt_gm0304.Size = New System.Drawing.Size(130, 24)
        Me.Opt_gm0304.TabIndex = 1
        Me.Opt_gm0304.TabStop = True
        Me.Opt_gm0304.Text = "長方形分布"
        Me.Opt_gm0304.UseVisualStyleBackColor = True
        '
        'Opt_gm0303
        '
        Me.Opt_gm0303.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0303.Location = New System.Drawing.Point(9, 16)
        Me.Opt_gm0303.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0303.Name = "Opt_gm0303"
        Me.Opt_gm0303.Size = New System.Drawing.Size(130, 24)
        Me.Opt_gm0303.TabIndex = 0
        Me.Opt_gm0303.TabStop = True
        Me.Opt_gm0303.Text = "三角形・台形分布"
        Me.Opt_gm0303.UseVisualStyleBackColor = True
        '
        'Bt_Help030
        '
        Me.Bt_Help030.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help030.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help030.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help030.Name = "Bt_Help030"
        Me.Bt_Help030.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help030.TabIndex = 4
        Me.Bt_Help030.Text = "ヘルプ"
        Me.Bt_Help030.UseVisualStyleBackColor = True
        '
        'Gpb_gm0301
        '
        Me.Gpb_gm0301.Controls.Add(Me.Lbl_gm0303)
        Me.Gpb_gm0301.Controls.Add(Me.Txt_gm0303)
        Me.Gpb_gm0301.Controls.Add(Me.Lbl_gm0302)
        Me.Gpb_gm0301.Controls.Add(Me.Txt_gm0302)
        Me.Gpb_gm0301.Controls.Add(Me.Lbl_gm0301)
        Me.Gpb_gm0301.Controls.Add(Me.Txt_gm0301)
        Me.Gpb_gm0301.Controls.Add(Me.Lbl_gm0300)
        Me.Gpb_gm0301.Controls.Add(Me.Txt_gm0300)
        Me.Gpb_gm0301.Location = New System.Drawing.Point(16, 187)
        Me.Gpb_gm0301.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0301.Name = "Gpb_gm0301"
        Me.Gpb_gm0301.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0301.Size = New System.Drawing.Size(229, 122)
        Me.Gpb_gm0301.TabIndex = 1
        Me.Gpb_gm0301.TabStop = False
        Me.Gpb_gm0301.Text = "設計震度"
        '
        'Lbl_gm0303
        '
        Me.Lbl_gm0303.AutoSize = True
        Me.Lbl_gm0303.Location = New System.Drawing.Point(12, 96)
        Me.Lbl_gm0303.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0303.Name = "Lbl_gm0303"
        Me.Lbl_gm0303.Size = New System.Drawing.Size(107, 15)
        Me.Lbl_gm0303.TabIndex = 21
        Me.Lbl_gm0303.Text = "法線直角方向２"
        '
        'Txt_gm0303
        '
        Me.Txt_gm0303.Location = New System.Drawing.Point(133, 92)
        Me.Txt_gm0303.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0303.Name = "Txt_gm0303"
        Me.Txt_gm0303.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0303.TabIndex = 3
        Me.Txt_gm0303.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0302
        '
        Me.Lbl_gm0302.AutoSize = True
        Me.Lbl_gm0302.Location = New System.Drawing.Point(12, 71)
        Me.Lbl_gm0302.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0302.Name = "Lbl_gm0302"
        Me.Lbl_gm0302.Size = New System.Drawing.Size(107, 15)
        Me.Lbl_gm0302.TabIndex = 19
        Me.Lbl_gm0302.Text = "法線直角方向１"
        '
        'Txt_gm0302
        '
        Me.Txt_gm0302.Location = New System.Drawing.Point(133, 67)
        Me.Txt_gm0302.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0302.Name = "Txt_gm0302"
        Me.Txt_gm0302.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0302.TabIndex = 2
        Me.Txt_gm0302.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0301
        '
        Me.Lbl_gm0301.AutoSize = True
        Me.Lbl_gm0301.Location = New System.Drawing.Point(12, 46)
        Me.Lbl_gm0301.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0301.Name = "Lbl_gm0301"
        Me.Lbl_gm0301.Size = New System.Drawing.Size(107, 15)
        Me.Lbl_gm0301.TabIndex = 17
        Me.Lbl_gm0301.Text = "法線平行方向２"
        '
        'Txt_gm0301
        '
        Me.Txt_gm0301.Location = New System.Drawing.Point(133, 42)
        Me.Txt_gm0301.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0301.Name = "Txt_gm0301"
        Me.Txt_gm0301.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0301.TabIndex = 1
        Me.Txt_gm0301.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0300
        '
        Me.Lbl_gm0300.AutoSize = True
        Me.Lbl_gm0300.Location = New System.Drawing.Point(12, 21)
        Me.Lbl_gm0300.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0300.Name = "Lbl_gm0300"
        Me.Lbl_gm0300.Size = New System.Drawing.Size(107, 15)
        Me.Lbl_gm0300.TabIndex = 15
        Me.Lbl_gm0300.Text = "法線平行方向１"
        '
        'Txt_gm0300
        '
        Me.Txt_gm0300.Location = New System.Drawing.Point(133, 17)
        Me.Txt_gm0300.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm0300.Name = "Txt_gm0300"
        Me.Txt_gm0300.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm0300.TabIndex = 0
        Me.Txt_gm0300.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Pic_gm0300
        '
        Me.Pic_gm0300.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0300.Location = New System.Drawing.Point(487, 29)
        Me.Pic_gm0300.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0300.Name = "Pic_gm0300"
        Me.Pic_gm0300.Size = New System.Drawing.Size(427, 484)
        Me.Pic_gm0300.TabIndex = 25
        Me.Pic_gm0300.TabStop = False
        '
        'Gpb_gm0302
        '
        Me.Gpb_gm0302.Controls.Add(Me.Opt_gm0302)
        Me.Gpb_gm0302.Controls.Add(Me.Opt_gm0301)
        Me.Gpb_gm0302.Controls.Add(Me.Opt_gm0300)
        Me.Gpb_gm0302.Location = New System.Drawing.Point(441, 300)
        Me.Gpb_gm0302.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0302.Name = "Gpb_gm0302"
        Me.Gpb_gm0302.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0302.Size = New System.Drawing.Size(199, 102)
        Me.Gpb_gm0302.TabIndex = 2
        Me.Gpb_gm0302.TabStop = False
        Me.Gpb_gm0302.Text = "梁－断面諸元のとり方"
        '
        'Opt_gm0302
        '
        Me.Opt_gm0302.AutoSize = True
        Me.Opt_gm0302.Location = New System.Drawing.Point(25, 69)
        Me.Opt_gm0302.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0302.Name = "Opt_gm0302"
        Me.Opt_gm0302.Size = New System.Drawing.Size(80, 19)
        Me.Opt_gm0302.TabIndex = 2
        Me.Opt_gm0302.TabStop = True
        Me.Opt_gm0302.Text = "パターンC"
        Me.Opt_gm0302.UseVisualStyleBackColor = True
        '
        'Opt_gm0301
        '
        Me.Opt_gm0301.AutoSize = True
        Me.Opt_gm0301.Location = New System.Drawing.Point(25, 44)
        Me.Opt_gm0301.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0301.Name = "Opt_gm0301"
        Me.Opt_gm0301.Size = New System.Drawing.Size(80, 19)
        Me.Opt_gm0301.TabIndex = 1
        Me.Opt_gm0301.TabStop = True
        Me.Opt_gm0301.Text = "パターンB"
        Me.Opt_gm0301.UseVisualStyleBackColor = True
        '
        'Opt_gm0300
        '
        Me.Opt_gm0300.AutoSize = True
        Me.Opt_gm0300.Location = New System.Drawing.Point(25, 19)
        Me.Opt_gm0300.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0300.Name = "Opt_gm0300"
        Me.Opt_gm0300.Size = New System.Drawing.Size(79, 19)
        Me.Opt_gm0300.TabIndex = 0
        Me.Opt_gm0300.TabStop = True
        Me.Opt_gm0300.Text = "パターンA"
        Me.Opt_gm0300.UseVisualStyleBackColor = True
        '
        'Gpb_gm0300
        '
        Me.Gpb_gm0300.Controls.Add(Me.Cmb_gm0303)
        Me.Gpb_gm0300.Controls.Add(Me.Cmb_gm0302)
        Me.Gpb_gm0300.Controls.Add(Me.Cmb_gm0301)
        Me.Gpb_gm0300.Controls.Add(Me.Cmb_gm0300)
        Me.Gpb_gm0300.Controls.Add(Me.Chk_gm0303)
        Me.Gpb_gm0300.Controls.Add(Me.Chk_gm0302)
        Me.Gpb_gm0300.Controls.Add(Me.Chk_gm0301)
        Me.Gpb_gm0300.Controls.Add(Me.Chk_gm0300)
        Me.Gpb_gm0300.Location = New System.Drawing.Point(16, 22)
        Me.Gpb_gm0300.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0300.Name = "Gpb_gm0300"
        Me.Gpb_gm0300.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0300.Size = New System.Drawing.Size(462, 138)
        Me.Gpb_gm0300.TabIndex = 0
        Me.Gpb_gm0300.TabStop = False
        Me.Gpb_gm0300.Text = "梁－計算検討箇所"
        '
        'Cmb_gm0303
        '
        Me.Cmb_gm0303.FormattingEnabled = True
        Me.Cmb_gm0303.Location = New System.Drawing.Point(151, 101)
        Me.Cmb_gm0303.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0303.Name = "Cmb_gm0303"
        Me.Cmb_gm0303.Size = New System.Drawing.Size(294, 23)
        Me.Cmb_gm0303.TabIndex = 7
        '
        'Cmb_gm0302
        '
        Me.Cmb_gm0302.FormattingEnabled = True
        Me.Cmb_gm0302.Location = New System.Drawing.Point(151, 75)
        Me.Cmb_gm0302.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0302.Name = "Cmb_gm0302"
        Me.Cmb_gm0302.Size = New System.Drawing.Size(294, 23)
        Me.Cmb_gm0302.TabIndex = 5
        '
        'Cmb_gm0301
        '
        Me.Cmb_gm0301.FormattingEnabled = True
        Me.Cmb_gm0301.Location = New System.Drawing.Point(151, 49)
        Me.Cmb_gm0301.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0301.Name = "Cmb_gm0301"
        Me.Cmb_gm0301.Size = New System.Drawing.Size(294, 23)
        Me.Cmb_gm0301.TabIndex = 3
        '
        'Cmb_gm0300
        '
        Me.Cmb_gm0300.FormattingEnabled = True
        Me.Cmb_gm0300.Location = New System.Drawing.Point(151, 23)
        Me.Cmb_gm0300.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0300.Name = "Cmb_gm0300"
        Me.Cmb_gm0300.Size = New System.Drawing.Size(294, 23)
        Me.Cmb_gm0300.TabIndex = 1
        '
        'Chk_gm0303
        '
        Me.Chk_gm0303.AutoSize = True
        Me.Chk_gm0303.Location = New System.Drawing.Point(24, 103)
        Me.Chk_gm0303.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0303.Name = "Chk_gm0303"
        Me.Chk_gm0303.Size = New System.Drawing.Size(126, 19)
        Me.Chk_gm0303.TabIndex = 6
        Me.Chk_gm0303.Text = "法線直角方向２"
        Me.Chk_gm0303.UseVisualStyleBackColor = True
        '
        'Chk_gm0302
        '
        Me.Chk_gm0302.AutoSize = True
        Me.Chk_gm0302.Location = New System.Drawing.Point(24, 77)
        Me.Chk_gm0302.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0302.Name = "Chk_gm0302"
        Me.Chk_gm0302.Size = New System.Drawing.Size(126, 19)
        Me.Chk_gm0302.TabIndex = 4
        Me.Chk_gm0302.Text = "法線直角方向１"
        Me.Chk_gm0302.UseVisualStyleBackColor = True
        '
        'Chk_gm0301
        '
        Me.Chk_gm0301.AutoSize = True
        Me.Chk_gm0301.Location = New System.Drawing.Point(24, 51)
        Me.Chk_gm0301.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0301.Name = "Chk_gm0301"
        Me.Chk_gm0301.Size = New System.Drawing.Size(126, 19)
        Me.Chk_gm0301.TabIndex = 2
        Me.Chk_gm0301.Text = "法線平行方向２"
        Me.Chk_gm0301.UseVisualStyleBackColor = True
        '
        'Chk_gm0300
        '
        Me.Chk_gm0300.AutoSize = True
        Me.Chk_gm0300.Location = New System.Drawing.Point(24, 25)
        Me.Chk_gm0300.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0300.Name = "Chk_gm0300"
        Me.Chk_gm0300.Size = New System.Drawing.Size(126, 19)
        Me.Chk_gm0300.TabIndex = 0
        Me.Chk_gm0300.Text = "法線平行方向１"
        Me.Chk_gm0300.UseVisualStyleBackColor = True
        '
        'frmM_JbkHri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1067, 1306)
        Me.Controls.Add(Me.Tab_C004)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmM_JbkHri"
        Me.Text = "frmM_JbkHri"
        Me.Tab_C004.ResumeLayout(False)
        Me.Tab_P040.ResumeLayout(False)
        Me.Tab_P040.PerformLayout()
        Me.Gpb_gm0309.ResumeLayout(False)
        Me.Gpb_gm0309.PerformLayout()
        Me.Pnl_gm0300.ResumeLayout(False)
        Me.Pnl_gm0300.PerformLayout()
        Me.Gpb_gm0303.ResumeLayout(False)
        Me.Gpb_gm0305.ResumeLayout(False)
        Me.Gpb_gm0305.PerformLayout()
        Me.Gpb_gm0304.ResumeLayout(False)
        Me.Gpb_gm0304.PerformLayout()
        Me.Gpb_gm0308.ResumeLayout(False)
        Me.Gpb_gm0307.ResumeLayout(False)
        Me.Gpb_gm0307.PerformLayout()
        Me.Gpb_gm0306.ResumeLayout(False)
        Me.Gpb_gm0301.ResumeLayout(False)
        Me.Gpb_gm0301.PerformLayout()
        CType(Me.Pic_gm0300, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0302.ResumeLayout(False)
        Me.Gpb_gm0302.PerformLayout()
        Me.Gpb_gm0300.ResumeLayout(False)
        Me.Gpb_gm0300.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tab_C004 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P040 As System.Windows.Forms.TabPage
    Friend WithEvents Chk_gm0308 As System.Windows.Forms.CheckBox
    Friend WithEvents Gpb_gm0309 As System.Windows.Forms.GroupBox
    Friend WithEvents Pnl_gm0300 As System.Windows.Forms.Panel
    Friend WithEvents Chk_gm0370 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0373 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0371 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0372 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0307 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0306 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0305 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0304 As System.Windows.Forms.CheckBox
    Friend WithEvents Gpb_gm0303 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0305 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_gm0363 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0362 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0361 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0360 As System.Windows.Forms.CheckBox
    Friend WithEvents Gpb_gm0304 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_gm0353 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0352 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0351 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0350 As System.Windows.Forms.CheckBox
    Friend WithEvents Gpb_gm0308 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_gm0309 As System.Windows.Forms.CheckBox
    Friend WithEvents Opt_gm0308 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0307 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0307 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0306 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0305 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0306 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0304 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0303 As System.Windows.Forms.RadioButton
    Friend WithEvents Bt_Help030 As System.Windows.Forms.Button
    Friend WithEvents Gpb_gm0301 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_gm0303 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0303 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0302 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0302 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0301 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0301 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0300 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0300 As System.Windows.Forms.TextBox
    Friend WithEvents Pic_gm0300 As System.Windows.Forms.PictureBox
    Friend WithEvents Gpb_gm0302 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0302 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0301 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0300 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0300 As System.Windows.Forms.GroupBox
    Friend WithEvents Cmb_gm0303 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_gm0302 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_gm0301 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_gm0300 As System.Windows.Forms.ComboBox
    Friend WithEvents Chk_gm0303 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0302 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0301 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0300 As System.Windows.Forms.CheckBox
End Class
