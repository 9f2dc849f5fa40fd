Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRslt))
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Tool_Bt00 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt01 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt02 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt03 = New System.Windows.Forms.ToolStripButton()
        Me.Tab_C000 = New System.Windows.Forms.TabControl()
        Me.Tab_P000 = New System.Windows.Forms.TabPage()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Cmb_EdF01 = New BRIRITRO.AEC_ComboBox()
        Me.Txt_EdF00 = New System.Windows.Forms.TextBox()
        Me.Cmb_EdF00 = New BRIRITRO.AEC_ComboBox()
        Me.Cmb_FB000 = New System.Windows.Forms.ComboBox()
        Me.Btn_FB000 = New System.Windows.Forms.Button()
        Me.Btn_FB001 = New System.Windows.Forms.Button()
        Me.Btn_FB002 = New System.Windows.Forms.Button()
        Me.Pnl_Dm001 = New System.Windows.Forms.Panel()
        Me.Lbl_Dm001 = New System.Windows.Forms.Label()
        Me.Btn_FB003 = New System.Windows.Forms.Button()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel375 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label506 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Pnl_Dm000 = New System.Windows.Forms.Panel()
        Me.Lbl_Dm000 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GridofTK_FB000 = New BRIRITRO.AEC_GRID()
        Me.Gpb_Fb002 = New System.Windows.Forms.GroupBox()
        Me.Pnl_FB006 = New System.Windows.Forms.Panel()
        Me.GridofGnk_FB006 = New BRIRITRO.AEC_GRID()
        Me.Panel161 = New System.Windows.Forms.Panel()
        Me.Label636 = New System.Windows.Forms.Label()
        Me.Panel121 = New System.Windows.Forms.Panel()
        Me.Label629 = New System.Windows.Forms.Label()
        Me.Label630 = New System.Windows.Forms.Label()
        Me.Label631 = New System.Windows.Forms.Label()
        Me.Panel128 = New System.Windows.Forms.Panel()
        Me.Label632 = New System.Windows.Forms.Label()
        Me.Label633 = New System.Windows.Forms.Label()
        Me.Lbl_FB001 = New System.Windows.Forms.Label()
        Me.Panel146 = New System.Windows.Forms.Panel()
        Me.Label634 = New System.Windows.Forms.Label()
        Me.Label635 = New System.Windows.Forms.Label()
        Me.Lbl_FB000 = New System.Windows.Forms.Label()
        Me.Pnl_FB005 = New System.Windows.Forms.Panel()
        Me.GridofGnk_FB005 = New BRIRITRO.AEC_GRID()
        Me.Panel208 = New System.Windows.Forms.Panel()
        Me.Label659 = New System.Windows.Forms.Label()
        Me.Label660 = New System.Windows.Forms.Label()
        Me.Label661 = New System.Windows.Forms.Label()
        Me.Panel214 = New System.Windows.Forms.Panel()
        Me.Label662 = New System.Windows.Forms.Label()
        Me.Label663 = New System.Windows.Forms.Label()
        Me.Panel223 = New System.Windows.Forms.Panel()
        Me.Label664 = New System.Windows.Forms.Label()
        Me.Label665 = New System.Windows.Forms.Label()
        Me.Panel228 = New System.Windows.Forms.Panel()
        Me.Label666 = New System.Windows.Forms.Label()
        Me.Pnl_FB007 = New System.Windows.Forms.Panel()
        Me.Label625 = New System.Windows.Forms.Label()
        Me.Label626 = New System.Windows.Forms.Label()
        Me.Label627 = New System.Windows.Forms.Label()
        Me.Label628 = New System.Windows.Forms.Label()
        Me.Pic_FB000 = New System.Windows.Forms.PictureBox()
        Me.Gpb_Fb003 = New System.Windows.Forms.GroupBox()
        Me.Pnl_FB008 = New System.Windows.Forms.Panel()
        Me.GridofGnk_FB007 = New BRIRITRO.AEC_GRID()
        Me.Panel59 = New System.Windows.Forms.Panel()
        Me.Label609 = New System.Windows.Forms.Label()
        Me.Label610 = New System.Windows.Forms.Label()
        Me.Label611 = New System.Windows.Forms.Label()
        Me.Label612 = New System.Windows.Forms.Label()
        Me.Label613 = New System.Windows.Forms.Label()
        Me.Panel60 = New System.Windows.Forms.Panel()
        Me.Label614 = New System.Windows.Forms.Label()
        Me.Label615 = New System.Windows.Forms.Label()
        Me.Panel61 = New System.Windows.Forms.Panel()
        Me.Label616 = New System.Windows.Forms.Label()
        Me.Label617 = New System.Windows.Forms.Label()
        Me.Label618 = New System.Windows.Forms.Label()
        Me.Label619 = New System.Windows.Forms.Label()
        Me.Label620 = New System.Windows.Forms.Label()
        Me.Panel62 = New System.Windows.Forms.Panel()
        Me.Label621 = New System.Windows.Forms.Label()
        Me.Label622 = New System.Windows.Forms.Label()
        Me.Panel84 = New System.Windows.Forms.Panel()
        Me.Label623 = New System.Windows.Forms.Label()
        Me.Pnl_FB009 = New System.Windows.Forms.Panel()
        Me.GridofGnk_FB008 = New BRIRITRO.AEC_GRID()
        Me.Panel109 = New System.Windows.Forms.Panel()
        Me.Label586 = New System.Windows.Forms.Label()
        Me.Label587 = New System.Windows.Forms.Label()
        Me.Label595 = New System.Windows.Forms.Label()
        Me.Label596 = New System.Windows.Forms.Label()
        Me.Panel99 = New System.Windows.Forms.Panel()
        Me.Label559 = New System.Windows.Forms.Label()
        Me.Label560 = New System.Windows.Forms.Label()
        Me.Label561 = New System.Windows.Forms.Label()
        Me.Panel104 = New System.Windows.Forms.Panel()
        Me.Label562 = New System.Windows.Forms.Label()
        Me.Label584 = New System.Windows.Forms.Label()
        Me.Label585 = New System.Windows.Forms.Label()
        Me.Panel152 = New System.Windows.Forms.Panel()
        Me.Label644 = New System.Windows.Forms.Label()
        Me.Gpb_Fb001 = New System.Windows.Forms.GroupBox()
        Me.Pnl_FB003 = New System.Windows.Forms.Panel()
        Me.GridofGnk_FB003 = New BRIRITRO.AEC_GRID()
        Me.Panel271 = New System.Windows.Forms.Panel()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.Panel272 = New System.Windows.Forms.Panel()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.Panel275 = New System.Windows.Forms.Panel()
        Me.Label558 = New System.Windows.Forms.Label()
        Me.Pnl_FB004 = New System.Windows.Forms.Panel()
        Me.GridofGnk_FB004 = New BRIRITRO.AEC_GRID()
        Me.Panel400 = New System.Windows.Forms.Panel()
        Me.Label275 = New System.Windows.Forms.Label()
        Me.Label272 = New System.Windows.Forms.Label()
        Me.Label273 = New System.Windows.Forms.Label()
        Me.Panel280 = New System.Windows.Forms.Panel()
        Me.Label565 = New System.Windows.Forms.Label()
        Me.Label566 = New System.Windows.Forms.Label()
        Me.Label567 = New System.Windows.Forms.Label()
        Me.Panel281 = New System.Windows.Forms.Panel()
        Me.Label568 = New System.Windows.Forms.Label()
        Me.Gpb_Fb000 = New System.Windows.Forms.GroupBox()
        Me.Pnl_FB001 = New System.Windows.Forms.Panel()
        Me.GridofGnk_FB001 = New BRIRITRO.AEC_GRID()
        Me.Panel47 = New System.Windows.Forms.Panel()
        Me.Label608 = New System.Windows.Forms.Label()
        Me.Panel294 = New System.Windows.Forms.Panel()
        Me.Label598 = New System.Windows.Forms.Label()
        Me.Label599 = New System.Windows.Forms.Label()
        Me.Label600 = New System.Windows.Forms.Label()
        Me.Panel291 = New System.Windows.Forms.Panel()
        Me.Label588 = New System.Windows.Forms.Label()
        Me.Label589 = New System.Windows.Forms.Label()
        Me.Label590 = New System.Windows.Forms.Label()
        Me.Pnl_FB000 = New System.Windows.Forms.Panel()
        Me.GridofGnk_FB000 = New BRIRITRO.AEC_GRID()
        Me.Panel283 = New System.Windows.Forms.Panel()
        Me.Label569 = New System.Windows.Forms.Label()
        Me.Label570 = New System.Windows.Forms.Label()
        Me.Label571 = New System.Windows.Forms.Label()
        Me.Label572 = New System.Windows.Forms.Label()
        Me.Panel284 = New System.Windows.Forms.Panel()
        Me.Label573 = New System.Windows.Forms.Label()
        Me.Label574 = New System.Windows.Forms.Label()
        Me.Label575 = New System.Windows.Forms.Label()
        Me.Panel285 = New System.Windows.Forms.Panel()
        Me.Label576 = New System.Windows.Forms.Label()
        Me.Label577 = New System.Windows.Forms.Label()
        Me.Panel286 = New System.Windows.Forms.Panel()
        Me.Label578 = New System.Windows.Forms.Label()
        Me.Label579 = New System.Windows.Forms.Label()
        Me.Panel287 = New System.Windows.Forms.Panel()
        Me.Label580 = New System.Windows.Forms.Label()
        Me.Label581 = New System.Windows.Forms.Label()
        Me.Label582 = New System.Windows.Forms.Label()
        Me.Panel288 = New System.Windows.Forms.Panel()
        Me.Label583 = New System.Windows.Forms.Label()
        Me.Pnl_FB002 = New System.Windows.Forms.Panel()
        Me.GridofGnk_FB002 = New BRIRITRO.AEC_GRID()
        Me.Panel292 = New System.Windows.Forms.Panel()
        Me.Label591 = New System.Windows.Forms.Label()
        Me.Label592 = New System.Windows.Forms.Label()
        Me.Label593 = New System.Windows.Forms.Label()
        Me.Label594 = New System.Windows.Forms.Label()
        Me.Panel295 = New System.Windows.Forms.Panel()
        Me.Label601 = New System.Windows.Forms.Label()
        Me.Label602 = New System.Windows.Forms.Label()
        Me.Label603 = New System.Windows.Forms.Label()
        Me.Panel296 = New System.Windows.Forms.Panel()
        Me.Label604 = New System.Windows.Forms.Label()
        Me.Label605 = New System.Windows.Forms.Label()
        Me.Label606 = New System.Windows.Forms.Label()
        Me.Panel297 = New System.Windows.Forms.Panel()
        Me.Label607 = New System.Windows.Forms.Label()
        Me.Tab_C002 = New System.Windows.Forms.TabControl()
        Me.Tab_P020 = New System.Windows.Forms.TabPage()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.Panel53 = New System.Windows.Forms.Panel()
        Me.Label314 = New System.Windows.Forms.Label()
        Me.Panel115 = New System.Windows.Forms.Panel()
        Me.Label276 = New System.Windows.Forms.Label()
        Me.Label277 = New System.Windows.Forms.Label()
        Me.Panel157 = New System.Windows.Forms.Panel()
        Me.Label282 = New System.Windows.Forms.Label()
        Me.Label283 = New System.Windows.Forms.Label()
        Me.Panel90 = New System.Windows.Forms.Panel()
        Me.Label439 = New System.Windows.Forms.Label()
        Me.Panel166 = New System.Windows.Forms.Panel()
        Me.Label315 = New System.Windows.Forms.Label()
        Me.Panel171 = New System.Windows.Forms.Panel()
        Me.Label440 = New System.Windows.Forms.Label()
        Me.Label597 = New System.Windows.Forms.Label()
        Me.Panel150 = New System.Windows.Forms.Panel()
        Me.Label749 = New System.Windows.Forms.Label()
        Me.Panel182 = New System.Windows.Forms.Panel()
        Me.Label624 = New System.Windows.Forms.Label()
        Me.Label647 = New System.Windows.Forms.Label()
        Me.Panel164 = New System.Windows.Forms.Panel()
        Me.Label752 = New System.Windows.Forms.Label()
        Me.Panel176 = New System.Windows.Forms.Panel()
        Me.Label756 = New System.Windows.Forms.Label()
        Me.Panel188 = New System.Windows.Forms.Panel()
        Me.Label648 = New System.Windows.Forms.Label()
        Me.Label750 = New System.Windows.Forms.Label()
        Me.Panel170 = New System.Windows.Forms.Panel()
        Me.Label754 = New System.Windows.Forms.Label()
        Me.Panel190 = New System.Windows.Forms.Panel()
        Me.Label751 = New System.Windows.Forms.Label()
        Me.Label753 = New System.Windows.Forms.Label()
        Me.Panel196 = New System.Windows.Forms.Panel()
        Me.Label755 = New System.Windows.Forms.Label()
        Me.Cmb_EdF11 = New BRIRITRO.AEC_ComboBox()
        Me.Txt_EdF10 = New System.Windows.Forms.TextBox()
        Me.Cmb_EdF10 = New BRIRITRO.AEC_ComboBox()
        Me.Cmb_FB100 = New System.Windows.Forms.ComboBox()
        Me.Btn_FB100 = New System.Windows.Forms.Button()
        Me.Btn_FB101 = New System.Windows.Forms.Button()
        Me.Btn_FB102 = New System.Windows.Forms.Button()
        Me.Btn_FB103 = New System.Windows.Forms.Button()
        Me.GridofTK_FB100 = New BRIRITRO.AEC_GRID()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.Panel372 = New System.Windows.Forms.Panel()
        Me.Panel276 = New System.Windows.Forms.Panel()
        Me.Label763 = New System.Windows.Forms.Label()
        Me.Panel282 = New System.Windows.Forms.Panel()
        Me.Label764 = New System.Windows.Forms.Label()
        Me.Panel414 = New System.Windows.Forms.Panel()
        Me.Label851 = New System.Windows.Forms.Label()
        Me.Label852 = New System.Windows.Forms.Label()
        Me.Panel260 = New System.Windows.Forms.Panel()
        Me.Label775 = New System.Windows.Forms.Label()
        Me.Label776 = New System.Windows.Forms.Label()
        Me.Panel270 = New System.Windows.Forms.Panel()
        Me.Label778 = New System.Windows.Forms.Label()
        Me.Panel373 = New System.Windows.Forms.Panel()
        Me.Label826 = New System.Windows.Forms.Label()
        Me.GridofKyy_FB001 = New BRIRITRO.AEC_GRID()
        Me.Panel377 = New System.Windows.Forms.Panel()
        Me.Panel230 = New System.Windows.Forms.Panel()
        Me.Label757 = New System.Windows.Forms.Label()
        Me.Panel235 = New System.Windows.Forms.Panel()
        Me.Label758 = New System.Windows.Forms.Label()
        Me.Panel236 = New System.Windows.Forms.Panel()
        Me.Label759 = New System.Windows.Forms.Label()
        Me.Panel241 = New System.Windows.Forms.Panel()
        Me.Label760 = New System.Windows.Forms.Label()
        Me.Panel247 = New System.Windows.Forms.Panel()
        Me.Label761 = New System.Windows.Forms.Label()
        Me.Panel253 = New System.Windows.Forms.Panel()
        Me.Label762 = New System.Windows.Forms.Label()
        Me.Panel216 = New System.Windows.Forms.Panel()
        Me.Label765 = New System.Windows.Forms.Label()
        Me.Label766 = New System.Windows.Forms.Label()
        Me.Panel222 = New System.Windows.Forms.Panel()
        Me.Label767 = New System.Windows.Forms.Label()
        Me.Label768 = New System.Windows.Forms.Label()
        Me.Panel380 = New System.Windows.Forms.Panel()
        Me.Label840 = New System.Windows.Forms.Label()
        Me.Label841 = New System.Windows.Forms.Label()
        Me.Panel381 = New System.Windows.Forms.Panel()
        Me.Label842 = New System.Windows.Forms.Label()
        Me.Label843 = New System.Windows.Forms.Label()
        Me.Panel382 = New System.Windows.Forms.Panel()
        Me.Label845 = New System.Windows.Forms.Label()
        Me.Label846 = New System.Windows.Forms.Label()
        Me.Panel383 = New System.Windows.Forms.Panel()
        Me.Label847 = New System.Windows.Forms.Label()
        Me.GridofKyy_FB000 = New BRIRITRO.AEC_GRID()
        Me.Tab_C001 = New System.Windows.Forms.TabControl()
        Me.Tab_C003 = New System.Windows.Forms.TabControl()
        Me.Bt_OK = New System.Windows.Forms.Button()
        Me.Bt_Cancel = New System.Windows.Forms.Button()
        Me.Pnl_gm000 = New System.Windows.Forms.Panel()
        Me.Btn_ShowLst = New System.Windows.Forms.Button()
        Me.Pnl_gm001 = New System.Windows.Forms.Panel()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Cmb_gm000 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm001 = New System.Windows.Forms.Button()
        Me.Btn_gm000 = New System.Windows.Forms.Button()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.GridofGnk_FB009 = New BRIRITRO.AEC_GRID()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ToolStrip1.SuspendLayout()
        Me.Tab_C000.SuspendLayout()
        Me.Tab_P000.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Pnl_Dm001.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel375.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Pnl_Dm000.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.GridofTK_FB000, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_Fb002.SuspendLayout()
        Me.Pnl_FB006.SuspendLayout()
        CType(Me.GridofGnk_FB006, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel161.SuspendLayout()
        Me.Panel121.SuspendLayout()
        Me.Panel128.SuspendLayout()
        Me.Panel146.SuspendLayout()
        Me.Pnl_FB005.SuspendLayout()
        CType(Me.GridofGnk_FB005, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel208.SuspendLayout()
        Me.Panel214.SuspendLayout()
        Me.Panel223.SuspendLayout()
        Me.Panel228.SuspendLayout()
        Me.Pnl_FB007.SuspendLayout()
        CType(Me.Pic_FB000, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_Fb003.SuspendLayout()
        Me.Pnl_FB008.SuspendLayout()
        CType(Me.GridofGnk_FB007, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel59.SuspendLayout()
        Me.Panel60.SuspendLayout()
        Me.Panel61.SuspendLayout()
        Me.Panel62.SuspendLayout()
        Me.Panel84.SuspendLayout()
        Me.Pnl_FB009.SuspendLayout()
        CType(Me.GridofGnk_FB008, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel109.SuspendLayout()
        Me.Panel99.SuspendLayout()
        Me.Panel104.SuspendLayout()
        Me.Panel152.SuspendLayout()
        Me.Gpb_Fb001.SuspendLayout()
        Me.Pnl_FB003.SuspendLayout()
        CType(Me.GridofGnk_FB003, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel271.SuspendLayout()
        Me.Panel272.SuspendLayout()
        Me.Panel275.SuspendLayout()
        Me.Pnl_FB004.SuspendLayout()
        CType(Me.GridofGnk_FB004, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel400.SuspendLayout()
        Me.Panel280.SuspendLayout()
        Me.Panel281.SuspendLayout()
        Me.Gpb_Fb000.SuspendLayout()
        Me.Pnl_FB001.SuspendLayout()
        CType(Me.GridofGnk_FB001, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel47.SuspendLayout()
        Me.Panel294.SuspendLayout()
        Me.Panel291.SuspendLayout()
        Me.Pnl_FB000.SuspendLayout()
        CType(Me.GridofGnk_FB000, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel283.SuspendLayout()
        Me.Panel284.SuspendLayout()
        Me.Panel285.SuspendLayout()
        Me.Panel286.SuspendLayout()
        Me.Panel287.SuspendLayout()
        Me.Panel288.SuspendLayout()
        Me.Pnl_FB002.SuspendLayout()
        CType(Me.GridofGnk_FB002, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel292.SuspendLayout()
        Me.Panel295.SuspendLayout()
        Me.Panel296.SuspendLayout()
        Me.Panel297.SuspendLayout()
        Me.Tab_C002.SuspendLayout()
        Me.Tab_P020.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Panel53.SuspendLayout()
        Me.Panel115.SuspendLayout()
        Me.Panel157.SuspendLayout()
        Me.Panel90.SuspendLayout()
        Me.Panel166.SuspendLayout()
        Me.Panel171.SuspendLayout()
        Me.Panel150.SuspendLayout()
        Me.Panel182.SuspendLayout()
        Me.Panel164.SuspendLayout()
        Me.Panel176.SuspendLayout()
        Me.Panel188.SuspendLayout()
        Me.Panel170.SuspendLayout()
        Me.Panel190.SuspendLayout()
        Me.Panel196.SuspendLayout()
        CType(Me.GridofTK_FB100, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox28.SuspendLayout()
        Me.Panel372.SuspendLayout()
        Me.Panel276.SuspendLayout()
        Me.Panel282.SuspendLayout()
        Me.Panel414.SuspendLayout()
        Me.Panel260.SuspendLayout()
        Me.Panel270.SuspendLayout()
        Me.Panel373.SuspendLayout()
        CType(Me.GridofKyy_FB001, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel377.SuspendLayout()
        Me.Panel230.SuspendLayout()
        Me.Panel235.SuspendLayout()
        Me.Panel236.SuspendLayout()
        Me.Panel241.SuspendLayout()
        Me.Panel247.SuspendLayout()
        Me.Panel253.SuspendLayout()
        Me.Panel216.SuspendLayout()
        Me.Panel222.SuspendLayout()
        Me.Panel380.SuspendLayout()
        Me.Panel381.SuspendLayout()
        Me.Panel382.SuspendLayout()
        Me.Panel383.SuspendLayout()
        CType(Me.GridofKyy_FB000, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_gm000.SuspendLayout()
        Me.Pnl_gm001.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.GridofGnk_FB009, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tool_Bt00, Me.Tool_Bt01, Me.Tool_Bt02, Me.Tool_Bt03})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1629, 43)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Tool_Bt00
        '
        Me.Tool_Bt00.AutoSize = False
        Me.Tool_Bt00.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt00.Image = CType(resources.GetObject("Tool_Bt00.Image"), System.Drawing.Image)
        Me.Tool_Bt00.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt00.Name = "Tool_Bt00"
        Me.Tool_Bt00.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt00.Text = "床版"
        Me.Tool_Bt00.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Tool_Bt00.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt01
        '
        Me.Tool_Bt01.AutoSize = False
        Me.Tool_Bt01.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt01.Image = CType(resources.GetObject("Tool_Bt01.Image"), System.Drawing.Image)
        Me.Tool_Bt01.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt01.Name = "Tool_Bt01"
        Me.Tool_Bt01.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt01.Text = "梁"
        Me.Tool_Bt01.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Tool_Bt01.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt02
        '
        Me.Tool_Bt02.AutoSize = False
        Me.Tool_Bt02.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt02.Image = CType(resources.GetObject("Tool_Bt02.Image"), System.Drawing.Image)
        Me.Tool_Bt02.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt02.Name = "Tool_Bt02"
        Me.Tool_Bt02.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt02.Text = "床版"
        Me.Tool_Bt02.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Tool_Bt02.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt03
        '
        Me.Tool_Bt03.AutoSize = False
        Me.Tool_Bt03.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt03.Image = CType(resources.GetObject("Tool_Bt03.Image"), System.Drawing.Image)
        Me.Tool_Bt03.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt03.Name = "Tool_Bt03"
        Me.Tool_Bt03.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt03.Text = "梁"
        Me.Tool_Bt03.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Tool_Bt03.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tab_C000
        '
        Me.Tab_C000.Controls.Add(Me.Tab_P000)
        Me.Tab_C000.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C000.Location = New System.Drawing.Point(121, 322)
        Me.Tab_C000.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C000.Name = "Tab_C000"
        Me.Tab_C000.SelectedIndex = 0
        Me.Tab_C000.Size = New System.Drawing.Size(944, 600)
        Me.Tab_C000.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C000.TabIndex = 1
        '
        'Tab_P000
        '
        Me.Tab_P000.Controls.Add(Me.Panel30)
        Me.Tab_P000.Controls.Add(Me.Gpb_Fb002)
        Me.Tab_P000.Controls.Add(Me.Gpb_Fb003)
        Me.Tab_P000.Controls.Add(Me.Gpb_Fb001)
        Me.Tab_P000.Controls.Add(Me.Gpb_Fb000)
        Me.Tab_P000.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P000.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P000.Name = "Tab_P000"
        Me.Tab_P000.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P000.Size = New System.Drawing.Size(936, 568)
        Me.Tab_P000.TabIndex = 0
        Me.Tab_P000.Text = "床版"
        Me.Tab_P000.UseVisualStyleBackColor = True
        '
        'Panel30
        '
        Me.Panel30.Controls.Add(Me.Cmb_EdF01)
        Me.Panel30.Controls.Add(Me.Txt_EdF00)
        Me.Panel30.Controls.Add(Me.Cmb_EdF00)
        Me.Panel30.Controls.Add(Me.Cmb_FB000)
        Me.Panel30.Controls.Add(Me.Btn_FB000)
        Me.Panel30.Controls.Add(Me.Btn_FB001)
        Me.Panel30.Controls.Add(Me.Btn_FB002)
        Me.Panel30.Controls.Add(Me.Pnl_Dm001)
        Me.Panel30.Controls.Add(Me.Btn_FB003)
        Me.Panel30.Controls.Add(Me.Panel12)
        Me.Panel30.Controls.Add(Me.Panel375)
        Me.Panel30.Controls.Add(Me.Panel13)
        Me.Panel30.Controls.Add(Me.Panel1)
        Me.Panel30.Controls.Add(Me.Pnl_Dm000)
        Me.Panel30.Controls.Add(Me.Panel2)
        Me.Panel30.Controls.Add(Me.Panel9)
        Me.Panel30.Controls.Add(Me.Panel3)
        Me.Panel30.Controls.Add(Me.Panel8)
        Me.Panel30.Controls.Add(Me.Panel7)
        Me.Panel30.Controls.Add(Me.Panel4)
        Me.Panel30.Controls.Add(Me.Panel6)
        Me.Panel30.Controls.Add(Me.Panel5)
        Me.Panel30.Controls.Add(Me.GridofTK_FB000)
        Me.Panel30.Location = New System.Drawing.Point(2, 5)
        Me.Panel30.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(430, 190)
        Me.Panel30.TabIndex = 0
        '
        'Cmb_EdF01
        '
        Me.Cmb_EdF01.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_EdF01.FormattingEnabled = True
        Me.Cmb_EdF01.ItemHeight = 16
        Me.Cmb_EdF01.Location = New System.Drawing.Point(274, 104)
        Me.Cmb_EdF01.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_EdF01.Name = "Cmb_EdF01"
        Me.Cmb_EdF01.Size = New System.Drawing.Size(84, 22)
        Me.Cmb_EdF01.TabIndex = 182
        '
        'Txt_EdF00
        '
        Me.Txt_EdF00.Location = New System.Drawing.Point(162, 75)
        Me.Txt_EdF00.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_EdF00.Name = "Txt_EdF00"
        Me.Txt_EdF00.Size = New System.Drawing.Size(88, 22)
        Me.Txt_EdF00.TabIndex = 180
        '
        'Cmb_EdF00
        '
        Me.Cmb_EdF00.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_EdF00.FormattingEnabled = True
        Me.Cmb_EdF00.ItemHeight = 16
        Me.Cmb_EdF00.Location = New System.Drawing.Point(165, 104)
        Me.Cmb_EdF00.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_EdF00.Name = "Cmb_EdF00"
        Me.Cmb_EdF00.Size = New System.Drawing.Size(84, 22)
        Me.Cmb_EdF00.TabIndex = 181
        '
        'Cmb_FB000
        '
        Me.Cmb_FB000.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_FB000.FormattingEnabled = True
        Me.Cmb_FB000.Location = New System.Drawing.Point(3, 4)
        Me.Cmb_FB000.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_FB000.Name = "Cmb_FB000"
        Me.Cmb_FB000.Size = New System.Drawing.Size(139, 23)
        Me.Cmb_FB000.TabIndex = 0
        '
        'Btn_FB000
        '
        Me.Btn_FB000.Location = New System.Drawing.Point(2, 27)
        Me.Btn_FB000.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_FB000.Name = "Btn_FB000"
        Me.Btn_FB000.Size = New System.Drawing.Size(36, 24)
        Me.Btn_FB000.TabIndex = 1
        Me.Btn_FB000.Text = "<<"
        Me.Btn_FB000.UseVisualStyleBackColor = True
        '
        'Btn_FB001
        '
        Me.Btn_FB001.Location = New System.Drawing.Point(37, 27)
        Me.Btn_FB001.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_FB001.Name = "Btn_FB001"
        Me.Btn_FB001.Size = New System.Drawing.Size(36, 24)
        Me.Btn_FB001.TabIndex = 2
        Me.Btn_FB001.Text = "<"
        Me.Btn_FB001.UseVisualStyleBackColor = True
        '
        'Btn_FB002
        '
        Me.Btn_FB002.Location = New System.Drawing.Point(72, 27)
        Me.Btn_FB002.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_FB002.Name = "Btn_FB002"
        Me.Btn_FB002.Size = New System.Drawing.Size(36, 24)
        Me.Btn_FB002.TabIndex = 3
        Me.Btn_FB002.Text = ">"
        Me.Btn_FB002.UseVisualStyleBackColor = True
        '
        'Pnl_Dm001
        '
        Me.Pnl_Dm001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Dm001.Controls.Add(Me.Lbl_Dm001)
        Me.Pnl_Dm001.Location = New System.Drawing.Point(283, 5)
        Me.Pnl_Dm001.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Dm001.Name = "Pnl_Dm001"
        Me.Pnl_Dm001.Size = New System.Drawing.Size(141, 24)
        Me.Pnl_Dm001.TabIndex = 140
        '
        'Lbl_Dm001
        '
        Me.Lbl_Dm001.AutoSize = True
        Me.Lbl_Dm001.Location = New System.Drawing.Point(23, 4)
        Me.Lbl_Dm001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Dm001.Name = "Lbl_Dm001"
        Me.Lbl_Dm001.Size = New System.Drawing.Size(97, 15)
        Me.Lbl_Dm001.TabIndex = 3
        Me.Lbl_Dm001.Text = "法線直角方向"
        '
        'Btn_FB003
        '
        Me.Btn_FB003.Location = New System.Drawing.Point(107, 27)
        Me.Btn_FB003.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_FB003.Name = "Btn_FB003"
        Me.Btn_FB003.Size = New System.Drawing.Size(36, 24)
        Me.Btn_FB003.TabIndex = 4
        Me.Btn_FB003.Text = ">>"
        Me.Btn_FB003.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Label18)
        Me.Panel12.Location = New System.Drawing.Point(353, 28)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(71, 24)
        Me.Panel12.TabIndex = 139
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(9, 4)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(52, 15)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "支間部"
        '
        'Panel375
        '
        Me.Panel375.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel375.Controls.Add(Me.Label1)
        Me.Panel375.Controls.Add(Me.Label506)
        Me.Panel375.Location = New System.Drawing.Point(26, 51)
        Me.Panel375.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel375.Name = "Panel375"
        Me.Panel375.Size = New System.Drawing.Size(118, 23)
        Me.Panel375.TabIndex = 127
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(74, 6)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 15)
        Me.Label1.TabIndex = 128
        Me.Label1.Text = "(mm)"
        '
        'Label506
        '
        Me.Label506.AutoSize = True
        Me.Label506.Location = New System.Drawing.Point(3, 4)
        Me.Label506.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label506.Name = "Label506"
        Me.Label506.Size = New System.Drawing.Size(37, 15)
        Me.Label506.TabIndex = 3
        Me.Label506.Text = "主筋"
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.Label19)
        Me.Panel13.Location = New System.Drawing.Point(283, 28)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(71, 24)
        Me.Panel13.TabIndex = 138
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(9, 4)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(52, 15)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "支点部"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Location = New System.Drawing.Point(26, 73)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(118, 23)
        Me.Panel1.TabIndex = 128
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(74, 6)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 15)
        Me.Label2.TabIndex = 128
        Me.Label2.Text = "(mm)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 4)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 15)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "副筋"
        '
        'Pnl_Dm000
        '
        Me.Pnl_Dm000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Dm000.Controls.Add(Me.Lbl_Dm000)
        Me.Pnl_Dm000.Location = New System.Drawing.Point(143, 5)
        Me.Pnl_Dm000.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Dm000.Name = "Pnl_Dm000"
        Me.Pnl_Dm000.Size = New System.Drawing.Size(141, 24)
        Me.Pnl_Dm000.TabIndex = 137
        '
        'Lbl_Dm000
        '
        Me.Lbl_Dm000.AutoSize = True
        Me.Lbl_Dm000.Location = New System.Drawing.Point(23, 4)
        Me.Lbl_Dm000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Dm000.Name = "Lbl_Dm000"
        Me.Lbl_Dm000.Size = New System.Drawing.Size(97, 15)
        Me.Lbl_Dm000.TabIndex = 3
        Me.Lbl_Dm000.Text = "法線平行方向"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Location = New System.Drawing.Point(2, 51)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(25, 67)
        Me.Panel2.TabIndex = 129
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(1, 20)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 31)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "上側"
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label14)
        Me.Panel9.Location = New System.Drawing.Point(213, 28)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(71, 24)
        Me.Panel9.TabIndex = 136
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(9, 4)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(52, 15)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "支間部"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Location = New System.Drawing.Point(26, 95)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(118, 23)
        Me.Panel3.TabIndex = 130
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(74, 6)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 15)
        Me.Label4.TabIndex = 128
        Me.Label4.Text = "(mm)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 4)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 15)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "配筋間隔"
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label15)
        Me.Panel8.Location = New System.Drawing.Point(143, 28)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(71, 24)
        Me.Panel8.TabIndex = 135
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(9, 4)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(52, 15)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "支点部"
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label12)
        Me.Panel7.Controls.Add(Me.Label13)
        Me.Panel7.Location = New System.Drawing.Point(26, 117)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(118, 23)
        Me.Panel7.TabIndex = 131
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(74, 6)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(39, 15)
        Me.Label12.TabIndex = 128
        Me.Label12.Text = "(mm)"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(3, 4)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(37, 15)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "主筋"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Location = New System.Drawing.Point(26, 161)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(118, 23)
        Me.Panel4.TabIndex = 134
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(74, 6)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 15)
        Me.Label7.TabIndex = 128
        Me.Label7.Text = "(mm)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 4)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 15)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "配筋間隔"
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label10)
        Me.Panel6.Controls.Add(Me.Label11)
        Me.Panel6.Location = New System.Drawing.Point(26, 139)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(118, 23)
        Me.Panel6.TabIndex = 132
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(74, 6)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 15)
        Me.Label10.TabIndex = 128
        Me.Label10.Text = "(mm)"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(3, 4)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(37, 15)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "副筋"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Location = New System.Drawing.Point(2, 117)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(25, 67)
        Me.Panel5.TabIndex = 133
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(1, 20)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(23, 31)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "下側"
        '
        'GridofTK_FB000
        '
        Me.GridofTK_FB000.AEC_Cell_Col_Flg = True
        Me.GridofTK_FB000.AEC_Cell_EditFlg = True
        Me.GridofTK_FB000.AEC_Cell_MAX_Value = 0
        Me.GridofTK_FB000.AEC_Cell_MIN_Value = 0
        Me.GridofTK_FB000.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofTK_FB000.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofTK_FB000.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofTK_FB000.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofTK_FB000.AEC_EnterFlg = False
        Me.GridofTK_FB000.AEC_GridName = ""
        Me.GridofTK_FB000.AEC_Gyo_CFlg = False
        Me.GridofTK_FB000.AEC_Gyo_Nmax = 0
        Me.GridofTK_FB000.AEC_HelpMsgCtl = Nothing
        Me.GridofTK_FB000.AEC_HelpMsgFlag = False
        Me.GridofTK_FB000.Aec_Img_Click_Flg = True
        Me.GridofTK_FB000.AEC_Img_Enb_Change = 0
        Me.GridofTK_FB000.AEC_KeyCmdDelFlg = False
        Me.GridofTK_FB000.AEC_LeaveEv_Flg = 0
        Me.GridofTK_FB000.AEC_LineMenuFlag = False
        Me.GridofTK_FB000.AEC_LineNoFlag = False
        Me.GridofTK_FB000.AEC_ReadOnly_Flg = False
        Me.GridofTK_FB000.AEC_RowCount = 0
        Me.GridofTK_FB000.AEC_SelectCellColor_Flg = False
        Me.GridofTK_FB000.AEC_Txt_Enb_Change = 0
        Me.GridofTK_FB000.AllowUserToAddRows = False
        Me.GridofTK_FB000.AllowUserToDeleteRows = False
        Me.GridofTK_FB000.AllowUserToResizeColumns = False
        Me.GridofTK_FB000.AllowUserToResizeRows = False
        Me.GridofTK_FB000.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTK_FB000.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.GridofTK_FB000.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle20.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofTK_FB000.DefaultCellStyle = DataGridViewCellStyle20
        Me.GridofTK_FB000.Location = New System.Drawing.Point(143, 51)
        Me.GridofTK_FB000.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofTK_FB000.Name = "GridofTK_FB000"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTK_FB000.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.GridofTK_FB000.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofTK_FB000.RowTemplate.Height = 18
        Me.GridofTK_FB000.ShowCellToolTips = False
        Me.GridofTK_FB000.Size = New System.Drawing.Size(281, 133)
        Me.GridofTK_FB000.TabIndex = 5
        '
        'Gpb_Fb002
        '
        Me.Gpb_Fb002.Controls.Add(Me.Pnl_FB006)
        Me.Gpb_Fb002.Controls.Add(Me.Pnl_FB005)
        Me.Gpb_Fb002.Controls.Add(Me.Pnl_FB007)
        Me.Gpb_Fb002.Location = New System.Drawing.Point(244, 228)
        Me.Gpb_Fb002.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_Fb002.Name = "Gpb_Fb002"
        Me.Gpb_Fb002.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_Fb002.Size = New System.Drawing.Size(680, 331)
        Me.Gpb_Fb002.TabIndex = 3
        Me.Gpb_Fb002.TabStop = False
        Me.Gpb_Fb002.Text = "性能の経時変化の検討"
        '
        'Pnl_FB006
        '
        Me.Pnl_FB006.Controls.Add(Me.GridofGnk_FB006)
        Me.Pnl_FB006.Controls.Add(Me.Panel161)
        Me.Pnl_FB006.Controls.Add(Me.Panel121)
        Me.Pnl_FB006.Controls.Add(Me.Panel128)
        Me.Pnl_FB006.Controls.Add(Me.Lbl_FB001)
        Me.Pnl_FB006.Controls.Add(Me.Panel146)
        Me.Pnl_FB006.Controls.Add(Me.Lbl_FB000)
        Me.Pnl_FB006.Location = New System.Drawing.Point(3, 115)
        Me.Pnl_FB006.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_FB006.Name = "Pnl_FB006"
        Me.Pnl_FB006.Size = New System.Drawing.Size(210, 142)
        Me.Pnl_FB006.TabIndex = 181
        '
        'GridofGnk_FB006
        '
        Me.GridofGnk_FB006.AEC_Cell_Col_Flg = True
        Me.GridofGnk_FB006.AEC_Cell_EditFlg = True
        Me.GridofGnk_FB006.AEC_Cell_MAX_Value = 0
        Me.GridofGnk_FB006.AEC_Cell_MIN_Value = 0
        Me.GridofGnk_FB006.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGnk_FB006.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGnk_FB006.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGnk_FB006.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofGnk_FB006.AEC_EnterFlg = False
        Me.GridofGnk_FB006.AEC_GridName = ""
        Me.GridofGnk_FB006.AEC_Gyo_CFlg = False
        Me.GridofGnk_FB006.AEC_Gyo_Nmax = 0
        Me.GridofGnk_FB006.AEC_HelpMsgCtl = Nothing
        Me.GridofGnk_FB006.AEC_HelpMsgFlag = False
        Me.GridofGnk_FB006.Aec_Img_Click_Flg = True
        Me.GridofGnk_FB006.AEC_Img_Enb_Change = 0
        Me.GridofGnk_FB006.AEC_KeyCmdDelFlg = False
        Me.GridofGnk_FB006.AEC_LeaveEv_Flg = 0
        Me.GridofGnk_FB006.AEC_LineMenuFlag = False
        Me.GridofGnk_FB006.AEC_LineNoFlag = False
        Me.GridofGnk_FB006.AEC_ReadOnly_Flg = False
        Me.GridofGnk_FB006.AEC_RowCount = 0
        Me.GridofGnk_FB006.AEC_SelectCellColor_Flg = False
        Me.GridofGnk_FB006.AEC_Txt_Enb_Change = 0
        Me.GridofGnk_FB006.AllowUserToAddRows = False
        Me.GridofGnk_FB006.AllowUserToDeleteRows = False
        Me.GridofGnk_FB006.AllowUserToResizeColumns = False
        Me.GridofGnk_FB006.AllowUserToResizeRows = False
        Me.GridofGnk_FB006.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle36.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle36.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle36.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle36.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle36.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle36.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_FB006.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle36
        Me.GridofGnk_FB006.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle37.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle37.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGnk_FB006.DefaultCellStyle = DataGridViewCellStyle37
        Me.GridofGnk_FB006.Location = New System.Drawing.Point(130, 26)
        Me.GridofGnk_FB006.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGnk_FB006.Name = "GridofGnk_FB006"
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle38.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle38.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle38.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle38.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle38.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle38.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGnk_FB006.RowHeadersDefaultCellStyle = DataGridViewCellStyle38
        Me.GridofGnk_FB006.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGnk_FB006.RowTemplate.Height = 18
        Me.GridofGnk_FB006.ShowCellToolTips = False
        Me.GridofGnk_FB006.Size = New System.Drawing.Size(76, 61)
        Me.GridofGnk_FB006.TabIndex = 0
        Me.GridofGnk_FB006.TabStop = False
        '
        'Panel161
        '
        Me.Panel161.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel161.Controls.Add(Me.Label636)
        Me.Panel161.Location = New System.Drawing.Point(4, 4)
        Me.Panel161.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel161.Name = "Panel161"
        Me.Panel161.Size = New System.Drawing.Size(202, 23)
        Me.Panel161.TabIndex = 162
        '
        'Label636
        '
        Me.Label636.AutoSize = True
        Me.Label636.Location = New System.Drawing.Point(7, 2)
        Me.Label636.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label636.Name = "Label636"
        Me.Label636.Size = New System.Drawing.Size(127, 15)
        Me.Label636.TabIndex = 3
        Me.Label636.Text = "塩化物イオンの検討"
        '
        'Panel121
        '
        Me.Panel121.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel121.Controls.Add(Me.Label629)
        Me.Panel121.Controls.Add(Me.Label630)
        Me.Panel121.Controls.Add(Me.Label631)
        Me.Panel121.Location = New System.Drawing.Point(4, 66)
        Me.Panel121.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel121.Name = "Panel121"
        Me.Panel121.Size = New System.Drawing.Size(127, 21)
        Me.Panel121.TabIndex = 169
        '
        'Label629
        '
        Me.Label629.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label629.Location = New System.Drawing.Point(95, 6)
        Me.Label629.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label629.Name = "Label629"
        Me.Label629.Size = New System.Drawing.Size(23, 11)
        Me.Label629.TabIndex = 161
        Me.Label629.Text = "lim"
        '
        'Label630
        '
        Me.Label630.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label630.Location = New System.Drawing.Point(59, 5)
        Me.Label630.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label630.Name = "Label630"
        Me.Label630.Size = New System.Drawing.Size(8, 11)
        Me.Label630.TabIndex = 159
        Me.Label630.Text = "d"
        '
        'Label631
        '
        Me.Label631.AutoSize = True
        Me.Label631.Location = New System.Drawing.Point(47, 1)
        Me.Label631.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label631.Name = "Label631"
        Me.Label631.Size = New System.Drawing.Size(50, 15)
        Me.Label631.TabIndex = 158
        Me.Label631.Text = "C  / C"
        '
        'Panel128
        '
        Me.Panel128.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel128.Controls.Add(Me.Label632)
        Me.Panel128.Controls.Add(Me.Label633)
        Me.Panel128.Location = New System.Drawing.Point(4, 46)
        Me.Panel128.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel128.Name = "Panel128"
        Me.Panel128.Size = New System.Drawing.Size(127, 21)
        Me.Panel128.TabIndex = 168
        '
        'Label632
        '
        Me.Label632.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label632.Location = New System.Drawing.Point(72, 6)
        Me.Label632.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label632.Name = "Label632"
        Me.Label632.Size = New System.Drawing.Size(23, 11)
        Me.Label632.TabIndex = 157
        Me.Label632.Text = "lim"
        '
        'Label633
        '
        Me.Label633.AutoSize = True
        Me.Label633.Location = New System.Drawing.Point(59, 2)
        Me.Label633.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label633.Name = "Label633"
        Me.Label633.Size = New System.Drawing.Size(17, 15)
        Me.Label633.TabIndex = 3
        Me.Label633.Text = "C"
        '
        'Lbl_FB001
        '
        Me.Lbl_FB001.AutoSize = True
        Me.Lbl_FB001.Location = New System.Drawing.Point(2, 92)
        Me.Lbl_FB001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_FB001.Name = "Lbl_FB001"
        Me.Lbl_FB001.Size = New System.Drawing.Size(207, 15)
        Me.Lbl_FB001.TabIndex = 179
        Me.Lbl_FB001.Text = "鉄筋の腐食限界濃度発生時期："
        '
        'Panel146
        '
        Me.Panel146.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel146.Controls.Add(Me.Label634)
        Me.Panel146.Controls.Add(Me.Label635)
        Me.Panel146.Location = New System.Drawing.Point(4, 26)
        Me.Panel146.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel146.Name = "Panel146"
        Me.Panel146.Size = New System.Drawing.Size(127, 21)
        Me.Panel146.TabIndex = 167
        '
        'Label634
        '
        Me.Label634.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label634.Location = New System.Drawing.Point(71, 6)
        Me.Label634.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label634.Name = "Label634"
        Me.Label634.Size = New System.Drawing.Size(12, 11)
        Me.Label634.TabIndex = 157
        Me.Label634.Text = "d"
        '
        'Label635
        '
        Me.Label635.AutoSize = True
        Me.Label635.Location = New System.Drawing.Point(59, 2)
        Me.Label635.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label635.Name = "Label635"
        Me.Label635.Size = New System.Drawing.Size(17, 15)
        Me.Label635.TabIndex = 3
        Me.Label635.Text = "C"
        '
        'Lbl_FB000
        '
        Me.Lbl_FB000.AutoSize = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
