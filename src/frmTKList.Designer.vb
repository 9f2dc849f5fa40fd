<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTKList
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTKList))
        Me.Tab_C000 = New System.Windows.Forms.TabControl()
        Me.Tab_P000 = New System.Windows.Forms.TabPage()
        Me.Pnl_gm02 = New System.Windows.Forms.Panel()
        Me.Pic_gh00 = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Bt_Read0 = New System.Windows.Forms.Button()
        Me.Bt_Cancel0 = New System.Windows.Forms.Button()
        Me.Bt_OK0 = New System.Windows.Forms.Button()
        Me.Bt_Save0 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm012 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm011 = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm001 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm000 = New System.Windows.Forms.RadioButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Txt_gm003 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Cmb_gm000 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Txt_gm002 = New System.Windows.Forms.TextBox()
        Me.Txt_gm001 = New System.Windows.Forms.TextBox()
        Me.Txt_gm000 = New System.Windows.Forms.TextBox()
        Me.GridofTKLstFB = New BRIRITRO.GARDENIA_GRID()
        Me.Tab_P001 = New System.Windows.Forms.TabPage()
        Me.Pnl_gp00 = New System.Windows.Forms.Panel()
        Me.Pic_gp00 = New System.Windows.Forms.PictureBox()
        Me.Pic_gp01 = New System.Windows.Forms.PictureBox()
        Me.Grp_gm01 = New System.Windows.Forms.GroupBox()
        Me.Cmb_gm002 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Bt_gm1 = New System.Windows.Forms.Button()
        Me.Bt_gm0 = New System.Windows.Forms.Button()
        Me.Bt_Rvs = New System.Windows.Forms.Button()
        Me.Pnl_gm01 = New System.Windows.Forms.Panel()
        Me.GridofTKLstHr = New BRIRITRO.GARDENIA_GRID()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm003 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm002 = New System.Windows.Forms.RadioButton()
        Me.Pnl_gm00 = New System.Windows.Forms.Panel()
        Me.GridofTKLst00 = New BRIRITRO.GARDENIA_GRID()
        Me.GridofTKLst01 = New BRIRITRO.GARDENIA_GRID()
        Me.Grp_gm00 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Txt_gm010 = New System.Windows.Forms.TextBox()
        Me.Txt_gm011 = New System.Windows.Forms.TextBox()
        Me.Grp_gm11 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm013 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm008 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm007 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm006 = New System.Windows.Forms.RadioButton()
        Me.Grp_gm10 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm005 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm004 = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Bt_Read1 = New System.Windows.Forms.Button()
        Me.Bt_Save1 = New System.Windows.Forms.Button()
        Me.Bt_OK1 = New System.Windows.Forms.Button()
        Me.Bt_Cancel1 = New System.Windows.Forms.Button()
        Me.Pnl_gp01 = New System.Windows.Forms.Panel()
        Me.Pic_gm00 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Txt_gm009 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Txt_gm008 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txt_gm007 = New System.Windows.Forms.TextBox()
        Me.Grp_gm20 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm010 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm009 = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Cmb_gm001 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Txt_gm006 = New System.Windows.Forms.TextBox()
        Me.Txt_gm005 = New System.Windows.Forms.TextBox()
        Me.Txt_gm004 = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Tab_C000.SuspendLayout()
        Me.Tab_P000.SuspendLayout()
        Me.Pnl_gm02.SuspendLayout()
        CType(Me.Pic_gh00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.GridofTKLstFB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_P001.SuspendLayout()
        Me.Pnl_gp00.SuspendLayout()
        CType(Me.Pic_gp00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_gp01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Grp_gm01.SuspendLayout()
        Me.Pnl_gm01.SuspendLayout()
        CType(Me.GridofTKLstHr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.Pnl_gm00.SuspendLayout()
        CType(Me.GridofTKLst00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofTKLst01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Grp_gm00.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Grp_gm11.SuspendLayout()
        Me.Grp_gm10.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Pnl_gp01.SuspendLayout()
        CType(Me.Pic_gm00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Grp_gm20.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C000
        '
        Me.Tab_C000.Controls.Add(Me.Tab_P000)
        Me.Tab_C000.Controls.Add(Me.Tab_P001)
        Me.Tab_C000.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C000.Location = New System.Drawing.Point(0, 2)
        Me.Tab_C000.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C000.Name = "Tab_C000"
        Me.Tab_C000.SelectedIndex = 0
        Me.Tab_C000.Size = New System.Drawing.Size(944, 681)
        Me.Tab_C000.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C000.TabIndex = 0
        '
        'Tab_P000
        '
        Me.Tab_P000.Controls.Add(Me.Pnl_gm02)
        Me.Tab_P000.Controls.Add(Me.TableLayoutPanel1)
        Me.Tab_P000.Controls.Add(Me.GroupBox3)
        Me.Tab_P000.Controls.Add(Me.GridofTKLstFB)
        Me.Tab_P000.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P000.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P000.Name = "Tab_P000"
        Me.Tab_P000.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P000.Size = New System.Drawing.Size(936, 649)
        Me.Tab_P000.TabIndex = 0
        Me.Tab_P000.Text = "床版"
        Me.Tab_P000.UseVisualStyleBackColor = True
        '
        'Pnl_gm02
        '
        Me.Pnl_gm02.Controls.Add(Me.Pic_gh00)
        Me.Pnl_gm02.Location = New System.Drawing.Point(3, 4)
        Me.Pnl_gm02.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm02.Name = "Pnl_gm02"
        Me.Pnl_gm02.Size = New System.Drawing.Size(926, 347)
        Me.Pnl_gm02.TabIndex = 24
        '
        'Pic_gh00
        '
        Me.Pic_gh00.BackColor = System.Drawing.Color.Black
        Me.Pic_gh00.Location = New System.Drawing.Point(4, 6)
        Me.Pic_gh00.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gh00.Name = "Pic_gh00"
        Me.Pic_gh00.Size = New System.Drawing.Size(911, 336)
        Me.Pic_gh00.TabIndex = 13
        Me.Pic_gh00.TabStop = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Bt_Read0, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Bt_Cancel0, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Bt_OK0, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Bt_Save0, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(429, 606)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(506, 38)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'Bt_Read0
        '
        Me.Bt_Read0.Location = New System.Drawing.Point(4, 4)
        Me.Bt_Read0.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Read0.Name = "Bt_Read0"
        Me.Bt_Read0.Size = New System.Drawing.Size(118, 30)
        Me.Bt_Read0.TabIndex = 0
        Me.Bt_Read0.Text = "荷重データ読込"
        Me.Bt_Read0.UseVisualStyleBackColor = True
        '
        'Bt_Cancel0
        '
        Me.Bt_Cancel0.Location = New System.Drawing.Point(382, 4)
        Me.Bt_Cancel0.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Cancel0.Name = "Bt_Cancel0"
        Me.Bt_Cancel0.Size = New System.Drawing.Size(119, 30)
        Me.Bt_Cancel0.TabIndex = 3
        Me.Bt_Cancel0.Text = "キャンセル"
        Me.Bt_Cancel0.UseVisualStyleBackColor = True
        '
        'Bt_OK0
        '
        Me.Bt_OK0.Location = New System.Drawing.Point(256, 4)
        Me.Bt_OK0.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_OK0.Name = "Bt_OK0"
        Me.Bt_OK0.Size = New System.Drawing.Size(118, 30)
        Me.Bt_OK0.TabIndex = 2
        Me.Bt_OK0.Text = "OK"
        Me.Bt_OK0.UseVisualStyleBackColor = True
        '
        'Bt_Save0
        '
        Me.Bt_Save0.Location = New System.Drawing.Point(130, 4)
        Me.Bt_Save0.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Save0.Name = "Bt_Save0"
        Me.Bt_Save0.Size = New System.Drawing.Size(118, 30)
        Me.Bt_Save0.TabIndex = 1
        Me.Bt_Save0.Text = "荷重データ書込"
        Me.Bt_Save0.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox5)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Txt_gm003)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Cmb_gm000)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Txt_gm002)
        Me.GroupBox3.Controls.Add(Me.Txt_gm001)
        Me.GroupBox3.Controls.Add(Me.Txt_gm000)
        Me.GroupBox3.Location = New System.Drawing.Point(591, 347)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(338, 250)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Opt_gm012)
        Me.GroupBox5.Controls.Add(Me.Opt_gm011)
        Me.GroupBox5.Location = New System.Drawing.Point(388, 145)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Size = New System.Drawing.Size(247, 66)
        Me.GroupBox5.TabIndex = 6
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "移動荷重の載荷方法（分布荷重)"
        '
        'Opt_gm012
        '
        Me.Opt_gm012.AutoSize = True
        Me.Opt_gm012.Location = New System.Drawing.Point(20, 41)
        Me.Opt_gm012.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm012.Name = "Opt_gm012"
        Me.Opt_gm012.Size = New System.Drawing.Size(80, 19)
        Me.Opt_gm012.TabIndex = 1
        Me.Opt_gm012.TabStop = True
        Me.Opt_gm012.Text = "パターン２"
        Me.Opt_gm012.UseVisualStyleBackColor = True
        '
        'Opt_gm011
        '
        Me.Opt_gm011.AutoSize = True
        Me.Opt_gm011.Location = New System.Drawing.Point(20, 18)
        Me.Opt_gm011.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm011.Name = "Opt_gm011"
        Me.Opt_gm011.Size = New System.Drawing.Size(80, 19)
        Me.Opt_gm011.TabIndex = 0
        Me.Opt_gm011.TabStop = True
        Me.Opt_gm011.Text = "パターン１"
        Me.Opt_gm011.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Opt_gm001)
        Me.GroupBox4.Controls.Add(Me.Opt_gm000)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 65)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(174, 47)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "移動荷重の載荷方法"
        '
        'Opt_gm001
        '
        Me.Opt_gm001.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm001.Location = New System.Drawing.Point(87, 18)
        Me.Opt_gm001.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm001.Name = "Opt_gm001"
        Me.Opt_gm001.Size = New System.Drawing.Size(80, 24)
        Me.Opt_gm001.TabIndex = 1
        Me.Opt_gm001.TabStop = True
        Me.Opt_gm001.Text = "パターン２"
        Me.Opt_gm001.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm001.UseVisualStyleBackColor = True
        '
        'Opt_gm000
        '
        Me.Opt_gm000.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm000.Location = New System.Drawing.Point(7, 18)
        Me.Opt_gm000.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm000.Name = "Opt_gm000"
        Me.Opt_gm000.Size = New System.Drawing.Size(80, 24)
        Me.Opt_gm000.TabIndex = 0
        Me.Opt_gm000.TabStop = True
        Me.Opt_gm000.Text = "パターン１"
        Me.Opt_gm000.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm000.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(2, 195)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(340, 51)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "※定格荷重=全重量-移動荷重の自重" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "全重量は床版で設定した作用荷重の合計値になります" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "定格荷重は全重量よりも小さい値" &
    "を入力して下さい"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(157, 118)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(94, 15)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "定格荷重(kN)"
        '
        'Txt_gm003
        '
        Me.Txt_gm003.Location = New System.Drawing.Point(253, 114)
        Me.Txt_gm003.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm003.Name = "Txt_gm003"
        Me.Txt_gm003.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm003.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 41)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 15)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "系列"
        '
        'Cmb_gm000
        '
        Me.Cmb_gm000.FormattingEnabled = True
        Me.Cmb_gm000.Location = New System.Drawing.Point(44, 38)
        Me.Cmb_gm000.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm000.Name = "Cmb_gm000"
        Me.Cmb_gm000.Size = New System.Drawing.Size(290, 23)
        Me.Cmb_gm000.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(193, 93)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 15)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "全長(m)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(193, 68)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 15)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "全幅(m)"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 16)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(37, 15)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "名称"
        '
        'Txt_gm002
        '
        Me.Txt_gm002.Location = New System.Drawing.Point(253, 89)
        Me.Txt_gm002.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm002.Name = "Txt_gm002"
        Me.Txt_gm002.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm002.TabIndex = 4
        '
        'Txt_gm001
        '
        Me.Txt_gm001.Location = New System.Drawing.Point(253, 64)
        Me.Txt_gm001.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm001.Name = "Txt_gm001"
        Me.Txt_gm001.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm001.TabIndex = 3
        '
        'Txt_gm000
        '
        Me.Txt_gm000.Location = New System.Drawing.Point(44, 12)
        Me.Txt_gm000.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm000.MaxLength = 30
        Me.Txt_gm000.Name = "Txt_gm000"
        Me.Txt_gm000.Size = New System.Drawing.Size(290, 22)
        Me.Txt_gm000.TabIndex = 0
        '
        'GridofTKLstFB
        '
        Me.GridofTKLstFB.GARDENIA_Cell_Col_Flg = True
        Me.GridofTKLstFB.GARDENIA_Cell_EditFlg = True
        Me.GridofTKLstFB.GARDENIA_Cell_MAX_Value = 0R
        Me.GridofTKLstFB.GARDENIA_Cell_MIN_Value = 0R
        Me.GridofTKLstFB.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofTKLstFB.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofTKLstFB.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofTKLstFB.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofTKLstFB.GARDENIA_EnterFlg = False
        Me.GridofTKLstFB.GARDENIA_GridName = ""
        Me.GridofTKLstFB.GARDENIA_Gyo_CFlg = False
        Me.GridofTKLstFB.GARDENIA_Gyo_Nmax = 0
        Me.GridofTKLstFB.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofTKLstFB.GARDENIA_HelpMsgFlag = False
        Me.GridofTKLstFB.Gardenia_Img_Click_Flg = True
        Me.GridofTKLstFB.GARDENIA_Img_Enb_Change = 0
        Me.GridofTKLstFB.GARDENIA_KeyCmdDelFlg = False
        Me.GridofTKLstFB.GARDENIA_LeaveEv_Flg = 0
        Me.GridofTKLstFB.GARDENIA_LineMenuFlag = False
        Me.GridofTKLstFB.GARDENIA_LineNoFlag = False
        Me.GridofTKLstFB.GARDENIA_ReadOnly_Flg = False
        Me.GridofTKLstFB.GARDENIA_RowCount = 0
        Me.GridofTKLstFB.GARDENIA_SelectCellColor_Flg = False
        Me.GridofTKLstFB.GARDENIA_Txt_Enb_Change = 0
        Me.GridofTKLstFB.AllowUserToAddRows = False
        Me.GridofTKLstFB.AllowUserToDeleteRows = False
        Me.GridofTKLstFB.AllowUserToResizeColumns = False
        Me.GridofTKLstFB.AllowUserToResizeRows = False
        Me.GridofTKLstFB.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKLstFB.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofTKLstFB.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofTKLstFB.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofTKLstFB.Location = New System.Drawing.Point(6, 355)
        Me.GridofTKLstFB.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofTKLstFB.Name = "GridofTKLstFB"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKLstFB.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofTKLstFB.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofTKLstFB.RowTemplate.Height = 18
        Me.GridofTKLstFB.ShowCellToolTips = False
        Me.GridofTKLstFB.Size = New System.Drawing.Size(442, 250)
        Me.GridofTKLstFB.TabIndex = 0
        '
        'Tab_P001
        '
        Me.Tab_P001.Controls.Add(Me.Pnl_gp00)
        Me.Tab_P001.Controls.Add(Me.Grp_gm01)
        Me.Tab_P001.Controls.Add(Me.Pnl_gm01)
        Me.Tab_P001.Controls.Add(Me.GroupBox7)
        Me.Tab_P001.Controls.Add(Me.Pnl_gm00)
        Me.Tab_P001.Controls.Add(Me.Grp_gm00)
        Me.Tab_P001.Controls.Add(Me.TableLayoutPanel2)
        Me.Tab_P001.Controls.Add(Me.Pnl_gp01)
        Me.Tab_P001.Controls.Add(Me.GroupBox1)
        Me.Tab_P001.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P001.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P001.Name = "Tab_P001"
        Me.Tab_P001.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P001.Size = New System.Drawing.Size(936, 649)
        Me.Tab_P001.TabIndex = 1
        Me.Tab_P001.Text = "梁"
        Me.Tab_P001.UseVisualStyleBackColor = True
        '
        'Pnl_gp00
        '
        Me.Pnl_gp00.Controls.Add(Me.Pic_gp00)
        Me.Pnl_gp00.Controls.Add(Me.Pic_gp01)
        Me.Pnl_gp00.Location = New System.Drawing.Point(930, 34)
        Me.Pnl_gp00.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gp00.Name = "Pnl_gp00"
        Me.Pnl_gp00.Size = New System.Drawing.Size(926, 347)
        Me.Pnl_gp00.TabIndex = 30
        '
        'Pic_gp00
        '
        Me.Pic_gp00.BackColor = System.Drawing.Color.Black
        Me.Pic_gp00.Location = New System.Drawing.Point(4, 6)
        Me.Pic_gp00.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gp00.Name = "Pic_gp00"
        Me.Pic_gp00.Size = New System.Drawing.Size(273, 336)
        Me.Pic_gp00.TabIndex = 13
        Me.Pic_gp00.TabStop = False
        '
        'Pic_gp01
        '
        Me.Pic_gp01.BackColor = System.Drawing.Color.Black
        Me.Pic_gp01.Location = New System.Drawing.Point(284, 6)
        Me.Pic_gp01.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gp01.Name = "Pic_gp01"
        Me.Pic_gp01.Size = New System.Drawing.Size(631, 336)
        Me.Pic_gp01.TabIndex = 12
        Me.Pic_gp01.TabStop = False
        '
        'Grp_gm01
        '
        Me.Grp_gm01.Controls.Add(Me.Cmb_gm002)
        Me.Grp_gm01.Controls.Add(Me.Label5)
        Me.Grp_gm01.Controls.Add(Me.Bt_gm1)
        Me.Grp_gm01.Controls.Add(Me.Bt_gm0)
        Me.Grp_gm01.Controls.Add(Me.Bt_Rvs)
        Me.Grp_gm01.Location = New System.Drawing.Point(67, 51)
        Me.Grp_gm01.Margin = New System.Windows.Forms.Padding(4)
        Me.Grp_gm01.Name = "Grp_gm01"
        Me.Grp_gm01.Padding = New System.Windows.Forms.Padding(4)
        Me.Grp_gm01.Size = New System.Drawing.Size(210, 215)
        Me.Grp_gm01.TabIndex = 0
        Me.Grp_gm01.TabStop = False
        Me.Grp_gm01.Text = "直接入力の設定"
        '
        'Cmb_gm002
        '
        Me.Cmb_gm002.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm002.FormattingEnabled = True
        Me.Cmb_gm002.Location = New System.Drawing.Point(40, 48)
        Me.Cmb_gm002.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm002.Name = "Cmb_gm002"
        Me.Cmb_gm002.Size = New System.Drawing.Size(132, 23)
        Me.Cmb_gm002.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(23, 29)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 15)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "荷重方向"
        '
        'Bt_gm1
        '
        Me.Bt_gm1.Location = New System.Drawing.Point(107, 75)
        Me.Bt_gm1.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_gm1.Name = "Bt_gm1"
        Me.Bt_gm1.Size = New System.Drawing.Size(67, 26)
        Me.Bt_gm1.TabIndex = 3
        Me.Bt_gm1.Text = ">"
        Me.Bt_gm1.UseVisualStyleBackColor = True
        '
        'Bt_gm0
        '
        Me.Bt_gm0.Location = New System.Drawing.Point(40, 75)
        Me.Bt_gm0.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_gm0.Name = "Bt_gm0"
        Me.Bt_gm0.Size = New System.Drawing.Size(67, 26)
        Me.Bt_gm0.TabIndex = 2
        Me.Bt_gm0.Text = "<"
        Me.Bt_gm0.UseVisualStyleBackColor = True
        '
        'Bt_Rvs
        '
        Me.Bt_Rvs.Location = New System.Drawing.Point(39, 105)
        Me.Bt_Rvs.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Rvs.Name = "Bt_Rvs"
        Me.Bt_Rvs.Size = New System.Drawing.Size(135, 49)
        Me.Bt_Rvs.TabIndex = 4
        Me.Bt_Rvs.Text = "左右反転"
        Me.Bt_Rvs.UseVisualStyleBackColor = True
        '
        'Pnl_gm01
        '
        Me.Pnl_gm01.Controls.Add(Me.GridofTKLstHr)
        Me.Pnl_gm01.Location = New System.Drawing.Point(307, 51)
        Me.Pnl_gm01.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm01.Name = "Pnl_gm01"
        Me.Pnl_gm01.Size = New System.Drawing.Size(230, 257)
        Me.Pnl_gm01.TabIndex = 4
        '
        'GridofTKLstHr
        '
        Me.GridofTKLstHr.GARDENIA_Cell_Col_Flg = True
        Me.GridofTKLstHr.GARDENIA_Cell_EditFlg = True
        Me.GridofTKLstHr.GARDENIA_Cell_MAX_Value = 0R
        Me.GridofTKLstHr.GARDENIA_Cell_MIN_Value = 0R
        Me.GridofTKLstHr.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofTKLstHr.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofTKLstHr.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofTKLstHr.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofTKLstHr.GARDENIA_EnterFlg = False
        Me.GridofTKLstHr.GARDENIA_GridName = ""
        Me.GridofTKLstHr.GARDENIA_Gyo_CFlg = False
        Me.GridofTKLstHr.GARDENIA_Gyo_Nmax = 0
        Me.GridofTKLstHr.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofTKLstHr.GARDENIA_HelpMsgFlag = False
        Me.GridofTKLstHr.Gardenia_Img_Click_Flg = True
        Me.GridofTKLstHr.GARDENIA_Img_Enb_Change = 0
        Me.GridofTKLstHr.GARDENIA_KeyCmdDelFlg = False
        Me.GridofTKLstHr.GARDENIA_LeaveEv_Flg = 0
        Me.GridofTKLstHr.GARDENIA_LineMenuFlag = False
        Me.GridofTKLstHr.GARDENIA_LineNoFlag = False
        Me.GridofTKLstHr.GARDENIA_ReadOnly_Flg = False
        Me.GridofTKLstHr.GARDENIA_RowCount = 0
        Me.GridofTKLstHr.GARDENIA_SelectCellColor_Flg = False
        Me.GridofTKLstHr.GARDENIA_Txt_Enb_Change = 0
        Me.GridofTKLstHr.AllowUserToAddRows = False
        Me.GridofTKLstHr.AllowUserToDeleteRows = False
        Me.GridofTKLstHr.AllowUserToResizeColumns = False
        Me.GridofTKLstHr.AllowUserToResizeRows = False
        Me.GridofTKLstHr.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKLstHr.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.GridofTKLstHr.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofTKLstHr.DefaultCellStyle = DataGridViewCellStyle12
        Me.GridofTKLstHr.Location = New System.Drawing.Point(4, 4)
        Me.GridofTKLstHr.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofTKLstHr.Name = "GridofTKLstHr"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKLstHr.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.GridofTKLstHr.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofTKLstHr.RowTemplate.Height = 18
        Me.GridofTKLstHr.ShowCellToolTips = False
        Me.GridofTKLstHr.Size = New System.Drawing.Size(217, 250)
        Me.GridofTKLstHr.TabIndex = 0
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Opt_gm003)
        Me.GroupBox7.Controls.Add(Me.Opt_gm002)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 355)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Size = New System.Drawing.Size(210, 50)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "梁に作用する移動荷重"
        '
        'Opt_gm003
        '
        Me.Opt_gm003.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm003.Location = New System.Drawing.Point(100, 19)
        Me.Opt_gm003.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm003.Name = "Opt_gm003"
        Me.Opt_gm003.Size = New System.Drawing.Size(84, 24)
        Me.Opt_gm003.TabIndex = 1
        Me.Opt_gm003.TabStop = True
        Me.Opt_gm003.Text = "直接入力"
        Me.Opt_gm003.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm003.UseVisualStyleBackColor = True
        '
        'Opt_gm002
        '
        Me.Opt_gm002.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm002.Location = New System.Drawing.Point(13, 19)
        Me.Opt_gm002.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm002.Name = "Opt_gm002"
        Me.Opt_gm002.Size = New System.Drawing.Size(84, 24)
        Me.Opt_gm002.TabIndex = 0
        Me.Opt_gm002.TabStop = True
        Me.Opt_gm002.Text = "自動計算"
        Me.Opt_gm002.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm002.UseVisualStyleBackColor = True
        '
        'Pnl_gm00
        '
        Me.Pnl_gm00.Controls.Add(Me.GridofTKLst00)
        Me.Pnl_gm00.Controls.Add(Me.GridofTKLst01)
        Me.Pnl_gm00.Location = New System.Drawing.Point(219, 350)
        Me.Pnl_gm00.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm00.Name = "Pnl_gm00"
        Me.Pnl_gm00.Size = New System.Drawing.Size(369, 257)
        Me.Pnl_gm00.TabIndex = 3
        '
        'GridofTKLst00
        '
        Me.GridofTKLst00.GARDENIA_Cell_Col_Flg = True
        Me.GridofTKLst00.GARDENIA_Cell_EditFlg = True
        Me.GridofTKLst00.GARDENIA_Cell_MAX_Value = 0R
        Me.GridofTKLst00.GARDENIA_Cell_MIN_Value = 0R
        Me.GridofTKLst00.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofTKLst00.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofTKLst00.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofTKLst00.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofTKLst00.GARDENIA_EnterFlg = False
        Me.GridofTKLst00.GARDENIA_GridName = ""
        Me.GridofTKLst00.GARDENIA_Gyo_CFlg = False
        Me.GridofTKLst00.GARDENIA_Gyo_Nmax = 0
        Me.GridofTKLst00.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofTKLst00.GARDENIA_HelpMsgFlag = False
        Me.GridofTKLst00.Gardenia_Img_Click_Flg = True
        Me.GridofTKLst00.GARDENIA_Img_Enb_Change = 0
        Me.GridofTKLst00.GARDENIA_KeyCmdDelFlg = False
        Me.GridofTKLst00.GARDENIA_LeaveEv_Flg = 0
        Me.GridofTKLst00.GARDENIA_LineMenuFlag = False
        Me.GridofTKLst00.GARDENIA_LineNoFlag = False
        Me.GridofTKLst00.GARDENIA_ReadOnly_Flg = False
        Me.GridofTKLst00.GARDENIA_RowCount = 0
        Me.GridofTKLst00.GARDENIA_SelectCellColor_Flg = False
        Me.GridofTKLst00.GARDENIA_Txt_Enb_Change = 0
        Me.GridofTKLst00.AllowUserToAddRows = False
        Me.GridofTKLst00.AllowUserToDeleteRows = False
        Me.GridofTKLst00.AllowUserToResizeColumns = False
        Me.GridofTKLst00.AllowUserToResizeRows = False
        Me.GridofTKLst00.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKLst00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridofTKLst00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofTKLst00.DefaultCellStyle = DataGridViewCellStyle8
        Me.GridofTKLst00.Location = New System.Drawing.Point(4, 4)
        Me.GridofTKLst00.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofTKLst00.Name = "GridofTKLst00"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKLst00.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridofTKLst00.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofTKLst00.RowTemplate.Height = 18
        Me.GridofTKLst00.ShowCellToolTips = False
        Me.GridofTKLst00.Size = New System.Drawing.Size(142, 250)
        Me.GridofTKLst00.TabIndex = 0
        '
        'GridofTKLst01
        '
        Me.GridofTKLst01.GARDENIA_Cell_Col_Flg = True
        Me.GridofTKLst01.GARDENIA_Cell_EditFlg = True
        Me.GridofTKLst01.GARDENIA_Cell_MAX_Value = 0R
        Me.GridofTKLst01.GARDENIA_Cell_MIN_Value = 0R
        Me.GridofTKLst01.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofTKLst01.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofTKLst01.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofTKLst01.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofTKLst01.GARDENIA_EnterFlg = False
        Me.GridofTKLst01.GARDENIA_GridName = ""
        Me.GridofTKLst01.GARDENIA_Gyo_CFlg = False
        Me.GridofTKLst01.GARDENIA_Gyo_Nmax = 0
        Me.GridofTKLst01.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofTKLst01.GARDENIA_HelpMsgFlag = False
        Me.GridofTKLst01.Gardenia_Img_Click_Flg = True
        Me.GridofTKLst01.GARDENIA_Img_Enb_Change = 0
        Me.GridofTKLst01.GARDENIA_KeyCmdDelFlg = False
        Me.GridofTKLst01.GARDENIA_LeaveEv_Flg = 0
        Me.GridofTKLst01.GARDENIA_LineMenuFlag = False
        Me.GridofTKLst01.GARDENIA_LineNoFlag = False
        Me.GridofTKLst01.GARDENIA_ReadOnly_Flg = False
        Me.GridofTKLst01.GARDENIA_RowCount = 0
        Me.GridofTKLst01.GARDENIA_SelectCellColor_Flg = False
        Me.GridofTKLst01.GARDENIA_Txt_Enb_Change = 0
        Me.GridofTKLst01.AllowUserToAddRows = False
        Me.GridofTKLst01.AllowUserToDeleteRows = False
        Me.GridofTKLst01.AllowUserToResizeColumns = False
        Me.GridofTKLst01.AllowUserToResizeRows = False
        Me.GridofTKLst01.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKLst01.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.GridofTKLst01.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofTKLst01.DefaultCellStyle = DataGridViewCellStyle10
        Me.GridofTKLst01.Location = New System.Drawing.Point(148, 4)
        Me.GridofTKLst01.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofTKLst01.Name = "GridofTKLst01"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKLst01.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofTKLst01.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofTKLst01.RowTemplate.Height = 18
        Me.GridofTKLst01.ShowCellToolTips = False
        Me.GridofTKLst01.Size = New System.Drawing.Size(217, 250)
        Me.GridofTKLst01.TabIndex = 1
        '
        'Grp_gm00
        '
        Me.Grp_gm00.Controls.Add(Me.GroupBox2)
        Me.Grp_gm00.Controls.Add(Me.Grp_gm11)
        Me.Grp_gm00.Controls.Add(Me.Grp_gm10)
        Me.Grp_gm00.Location = New System.Drawing.Point(6, 417)
        Me.Grp_gm00.Margin = New System.Windows.Forms.Padding(4)
        Me.Grp_gm00.Name = "Grp_gm00"
        Me.Grp_gm00.Padding = New System.Windows.Forms.Padding(4)
        Me.Grp_gm00.Size = New System.Drawing.Size(210, 225)
        Me.Grp_gm00.TabIndex = 2
        Me.Grp_gm00.TabStop = False
        Me.Grp_gm00.Text = "自動計算の設定"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Txt_gm010)
        Me.GroupBox2.Controls.Add(Me.Txt_gm011)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 18)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(196, 69)
        Me.GroupBox2.TabIndex = 32
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "載荷台数"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(7, 42)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(92, 15)
        Me.Label17.TabIndex = 35
        Me.Label17.Text = "全長方向(台)"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 18)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(92, 15)
        Me.Label16.TabIndex = 34
        Me.Label16.Text = "全幅方向(台)"
        '
        'Txt_gm010
        '
        Me.Txt_gm010.Location = New System.Drawing.Point(105, 14)
        Me.Txt_gm010.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm010.Name = "Txt_gm010"
        Me.Txt_gm010.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm010.TabIndex = 32
        '
        'Txt_gm011
        '
        Me.Txt_gm011.Location = New System.Drawing.Point(105, 39)
        Me.Txt_gm011.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm011.Name = "Txt_gm011"
        Me.Txt_gm011.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm011.TabIndex = 33
        '
        'Grp_gm11
        '
        Me.Grp_gm11.Controls.Add(Me.Opt_gm013)
        Me.Grp_gm11.Controls.Add(Me.Opt_gm008)
        Me.Grp_gm11.Controls.Add(Me.Opt_gm007)
        Me.Grp_gm11.Controls.Add(Me.Opt_gm006)
        Me.Grp_gm11.Location = New System.Drawing.Point(7, 146)
        Me.Grp_gm11.Margin = New System.Windows.Forms.Padding(4)
        Me.Grp_gm11.Name = "Grp_gm11"
        Me.Grp_gm11.Padding = New System.Windows.Forms.Padding(4)
        Me.Grp_gm11.Size = New System.Drawing.Size(196, 73)
        Me.Grp_gm11.TabIndex = 1
        Me.Grp_gm11.TabStop = False
        Me.Grp_gm11.Text = "影響線の使用方法"
        '
        'Opt_gm013
        '
        Me.Opt_gm013.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm013.Location = New System.Drawing.Point(94, 44)
        Me.Opt_gm013.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm013.Name = "Opt_gm013"
        Me.Opt_gm013.Size = New System.Drawing.Size(84, 24)
        Me.Opt_gm013.TabIndex = 3
        Me.Opt_gm013.TabStop = True
        Me.Opt_gm013.Text = "パターン４"
        Me.Opt_gm013.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm013.UseVisualStyleBackColor = True
        '
        'Opt_gm008
        '
        Me.Opt_gm008.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm008.Location = New System.Drawing.Point(94, 19)
        Me.Opt_gm008.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm008.Name = "Opt_gm008"
        Me.Opt_gm008.Size = New System.Drawing.Size(84, 24)
        Me.Opt_gm008.TabIndex = 2
        Me.Opt_gm008.TabStop = True
        Me.Opt_gm008.Text = "パターン３"
        Me.Opt_gm008.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm008.UseVisualStyleBackColor = True
        '
        'Opt_gm007
        '
        Me.Opt_gm007.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm007.Location = New System.Drawing.Point(6, 44)
        Me.Opt_gm007.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm007.Name = "Opt_gm007"
        Me.Opt_gm007.Size = New System.Drawing.Size(84, 24)
        Me.Opt_gm007.TabIndex = 1
        Me.Opt_gm007.TabStop = True
        Me.Opt_gm007.Text = "パターン２"
        Me.Opt_gm007.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm007.UseVisualStyleBackColor = True
        '
        'Opt_gm006
        '
        Me.Opt_gm006.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm006.Location = New System.Drawing.Point(6, 19)
        Me.Opt_gm006.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm006.Name = "Opt_gm006"
        Me.Opt_gm006.Size = New System.Drawing.Size(84, 24)
        Me.Opt_gm006.TabIndex = 0
        Me.Opt_gm006.TabStop = True
        Me.Opt_gm006.Text = "パターン１"
        Me.Opt_gm006.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm006.UseVisualStyleBackColor = True
        '
        'Grp_gm10
        '
        Me.Grp_gm10.Controls.Add(Me.Opt_gm005)
        Me.Grp_gm10.Controls.Add(Me.Opt_gm004)
        Me.Grp_gm10.Location = New System.Drawing.Point(7, 91)
        Me.Grp_gm10.Margin = New System.Windows.Forms.Padding(4)
        Me.Grp_gm10.Name = "Grp_gm10"
        Me.Grp_gm10.Padding = New System.Windows.Forms.Padding(4)
        Me.Grp_gm10.Size = New System.Drawing.Size(196, 50)
        Me.Grp_gm10.TabIndex = 0
        Me.Grp_gm10.TabStop = False
        Me.Grp_gm10.Text = "移動荷重の載荷方法"
        '
        'Opt_gm005
        '
        Me.Opt_gm005.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm005.Location = New System.Drawing.Point(93, 19)
        Me.Opt_gm005.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm005.Name = "Opt_gm005"
        Me.Opt_gm005.Size = New System.Drawing.Size(84, 24)
        Me.Opt_gm005.TabIndex = 1
        Me.Opt_gm005.TabStop = True
        Me.Opt_gm005.Text = "パターン２"
        Me.Opt_gm005.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm005.UseVisualStyleBackColor = True
        '
        'Opt_gm004
        '
        Me.Opt_gm004.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm004.Location = New System.Drawing.Point(6, 19)
        Me.Opt_gm004.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm004.Name = "Opt_gm004"
        Me.Opt_gm004.Size = New System.Drawing.Size(84, 24)
        Me.Opt_gm004.TabIndex = 0
        Me.Opt_gm004.TabStop = True
        Me.Opt_gm004.Text = "パターン１"
        Me.Opt_gm004.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm004.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Bt_Read1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Bt_Save1, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Bt_OK1, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Bt_Cancel1, 3, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(429, 606)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(506, 38)
        Me.TableLayoutPanel2.TabIndex = 6
        '
        'Bt_Read1
        '
        Me.Bt_Read1.Location = New System.Drawing.Point(4, 4)
        Me.Bt_Read1.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Read1.Name = "Bt_Read1"
        Me.Bt_Read1.Size = New System.Drawing.Size(118, 30)
        Me.Bt_Read1.TabIndex = 0
        Me.Bt_Read1.Text = "荷重データ読込"
        Me.Bt_Read1.UseVisualStyleBackColor = True
        '
        'Bt_Save1
        '
        Me.Bt_Save1.Location = New System.Drawing.Point(130, 4)
        Me.Bt_Save1.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Save1.Name = "Bt_Save1"
        Me.Bt_Save1.Size = New System.Drawing.Size(118, 30)
        Me.Bt_Save1.TabIndex = 1
        Me.Bt_Save1.Text = "荷重データ書込"
        Me.Bt_Save1.UseVisualStyleBackColor = True
        '
        'Bt_OK1
        '
        Me.Bt_OK1.Location = New System.Drawing.Point(256, 4)
        Me.Bt_OK1.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_OK1.Name = "Bt_OK1"
        Me.Bt_OK1.Size = New System.Drawing.Size(118, 30)
        Me.Bt_OK1.TabIndex = 2
        Me.Bt_OK1.Text = "OK"
        Me.Bt_OK1.UseVisualStyleBackColor = True
        '
        'Bt_Cancel1
        '
        Me.Bt_Cancel1.Location = New System.Drawing.Point(382, 4)
        Me.Bt_Cancel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Cancel1.Name = "Bt_Cancel1"
        Me.Bt_Cancel1.Size = New System.Drawing.Size(119, 30)
        Me.Bt_Cancel1.TabIndex = 3
        Me.Bt_Cancel1.Text = "キャンセル"
        Me.Bt_Cancel1.UseVisualStyleBackColor = True
        '
        'Pnl_gp01
        '
        Me.Pnl_gp01.Controls.Add(Me.Pic_gm00)
        Me.Pnl_gp01.Location = New System.Drawing.Point(3, 4)
        Me.Pnl_gp01.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gp01.Name = "Pnl_gp01"
        Me.Pnl_gp01.Size = New System.Drawing.Size(926, 347)
        Me.Pnl_gp01.TabIndex = 31
        '
        'Pic_gm00
        '
        Me.Pic_gm00.BackColor = System.Drawing.Color.Black
        Me.Pic_gm00.Location = New System.Drawing.Point(4, 7)
        Me.Pic_gm00.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm00.Name = "Pic_gm00"
        Me.Pic_gm00.Size = New System.Drawing.Size(911, 336)
        Me.Pic_gm00.TabIndex = 29
        Me.Pic_gm00.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Txt_gm009)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Txt_gm008)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Txt_gm007)
        Me.GroupBox1.Controls.Add(Me.Grp_gm20)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Cmb_gm001)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Txt_gm006)
        Me.GroupBox1.Controls.Add(Me.Txt_gm005)
        Me.GroupBox1.Controls.Add(Me.Txt_gm004)
        Me.GroupBox1.Location = New System.Drawing.Point(591, 347)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(338, 250)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(90, 168)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(162, 15)
        Me.Label15.TabIndex = 31
        Me.Label15.Text = "載荷台数　全長方向(台)"
        '
        'Txt_gm009
        '
        Me.Txt_gm009.Location = New System.Drawing.Point(253, 164)
        Me.Txt_gm009.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm009.Name = "Txt_gm009"
        Me.Txt_gm009.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm009.TabIndex = 7
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(89, 143)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(162, 15)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = "載荷台数　全幅方向(台)"
        '
        'Txt_gm008
        '
        Me.Txt_gm008.Location = New System.Drawing.Point(253, 139)
        Me.Txt_gm008.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm008.Name = "Txt_gm008"
        Me.Txt_gm008.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm008.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(2, 195)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(340, 51)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "※定格荷重=全重量-移動荷重の自重" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "全重量は床版で設定した作用荷重の合計値になります" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "定格荷重は全重量よりも小さい値を入力して下さい"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(157, 118)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 15)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "定格荷重(kN)"
        '
        'Txt_gm007
        '
        Me.Txt_gm007.Location = New System.Drawing.Point(253, 114)
        Me.Txt_gm007.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm007.Name = "Txt_gm007"
        Me.Txt_gm007.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm007.TabIndex = 5
        '
        'Grp_gm20
        '
        Me.Grp_gm20.Controls.Add(Me.Opt_gm010)
        Me.Grp_gm20.Controls.Add(Me.Opt_gm009)
        Me.Grp_gm20.Location = New System.Drawing.Point(3, 65)
        Me.Grp_gm20.Margin = New System.Windows.Forms.Padding(4)
        Me.Grp_gm20.Name = "Grp_gm20"
        Me.Grp_gm20.Padding = New System.Windows.Forms.Padding(4)
        Me.Grp_gm20.Size = New System.Drawing.Size(177, 47)
        Me.Grp_gm20.TabIndex = 2
        Me.Grp_gm20.TabStop = False
        Me.Grp_gm20.Text = "検討条件"
        '
        'Opt_gm010
        '
        Me.Opt_gm010.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm010.Location = New System.Drawing.Point(87, 17)
        Me.Opt_gm010.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm010.Name = "Opt_gm010"
        Me.Opt_gm010.Size = New System.Drawing.Size(84, 24)
        Me.Opt_gm010.TabIndex = 1
        Me.Opt_gm010.TabStop = True
        Me.Opt_gm010.Text = "地 震 時"
        Me.Opt_gm010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm010.UseVisualStyleBackColor = True
        '
        'Opt_gm009
        '
        Me.Opt_gm009.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm009.Location = New System.Drawing.Point(6, 17)
        Me.Opt_gm009.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm009.Name = "Opt_gm009"
        Me.Opt_gm009.Size = New System.Drawing.Size(80, 24)
        Me.Opt_gm009.TabIndex = 0
        Me.Opt_gm009.TabStop = True
        Me.Opt_gm009.Text = "永続状態"
        Me.Opt_gm009.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm009.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 41)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 15)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "系列"
        '
        'Cmb_gm001
        '
        Me.Cmb_gm001.FormattingEnabled = True
        Me.Cmb_gm001.Location = New System.Drawing.Point(44, 38)
        Me.Cmb_gm001.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm001.Name = "Cmb_gm001"
        Me.Cmb_gm001.Size = New System.Drawing.Size(290, 23)
        Me.Cmb_gm001.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(193, 93)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 15)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "全長(m)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(193, 68)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(58, 15)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "全幅(m)"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(3, 16)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(37, 15)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "名称"
        '
        'Txt_gm006
        '
        Me.Txt_gm006.Location = New System.Drawing.Point(253, 89)
        Me.Txt_gm006.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm006.Name = "Txt_gm006"
        Me.Txt_gm006.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm006.TabIndex = 4
        '
        'Txt_gm005
        '
        Me.Txt_gm005.Location = New System.Drawing.Point(253, 64)
        Me.Txt_gm005.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm005.Name = "Txt_gm005"
        Me.Txt_gm005.Size = New System.Drawing.Size(81, 22)
        Me.Txt_gm005.TabIndex = 3
        '
        'Txt_gm004
        '
        Me.Txt_gm004.Location = New System.Drawing.Point(44, 12)
        Me.Txt_gm004.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm004.MaxLength = 30
        Me.Txt_gm004.Name = "Txt_gm004"
        Me.Txt_gm004.Size = New System.Drawing.Size(290, 22)
        Me.Txt_gm004.TabIndex = 0
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frmTKList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(944, 681)
        Me.ControlBox = False
        Me.Controls.Add(Me.Tab_C000)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTKList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "移動荷重データ"
        Me.Tab_C000.ResumeLayout(False)
        Me.Tab_P000.ResumeLayout(False)
        Me.Pnl_gm02.ResumeLayout(False)
        CType(Me.Pic_gh00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.GridofTKLstFB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_P001.ResumeLayout(False)
        Me.Pnl_gp00.ResumeLayout(False)
        CType(Me.Pic_gp00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_gp01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Grp_gm01.ResumeLayout(False)
        Me.Grp_gm01.PerformLayout()
        Me.Pnl_gm01.ResumeLayout(False)
        CType(Me.GridofTKLstHr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.Pnl_gm00.ResumeLayout(False)
        CType(Me.GridofTKLst00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofTKLst01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Grp_gm00.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Grp_gm11.ResumeLayout(False)
        Me.Grp_gm10.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.Pnl_gp01.ResumeLayout(False)
        CType(Me.Pic_gm00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Grp_gm20.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tab_C000 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P000 As System.Windows.Forms.TabPage
    Friend WithEvents Tab_P001 As System.Windows.Forms.TabPage
    Friend WithEvents GridofTKLst01 As BRIRITRO.GARDENIA_GRID
    Friend WithEvents GridofTKLst00 As BRIRITRO.GARDENIA_GRID
    Friend WithEvents Pic_gp00 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_gp01 As System.Windows.Forms.PictureBox
    Friend WithEvents GridofTKLstFB As BRIRITRO.GARDENIA_GRID
    Friend WithEvents Pic_gh00 As System.Windows.Forms.PictureBox
    Friend WithEvents Bt_OK0 As System.Windows.Forms.Button
    Friend WithEvents Bt_Cancel0 As System.Windows.Forms.Button
    Friend WithEvents Bt_Save0 As System.Windows.Forms.Button
    Friend WithEvents Bt_Read0 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm002 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm001 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm000 As System.Windows.Forms.TextBox
    Friend WithEvents Grp_gm00 As System.Windows.Forms.GroupBox
    Friend WithEvents Grp_gm11 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm008 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm007 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm006 As System.Windows.Forms.RadioButton
    Friend WithEvents Grp_gm10 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm005 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm004 As System.Windows.Forms.RadioButton
    Friend WithEvents Bt_OK1 As System.Windows.Forms.Button
    Friend WithEvents Bt_Cancel1 As System.Windows.Forms.Button
    Friend WithEvents Bt_gm1 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Bt_Rvs As System.Windows.Forms.Button
    Friend WithEvents Bt_gm0 As System.Windows.Forms.Button
    Friend WithEvents Grp_gm20 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm010 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm009 As System.Windows.Forms.RadioButton
    Friend WithEvents Cmb_gm002 As System.Windows.Forms.ComboBox
    Friend WithEvents Bt_Save1 As System.Windows.Forms.Button
    Friend WithEvents Bt_Read1 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm003 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Cmb_gm000 As System.Windows.Forms.ComboBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Pnl_gm00 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm003 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm002 As System.Windows.Forms.RadioButton
    Friend WithEvents Grp_gm01 As System.Windows.Forms.GroupBox
    Friend WithEvents Pnl_gm01 As System.Windows.Forms.Panel
    Friend WithEvents GridofTKLstHr As BRIRITRO.GARDENIA_GRID
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm007 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Cmb_gm001 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm006 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm005 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm004 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm008 As System.Windows.Forms.TextBox
    Friend WithEvents Pic_gm00 As System.Windows.Forms.PictureBox
    Friend WithEvents Txt_gm009 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm02 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_gp01 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_gp00 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm001 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm000 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm012 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm011 As System.Windows.Forms.RadioButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm010 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm011 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Opt_gm013 As System.Windows.Forms.RadioButton
End Class
