<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmM_EksJkn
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
        Me.Tab_C010 = New System.Windows.Forms.TabControl()
        Me.Tab_P100 = New System.Windows.Forms.TabPage()
        Me.Bt_Help100 = New System.Windows.Forms.Button()
        Me.Panel393 = New System.Windows.Forms.Panel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Btn_gm0947 = New System.Windows.Forms.Button()
        Me.Btn_gm0946 = New System.Windows.Forms.Button()
        Me.Cmb_gm0943 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0937 = New System.Windows.Forms.Button()
        Me.Btn_gm0936 = New System.Windows.Forms.Button()
        Me.Cmb_gm0933 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0927 = New System.Windows.Forms.Button()
        Me.Btn_gm0926 = New System.Windows.Forms.Button()
        Me.Cmb_gm0923 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0917 = New System.Windows.Forms.Button()
        Me.Btn_gm0916 = New System.Windows.Forms.Button()
        Me.Cmb_gm0913 = New System.Windows.Forms.ComboBox()
        Me.Lbl_gm1003 = New System.Windows.Forms.Label()
        Me.Lbl_gm1002 = New System.Windows.Forms.Label()
        Me.Lbl_gm1001 = New System.Windows.Forms.Label()
        Me.Lbl_gm1000 = New System.Windows.Forms.Label()
        Me.Gpb_gm0992 = New System.Windows.Forms.GroupBox()
        Me.Btn_gm0945 = New System.Windows.Forms.Button()
        Me.Btn_gm0944 = New System.Windows.Forms.Button()
        Me.Cmb_gm0942 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0935 = New System.Windows.Forms.Button()
        Me.Btn_gm0934 = New System.Windows.Forms.Button()
        Me.Cmb_gm0932 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0925 = New System.Windows.Forms.Button()
        Me.Btn_gm0924 = New System.Windows.Forms.Button()
        Me.Cmb_gm0922 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0915 = New System.Windows.Forms.Button()
        Me.Btn_gm0914 = New System.Windows.Forms.Button()
        Me.Cmb_gm0912 = New System.Windows.Forms.ComboBox()
        Me.Gpb_gm0991 = New System.Windows.Forms.GroupBox()
        Me.Btn_gm0943 = New System.Windows.Forms.Button()
        Me.Btn_gm0942 = New System.Windows.Forms.Button()
        Me.Cmb_gm0941 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0933 = New System.Windows.Forms.Button()
        Me.Btn_gm0932 = New System.Windows.Forms.Button()
        Me.Cmb_gm0931 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0923 = New System.Windows.Forms.Button()
        Me.Btn_gm0922 = New System.Windows.Forms.Button()
        Me.Cmb_gm0921 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0913 = New System.Windows.Forms.Button()
        Me.Btn_gm0912 = New System.Windows.Forms.Button()
        Me.Cmb_gm0911 = New System.Windows.Forms.ComboBox()
        Me.Gpb_gm0990 = New System.Windows.Forms.GroupBox()
        Me.Btn_gm0941 = New System.Windows.Forms.Button()
        Me.Btn_gm0940 = New System.Windows.Forms.Button()
        Me.Cmb_gm0940 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0931 = New System.Windows.Forms.Button()
        Me.Btn_gm0930 = New System.Windows.Forms.Button()
        Me.Cmb_gm0930 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0921 = New System.Windows.Forms.Button()
        Me.Btn_gm0920 = New System.Windows.Forms.Button()
        Me.Cmb_gm0920 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0911 = New System.Windows.Forms.Button()
        Me.Btn_gm0910 = New System.Windows.Forms.Button()
        Me.Cmb_gm0910 = New System.Windows.Forms.ComboBox()
        Me.Pic_gm0900 = New System.Windows.Forms.PictureBox()
        Me.Tab_C010.SuspendLayout()
        Me.Tab_P100.SuspendLayout()
        Me.Panel393.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Gpb_gm0992.SuspendLayout()
        Me.Gpb_gm0991.SuspendLayout()
        Me.Gpb_gm0990.SuspendLayout()
        CType(Me.Pic_gm0900, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tab_C010
        '
        Me.Tab_C010.Controls.Add(Me.Tab_P100)
        Me.Tab_C010.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C010.Location = New System.Drawing.Point(61, 146)
        Me.Tab_C010.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C010.Name = "Tab_C010"
        Me.Tab_C010.SelectedIndex = 0
        Me.Tab_C010.Size = New System.Drawing.Size(944, 566)
        Me.Tab_C010.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C010.TabIndex = 15
        '
        'Tab_P100
        '
        Me.Tab_P100.Controls.Add(Me.Bt_Help100)
        Me.Tab_P100.Controls.Add(Me.Panel393)
        Me.Tab_P100.Controls.Add(Me.Pic_gm0900)
        Me.Tab_P100.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P100.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P100.Name = "Tab_P100"
        Me.Tab_P100.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P100.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P100.TabIndex = 0
        Me.Tab_P100.Text = "計算条件"
        Me.Tab_P100.UseVisualStyleBackColor = True
        '
        'Bt_Help100
        '
        Me.Bt_Help100.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help100.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help100.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help100.Name = "Bt_Help100"
        Me.Bt_Help100.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help100.TabIndex = 1
        Me.Bt_Help100.Text = "ヘルプ"
        Me.Bt_Help100.UseVisualStyleBackColor = True
        '
        'Panel393
        '
        Me.Panel393.Controls.Add(Me.GroupBox5)
        Me.Panel393.Controls.Add(Me.Lbl_gm1003)
        Me.Panel393.Controls.Add(Me.Lbl_gm1002)
        Me.Panel393.Controls.Add(Me.Lbl_gm1001)
        Me.Panel393.Controls.Add(Me.Lbl_gm1000)
        Me.Panel393.Controls.Add(Me.Gpb_gm0992)
        Me.Panel393.Controls.Add(Me.Gpb_gm0991)
        Me.Panel393.Controls.Add(Me.Gpb_gm0990)
        Me.Panel393.Location = New System.Drawing.Point(5, 238)
        Me.Panel393.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel393.Name = "Panel393"
        Me.Panel393.Size = New System.Drawing.Size(924, 171)
        Me.Panel393.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Btn_gm0947)
        Me.GroupBox5.Controls.Add(Me.Btn_gm0946)
        Me.GroupBox5.Controls.Add(Me.Cmb_gm0943)
        Me.GroupBox5.Controls.Add(Me.Btn_gm0937)
        Me.GroupBox5.Controls.Add(Me.Btn_gm0936)
        Me.GroupBox5.Controls.Add(Me.Cmb_gm0933)
        Me.GroupBox5.Controls.Add(Me.Btn_gm0927)
        Me.GroupBox5.Controls.Add(Me.Btn_gm0926)
        Me.GroupBox5.Controls.Add(Me.Cmb_gm0923)
        Me.GroupBox5.Controls.Add(Me.Btn_gm0917)
        Me.GroupBox5.Controls.Add(Me.Btn_gm0916)
        Me.GroupBox5.Controls.Add(Me.Cmb_gm0913)
        Me.GroupBox5.Location = New System.Drawing.Point(721, 11)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Size = New System.Drawing.Size(197, 148)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "影響線(クレーン)の計算方法"
        '
        'Btn_gm0947
        '
        Me.Btn_gm0947.Location = New System.Drawing.Point(167, 110)
        Me.Btn_gm0947.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0947.Name = "Btn_gm0947"
        Me.Btn_gm0947.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm0947.TabIndex = 11
        Me.Btn_gm0947.Text = ">"
        Me.Btn_gm0947.UseVisualStyleBackColor = True
        '
        'Btn_gm0946
        '
        Me.Btn_gm0946.Location = New System.Drawing.Point(140, 110)
        Me.Btn_gm0946.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0946.Name = "Btn_gm0946"
        Me.Btn_gm0946.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm0946.TabIndex = 10
        Me.Btn_gm0946.Text = "<"
        Me.Btn_gm0946.UseVisualStyleBackColor = True
        '
        'Cmb_gm0943
        '
        Me.Cmb_gm0943.FormattingEnabled = True
        Me.Cmb_gm0943.Location = New System.Drawing.Point(3, 111)
        Me.Cmb_gm0943.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0943.Name = "Cmb_gm0943"
        Me.Cmb_gm0943.Size = New System.Drawing.Size(135, 23)
        Me.Cmb_gm0943.TabIndex = 9
        '
        'Btn_gm0937
        '
        Me.Btn_gm0937.Location = New System.Drawing.Point(167, 82)
        Me.Btn_gm0937.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0937.Name = "Btn_gm0937"
        Me.Btn_gm0937.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm0937.TabIndex = 8
        Me.Btn_gm0937.Text = ">"
        Me.Btn_gm0937.UseVisualStyleBackColor = True
        '
        'Btn_gm0936
        '
        Me.Btn_gm0936.Location = New System.Drawing.Point(140, 82)
        Me.Btn_gm0936.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0936.Name = "Btn_gm0936"
        Me.Btn_gm0936.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm0936.TabIndex = 7
        Me.Btn_gm0936.Text = "<"
        Me.Btn_gm0936.UseVisualStyleBackColor = True
        '
        'Cmb_gm0933
        '
        Me.Cmb_gm0933.FormattingEnabled = True
        Me.Cmb_gm0933.Location = New System.Drawing.Point(3, 83)
        Me.Cmb_gm0933.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0933.Name = "Cmb_gm0933"
        Me.Cmb_gm0933.Size = New System.Drawing.Size(135, 23)
        Me.Cmb_gm0933.TabIndex = 6
        '
        'Btn_gm0927
        '
        Me.Btn_gm0927.Location = New System.Drawing.Point(167, 54)
        Me.Btn_gm0927.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0927.Name = "Btn_gm0927"
        Me.Btn_gm0927.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm0927.TabIndex = 5
        Me.Btn_gm0927.Text = ">"
        Me.Btn_gm0927.UseVisualStyleBackColor = True
        '
        'Btn_gm0926
        '
        Me.Btn_gm0926.Location = New System.Drawing.Point(140, 54)
        Me.Btn_gm0926.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0926.Name = "Btn_gm0926"
        Me.Btn_gm0926.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm0926.TabIndex = 4
        Me.Btn_gm0926.Text = "<"
        Me.Btn_gm0926.UseVisualStyleBackColor = True
        '
        'Cmb_gm0923
        '
        Me.Cmb_gm0923.FormattingEnabled = True
        Me.Cmb_gm0923.Location = New System.Drawing.Point(3, 55)
        Me.Cmb_gm0923.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0923.Name = "Cmb_gm0923"
        Me.Cmb_gm0923.Size = New System.Drawing.Size(135, 23)
        Me.Cmb_gm0923.TabIndex = 3
        '
        'Btn_gm0917
        '
        Me.Btn_gm0917.Location = New System.Drawing.Point(167, 26)
        Me.Btn_gm0917.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0917.Name = "Btn_gm0917"
        Me.Btn_gm0917.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm0917.TabIndex = 2
        Me.Btn_gm0917.Text = ">"
        Me.Btn_gm0917.UseVisualStyleBackColor = True
        '
        'Btn_gm0916
        '
        Me.Btn_gm0916.Location = New System.Drawing.Point(140, 26)
        Me.Btn_gm0916.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0916.Name = "Btn_gm0916"
        Me.Btn_gm0916.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm0916.TabIndex = 1
        Me.Btn_gm0916.Text = "<"
        Me.Btn_gm0916.UseVisualStyleBackColor = True
        '
        'Cmb_gm0913
        '
        Me.Cmb_gm0913.FormattingEnabled = True
        Me.Cmb_gm0913.Location = New System.Drawing.Point(3, 26)
        Me.Cmb_gm0913.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0913.Name = "Cmb_gm0913"
        Me.Cmb_gm0913.Size = New System.Drawing.Size(135, 23)
        Me.Cmb_gm0913.TabIndex = 0
        Me.Cmb_gm0913.Text = "沈下を考慮しない"
        '
        'Lbl_gm1003
        '
        Me.Lbl_gm1003.AutoSize = True
        Me.Lbl_gm1003.Location = New System.Drawing.Point(7, 128)
        Me.Lbl_gm1003.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1003.Name = "Lbl_gm1003"
        Me.Lbl_gm1003.Size = New System.Drawing.Size(107, 15)
        Me.Lbl_gm1003.TabIndex = 6
        Me.Lbl_gm1003.Text = "法線直角方向２"
        '
        'Lbl_gm1002
        '
        Me.Lbl_gm1002.AutoSize = True
        Me.Lbl_gm1002.Location = New System.Drawing.Point(7, 99)
        Me.Lbl_gm1002.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1002.Name = "Lbl_gm1002"
        Me.Lbl_gm1002.Size = New System.Drawing.Size(107, 15)
        Me.Lbl_gm1002.TabIndex = 5
        Me.Lbl_gm1002.Text = "法線直角方向１"
        '
        'Lbl_gm1001
        '
        Me.Lbl_gm1001.AutoSize = True
        Me.Lbl_gm1001.Location = New System.Drawing.Point(7, 70)
        Me.Lbl_gm1001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1001.Name = "Lbl_gm1001"
        Me.Lbl_gm1001.Size = New System.Drawing.Size(107, 15)
        Me.Lbl_gm1001.TabIndex = 4
        Me.Lbl_gm1001.Text = "法線平行方向２"
        '
        'Lbl_gm1000
        '
        Me.Lbl_gm1000.AutoSize = True
        Me.Lbl_gm1000.Location = New System.Drawing.Point(7, 42)
        Me.Lbl_gm1000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm1000.Name = "Lbl_gm1000"
        Me.Lbl_gm1000.Size = New System.Drawing.Size(107, 15)
        Me.Lbl_gm1000.TabIndex = 3
        Me.Lbl_gm1000.Text = "法線平行方向１"
        '
        'Gpb_gm0992
        '
        Me.Gpb_gm0992.Controls.Add(Me.Btn_gm0945)
        Me.Gpb_gm0992.Controls.Add(Me.Btn_gm0944)
        Me.Gpb_gm0992.Controls.Add(Me.Cmb_gm0942)
        Me.Gpb_gm0992.Controls.Add(Me.Btn_gm0935)
        Me.Gpb_gm0992.Controls.Add(Me.Btn_gm0934)
        Me.Gpb_gm0992.Controls.Add(Me.Cmb_gm0932)
        Me.Gpb_gm0992.Controls.Add(Me.Btn_gm0925)
        Me.Gpb_gm0992.Controls.Add(Me.Btn_gm0924)
        Me.Gpb_gm0992.Controls.Add(Me.Cmb_gm0922)
        Me.Gpb_gm0992.Controls.Add(Me.Btn_gm0915)
        Me.Gpb_gm0992.Controls.Add(Me.Btn_gm0914)
        Me.Gpb_gm0992.Controls.Add(Me.Cmb_gm0912)
        Me.Gpb_gm0992.Location = New System.Drawing.Point(521, 11)
        Me.Gpb_gm0992.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0992.Name = "Gpb_gm0992"
        Me.Gpb_gm0992.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0992.Size = New System.Drawing.Size(197, 148)
        Me.Gpb_gm0992.TabIndex = 2
        Me.Gpb_gm0992.TabStop = False
        Me.Gpb_gm0992.Text = "影響線の計算方法"
        '
        'Btn_gm0945
        '
        Me.Btn_gm0945.Location = New System.Drawing.Point(167, 110)
        Me.Btn_gm0945.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0945.Name = "Btn_gm0945"
        Me.Btn_gm0945.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm0945.TabIndex = 11
        Me.Btn_gm0945.Text = ">"
        Me.Btn_gm0945.UseVisualStyleBackColor = True
        '
        'Btn_gm0944
        '
        Me.Btn_gm0944.Location = New System.Drawing.Point(140, 110)
        Me.Btn_gm0944.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0944.Name = "Btn_gm0944"
        Me.Btn_gm0944.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm0944.TabIndex = 10
        Me.Btn_gm0944.Text = "<"
        Me.Btn_gm0944.UseVisualStyleBackColor = True
        '
        'Cmb_gm0942
        '
        Me.Cmb_gm0942.FormattingEnabled = True
        Me.Cmb_gm0942.Location = New System.Drawing.Point(3, 111)
        Me.Cmb_gm0942.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0942.Name = "Cmb_gm0942"
        Me.Cmb_gm0942.Size = New System.Drawing.Size(135, 23)
        Me.Cmb_gm0942.TabIndex = 9
        '
        'Btn_gm0935
        '
        Me.Btn_gm0935.Location = New System.Drawing.Point(167, 82)
        Me.Btn_gm0935.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0935.Name = "Btn_gm0935"
        Me.Btn_gm0935.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm0935.TabIndex = 8
        Me.Btn_gm0935.Text = ">"
        Me.Btn_gm0935.UseVisualStyleBackColor = True
        '
        'Btn_gm0934
        '
        Me.Btn_gm0934.Location = New System.Drawing.Point(140, 82)
        Me.Btn_gm0934.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0934.Name = "Btn_gm0934"
        Me.Btn_gm0934.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm0934.TabIndex = 7
        Me.Btn_gm0934.Text = "<"
        Me.Btn_gm0934.UseVisualStyleBackColor = True
        '
        'Cmb_gm0932
        '
        Me.Cmb_gm0932.FormattingEnabled = True
        Me.Cmb_gm0932.Location = New System.Drawing.Point(3, 83)
        Me.Cmb_gm0932.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0932.Name = "Cmb_gm0932"
        Me.Cmb_gm0932.Size = New System.Drawing.Size(135, 23)
        Me.Cmb_gm0932.TabIndex = 6
        '
        'Btn_gm0925
        '
        Me.Btn_gm0925.Location = New System.Drawing.Point(167, 54)
        Me.Btn_gm0925.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0925.Name = "Btn_gm0925"
        Me.Btn_gm0925.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm0925.TabIndex = 5
        Me.Btn_gm0925.Text = ">"
        Me.Btn_gm0925.UseVisualStyleBackColor = True
        '
        'Btn_gm0924
        '
        Me.Btn_gm0924.Location = New System.Drawing.Point(140, 54)
        Me.Btn_gm0924.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0924.Name = "Btn_gm0924"
        Me.Btn_gm0924.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm0924.TabIndex = 4
        Me.Btn_gm0924.Text = "<"
        Me.Btn_gm0924.UseVisualStyleBackColor = True
        '
        'Cmb_gm0922
        '
        Me.Cmb_gm0922.FormattingEnabled = True
        Me.Cmb_gm0922.Location = New System.Drawing.Point(3, 55)
        Me.Cmb_gm0922.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0922.Name = "Cmb_gm0922"
        Me.Cmb_gm0922.Size = New System.Drawing.Size(135, 23)
        Me.Cmb_gm0922.TabIndex = 3
        '
        'Btn_gm0915
        '
        Me.Btn_gm0915.Location = New System.Drawing.Point(167, 26)
        Me.Btn_gm0915.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0915.Name = "Btn_gm0915"
        Me.Btn_gm0915.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm0915.TabIndex = 2
        Me.Btn_gm0915.Text = ">"
        Me.Btn_gm0915.UseVisualStyleBackColor = True
        '
        'Btn_gm0914
        '
        Me.Btn_gm0914.Location = New System.Drawing.Point(140, 26)
        Me.Btn_gm0914.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0914.Name = "Btn_gm0914"
        Me.Btn_gm0914.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm0914.TabIndex = 1
        Me.Btn_gm0914.Text = "<"
        Me.Btn_gm0914.UseVisualStyleBackColor = True
        '
        'Cmb_gm0912
        '
        Me.Cmb_gm0912.FormattingEnabled = True
        Me.Cmb_gm0912.Location = New System.Drawing.Point(3, 26)
        Me.Cmb_gm0912.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0912.Name = "Cmb_gm0912"
        Me.Cmb_gm0912.Size = New System.Drawing.Size(135, 23)
        Me.Cmb_gm0912.TabIndex = 0
        '
        'Gpb_gm0991
        '
        Me.Gpb_gm0991.Controls.Add(Me.Btn_gm0943)
        Me.Gpb_gm0991.Controls.Add(Me.Btn_gm0942)
        Me.Gpb_gm0991.Controls.Add(Me.Cmb_gm0941)
        Me.Gpb_gm0991.Controls.Add(Me.Btn_gm0933)
        Me.Gpb_gm0991.Controls.Add(Me.Btn_gm0932)
        Me.Gpb_gm0991.Controls.Add(Me.Cmb_gm0931)
        Me.Gpb_gm0991.Controls.Add(Me.Btn_gm0923)
        Me.Gpb_gm0991.Controls.Add(Me.Btn_gm0922)
        Me.Gpb_gm0991.Controls.Add(Me.Cmb_gm0921)
        Me.Gpb_gm0991.Controls.Add(Me.Btn_gm0913)
        Me.Gpb_gm0991.Controls.Add(Me.Btn_gm0912)
        Me.Gpb_gm0991.Controls.Add(Me.Cmb_gm0911)
        Me.Gpb_gm0991.Location = New System.Drawing.Point(321, 11)
        Me.Gpb_gm0991.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0991.Name = "Gpb_gm0991"
        Me.Gpb_gm0991.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0991.Size = New System.Drawing.Size(197, 148)
        Me.Gpb_gm0991.TabIndex = 1
        Me.Gpb_gm0991.TabStop = False
        Me.Gpb_gm0991.Text = "影響線の使用方法"
        '
        'Btn_gm0943
        '
        Me.Btn_gm0943.Location = New System.Drawing.Point(167, 110)
        Me.Btn_gm0943.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0943.Name = "Btn_gm0943"
        Me.Btn_gm0943.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm0943.TabIndex = 11
        Me.Btn_gm0943.Text = ">"
        Me.Btn_gm0943.UseVisualStyleBackColor = True
        '
        'Btn_gm0942
        '
        Me.Btn_gm0942.Location = New System.Drawing.Point(140, 110)
        Me.Btn_gm0942.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0942.Name = "Btn_gm0942"
        Me.Btn_gm0942.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm0942.TabIndex = 10
        Me.Btn_gm0942.Text = "<"
        Me.Btn_gm0942.UseVisualStyleBackColor = True
        '
        'Cmb_gm0941
        '
        Me.Cmb_gm0941.FormattingEnabled = True
        Me.Cmb_gm0941.Location = New System.Drawing.Point(3, 111)
        Me.Cmb_gm0941.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0941.Name = "Cmb_gm0941"
        Me.Cmb_gm0941.Size = New System.Drawing.Size(135, 23)
        Me.Cmb_gm0941.TabIndex = 9
        '
        'Btn_gm0933
        '
        Me.Btn_gm0933.Location = New System.Drawing.Point(167, 82)
        Me.Btn_gm0933.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0933.Name = "Btn_gm0933"
        Me.Btn_gm0933.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm0933.TabIndex = 8
        Me.Btn_gm0933.Text = ">"
        Me.Btn_gm0933.UseVisualStyleBackColor = True
        '
        'Btn_gm0932
        '
        Me.Btn_gm0932.Location = New System.Drawing.Point(140, 82)
        Me.Btn_gm0932.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0932.Name = "Btn_gm0932"
        Me.Btn_gm0932.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm0932.TabIndex = 7
        Me.Btn_gm0932.Text = "<"
        Me.Btn_gm0932.UseVisualStyleBackColor = True
        '
        'Cmb_gm0931
        '
        Me.Cmb_gm0931.FormattingEnabled = True
        Me.Cmb_gm0931.Location = New System.Drawing.Point(3, 83)
        Me.Cmb_gm0931.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0931.Name = "Cmb_gm0931"
        Me.Cmb_gm0931.Size = New System.Drawing.Size(135, 23)
        Me.Cmb_gm0931.TabIndex = 6
        '
        'Btn_gm0923
        '
        Me.Btn_gm0923.Location = New System.Drawing.Point(167, 54)
        Me.Btn_gm0923.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0923.Name = "Btn_gm0923"
        Me.Btn_gm0923.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm0923.TabIndex = 5
        Me.Btn_gm0923.Text = ">"
        Me.Btn_gm0923.UseVisualStyleBackColor = True
        '
        'Btn_gm0922
        '
        Me.Btn_gm0922.Location = New System.Drawing.Point(140, 54)
        Me.Btn_gm0922.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0922.Name = "Btn_gm0922"
        Me.Btn_gm0922.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm0922.TabIndex = 4
        Me.Btn_gm0922.Text = "<"
        Me.Btn_gm0922.UseVisualStyleBackColor = True
        '
        'Cmb_gm0921
        '
        Me.Cmb_gm0921.FormattingEnabled = True
        Me.Cmb_gm0921.Location = New System.Drawing.Point(3, 55)
        Me.Cmb_gm0921.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0921.Name = "Cmb_gm0921"
        Me.Cmb_gm0921.Size = New System.Drawing.Size(135, 23)
        Me.Cmb_gm0921.TabIndex = 3
        '
        'Btn_gm0913
        '
        Me.Btn_gm0913.Location = New System.Drawing.Point(167, 26)
        Me.Btn_gm0913.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0913.Name = "Btn_gm0913"
        Me.Btn_gm0913.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm0913.TabIndex = 2
        Me.Btn_gm0913.Text = ">"
        Me.Btn_gm0913.UseVisualStyleBackColor = True
        '
        'Btn_gm0912
        '
        Me.Btn_gm0912.Location = New System.Drawing.Point(140, 26)
        Me.Btn_gm0912.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0912.Name = "Btn_gm0912"
        Me.Btn_gm0912.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm0912.TabIndex = 2
        Me.Btn_gm0912.Text = "<"
        Me.Btn_gm0912.UseVisualStyleBackColor = True
        '
        'Cmb_gm0911
        '
        Me.Cmb_gm0911.FormattingEnabled = True
        Me.Cmb_gm0911.Location = New System.Drawing.Point(3, 26)
        Me.Cmb_gm0911.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0911.Name = "Cmb_gm0911"
        Me.Cmb_gm0911.Size = New System.Drawing.Size(135, 23)
        Me.Cmb_gm0911.TabIndex = 0
        '
        'Gpb_gm0990
        '
        Me.Gpb_gm0990.Controls.Add(Me.Btn_gm0941)
        Me.Gpb_gm0990.Controls.Add(Me.Btn_gm0940)
        Me.Gpb_gm0990.Controls.Add(Me.Cmb_gm0940)
        Me.Gpb_gm0990.Controls.Add(Me.Btn_gm0931)
        Me.Gpb_gm0990.Controls.Add(Me.Btn_gm0930)
        Me.Gpb_gm0990.Controls.Add(Me.Cmb_gm0930)
        Me.Gpb_gm0990.Controls.Add(Me.Btn_gm0921)
        Me.Gpb_gm0990.Controls.Add(Me.Btn_gm0920)
        Me.Gpb_gm0990.Controls.Add(Me.Cmb_gm0920)
        Me.Gpb_gm0990.Controls.Add(Me.Btn_gm0911)
        Me.Gpb_gm0990.Controls.Add(Me.Btn_gm0910)
        Me.Gpb_gm0990.Controls.Add(Me.Cmb_gm0910)
        Me.Gpb_gm0990.Location = New System.Drawing.Point(117, 11)
        Me.Gpb_gm0990.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0990.Name = "Gpb_gm0990"
        Me.Gpb_gm0990.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0990.Size = New System.Drawing.Size(197, 148)
        Me.Gpb_gm0990.TabIndex = 0
        Me.Gpb_gm0990.TabStop = False
        Me.Gpb_gm0990.Text = "移動荷重の設置方法"
        '
        'Btn_gm0941
        '
        Me.Btn_gm0941.Location = New System.Drawing.Point(167, 110)
        Me.Btn_gm0941.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0941.Name = "Btn_gm0941"
        Me.Btn_gm0941.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm0941.TabIndex = 11
        Me.Btn_gm0941.Text = ">"
        Me.Btn_gm0941.UseVisualStyleBackColor = True
        '
        'Btn_gm0940
        '
        Me.Btn_gm0940.Location = New System.Drawing.Point(140, 110)
        Me.Btn_gm0940.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0940.Name = "Btn_gm0940"
        Me.Btn_gm0940.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm0940.TabIndex = 10
        Me.Btn_gm0940.Text = "<"
        Me.Btn_gm0940.UseVisualStyleBackColor = True
        '
        'Cmb_gm0940
        '
        Me.Cmb_gm0940.FormattingEnabled = True
        Me.Cmb_gm0940.Location = New System.Drawing.Point(3, 111)
        Me.Cmb_gm0940.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0940.Name = "Cmb_gm0940"
        Me.Cmb_gm0940.Size = New System.Drawing.Size(135, 23)
        Me.Cmb_gm0940.TabIndex = 9
        '
        'Btn_gm0931
        '
        Me.Btn_gm0931.Location = New System.Drawing.Point(167, 82)
        Me.Btn_gm0931.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0931.Name = "Btn_gm0931"
        Me.Btn_gm0931.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm0931.TabIndex = 8
        Me.Btn_gm0931.Text = ">"
        Me.Btn_gm0931.UseVisualStyleBackColor = True
        '
        'Btn_gm0930
        '
        Me.Btn_gm0930.Location = New System.Drawing.Point(140, 82)
        Me.Btn_gm0930.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0930.Name = "Btn_gm0930"
        Me.Btn_gm0930.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm0930.TabIndex = 7
        Me.Btn_gm0930.Text = "<"
        Me.Btn_gm0930.UseVisualStyleBackColor = True
        '
        'Cmb_gm0930
        '
        Me.Cmb_gm0930.FormattingEnabled = True
        Me.Cmb_gm0930.Location = New System.Drawing.Point(3, 83)
        Me.Cmb_gm0930.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0930.Name = "Cmb_gm0930"
        Me.Cmb_gm0930.Size = New System.Drawing.Size(135, 23)
        Me.Cmb_gm0930.TabIndex = 6
        '
        'Btn_gm0921
        '
        Me.Btn_gm0921.Location = New System.Drawing.Point(167, 54)
        Me.Btn_gm0921.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0921.Name = "Btn_gm0921"
        Me.Btn_gm0921.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm0921.TabIndex = 5
        Me.Btn_gm0921.Text = ">"
        Me.Btn_gm0921.UseVisualStyleBackColor = True
        '
        'Btn_gm0920
        '
        Me.Btn_gm0920.Location = New System.Drawing.Point(140, 54)
        Me.Btn_gm0920.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0920.Name = "Btn_gm0920"
        Me.Btn_gm0920.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm0920.TabIndex = 4
        Me.Btn_gm0920.Text = "<"
        Me.Btn_gm0920.UseVisualStyleBackColor = True
        '
        'Cmb_gm0920
        '
        Me.Cmb_gm0920.FormattingEnabled = True
        Me.Cmb_gm0920.Location = New System.Drawing.Point(3, 55)
        Me.Cmb_gm0920.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0920.Name = "Cmb_gm0920"
        Me.Cmb_gm0920.Size = New System.Drawing.Size(135, 23)
        Me.Cmb_gm0920.TabIndex = 3
        '
        'Btn_gm0911
        '
        Me.Btn_gm0911.Location = New System.Drawing.Point(167, 26)
        Me.Btn_gm0911.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0911.Name = "Btn_gm0911"
        Me.Btn_gm0911.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm0911.TabIndex = 2
        Me.Btn_gm0911.Text = ">"
        Me.Btn_gm0911.UseVisualStyleBackColor = True
        '
        'Btn_gm0910
        '
        Me.Btn_gm0910.Location = New System.Drawing.Point(140, 26)
        Me.Btn_gm0910.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm0910.Name = "Btn_gm0910"
        Me.Btn_gm0910.Size = New System.Drawing.Size(27, 25)
        Me.Btn_gm0910.TabIndex = 1
        Me.Btn_gm0910.Text = "<"
        Me.Btn_gm0910.UseVisualStyleBackColor = True
        '
        'Cmb_gm0910
        '
        Me.Cmb_gm0910.FormattingEnabled = True
        Me.Cmb_gm0910.Location = New System.Drawing.Point(3, 27)
        Me.Cmb_gm0910.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm0910.Name = "Cmb_gm0910"
        Me.Cmb_gm0910.Size = New System.Drawing.Size(135, 23)
        Me.Cmb_gm0910.TabIndex = 0
        '
        'Pic_gm0900
        '
        Me.Pic_gm0900.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0900.Location = New System.Drawing.Point(15, 59)
        Me.Pic_gm0900.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0900.Name = "Pic_gm0900"
        Me.Pic_gm0900.Size = New System.Drawing.Size(908, 165)
        Me.Pic_gm0900.TabIndex = 0
        Me.Pic_gm0900.TabStop = False
        '
        'frmM_EksJkn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1067, 859)
        Me.Controls.Add(Me.Tab_C010)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmM_EksJkn"
        Me.Text = "frmEksJkn"
        Me.Tab_C010.ResumeLayout(False)
        Me.Tab_P100.ResumeLayout(False)
        Me.Panel393.ResumeLayout(False)
        Me.Panel393.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.Gpb_gm0992.ResumeLayout(False)
        Me.Gpb_gm0991.ResumeLayout(False)
        Me.Gpb_gm0990.ResumeLayout(False)
        CType(Me.Pic_gm0900, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tab_C010 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P100 As System.Windows.Forms.TabPage
    Friend WithEvents Bt_Help100 As System.Windows.Forms.Button
    Friend WithEvents Panel393 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_gm0947 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0946 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm0943 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_gm0937 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0936 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm0933 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_gm0927 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0926 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm0923 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_gm0917 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0916 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm0913 As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_gm1003 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm1002 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm1001 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm1000 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0992 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_gm0945 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0944 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm0942 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_gm0935 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0934 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm0932 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_gm0925 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0924 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm0922 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_gm0915 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0914 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm0912 As System.Windows.Forms.ComboBox
    Friend WithEvents Gpb_gm0991 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_gm0943 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0942 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm0941 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_gm0933 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0932 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm0931 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_gm0923 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0922 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm0921 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_gm0913 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0912 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm0911 As System.Windows.Forms.ComboBox
    Friend WithEvents Gpb_gm0990 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_gm0941 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0940 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm0940 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_gm0931 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0930 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm0930 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_gm0921 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0920 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm0920 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_gm0911 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0910 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm0910 As System.Windows.Forms.ComboBox
    Friend WithEvents Pic_gm0900 As System.Windows.Forms.PictureBox
End Class
