Partial Class frmRTList
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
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
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRTList))
        Me.Tab_C000 = New System.Windows.Forms.TabControl()
        Me.Tab_P000 = New System.Windows.Forms.TabPage()
        Me.Pnl_gm000 = New System.Windows.Forms.Panel()
        Me.Lbl_gm000 = New System.Windows.Forms.Label()
        Me.Lbl_gm003 = New System.Windows.Forms.Label()
        Me.Lbl_gm002 = New System.Windows.Forms.Label()
        Me.Lbl_gm001 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.GridofRTList000 = New BRIRITRO.AEC_GRID()
        Me.Pnl_gm100 = New System.Windows.Forms.Panel()
        Me.Label754 = New System.Windows.Forms.Label()
        Me.Label757 = New System.Windows.Forms.Label()
        Me.Panel164 = New System.Windows.Forms.Panel()
        Me.GridofRTList100 = New BRIRITRO.AEC_GRID()
        Me.Tab_P001 = New System.Windows.Forms.TabPage()
        Me.Pnl_gm001 = New System.Windows.Forms.Panel()
        Me.Lbl_gm103 = New System.Windows.Forms.Label()
        Me.Lbl_gm102 = New System.Windows.Forms.Label()
        Me.Lbl_gm101 = New System.Windows.Forms.Label()
        Me.Lbl_gm100 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.GridofRTList001 = New BRIRITRO.AEC_GRID()
        Me.Pnl_gm101 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.GridofRTList101 = New BRIRITRO.AEC_GRID()
        Me.Tab_P002 = New System.Windows.Forms.TabPage()
        Me.Pnl_gm002 = New System.Windows.Forms.Panel()
        Me.Lbl_gm203 = New System.Windows.Forms.Label()
        Me.Lbl_gm202 = New System.Windows.Forms.Label()
        Me.Lbl_gm201 = New System.Windows.Forms.Label()
        Me.Lbl_gm200 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Panel42 = New System.Windows.Forms.Panel()
        Me.GridofRTList002 = New BRIRITRO.AEC_GRID()
        Me.Pnl_gm102 = New System.Windows.Forms.Panel()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Panel47 = New System.Windows.Forms.Panel()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.GridofRTList102 = New BRIRITRO.AEC_GRID()
        Me.Tab_P003 = New System.Windows.Forms.TabPage()
        Me.Pnl_gm003 = New System.Windows.Forms.Panel()
        Me.Lbl_gm303 = New System.Windows.Forms.Label()
        Me.Lbl_gm302 = New System.Windows.Forms.Label()
        Me.Lbl_gm301 = New System.Windows.Forms.Label()
        Me.Lbl_gm300 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Panel60 = New System.Windows.Forms.Panel()
        Me.GridofRTList003 = New BRIRITRO.AEC_GRID()
        Me.Pnl_gm103 = New System.Windows.Forms.Panel()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Panel65 = New System.Windows.Forms.Panel()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.GridofRTList103 = New BRIRITRO.AEC_GRID()
        Me.Tab_P004 = New System.Windows.Forms.TabPage()
        Me.Pnl_gm004 = New System.Windows.Forms.Panel()
        Me.Lbl_gm403 = New System.Windows.Forms.Label()
        Me.Lbl_gm402 = New System.Windows.Forms.Label()
        Me.Lbl_gm401 = New System.Windows.Forms.Label()
        Me.Lbl_gm400 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Panel78 = New System.Windows.Forms.Panel()
        Me.GridofRTList004 = New BRIRITRO.AEC_GRID()
        Me.Pnl_gm104 = New System.Windows.Forms.Panel()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Panel83 = New System.Windows.Forms.Panel()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.GridofRTList104 = New BRIRITRO.AEC_GRID()
        Me.Bt_OK = New System.Windows.Forms.Button()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Tab_C000.SuspendLayout
        Me.Tab_P000.SuspendLayout
        Me.Pnl_gm000.SuspendLayout
        CType(Me.GridofRTList000,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Pnl_gm100.SuspendLayout
        CType(Me.GridofRTList100,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Tab_P001.SuspendLayout
        Me.Pnl_gm001.SuspendLayout
        CType(Me.GridofRTList001,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Pnl_gm101.SuspendLayout
        CType(Me.GridofRTList101,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Tab_P002.SuspendLayout
        Me.Pnl_gm002.SuspendLayout
        CType(Me.GridofRTList002,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Pnl_gm102.SuspendLayout
        CType(Me.GridofRTList102,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Tab_P003.SuspendLayout
        Me.Pnl_gm003.SuspendLayout
        CType(Me.GridofRTList003,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Pnl_gm103.SuspendLayout
        CType(Me.GridofRTList103,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Tab_P004.SuspendLayout
        Me.Pnl_gm004.SuspendLayout
        CType(Me.GridofRTList004,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Pnl_gm104.SuspendLayout
        CType(Me.GridofRTList104,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'Tab_C000
        '
        Me.Tab_C000.Controls.Add(Me.Tab_P000)
        Me.Tab_C000.Controls.Add(Me.Tab_P001)
        Me.Tab_C000.Controls.Add(Me.Tab_P002)
        Me.Tab_C000.Controls.Add(Me.Tab_P003)
        Me.Tab_C000.Controls.Add(Me.Tab_P004)
        Me.Tab_C000.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C000.Location = New System.Drawing.Point(1, 1)
        Me.Tab_C000.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C000.Name = "Tab_C000"
        Me.Tab_C000.SelectedIndex = 0
        Me.Tab_C000.Size = New System.Drawing.Size(880, 450)
        Me.Tab_C000.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C000.TabIndex = 0
        '
        'Tab_P000
        '
        Me.Tab_P000.Controls.Add(Me.Pnl_gm000)
        Me.Tab_P000.Controls.Add(Me.Pnl_gm100)
        Me.Tab_P000.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P000.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P000.Name = "Tab_P000"
        Me.Tab_P000.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P000.Size = New System.Drawing.Size(872, 418)
        Me.Tab_P000.TabIndex = 0
        Me.Tab_P000.Text = "床版"
        Me.Tab_P000.UseVisualStyleBackColor = true
        '
        'Pnl_gm000
        '
        Me.Pnl_gm000.Controls.Add(Me.Label55)
        Me.Pnl_gm000.Controls.Add(Me.Lbl_gm000)
        Me.Pnl_gm000.Controls.Add(Me.Lbl_gm003)
        Me.Pnl_gm000.Controls.Add(Me.Lbl_gm002)
        Me.Pnl_gm000.Controls.Add(Me.Lbl_gm001)
        Me.Pnl_gm000.Controls.Add(Me.Label9)
        Me.Pnl_gm000.Controls.Add(Me.Label12)
        Me.Pnl_gm000.Controls.Add(Me.Label11)
        Me.Pnl_gm000.Controls.Add(Me.Label8)
        Me.Pnl_gm000.Controls.Add(Me.Label5)
        Me.Pnl_gm000.Controls.Add(Me.Label4)
        Me.Pnl_gm000.Controls.Add(Me.Label7)
        Me.Pnl_gm000.Controls.Add(Me.Label2)
        Me.Pnl_gm000.Controls.Add(Me.Label3)
        Me.Pnl_gm000.Controls.Add(Me.Panel6)
        Me.Pnl_gm000.Controls.Add(Me.GridofRTList000)
        Me.Pnl_gm000.Location = New System.Drawing.Point(4, 202)
        Me.Pnl_gm000.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm000.Name = "Pnl_gm000"
        Me.Pnl_gm000.Size = New System.Drawing.Size(861, 404)
        Me.Pnl_gm000.TabIndex = 141
        '
        'Lbl_gm000
        '
        Me.Lbl_gm000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm000.Location = New System.Drawing.Point(164, 4)
        Me.Lbl_gm000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm000.Name = "Lbl_gm000"
        Me.Lbl_gm000.Size = New System.Drawing.Size(199, 25)
        Me.Lbl_gm000.TabIndex = 3
        Me.Lbl_gm000.Text = "終局限界状態"
        Me.Lbl_gm000.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm003
        '
        Me.Lbl_gm003.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm003.Location = New System.Drawing.Point(692, 4)
        Me.Lbl_gm003.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm003.Name = "Lbl_gm003"
        Me.Lbl_gm003.Size = New System.Drawing.Size(133, 25)
        Me.Lbl_gm003.TabIndex = 3
        Me.Lbl_gm003.Text = "疲労限界状態"
        Me.Lbl_gm003.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm002
        '
        Me.Lbl_gm002.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm002.Location = New System.Drawing.Point(560, 4)
        Me.Lbl_gm002.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm002.Name = "Lbl_gm002"
        Me.Lbl_gm002.Size = New System.Drawing.Size(133, 25)
        Me.Lbl_gm002.TabIndex = 3
        Me.Lbl_gm002.Text = "使用限界状態"
        Me.Lbl_gm002.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm001
        '
        Me.Lbl_gm001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm001.Location = New System.Drawing.Point(362, 4)
        Me.Lbl_gm001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm001.Name = "Lbl_gm001"
        Me.Lbl_gm001.Size = New System.Drawing.Size(199, 25)
        Me.Lbl_gm001.TabIndex = 3
        Me.Lbl_gm001.Text = "使用限界状態"
        Me.Lbl_gm001.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(758, 28)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 48)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "せん断"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(692, 28)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(67, 48)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "曲げ"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(626, 28)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(67, 48)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "塩化物"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"イオン"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(560, 28)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 48)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "中性化"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(494, 28)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 48)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "せん断"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(296, 28)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 48)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "せん断"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(428, 28)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 48)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "　曲げ　ひび割れ"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(230, 28)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 48)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "押し抜きせん断"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(164, 28)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 48)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "曲げ"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Location = New System.Drawing.Point(4, 4)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(161, 72)
        Me.Panel6.TabIndex = 141
        '
        'GridofRTList000
        '
        Me.GridofRTList000.AEC_Cell_Col_Flg = true
        Me.GridofRTList000.AEC_Cell_EditFlg = true
        Me.GridofRTList000.AEC_Cell_MAX_Value = 0
        Me.GridofRTList000.AEC_Cell_MIN_Value = 0
        Me.GridofRTList000.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRTList000.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRTList000.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRTList000.AEC_CellPst_ReadOnlyFlg = false
        Me.GridofRTList000.AEC_EnterFlg = false
        Me.GridofRTList000.AEC_GridName = ""
        Me.GridofRTList000.AEC_Gyo_CFlg = false
        Me.GridofRTList000.AEC_Gyo_Nmax = 0
        Me.GridofRTList000.AEC_HelpMsgCtl = Nothing
        Me.GridofRTList000.AEC_HelpMsgFlag = false
        Me.GridofRTList000.Aec_Img_Click_Flg = true
        Me.GridofRTList000.AEC_Img_Enb_Change = 0
        Me.GridofRTList000.AEC_KeyCmdDelFlg = false
        Me.GridofRTList000.AEC_LeaveEv_Flg = 0
        Me.GridofRTList000.AEC_LineMenuFlag = false
        Me.GridofRTList000.AEC_LineNoFlag = false
        Me.GridofRTList000.AEC_ReadOnly_Flg = false
        Me.GridofRTList000.AEC_RowCount = 0
        Me.GridofRTList000.AEC_SelectCellColor_Flg = false
        Me.GridofRTList000.AEC_Txt_Enb_Change = 0
        Me.GridofRTList000.AllowUserToAddRows = false
        Me.GridofRTList000.AllowUserToDeleteRows = false
        Me.GridofRTList000.AllowUserToResizeColumns = false
        Me.GridofRTList000.AllowUserToResizeRows = false
        Me.GridofRTList000.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRTList000.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofRTList000.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRTList000.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofRTList000.Location = New System.Drawing.Point(4, 75)
        Me.GridofRTList000.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofRTList000.Name = "GridofRTList000"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRTList000.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofRTList000.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRTList000.RowTemplate.Height = 18
        Me.GridofRTList000.ShowCellToolTips = false
        Me.GridofRTList000.Size = New System.Drawing.Size(761, 321)
        Me.GridofRTList000.TabIndex = 0
        '
        'Pnl_gm100
        '
        Me.Pnl_gm100.Controls.Add(Me.Label754)
        Me.Pnl_gm100.Controls.Add(Me.Label757)
        Me.Pnl_gm100.Controls.Add(Me.Panel164)
        Me.Pnl_gm100.Controls.Add(Me.GridofRTList100)
        Me.Pnl_gm100.Location = New System.Drawing.Point(291, 34)
        Me.Pnl_gm100.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm100.Name = "Pnl_gm100"
        Me.Pnl_gm100.Size = New System.Drawing.Size(793, 404)
        Me.Pnl_gm100.TabIndex = 4
        '
        'Label754
        '
        Me.Label754.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label754.Location = New System.Drawing.Point(244, 4)
        Me.Label754.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label754.Name = "Label754"
        Me.Label754.Size = New System.Drawing.Size(81, 48)
        Me.Label754.TabIndex = 3
        Me.Label754.Text = "せん断"
        Me.Label754.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label757
        '
        Me.Label757.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label757.Location = New System.Drawing.Point(164, 4)
        Me.Label757.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label757.Name = "Label757"
        Me.Label757.Size = New System.Drawing.Size(81, 48)
        Me.Label757.TabIndex = 3
        Me.Label757.Text = "曲げ"
        Me.Label757.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel164
        '
        Me.Panel164.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel164.Location = New System.Drawing.Point(4, 4)
        Me.Panel164.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel164.Name = "Panel164"
        Me.Panel164.Size = New System.Drawing.Size(161, 48)
        Me.Panel164.TabIndex = 140
        '
        'GridofRTList100
        '
        Me.GridofRTList100.AEC_Cell_Col_Flg = true
        Me.GridofRTList100.AEC_Cell_EditFlg = true
        Me.GridofRTList100.AEC_Cell_MAX_Value = 0
        Me.GridofRTList100.AEC_Cell_MIN_Value = 0
        Me.GridofRTList100.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRTList100.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRTList100.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRTList100.AEC_CellPst_ReadOnlyFlg = false
        Me.GridofRTList100.AEC_EnterFlg = false
        Me.GridofRTList100.AEC_GridName = ""
        Me.GridofRTList100.AEC_Gyo_CFlg = false
        Me.GridofRTList100.AEC_Gyo_Nmax = 0
        Me.GridofRTList100.AEC_HelpMsgCtl = Nothing
        Me.GridofRTList100.AEC_HelpMsgFlag = false
        Me.GridofRTList100.Aec_Img_Click_Flg = true
        Me.GridofRTList100.AEC_Img_Enb_Change = 0
        Me.GridofRTList100.AEC_KeyCmdDelFlg = false
        Me.GridofRTList100.AEC_LeaveEv_Flg = 0
        Me.GridofRTList100.AEC_LineMenuFlag = false
        Me.GridofRTList100.AEC_LineNoFlag = false
        Me.GridofRTList100.AEC_ReadOnly_Flg = false
        Me.GridofRTList100.AEC_RowCount = 0
        Me.GridofRTList100.AEC_SelectCellColor_Flg = false
        Me.GridofRTList100.AEC_Txt_Enb_Change = 0
        Me.GridofRTList100.AllowUserToAddRows = false
        Me.GridofRTList100.AllowUserToDeleteRows = false
        Me.GridofRTList100.AllowUserToResizeColumns = false
        Me.GridofRTList100.AllowUserToResizeRows = false
        Me.GridofRTList100.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRTList100.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofRTList100.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRTList100.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofRTList100.Location = New System.Drawing.Point(4, 51)
        Me.GridofRTList100.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofRTList100.Name = "GridofRTList100"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRTList100.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofRTList100.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRTList100.RowTemplate.Height = 18
        Me.GridofRTList100.ShowCellToolTips = false
        Me.GridofRTList100.Size = New System.Drawing.Size(321, 321)
        Me.GridofRTList100.TabIndex = 3
        '
        'Tab_P001
        '
        Me.Tab_P001.Controls.Add(Me.Pnl_gm001)
        Me.Tab_P001.Controls.Add(Me.Pnl_gm101)
        Me.Tab_P001.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P001.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P001.Name = "Tab_P001"
        Me.Tab_P001.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P001.Size = New System.Drawing.Size(872, 418)
        Me.Tab_P001.TabIndex = 1
        Me.Tab_P001.Text = "梁－法線平行方向１"
        Me.Tab_P001.UseVisualStyleBackColor = true
        '
        'Pnl_gm001
        '
        Me.Pnl_gm001.Controls.Add(Me.Label56)
        Me.Pnl_gm001.Controls.Add(Me.Lbl_gm103)
        Me.Pnl_gm001.Controls.Add(Me.Lbl_gm102)
        Me.Pnl_gm001.Controls.Add(Me.Lbl_gm101)
        Me.Pnl_gm001.Controls.Add(Me.Lbl_gm100)
        Me.Pnl_gm001.Controls.Add(Me.Label1)
        Me.Pnl_gm001.Controls.Add(Me.Label6)
        Me.Pnl_gm001.Controls.Add(Me.Label10)
        Me.Pnl_gm001.Controls.Add(Me.Label13)
        Me.Pnl_gm001.Controls.Add(Me.Label14)
        Me.Pnl_gm001.Controls.Add(Me.Label15)
        Me.Pnl_gm001.Controls.Add(Me.Label16)
        Me.Pnl_gm001.Controls.Add(Me.Label17)
        Me.Pnl_gm001.Controls.Add(Me.Label18)
        Me.Pnl_gm001.Controls.Add(Me.Panel24)
        Me.Pnl_gm001.Controls.Add(Me.GridofRTList001)
        Me.Pnl_gm001.Location = New System.Drawing.Point(24, 170)
        Me.Pnl_gm001.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm001.Name = "Pnl_gm001"
        Me.Pnl_gm001.Size = New System.Drawing.Size(861, 404)
        Me.Pnl_gm001.TabIndex = 143
        '
        'Lbl_gm103
        '
        Me.Lbl_gm103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm103.Location = New System.Drawing.Point(692, 4)
        Me.Lbl_gm103.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm103.Name = "Lbl_gm103"
        Me.Lbl_gm103.Size = New System.Drawing.Size(133, 25)
        Me.Lbl_gm103.TabIndex = 3
        Me.Lbl_gm103.Text = "疲労限界状態"
        Me.Lbl_gm103.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm102
        '
        Me.Lbl_gm102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm102.Location = New System.Drawing.Point(560, 4)
        Me.Lbl_gm102.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm102.Name = "Lbl_gm102"
        Me.Lbl_gm102.Size = New System.Drawing.Size(133, 25)
        Me.Lbl_gm102.TabIndex = 3
        Me.Lbl_gm102.Text = "使用限界状態"
        Me.Lbl_gm102.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm101
        '
        Me.Lbl_gm101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm101.Location = New System.Drawing.Point(362, 4)
        Me.Lbl_gm101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm101.Name = "Lbl_gm101"
        Me.Lbl_gm101.Size = New System.Drawing.Size(199, 25)
        Me.Lbl_gm101.TabIndex = 3
        Me.Lbl_gm101.Text = "使用限界状態"
        Me.Lbl_gm101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm100
        '
        Me.Lbl_gm100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm100.Location = New System.Drawing.Point(164, 4)
        Me.Lbl_gm100.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm100.Name = "Lbl_gm100"
        Me.Lbl_gm100.Size = New System.Drawing.Size(199, 25)
        Me.Lbl_gm100.TabIndex = 3
        Me.Lbl_gm100.Text = "終局限界状態"
        Me.Lbl_gm100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(758, 28)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 48)
        Me.Label1.TabIndex = 153
        Me.Label1.Text = "せん断"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(692, 28)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 48)
        Me.Label6.TabIndex = 154
        Me.Label6.Text = "曲げ"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(626, 28)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(67, 48)
        Me.Label10.TabIndex = 155
        Me.Label10.Text = "塩化物"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"イオン"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(560, 28)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(67, 48)
        Me.Label13.TabIndex = 156
        Me.Label13.Text = "中性化"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(494, 28)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(67, 48)
        Me.Label14.TabIndex = 157
        Me.Label14.Text = "せん断"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(296, 28)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(67, 48)
        Me.Label15.TabIndex = 158
        Me.Label15.Text = "斜め圧縮破壊"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Location = New System.Drawing.Point(428, 28)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(67, 48)
        Me.Label16.TabIndex = 159
        Me.Label16.Text = "　曲げ　ひび割れ"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Location = New System.Drawing.Point(230, 28)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(67, 48)
        Me.Label17.TabIndex = 160
        Me.Label17.Text = "せん断"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Location = New System.Drawing.Point(164, 28)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(67, 48)
        Me.Label18.TabIndex = 161
        Me.Label18.Text = "曲げ"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel24
        '
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Location = New System.Drawing.Point(4, 4)
        Me.Panel24.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(161, 72)
        Me.Panel24.TabIndex = 141
        '
        'GridofRTList001
        '
        Me.GridofRTList001.AEC_Cell_Col_Flg = true
        Me.GridofRTList001.AEC_Cell_EditFlg = true
        Me.GridofRTList001.AEC_Cell_MAX_Value = 0
        Me.GridofRTList001.AEC_Cell_MIN_Value = 0
        Me.GridofRTList001.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRTList001.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRTList001.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRTList001.AEC_CellPst_ReadOnlyFlg = false
        Me.GridofRTList001.AEC_EnterFlg = false
        Me.GridofRTList001.AEC_GridName = ""
        Me.GridofRTList001.AEC_Gyo_CFlg = false
        Me.GridofRTList001.AEC_Gyo_Nmax = 0
        Me.GridofRTList001.AEC_HelpMsgCtl = Nothing
        Me.GridofRTList001.AEC_HelpMsgFlag = false
        Me.GridofRTList001.Aec_Img_Click_Flg = true
        Me.GridofRTList001.AEC_Img_Enb_Change = 0
        Me.GridofRTList001.AEC_KeyCmdDelFlg = false
        Me.GridofRTList001.AEC_LeaveEv_Flg = 0
        Me.GridofRTList001.AEC_LineMenuFlag = false
        Me.GridofRTList001.AEC_LineNoFlag = false
        Me.GridofRTList001.AEC_ReadOnly_Flg = false
        Me.GridofRTList001.AEC_RowCount = 0
        Me.GridofRTList001.AEC_SelectCellColor_Flg = false
        Me.GridofRTList001.AEC_Txt_Enb_Change = 0
        Me.GridofRTList001.AllowUserToAddRows = false
        Me.GridofRTList001.AllowUserToDeleteRows = false
        Me.GridofRTList001.AllowUserToResizeColumns = false
        Me.GridofRTList001.AllowUserToResizeRows = false
        Me.GridofRTList001.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRTList001.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridofRTList001.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRTList001.DefaultCellStyle = DataGridViewCellStyle8
        Me.GridofRTList001.Location = New System.Drawing.Point(4, 75)
        Me.GridofRTList001.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofRTList001.Name = "GridofRTList001"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRTList001.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridofRTList001.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRTList001.RowTemplate.Height = 18
        Me.GridofRTList001.ShowCellToolTips = false
        Me.GridofRTList001.Size = New System.Drawing.Size(761, 321)
        Me.GridofRTList001.TabIndex = 0
        '
        'Pnl_gm101
        '
        Me.Pnl_gm101.Controls.Add(Me.Label25)
        Me.Pnl_gm101.Controls.Add(Me.Label26)
        Me.Pnl_gm101.Controls.Add(Me.Panel29)
        Me.Pnl_gm101.Controls.Add(Me.GridofRTList101)
        Me.Pnl_gm101.Location = New System.Drawing.Point(261, 41)
        Me.Pnl_gm101.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm101.Name = "Pnl_gm101"
        Me.Pnl_gm101.Size = New System.Drawing.Size(793, 404)
        Me.Pnl_gm101.TabIndex = 142
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Location = New System.Drawing.Point(244, 4)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(81, 48)
        Me.Label25.TabIndex = 141
        Me.Label25.Text = "せん断"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Location = New System.Drawing.Point(164, 4)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(81, 48)
        Me.Label26.TabIndex = 142
        Me.Label26.Text = "曲げ"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel29
        '
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel29.Location = New System.Drawing.Point(4, 4)
        Me.Panel29.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(161, 48)
        Me.Panel29.TabIndex = 140
        '
        'GridofRTList101
        '
        Me.GridofRTList101.AEC_Cell_Col_Flg = true
        Me.GridofRTList101.AEC_Cell_EditFlg = true
        Me.GridofRTList101.AEC_Cell_MAX_Value = 0
        Me.GridofRTList101.AEC_Cell_MIN_Value = 0
        Me.GridofRTList101.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRTList101.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRTList101.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRTList101.AEC_CellPst_ReadOnlyFlg = false
        Me.GridofRTList101.AEC_EnterFlg = false
        Me.GridofRTList101.AEC_GridName = ""
        Me.GridofRTList101.AEC_Gyo_CFlg = false
        Me.GridofRTList101.AEC_Gyo_Nmax = 0
        Me.GridofRTList101.AEC_HelpMsgCtl = Nothing
        Me.GridofRTList101.AEC_HelpMsgFlag = false
        Me.GridofRTList101.Aec_Img_Click_Flg = true
        Me.GridofRTList101.AEC_Img_Enb_Change = 0
        Me.GridofRTList101.AEC_KeyCmdDelFlg = false
        Me.GridofRTList101.AEC_LeaveEv_Flg = 0
        Me.GridofRTList101.AEC_LineMenuFlag = false
        Me.GridofRTList101.AEC_LineNoFlag = false
        Me.GridofRTList101.AEC_ReadOnly_Flg = false
        Me.GridofRTList101.AEC_RowCount = 0
        Me.GridofRTList101.AEC_SelectCellColor_Flg = false
        Me.GridofRTList101.AEC_Txt_Enb_Change = 0
        Me.GridofRTList101.AllowUserToAddRows = false
        Me.GridofRTList101.AllowUserToDeleteRows = false
        Me.GridofRTList101.AllowUserToResizeColumns = false
        Me.GridofRTList101.AllowUserToResizeRows = false
        Me.GridofRTList101.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRTList101.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GridofRTList101.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRTList101.DefaultCellStyle = DataGridViewCellStyle11
        Me.GridofRTList101.Location = New System.Drawing.Point(4, 51)
        Me.GridofRTList101.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofRTList101.Name = "GridofRTList101"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRTList101.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.GridofRTList101.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRTList101.RowTemplate.Height = 18
        Me.GridofRTList101.ShowCellToolTips = false
        Me.GridofRTList101.Size = New System.Drawing.Size(321, 321)
        Me.GridofRTList101.TabIndex = 3
        '
        'Tab_P002
        '
        Me.Tab_P002.Controls.Add(Me.Pnl_gm002)
        Me.Tab_P002.Controls.Add(Me.Pnl_gm102)
        Me.Tab_P002.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P002.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P002.Name = "Tab_P002"
        Me.Tab_P002.Size = New System.Drawing.Size(872, 418)
        Me.Tab_P002.TabIndex = 2
        Me.Tab_P002.Text = "梁－法線平行方向２"
        Me.Tab_P002.UseVisualStyleBackColor = true
        '
        'Pnl_gm002
        '
        Me.Pnl_gm002.Controls.Add(Me.Label57)
        Me.Pnl_gm002.Controls.Add(Me.Lbl_gm203)
        Me.Pnl_gm002.Controls.Add(Me.Lbl_gm202)
        Me.Pnl_gm002.Controls.Add(Me.Lbl_gm201)
        Me.Pnl_gm002.Controls.Add(Me.Lbl_gm200)
        Me.Pnl_gm002.Controls.Add(Me.Label19)
        Me.Pnl_gm002.Controls.Add(Me.Label20)
        Me.Pnl_gm002.Controls.Add(Me.Label21)
        Me.Pnl_gm002.Controls.Add(Me.Label22)
        Me.Pnl_gm002.Controls.Add(Me.Label23)
        Me.Pnl_gm002.Controls.Add(Me.Label24)
        Me.Pnl_gm002.Controls.Add(Me.Label27)
        Me.Pnl_gm002.Controls.Add(Me.Label28)
        Me.Pnl_gm002.Controls.Add(Me.Label29)
        Me.Pnl_gm002.Controls.Add(Me.Panel42)
        Me.Pnl_gm002.Controls.Add(Me.GridofRTList002)
        Me.Pnl_gm002.Location = New System.Drawing.Point(7, 139)
        Me.Pnl_gm002.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm002.Name = "Pnl_gm002"
        Me.Pnl_gm002.Size = New System.Drawing.Size(861, 404)
        Me.Pnl_gm002.TabIndex = 143
        '
        'Lbl_gm203
        '
        Me.Lbl_gm203.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm203.Location = New System.Drawing.Point(692, 4)
        Me.Lbl_gm203.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm203.Name = "Lbl_gm203"
        Me.Lbl_gm203.Size = New System.Drawing.Size(133, 25)
        Me.Lbl_gm203.TabIndex = 3
        Me.Lbl_gm203.Text = "疲労限界状態"
        Me.Lbl_gm203.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm202
        '
        Me.Lbl_gm202.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm202.Location = New System.Drawing.Point(560, 4)
        Me.Lbl_gm202.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm202.Name = "Lbl_gm202"
        Me.Lbl_gm202.Size = New System.Drawing.Size(133, 25)
        Me.Lbl_gm202.TabIndex = 3
        Me.Lbl_gm202.Text = "使用限界状態"
        Me.Lbl_gm202.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm201
        '
        Me.Lbl_gm201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm201.Location = New System.Drawing.Point(362, 4)
        Me.Lbl_gm201.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm201.Name = "Lbl_gm201"
        Me.Lbl_gm201.Size = New System.Drawing.Size(199, 25)
        Me.Lbl_gm201.TabIndex = 3
        Me.Lbl_gm201.Text = "使用限界状態"
        Me.Lbl_gm201.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm200
        '
        Me.Lbl_gm200.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm200.Location = New System.Drawing.Point(164, 4)
        Me.Lbl_gm200.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm200.Name = "Lbl_gm200"
        Me.Lbl_gm200.Size = New System.Drawing.Size(199, 25)
        Me.Lbl_gm200.TabIndex = 3
        Me.Lbl_gm200.Text = "終局限界状態"
        Me.Lbl_gm200.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Location = New System.Drawing.Point(758, 28)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(67, 48)
        Me.Label19.TabIndex = 153
        Me.Label19.Text = "せん断"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Location = New System.Drawing.Point(692, 28)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(67, 48)
        Me.Label20.TabIndex = 154
        Me.Label20.Text = "曲げ"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Location = New System.Drawing.Point(626, 28)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(67, 48)
        Me.Label21.TabIndex = 155
        Me.Label21.Text = "塩化物"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"イオン"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Location = New System.Drawing.Point(560, 28)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(67, 48)
        Me.Label22.TabIndex = 156
        Me.Label22.Text = "中性化"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Location = New System.Drawing.Point(494, 28)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(67, 48)
        Me.Label23.TabIndex = 157
        Me.Label23.Text = "せん断"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Location = New System.Drawing.Point(296, 28)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(67, 48)
        Me.Label24.TabIndex = 158
        Me.Label24.Text = "斜め圧縮破壊"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Location = New System.Drawing.Point(428, 28)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(67, 48)
        Me.Label27.TabIndex = 159
        Me.Label27.Text = "　曲げ　ひび割れ"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Location = New System.Drawing.Point(230, 28)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(67, 48)
        Me.Label28.TabIndex = 160
        Me.Label28.Text = "せん断"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Location = New System.Drawing.Point(164, 28)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(67, 48)
        Me.Label29.TabIndex = 161
        Me.Label29.Text = "曲げ"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel42
        '
        Me.Panel42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel42.Location = New System.Drawing.Point(4, 4)
        Me.Panel42.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(161, 72)
        Me.Panel42.TabIndex = 141
        '
        'GridofRTList002
        '
        Me.GridofRTList002.AEC_Cell_Col_Flg = true
        Me.GridofRTList002.AEC_Cell_EditFlg = true
        Me.GridofRTList002.AEC_Cell_MAX_Value = 0
        Me.GridofRTList002.AEC_Cell_MIN_Value = 0
        Me.GridofRTList002.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRTList002.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRTList002.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRTList002.AEC_CellPst_ReadOnlyFlg = false
        Me.GridofRTList002.AEC_EnterFlg = false
        Me.GridofRTList002.AEC_GridName = ""
        Me.GridofRTList002.AEC_Gyo_CFlg = false
        Me.GridofRTList002.AEC_Gyo_Nmax = 0
        Me.GridofRTList002.AEC_HelpMsgCtl = Nothing
        Me.GridofRTList002.AEC_HelpMsgFlag = false
        Me.GridofRTList002.Aec_Img_Click_Flg = true
        Me.GridofRTList002.AEC_Img_Enb_Change = 0
        Me.GridofRTList002.AEC_KeyCmdDelFlg = false
        Me.GridofRTList002.AEC_LeaveEv_Flg = 0
        Me.GridofRTList002.AEC_LineMenuFlag = false
        Me.GridofRTList002.AEC_LineNoFlag = false
        Me.GridofRTList002.AEC_ReadOnly_Flg = false
        Me.GridofRTList002.AEC_RowCount = 0
        Me.GridofRTList002.AEC_SelectCellColor_Flg = false
        Me.GridofRTList002.AEC_Txt_Enb_Change = 0
        Me.GridofRTList002.AllowUserToAddRows = false
        Me.GridofRTList002.AllowUserToDeleteRows = false
        Me.GridofRTList002.AllowUserToResizeColumns = false
        Me.GridofRTList002.AllowUserToResizeRows = false
        Me.GridofRTList002.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRTList002.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.GridofRTList002.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRTList002.DefaultCellStyle = DataGridViewCellStyle14
        Me.GridofRTList002.Location = New System.Drawing.Point(4, 75)
        Me.GridofRTList002.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofRTList002.Name = "GridofRTList002"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRTList002.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.GridofRTList002.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRTList002.RowTemplate.Height = 18
        Me.GridofRTList002.ShowCellToolTips = false
        Me.GridofRTList002.Size = New System.Drawing.Size(761, 321)
        Me.GridofRTList002.TabIndex = 0
        '
        'Pnl_gm102
        '
        Me.Pnl_gm102.Controls.Add(Me.Label39)
        Me.Pnl_gm102.Controls.Add(Me.Panel47)
        Me.Pnl_gm102.Controls.Add(Me.Label40)
        Me.Pnl_gm102.Controls.Add(Me.GridofRTList102)
        Me.Pnl_gm102.Location = New System.Drawing.Point(288, 48)
        Me.Pnl_gm102.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm102.Name = "Pnl_gm102"
        Me.Pnl_gm102.Size = New System.Drawing.Size(793, 404)
        Me.Pnl_gm102.TabIndex = 142
        '
        'Label39
        '
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Location = New System.Drawing.Point(244, 4)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(81, 48)
        Me.Label39.TabIndex = 4
        Me.Label39.Text = "せん断"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel47
        '
        Me.Panel47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel47.Location = New System.Drawing.Point(4, 4)
        Me.Panel47.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(161, 48)
        Me.Panel47.TabIndex = 140
        '
        'Label40
        '
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Location = New System.Drawing.Point(164, 4)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(81, 48)
        Me.Label40.TabIndex = 5
        Me.Label40.Text = "曲げ"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GridofRTList102
        '
        Me.GridofRTList102.AEC_Cell_Col_Flg = true
        Me.GridofRTList102.AEC_Cell_EditFlg = true
        Me.GridofRTList102.AEC_Cell_MAX_Value = 0
        Me.GridofRTList102.AEC_Cell_MIN_Value = 0
        Me.GridofRTList102.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRTList102.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRTList102.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRTList102.AEC_CellPst_ReadOnlyFlg = false
        Me.GridofRTList102.AEC_EnterFlg = false
        Me.GridofRTList102.AEC_GridName = ""
        Me.GridofRTList102.AEC_Gyo_CFlg = false
        Me.GridofRTList102.AEC_Gyo_Nmax = 0
        Me.GridofRTList102.AEC_HelpMsgCtl = Nothing
        Me.GridofRTList102.AEC_HelpMsgFlag = false
        Me.GridofRTList102.Aec_Img_Click_Flg = true
        Me.GridofRTList102.AEC_Img_Enb_Change = 0
        Me.GridofRTList102.AEC_KeyCmdDelFlg = false
        Me.GridofRTList102.AEC_LeaveEv_Flg = 0
        Me.GridofRTList102.AEC_LineMenuFlag = false
        Me.GridofRTList102.AEC_LineNoFlag = false
        Me.GridofRTList102.AEC_ReadOnly_Flg = false
        Me.GridofRTList102.AEC_RowCount = 0
        Me.GridofRTList102.AEC_SelectCellColor_Flg = false
        Me.GridofRTList102.AEC_Txt_Enb_Change = 0
        Me.GridofRTList102.AllowUserToAddRows = false
        Me.GridofRTList102.AllowUserToDeleteRows = false
        Me.GridofRTList102.AllowUserToResizeColumns = false
        Me.GridofRTList102.AllowUserToResizeRows = false
        Me.GridofRTList102.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRTList102.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.GridofRTList102.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRTList102.DefaultCellStyle = DataGridViewCellStyle17
        Me.GridofRTList102.Location = New System.Drawing.Point(4, 51)
        Me.GridofRTList102.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofRTList102.Name = "GridofRTList102"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRTList102.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.GridofRTList102.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRTList102.RowTemplate.Height = 18
        Me.GridofRTList102.ShowCellToolTips = false
        Me.GridofRTList102.Size = New System.Drawing.Size(321, 321)
        Me.GridofRTList102.TabIndex = 3
        '
        'Tab_P003
        '
        Me.Tab_P003.Controls.Add(Me.Pnl_gm003)
        Me.Tab_P003.Controls.Add(Me.Pnl_gm103)
        Me.Tab_P003.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P003.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P003.Name = "Tab_P003"
        Me.Tab_P003.Size = New System.Drawing.Size(872, 418)
        Me.Tab_P003.TabIndex = 3
        Me.Tab_P003.Text = "梁－法線直角方向１"
        Me.Tab_P003.UseVisualStyleBackColor = true
        '
        'Pnl_gm003
        '
        Me.Pnl_gm003.Controls.Add(Me.Label54)
        Me.Pnl_gm003.Controls.Add(Me.Lbl_gm303)
        Me.Pnl_gm003.Controls.Add(Me.Lbl_gm302)
        Me.Pnl_gm003.Controls.Add(Me.Lbl_gm301)
        Me.Pnl_gm003.Controls.Add(Me.Lbl_gm300)
        Me.Pnl_gm003.Controls.Add(Me.Label30)
        Me.Pnl_gm003.Controls.Add(Me.Label31)
        Me.Pnl_gm003.Controls.Add(Me.Label32)
        Me.Pnl_gm003.Controls.Add(Me.Label33)
        Me.Pnl_gm003.Controls.Add(Me.Label34)
        Me.Pnl_gm003.Controls.Add(Me.Label35)
        Me.Pnl_gm003.Controls.Add(Me.Label36)
        Me.Pnl_gm003.Controls.Add(Me.Label37)
        Me.Pnl_gm003.Controls.Add(Me.Label38)
        Me.Pnl_gm003.Controls.Add(Me.Panel60)
        Me.Pnl_gm003.Controls.Add(Me.GridofRTList003)
        Me.Pnl_gm003.Location = New System.Drawing.Point(4, 140)
        Me.Pnl_gm003.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm003.Name = "Pnl_gm003"
        Me.Pnl_gm003.Size = New System.Drawing.Size(861, 404)
        Me.Pnl_gm003.TabIndex = 145
        '
        'Lbl_gm303
        '
        Me.Lbl_gm303.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm303.Location = New System.Drawing.Point(692, 4)
        Me.Lbl_gm303.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm303.Name = "Lbl_gm303"
        Me.Lbl_gm303.Size = New System.Drawing.Size(133, 25)
        Me.Lbl_gm303.TabIndex = 3
        Me.Lbl_gm303.Text = "疲労限界状態"
        Me.Lbl_gm303.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm302
        '
        Me.Lbl_gm302.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm302.Location = New System.Drawing.Point(560, 4)
        Me.Lbl_gm302.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm302.Name = "Lbl_gm302"
        Me.Lbl_gm302.Size = New System.Drawing.Size(133, 25)
        Me.Lbl_gm302.TabIndex = 3
        Me.Lbl_gm302.Text = "使用限界状態"
        Me.Lbl_gm302.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm301
        '
        Me.Lbl_gm301.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm301.Location = New System.Drawing.Point(362, 4)
        Me.Lbl_gm301.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm301.Name = "Lbl_gm301"
        Me.Lbl_gm301.Size = New System.Drawing.Size(199, 25)
        Me.Lbl_gm301.TabIndex = 3
        Me.Lbl_gm301.Text = "使用限界状態"
        Me.Lbl_gm301.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm300
        '
        Me.Lbl_gm300.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm300.Location = New System.Drawing.Point(164, 4)
        Me.Lbl_gm300.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm300.Name = "Lbl_gm300"
        Me.Lbl_gm300.Size = New System.Drawing.Size(199, 25)
        Me.Lbl_gm300.TabIndex = 3
        Me.Lbl_gm300.Text = "終局限界状態"
        Me.Lbl_gm300.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Location = New System.Drawing.Point(758, 28)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(67, 48)
        Me.Label30.TabIndex = 153
        Me.Label30.Text = "せん断"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Location = New System.Drawing.Point(692, 28)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(67, 48)
        Me.Label31.TabIndex = 154
        Me.Label31.Text = "曲げ"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Location = New System.Drawing.Point(626, 28)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(67, 48)
        Me.Label32.TabIndex = 155
        Me.Label32.Text = "塩化物"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"イオン"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Location = New System.Drawing.Point(560, 28)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(67, 48)
        Me.Label33.TabIndex = 156
        Me.Label33.Text = "中性化"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Location = New System.Drawing.Point(494, 28)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(67, 48)
        Me.Label34.TabIndex = 157
        Me.Label34.Text = "せん断"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Location = New System.Drawing.Point(296, 28)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(67, 48)
        Me.Label35.TabIndex = 158
        Me.Label35.Text = "斜め圧縮破壊"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Location = New System.Drawing.Point(428, 28)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(67, 48)
        Me.Label36.TabIndex = 159
        Me.Label36.Text = "　曲げ　ひび割れ"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Location = New System.Drawing.Point(230, 28)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(67, 48)
        Me.Label37.TabIndex = 160
        Me.Label37.Text = "せん断"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label38.Location = New System.Drawing.Point(164, 28)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(67, 48)
        Me.Label38.TabIndex = 161
        Me.Label38.Text = "曲げ"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel60
        '
        Me.Panel60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel60.Location = New System.Drawing.Point(4, 4)
        Me.Panel60.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(161, 72)
        Me.Panel60.TabIndex = 141
        '
        'GridofRTList003
        '
        Me.GridofRTList003.AEC_Cell_Col_Flg = true
        Me.GridofRTList003.AEC_Cell_EditFlg = true
        Me.GridofRTList003.AEC_Cell_MAX_Value = 0
        Me.GridofRTList003.AEC_Cell_MIN_Value = 0
        Me.GridofRTList003.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRTList003.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRTList003.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRTList003.AEC_CellPst_ReadOnlyFlg = false
        Me.GridofRTList003.AEC_EnterFlg = false
        Me.GridofRTList003.AEC_GridName = ""
        Me.GridofRTList003.AEC_Gyo_CFlg = false
        Me.GridofRTList003.AEC_Gyo_Nmax = 0
        Me.GridofRTList003.AEC_HelpMsgCtl = Nothing
        Me.GridofRTList003.AEC_HelpMsgFlag = false
        Me.GridofRTList003.Aec_Img_Click_Flg = true
        Me.GridofRTList003.AEC_Img_Enb_Change = 0
        Me.GridofRTList003.AEC_KeyCmdDelFlg = false
        Me.GridofRTList003.AEC_LeaveEv_Flg = 0
        Me.GridofRTList003.AEC_LineMenuFlag = false
        Me.GridofRTList003.AEC_LineNoFlag = false
        Me.GridofRTList003.AEC_ReadOnly_Flg = false
        Me.GridofRTList003.AEC_RowCount = 0
        Me.GridofRTList003.AEC_SelectCellColor_Flg = false
        Me.GridofRTList003.AEC_Txt_Enb_Change = 0
        Me.GridofRTList003.AllowUserToAddRows = false
        Me.GridofRTList003.AllowUserToDeleteRows = false
        Me.GridofRTList003.AllowUserToResizeColumns = false
        Me.GridofRTList003.AllowUserToResizeRows = false
        Me.GridofRTList003.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRTList003.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.GridofRTList003.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle20.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRTList003.DefaultCellStyle = DataGridViewCellStyle20
        Me.GridofRTList003.Location = New System.Drawing.Point(4, 75)
        Me.GridofRTList003.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofRTList003.Name = "GridofRTList003"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRTList003.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.GridofRTList003.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRTList003.RowTemplate.Height = 18
        Me.GridofRTList003.ShowCellToolTips = false
        Me.GridofRTList003.Size = New System.Drawing.Size(821, 321)
        Me.GridofRTList003.TabIndex = 0
        '
        'Pnl_gm103
        '
        Me.Pnl_gm103.Controls.Add(Me.Label50)
        Me.Pnl_gm103.Controls.Add(Me.Panel65)
        Me.Pnl_gm103.Controls.Add(Me.Label51)
        Me.Pnl_gm103.Controls.Add(Me.GridofRTList103)
        Me.Pnl_gm103.Location = New System.Drawing.Point(340, 80)
        Me.Pnl_gm103.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm103.Name = "Pnl_gm103"
        Me.Pnl_gm103.Size = New System.Drawing.Size(793, 404)
        Me.Pnl_gm103.TabIndex = 144
        '
        'Label50
        '
        Me.Label50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label50.Location = New System.Drawing.Point(244, 4)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(81, 48)
        Me.Label50.TabIndex = 4
        Me.Label50.Text = "せん断"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel65
        '
        Me.Panel65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel65.Location = New System.Drawing.Point(4, 4)
        Me.Panel65.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(161, 48)
        Me.Panel65.TabIndex = 140
        '
        'Label51
        '
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label51.Location = New System.Drawing.Point(164, 4)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(81, 48)
        Me.Label51.TabIndex = 5
        Me.Label51.Text = "曲げ"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GridofRTList103
        '
        Me.GridofRTList103.AEC_Cell_Col_Flg = true
        Me.GridofRTList103.AEC_Cell_EditFlg = true
        Me.GridofRTList103.AEC_Cell_MAX_Value = 0
        Me.GridofRTList103.AEC_Cell_MIN_Value = 0
        Me.GridofRTList103.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRTList103.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRTList103.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRTList103.AEC_CellPst_ReadOnlyFlg = false
        Me.GridofRTList103.AEC_EnterFlg = false
        Me.GridofRTList103.AEC_GridName = ""
        Me.GridofRTList103.AEC_Gyo_CFlg = false
        Me.GridofRTList103.AEC_Gyo_Nmax = 0
        Me.GridofRTList103.AEC_HelpMsgCtl = Nothing
        Me.GridofRTList103.AEC_HelpMsgFlag = false
        Me.GridofRTList103.Aec_Img_Click_Flg = true
        Me.GridofRTList103.AEC_Img_Enb_Change = 0
        Me.GridofRTList103.AEC_KeyCmdDelFlg = false
        Me.GridofRTList103.AEC_LeaveEv_Flg = 0
        Me.GridofRTList103.AEC_LineMenuFlag = false
        Me.GridofRTList103.AEC_LineNoFlag = false
        Me.GridofRTList103.AEC_ReadOnly_Flg = false
        Me.GridofRTList103.AEC_RowCount = 0
        Me.GridofRTList103.AEC_SelectCellColor_Flg = false
        Me.GridofRTList103.AEC_Txt_Enb_Change = 0
        Me.GridofRTList103.AllowUserToAddRows = false
        Me.GridofRTList103.AllowUserToDeleteRows = false
        Me.GridofRTList103.AllowUserToResizeColumns = false
        Me.GridofRTList103.AllowUserToResizeRows = false
        Me.GridofRTList103.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRTList103.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.GridofRTList103.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle23.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRTList103.DefaultCellStyle = DataGridViewCellStyle23
        Me.GridofRTList103.Location = New System.Drawing.Point(4, 51)
        Me.GridofRTList103.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofRTList103.Name = "GridofRTList103"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRTList103.RowHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.GridofRTList103.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRTList103.RowTemplate.Height = 18
        Me.GridofRTList103.ShowCellToolTips = false
        Me.GridofRTList103.Size = New System.Drawing.Size(321, 321)
        Me.GridofRTList103.TabIndex = 3
        '
        'Tab_P004
        '
        Me.Tab_P004.Controls.Add(Me.Pnl_gm004)
        Me.Tab_P004.Controls.Add(Me.Pnl_gm104)
        Me.Tab_P004.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P004.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P004.Name = "Tab_P004"
        Me.Tab_P004.Size = New System.Drawing.Size(872, 418)
        Me.Tab_P004.TabIndex = 4
        Me.Tab_P004.Text = "梁－法線直角方向２"
        Me.Tab_P004.UseVisualStyleBackColor = true
        '
        'Pnl_gm004
        '
        Me.Pnl_gm004.Controls.Add(Me.Label58)
        Me.Pnl_gm004.Controls.Add(Me.Lbl_gm403)
        Me.Pnl_gm004.Controls.Add(Me.Lbl_gm402)
        Me.Pnl_gm004.Controls.Add(Me.Lbl_gm401)
        Me.Pnl_gm004.Controls.Add(Me.Lbl_gm400)
        Me.Pnl_gm004.Controls.Add(Me.Label41)
        Me.Pnl_gm004.Controls.Add(Me.Label42)
        Me.Pnl_gm004.Controls.Add(Me.Label43)
        Me.Pnl_gm004.Controls.Add(Me.Label44)
        Me.Pnl_gm004.Controls.Add(Me.Label45)
        Me.Pnl_gm004.Controls.Add(Me.Label46)
        Me.Pnl_gm004.Controls.Add(Me.Label47)
        Me.Pnl_gm004.Controls.Add(Me.Label48)
        Me.Pnl_gm004.Controls.Add(Me.Label49)
        Me.Pnl_gm004.Controls.Add(Me.Panel78)
        Me.Pnl_gm004.Controls.Add(Me.GridofRTList004)
        Me.Pnl_gm004.Location = New System.Drawing.Point(27, 185)
        Me.Pnl_gm004.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm004.Name = "Pnl_gm004"
        Me.Pnl_gm004.Size = New System.Drawing.Size(861, 404)
        Me.Pnl_gm004.TabIndex = 145
        '
        'Lbl_gm403
        '
        Me.Lbl_gm403.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm403.Location = New System.Drawing.Point(692, 4)
        Me.Lbl_gm403.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm403.Name = "Lbl_gm403"
        Me.Lbl_gm403.Size = New System.Drawing.Size(133, 25)
        Me.Lbl_gm403.TabIndex = 3
        Me.Lbl_gm403.Text = "疲労限界状態"
        Me.Lbl_gm403.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm402
        '
        Me.Lbl_gm402.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm402.Location = New System.Drawing.Point(560, 4)
        Me.Lbl_gm402.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm402.Name = "Lbl_gm402"
        Me.Lbl_gm402.Size = New System.Drawing.Size(133, 25)
        Me.Lbl_gm402.TabIndex = 3
        Me.Lbl_gm402.Text = "性能の経時変化"
        Me.Lbl_gm402.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm401
        '
        Me.Lbl_gm401.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm401.Location = New System.Drawing.Point(362, 4)
        Me.Lbl_gm401.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm401.Name = "Lbl_gm401"
        Me.Lbl_gm401.Size = New System.Drawing.Size(199, 25)
        Me.Lbl_gm401.TabIndex = 3
        Me.Lbl_gm401.Text = "使用限界状態"
        Me.Lbl_gm401.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm400
        '
        Me.Lbl_gm400.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm400.Location = New System.Drawing.Point(164, 4)
        Me.Lbl_gm400.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm400.Name = "Lbl_gm400"
        Me.Lbl_gm400.Size = New System.Drawing.Size(199, 25)
        Me.Lbl_gm400.TabIndex = 3
        Me.Lbl_gm400.Text = "終局限界状態"
        Me.Lbl_gm400.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.Location = New System.Drawing.Point(758, 28)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(67, 48)
        Me.Label41.TabIndex = 153
        Me.Label41.Text = "せん断"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label42
        '
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label42.Location = New System.Drawing.Point(692, 28)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(67, 48)
        Me.Label42.TabIndex = 154
        Me.Label42.Text = "曲げ"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label43.Location = New System.Drawing.Point(626, 28)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(67, 48)
        Me.Label43.TabIndex = 155
        Me.Label43.Text = "塩化物"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"イオン"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label44.Location = New System.Drawing.Point(560, 28)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(67, 48)
        Me.Label44.TabIndex = 156
        Me.Label44.Text = "中性化"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label45.Location = New System.Drawing.Point(494, 28)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(67, 48)
        Me.Label45.TabIndex = 157
        Me.Label45.Text = "せん断"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label46.Location = New System.Drawing.Point(296, 28)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(67, 48)
        Me.Label46.TabIndex = 158
        Me.Label46.Text = "斜め圧縮破壊"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label47
        '
        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label47.Location = New System.Drawing.Point(428, 28)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(67, 48)
        Me.Label47.TabIndex = 159
        Me.Label47.Text = "　曲げ　ひび割れ"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label48.Location = New System.Drawing.Point(230, 28)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(67, 48)
        Me.Label48.TabIndex = 160
        Me.Label48.Text = "せん断"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Me.Label49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label49.Location = New System.Drawing.Point(164, 28)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(67, 48)
        Me.Label49.TabIndex = 161
        Me.Label49.Text = "曲げ"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel78
        '
        Me.Panel78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel78.Location = New System.Drawing.Point(4, 4)
        Me.Panel78.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel78.Name = "Panel78"
        Me.Panel78.Size = New System.Drawing.Size(161, 72)
        Me.Panel78.TabIndex = 141
        '
        'GridofRTList004
        '
        Me.GridofRTList004.AEC_Cell_Col_Flg = true
        Me.GridofRTList004.AEC_Cell_EditFlg = true
        Me.GridofRTList004.AEC_Cell_MAX_Value = 0
        Me.GridofRTList004.AEC_Cell_MIN_Value = 0
        Me.GridofRTList004.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRTList004.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRTList004.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRTList004.AEC_CellPst_ReadOnlyFlg = false
        Me.GridofRTList004.AEC_EnterFlg = false
        Me.GridofRTList004.AEC_GridName = ""
        Me.GridofRTList004.AEC_Gyo_CFlg = false
        Me.GridofRTList004.AEC_Gyo_Nmax = 0
        Me.GridofRTList004.AEC_HelpMsgCtl = Nothing
        Me.GridofRTList004.AEC_HelpMsgFlag = false
        Me.GridofRTList004.Aec_Img_Click_Flg = true
        Me.GridofRTList004.AEC_Img_Enb_Change = 0
        Me.GridofRTList004.AEC_KeyCmdDelFlg = false
        Me.GridofRTList004.AEC_LeaveEv_Flg = 0
        Me.GridofRTList004.AEC_LineMenuFlag = false
        Me.GridofRTList004.AEC_LineNoFlag = false
        Me.GridofRTList004.AEC_ReadOnly_Flg = false
        Me.GridofRTList004.AEC_RowCount = 0
        Me.GridofRTList004.AEC_SelectCellColor_Flg = false
        Me.GridofRTList004.AEC_Txt_Enb_Change = 0
        Me.GridofRTList004.AllowUserToAddRows = false
        Me.GridofRTList004.AllowUserToDeleteRows = false
        Me.GridofRTList004.AllowUserToResizeColumns = false
        Me.GridofRTList004.AllowUserToResizeRows = false
        Me.GridofRTList004.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRTList004.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.GridofRTList004.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle26.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRTList004.DefaultCellStyle = DataGridViewCellStyle26
        Me.GridofRTList004.Location = New System.Drawing.Point(4, 75)
        Me.GridofRTList004.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofRTList004.Name = "GridofRTList004"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRTList004.RowHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.GridofRTList004.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRTList004.RowTemplate.Height = 18
        Me.GridofRTList004.ShowCellToolTips = false
        Me.GridofRTList004.Size = New System.Drawing.Size(761, 321)
        Me.GridofRTList004.TabIndex = 0
        '
        'Pnl_gm104
        '
        Me.Pnl_gm104.Controls.Add(Me.Label52)
        Me.Pnl_gm104.Controls.Add(Me.Panel83)
        Me.Pnl_gm104.Controls.Add(Me.Label53)
        Me.Pnl_gm104.Controls.Add(Me.GridofRTList104)
        Me.Pnl_gm104.Location = New System.Drawing.Point(264, 56)
        Me.Pnl_gm104.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm104.Name = "Pnl_gm104"
        Me.Pnl_gm104.Size = New System.Drawing.Size(793, 404)
        Me.Pnl_gm104.TabIndex = 144
        '
        'Label52
        '
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label52.Location = New System.Drawing.Point(244, 4)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(81, 48)
        Me.Label52.TabIndex = 4
        Me.Label52.Text = "せん断"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel83
        '
        Me.Panel83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel83.Location = New System.Drawing.Point(4, 4)
        Me.Panel83.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel83.Name = "Panel83"
        Me.Panel83.Size = New System.Drawing.Size(161, 48)
        Me.Panel83.TabIndex = 140
        '
        'Label53
        '
        Me.Label53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label53.Location = New System.Drawing.Point(164, 4)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(81, 48)
        Me.Label53.TabIndex = 5
        Me.Label53.Text = "曲げ"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GridofRTList104
        '
        Me.GridofRTList104.AEC_Cell_Col_Flg = true
        Me.GridofRTList104.AEC_Cell_EditFlg = true
        Me.GridofRTList104.AEC_Cell_MAX_Value = 0
        Me.GridofRTList104.AEC_Cell_MIN_Value = 0
        Me.GridofRTList104.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRTList104.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRTList104.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRTList104.AEC_CellPst_ReadOnlyFlg = false
        Me.GridofRTList104.AEC_EnterFlg = false
        Me.GridofRTList104.AEC_GridName = ""
        Me.GridofRTList104.AEC_Gyo_CFlg = false
        Me.GridofRTList104.AEC_Gyo_Nmax = 0
        Me.GridofRTList104.AEC_HelpMsgCtl = Nothing
        Me.GridofRTList104.AEC_HelpMsgFlag = false
        Me.GridofRTList104.Aec_Img_Click_Flg = true
        Me.GridofRTList104.AEC_Img_Enb_Change = 0
        Me.GridofRTList104.AEC_KeyCmdDelFlg = false
        Me.GridofRTList104.AEC_LeaveEv_Flg = 0
        Me.GridofRTList104.AEC_LineMenuFlag = false
        Me.GridofRTList104.AEC_LineNoFlag = false
        Me.GridofRTList104.AEC_ReadOnly_Flg = false
        Me.GridofRTList104.AEC_RowCount = 0
        Me.GridofRTList104.AEC_SelectCellColor_Flg = false
        Me.GridofRTList104.AEC_Txt_Enb_Change = 0
        Me.GridofRTList104.AllowUserToAddRows = false
        Me.GridofRTList104.AllowUserToDeleteRows = false
        Me.GridofRTList104.AllowUserToResizeColumns = false
        Me.GridofRTList104.AllowUserToResizeRows = false
        Me.GridofRTList104.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle28.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRTList104.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle28
        Me.GridofRTList104.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle29.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRTList104.DefaultCellStyle = DataGridViewCellStyle29
        Me.GridofRTList104.Location = New System.Drawing.Point(4, 51)
        Me.GridofRTList104.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofRTList104.Name = "GridofRTList104"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle30.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRTList104.RowHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.GridofRTList104.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRTList104.RowTemplate.Height = 18
        Me.GridofRTList104.ShowCellToolTips = false
        Me.GridofRTList104.Size = New System.Drawing.Size(321, 321)
        Me.GridofRTList104.TabIndex = 3
        '
        'Bt_OK
        '
        Me.Bt_OK.Location = New System.Drawing.Point(692, 450)
        Me.Bt_OK.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_OK.Name = "Bt_OK"
        Me.Bt_OK.Size = New System.Drawing.Size(120, 30)
        Me.Bt_OK.TabIndex = 9
        Me.Bt_OK.Text = "OK"
        Me.Bt_OK.UseVisualStyleBackColor = true
        '
        'Label54
        '
        Me.Label54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label54.Location = New System.Drawing.Point(362, 28)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(67, 48)
        Me.Label54.TabIndex = 162
        Me.Label54.Text = "　曲げ　圧縮"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label55.Location = New System.Drawing.Point(362, 28)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(67, 48)
        Me.Label55.TabIndex = 163
        Me.Label55.Text = "　曲げ　圧縮"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label56
        '
        Me.Label56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label56.Location = New System.Drawing.Point(362, 28)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(67, 48)
        Me.Label56.TabIndex = 164
        Me.Label56.Text = "　曲げ　圧縮"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label57
        '
        Me.Label57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label57.Location = New System.Drawing.Point(362, 28)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(67, 48)
        Me.Label57.TabIndex = 164
        Me.Label57.Text = "　曲げ　圧縮"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label58
        '
        Me.Label58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label58.Location = New System.Drawing.Point(362, 28)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(67, 48)
        Me.Label58.TabIndex = 164
        Me.Label58.Text = "　曲げ　圧縮"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmRTList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8!, 15!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 484)
        Me.Controls.Add(Me.Bt_OK)
        Me.Controls.Add(Me.Tab_C000)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmRTList"
        Me.Text = "検討結果一覧"
        Me.Tab_C000.ResumeLayout(false)
        Me.Tab_P000.ResumeLayout(false)
        Me.Pnl_gm000.ResumeLayout(false)
        CType(Me.GridofRTList000,System.ComponentModel.ISupportInitialize).EndInit
        Me.Pnl_gm100.ResumeLayout(false)
        CType(Me.GridofRTList100,System.ComponentModel.ISupportInitialize).EndInit
        Me.Tab_P001.ResumeLayout(false)
        Me.Pnl_gm001.ResumeLayout(false)
        CType(Me.GridofRTList001,System.ComponentModel.ISupportInitialize).EndInit
        Me.Pnl_gm101.ResumeLayout(false)
        CType(Me.GridofRTList101,System.ComponentModel.ISupportInitialize).EndInit
        Me.Tab_P002.ResumeLayout(false)
        Me.Pnl_gm002.ResumeLayout(false)
        CType(Me.GridofRTList002,System.ComponentModel.ISupportInitialize).EndInit
        Me.Pnl_gm102.ResumeLayout(false)
        CType(Me.GridofRTList102,System.ComponentModel.ISupportInitialize).EndInit
        Me.Tab_P003.ResumeLayout(false)
        Me.Pnl_gm003.ResumeLayout(false)
        CType(Me.GridofRTList003,System.ComponentModel.ISupportInitialize).EndInit
        Me.Pnl_gm103.ResumeLayout(false)
        CType(Me.GridofRTList103,System.ComponentModel.ISupportInitialize).EndInit
        Me.Tab_P004.ResumeLayout(false)
        Me.Pnl_gm004.ResumeLayout(false)
        CType(Me.GridofRTList004,System.ComponentModel.ISupportInitialize).EndInit
        Me.Pnl_gm104.ResumeLayout(false)
        CType(Me.GridofRTList104,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
End Class
