' Builds the main window once at startup and links it to the sub-forms that hold each input page.
' The constructor clears the run flags and initialises the calculation and file data blocks, then
' reads the PST setting and calls Set_Control. Set_Control sizes and centres the window and fills
' the arrays that let later code index tabs, toolbar buttons, menu items and recent-file slots by
' number. It also moves each sub-form's tab control into this form, runs every sub-form's own
' setup and hides all tabs. RegisterBindings runs last, so every control it maps to a named input
' item already exists.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Raver_DispSW = False
        Raver_DpEKSW = False
        AUTO_SW = False
        InitializeComponent()
        Cal_Common_RT.Khn.Init()
        FILE_IO_FB.Gkf.Init()
        Dim i As Integer
        ' The loop bound comes from Gkh alone, but the same index is used on Hek, so Hek must have
        ' at least as many elements as Gkh.
        For i = 0 To FILE_IO_HR.Gkh.Length - 1
            FILE_IO_HR.Gkh(i).Init()
            FILE_IO_HR.Hek(i).Init()
        Next
        ' This read comes before Set_Control, which tests PST_FLG to choose between the layout
        ' with the ST page and the one without it.
        Call FILE_IO_PST.Read_PST_FLG()
        Call Set_Control()
        TKN = 0
        SelPtnB = -1
        Mouse_sw = -1
        Mse_sw = -1
        basProtectValues.g_WebLicense = New AECLicense2.Class1()
        basSentinelCheck.oSuperPro = New Superpro()
    End Sub

    Private Sub Set_Control()
        ' Szt is kept in a field because the centring below reuses its width and height. Pnt puts
        ' every tab control at x = 1, directly under ToolStrip2; the tab loop near the end applies
        ' it.
        Szt = New System.Drawing.Size(960, 720)
        Pnt = New System.Drawing.Point(1, ToolStrip2.Bottom)
        Size = Szt
        ' Centres the 960×720 window on its screen. On a 1920×1080 screen, Left = 960 - 480 = 480
        ' and Top = 540 - 360 = 180. Manual: otherwise Mono shows it at its default place.
        StartPosition = FormStartPosition.Manual
        ' Left and Top are Integer, so the halved values are rounded. With a 1365-pixel-wide
        ' screen, 682.5 - 480 = 202.5 becomes 202, because VB rounds halves to the even number.
        Left = Screen.GetBounds(Me).Width / 2 - Szt.Width / 2
        Top = Screen.GetBounds(Me).Height / 2 - Szt.Height / 2
        ReDim Blgdata.Kt_Kui(50)
        ' ReDim gives the upper bound, not the count, so (11) makes 12 slots, 0 to 11. That
        ' matches the 12 tabs, toolbar buttons and menu items filled below, and the tab loop
        ' indexes all four arrays with the same i.
        ReDim Tab_gm(11)
        ReDim ToolBt(11)
        ReDim ToolSt(11)
        ReDim ToolBL(11)

        '**********************************************************
        'データファイル初期設定
        '**********************************************************
        Call Init_Include_Data()

        '**********************************************************
        'ヘルプファイル名設定
        '**********************************************************
        Call Set_HelpName()

        ToolStripStatusLabel1.Text = ""

        ReDim Pic_bm(1)
        ReDim Pic_gm(1)
        Pic_gm(0) = Pic_gm0001
        Pic_gm(1) = Pic_gm0002
        Call FER.Init()
        ' SER(2) makes three entries, 0 to 2, and each one is initialised in the loop.
        ReDim SER(2)
        Dim bp_id As Integer
        For bp_id = 0 To SER.Length - 1
            SER(bp_id).Init()
        Next

        ax = 2 : ay = 5

        Dim i As Integer

        For i = 0 To Pic_gm.Length - 1
            ' Each picture box gets a bitmap the size of its client area at this moment, and
            ' Pic_bm(i) holds a Graphics object that draws onto that bitmap. The bitmap keeps this
            ' size if the box changes later. A zero width or height would make the Bitmap
            ' constructor throw.
            Pic_gm(i).Image = New System.Drawing.Bitmap(Pic_gm(i).ClientRectangle.Width, Pic_gm(i).ClientRectangle.Height)
            Pic_bm(i) = Graphics.FromImage(Pic_gm(i).Image)
        Next
        sw_KntPos = 0       '--- コントローク クント 位置計算フラグ

        '**********************************************************
        'オペレーションシステムのチェック
        '**********************************************************
        SW_OS = WindowsOS_Check()

        Dim j As Integer

        ' There are five recent-file slots and five import slots. The loop below uses RecentFile's
        ' length for both arrays, so the two arrays must stay the same length. Every slot starts
        ' hidden and empty.
        ReDim RecentFile(4)
        RecentFile(0) = MenuItem_RecentFile00
        RecentFile(1) = MenuItem_RecentFile01
        RecentFile(2) = MenuItem_RecentFile02
        RecentFile(3) = MenuItem_RecentFile03
        RecentFile(4) = MenuItem_RecentFile04

        ReDim RecentImpFile(4)
        RecentImpFile(0) = MenuItem_ImportRecentFile00
        RecentImpFile(1) = MenuItem_ImportRecentFile01
        RecentImpFile(2) = MenuItem_ImportRecentFile02
        RecentImpFile(3) = MenuItem_ImportRecentFile03
        RecentImpFile(4) = MenuItem_ImportRecentFile04

        For i = 0 To RecentFile.Length - 1
            RecentFile(i).Visible = False
            RecentFile(i).Text = ""
            RecentImpFile(i).Visible = False
            RecentImpFile(i).Text = ""
        Next i

        ReDim Dsp_KuiPos_Dt(3)
        Dsp_KuiPos_Dt(0) = MenuItem_Dsp_KuiPos_00
        Dsp_KuiPos_Dt(1) = MenuItem_Dsp_KuiPos_01
        Dsp_KuiPos_Dt(2) = MenuItem_Dsp_KuiPos_02
        Dsp_KuiPos_Dt(3) = MenuItem_Dsp_KuiPos_03

        ReDim Dsp_Mosiki_Dt(3)
        Dsp_Mosiki_Dt(0) = MenuItem_Dsp_Moshiki_00
        Dsp_Mosiki_Dt(1) = MenuItem_Dsp_Moshiki_01
        Dsp_Mosiki_Dt(2) = MenuItem_Dsp_Moshiki_02
        Dsp_Mosiki_Dt(3) = MenuItem_Dsp_Moshiki_03

        '**********************************************************
        'Tabページの親のインスタンスへの追加
        '**********************************************************
        Me.Controls.Add(frmM_KuiSun.Tab_C001)
        Me.Controls.Add(frmM_JbkFlr.Tab_C002)
        Me.Controls.Add(frmM_KuiPST.Tab_C003)
        Me.Controls.Add(frmM_JbkHri.Tab_C004)
        Me.Controls.Add(frmM_KuiDos.Tab_C005)
        Me.Controls.Add(frmM_OthGyk.Tab_C006)
        Me.Controls.Add(frmM_CalJkn.Tab_C008)
        Me.Controls.Add(frmM_KMSkju.Tab_C009)
        Me.Controls.Add(frmM_EksJkn.Tab_C010)
        Me.Controls.Add(frmM_GnkJkn.Tab_C011)

        '**********************************************************
        'ステータスパレー　Objectの設定
        '**********************************************************
        frmM_KuiSun.ToolStripStatusLabel1 = ToolStripStatusLabel1
        ' Each sub-form that gets this assignment holds a reference to the main form's one status
        ' label, so text it sets appears in the main status bar.
        frmM_JbkFlr.ToolStripStatusLabel1 = ToolStripStatusLabel1
        frmM_KuiPST.ToolStripStatusLabel1 = ToolStripStatusLabel1
        frmM_JbkHri.ToolStripStatusLabel1 = ToolStripStatusLabel1
        frmM_KuiDos.ToolStripStatusLabel1 = ToolStripStatusLabel1
        frmM_OthGyk.ToolStripStatusLabel1 = ToolStripStatusLabel1
        frmM_CalJkn.ToolStripStatusLabel1 = ToolStripStatusLabel1
        frmM_GnkJkn.ToolStripStatusLabel1 = ToolStripStatusLabel1

        '**********************************************************
        'タブのインスタンスのアドレス配列への追加
        '**********************************************************
        Tab_gm(0) = Tab_C000
        ' The position in Tab_gm is the page number. Toolbar button ToolBt(i), menu item ToolSt(i)
        ' and flag ToolBL(i) all refer to tab Tab_gm(i).
        Tab_gm(1) = frmM_KuiSun.Tab_C001
        Tab_gm(2) = frmM_JbkFlr.Tab_C002
        Tab_gm(3) = frmM_KuiPST.Tab_C003
        Tab_gm(4) = frmM_JbkHri.Tab_C004
        Tab_gm(5) = frmM_KuiDos.Tab_C005
        Tab_gm(6) = frmM_OthGyk.Tab_C006
        Tab_gm(7) = Tab_C007
        Tab_gm(8) = frmM_CalJkn.Tab_C008
        Tab_gm(9) = frmM_KMSkju.Tab_C009
        Tab_gm(10) = frmM_EksJkn.Tab_C010
        Tab_gm(11) = frmM_GnkJkn.Tab_C011

        '******************************************************************************
        'タブページの基本色（活性色）の取得
        '******************************************************************************
        Base_BackColor = Color.FromArgb(Tab_gm(0).TabPages(0).BackColor.A, Tab_gm(0).TabPages(0).BackColor.R, Tab_gm(0).TabPages(0).BackColor.G, Tab_gm(0).TabPages(0).BackColor.B)

        '**********************************************************
        'ツールバーボタンのアドレス配列への設定
        '**********************************************************
        ToolBt(0) = Tool_Bt00
        ToolBt(1) = Tool_Bt01
        ToolBt(2) = Tool_Bt02
        ToolBt(3) = Tool_Bt03
        ToolBt(4) = Tool_Bt04
        ToolBt(5) = Tool_Bt05
        ToolBt(6) = Tool_Bt06
        ToolBt(7) = Tool_Bt07
        ToolBt(8) = Tool_Bt08
        ToolBt(9) = Tool_Bt09
        ToolBt(10) = Tool_Bt10
        ToolBt(11) = Tool_Bt11

        '**********************************************************
        'ツールバーメニューのアドレス配列への設定
        '**********************************************************
        ToolSt(0) = MenuItem_Input000
        ToolSt(1) = MenuItem_Input001
        ToolSt(2) = MenuItem_Input002
        ToolSt(3) = MenuItem_Input003
        ToolSt(4) = MenuItem_Input004
        ToolSt(5) = MenuItem_Input005
        ToolSt(6) = MenuItem_Input006
        ToolSt(7) = MenuItem_Input007
        ToolSt(8) = MenuItem_Input008
        ToolSt(9) = MenuItem_Input009
        ToolSt(10) = MenuItem_Input010
        ToolSt(11) = MenuItem_Input011

        ' The letter after & is the menu's Alt access key, so "(&A)" answers to Alt+A.
        ToolSt(0).Text = "基本条件(&A)"
        ToolSt(1).Text = "杭寸法(&B)"
        ToolSt(2).Text = "上部工(&D)"
        ToolSt(3).Text = "格点式ST(&C)"
        ToolSt(4).Text = "梁(&E)"
        ToolSt(5).Text = "土質条件(&F)"
        ToolSt(6).Text = "他外力(&G)"
        ToolSt(7).Text = "模式図(&H)"
        ToolSt(8).Text = "計算条件(&H)"
        ToolSt(9).Text = "組合せ(&I)"
        ToolSt(10).Text = "影響線(&J)"
        ToolSt(11).Text = "限界状態(&K)"

        '**********************************************************
        ' 格点式ST以外 
        '**********************************************************
        If PST_FLG = 0 Then
            Tool_Bt03.Visible = False
            MenuItem_Input003.Visible = False

            ToolSt(0).Text = "基本条件(&A)"
            ToolSt(1).Text = "杭寸法(&B)"
            ToolSt(2).Text = "上部工(&C)"
            ToolSt(4).Text = "梁(&D)"
            ToolSt(5).Text = "土質条件(&E)"
            ToolSt(6).Text = "他外力(&F)"
            ToolSt(7).Text = "模式図(&G)"
            ToolSt(8).Text = "計算条件(&G)"
            ToolSt(9).Text = "組合せ(&H)"
            ToolSt(10).Text = "影響線(&I)"
            ToolSt(11).Text = "限界状態(&J)"
        End If

        ' When the user types a file name without an extension, the save dialog adds the default
        ' one.
        SaveFileDialog1.AddExtension = True

        ' The font is created before Set_Control_Khn because that method assigns it to the
        ' basic-conditions text boxes.
        moFnt = New Font("ＭＳ ゴシック", 11)
        Call Set_Control_Khn()

        ' The sub-form setups run only after the tab and toolbar arrays are filled. Three of them
        ' also receive the OS check result and the highlight colour.
        Call frmM_KuiSun.Set_Control_Kui()
        Call frmM_KuiPST.Set_Control_PST()
        Call frmM_JbkFlr.Set_Control_Jbk()
        Call frmM_JbkHri.Set_Control_Hri()
        Call frmM_KuiDos.Set_Control_Dos()
        Call frmM_OthGyk.Set_Control_Gyk(SW_OS, Color.SkyBlue)
        Call Set_Control_Msk()
        Call frmM_CalJkn.Set_Control_Cal()
        Call frmM_KMSkju.Set_Control_KMS(SW_OS, Color.SkyBlue)
        Call frmM_EksJkn.Set_Control_Ekn()
        Call frmM_GnkJkn.Set_Control_Gnk(SW_OS, Color.SkyBlue)
        ' 計算共通部初期設定
        Call Cal_Common_RT.Set_TKK(0)
        '**********************************************************
        '現場条件のタブなどの準備
        '**********************************************************
        For i = 0 To Tab_gm.Length - 1
            ' Every tab starts in the same state: placed at Pnt, disabled and hidden, with its
            ' toolbar button made a toggle that flips its checked state on each click, and its
            ' ToolBL flag set to False.
            Tab_gm(i).Location = Pnt
            Tab_gm(i).Enabled = False
            Tab_gm(i).Visible = False

            ToolBt(i).CheckOnClick = True

            ToolBL(i) = False

            '**********************************************************
            'タブの初期状態設定
            '**********************************************************
            For j = 0 To Tab_gm(i).TabCount - 1
                ' With UseVisualStyleBackColor left True, a tab page ignores BackColor under
                ' visual styles. Clearing it first lets the form's colour take effect.
                Tab_gm(i).TabPages(j).UseVisualStyleBackColor = False
                Tab_gm(i).TabPages(j).BackColor = Me.BackColor
            Next
        Next
        GroupBox2.Visible = False
        GroupBox2.Enabled = False


        '******************************************************************************
        'frmRsltの計算結果数　初期化
        '******************************************************************************
        frmRslt.Rslt_Num = 1
        '******************************************************************************
        'frmRTListのDlg_FLG初期化
        '******************************************************************************
        frmRTList.Dlg_FLG = 1
        '******************************************************************************
        'ヘルプファイル読み込み設定
        '******************************************************************************
        HlpEXE = FindExecutableFile("index.html")
        Call Save_HTML_EXEPATH_FILE(HlpEXE)
        ' This call comes after every sub-form setup above, so controls reached through sub-form
        ' members such as FrmHrB(0) and FrmGyB(0) are read only after those setups have run.
        RegisterBindings()
    End Sub
    '------------------------------------------------------------------
    ' RegisterBindingsではInit_Include_Data()で作成されたControleMapを作成する 
    '------------------------------------------------------------------
    Private Sub RegisterBindings()
        ' Each call pairs a fixed text key with the control that shows that item. Ecd takes single
        ' controls such as text boxes, group boxes, check boxes, combo boxes, panels and a tab
        ' page, and Egd takes grids.
        FER.Ecd.Set_PropertyControlMap("上部工の検討", Gpb_gm0001)
        FER.Ecd.Set_PropertyControlMap("上部工形状", Gpb_gm0003)
        FER.Ecd.Set_PropertyControlMap("法線平行方向杭本数", Txt_gm0010)
        FER.Ecd.Set_PropertyControlMap("法線直角方向杭本数", Txt_gm0011)
        '---
        FER.Egd.Set_Property_Grid_Map("杭寸法", frmM_KuiSun.GridofKuiSun)
        FER.Egd.Set_Property_Grid_Map("杭補強", frmM_KuiSun.GridofKuiHky)
        FER.Egd.Set_Property_Grid_Map("腐食－現況", frmM_KuiSun.GridofKuiFsk0)
        FER.Egd.Set_Property_Grid_Map("腐食－耐用", frmM_KuiSun.GridofKuiFsk1)
        FER.Ecd.Set_PropertyControlMap("耐用年数1", frmM_KuiSun.Txt_gm0105)

        '--- frmM_KuiPST
        FER.Egd.Set_Property_Grid_Map("ST部", frmM_KuiPST.GridofPSTList)
        FER.Egd.Set_Property_Grid_Map("ST部腐食", frmM_KuiPST.GridofPSTList_fv)
        FER.Egd.Set_Property_Grid_Map("ST部腐食詳細", frmM_KuiPST.GridofFsk30)

        '--- frmM_JbkFlr
        FER.Ecd.Set_PropertyControlMap("床版厚", frmM_JbkFlr.Gpb_gm0203)
        FER.Ecd.Set_PropertyControlMap("床版の検討", frmM_JbkFlr.Gpb_gm0219)
        FER.Ecd.Set_PropertyControlMap("舗装厚", frmM_JbkFlr.Txt_gm0201)
        FER.Egd.Set_Property_Grid_Map("床版諸元", frmM_JbkFlr.GridofFB_Edit)

        '--- frmM_JbkHri
        FER.Ecd.Set_PropertyControlMap("梁検討－法平１", frmM_JbkHri.Chk_gm0300)
        FER.Ecd.Set_PropertyControlMap("梁検討－法平２", frmM_JbkHri.Chk_gm0301)
        FER.Ecd.Set_PropertyControlMap("梁検討－法直１", frmM_JbkHri.Chk_gm0302)
        FER.Ecd.Set_PropertyControlMap("梁検討－法直２", frmM_JbkHri.Chk_gm0303)
        ' The four beam variants always map to FrmHrB indexes in the same order: 法平１ is 0, 法平２ is
        ' 1, 法直１ is 2 and 法直２ is 3. The FrmGyB load grids below follow the same order.
        FER.Egd.Set_Property_Grid_Map("梁諸元－法平１", frmM_JbkHri.FrmHrB(0).GridofHrSgn00)
        FER.Egd.Set_Property_Grid_Map("梁諸元－法平２", frmM_JbkHri.FrmHrB(1).GridofHrSgn00)
        FER.Egd.Set_Property_Grid_Map("梁諸元－法直１", frmM_JbkHri.FrmHrB(2).GridofHrSgn00)
        FER.Egd.Set_Property_Grid_Map("梁諸元－法直２", frmM_JbkHri.FrmHrB(3).GridofHrSgn00)
        FER.Egd.Set_Property_Grid_Map("配筋上－法平１", frmM_JbkHri.FrmHrB(0).GridofTKNum00)
        FER.Egd.Set_Property_Grid_Map("配筋上－法平２", frmM_JbkHri.FrmHrB(1).GridofTKNum00)
        FER.Egd.Set_Property_Grid_Map("配筋上－法直１", frmM_JbkHri.FrmHrB(2).GridofTKNum00)
        FER.Egd.Set_Property_Grid_Map("配筋上－法直２", frmM_JbkHri.FrmHrB(3).GridofTKNum00)
        FER.Egd.Set_Property_Grid_Map("配筋下－法平１", frmM_JbkHri.FrmHrB(0).GridofTKNum01)
        FER.Egd.Set_Property_Grid_Map("配筋下－法平２", frmM_JbkHri.FrmHrB(1).GridofTKNum01)
        FER.Egd.Set_Property_Grid_Map("配筋下－法直１", frmM_JbkHri.FrmHrB(2).GridofTKNum01)
        FER.Egd.Set_Property_Grid_Map("配筋下－法直２", frmM_JbkHri.FrmHrB(3).GridofTKNum01)

        FER.Egd.Set_Property_Grid_Map("梁形状－法平１", frmM_JbkHri.FrmHrB(0).GridofRCJBK_Sun00)
        FER.Egd.Set_Property_Grid_Map("梁形状－法平２", frmM_JbkHri.FrmHrB(1).GridofRCJBK_Sun00)
        FER.Egd.Set_Property_Grid_Map("梁形状－法直１", frmM_JbkHri.FrmHrB(2).GridofRCJBK_Sun00)
        FER.Egd.Set_Property_Grid_Map("梁形状－法直２", frmM_JbkHri.FrmHrB(3).GridofRCJBK_Sun00)
        FER.Egd.Set_Property_Grid_Map("梁自重－法平１", frmM_JbkHri.FrmHrB(0).GridofRCJBK_Jju00)
        FER.Egd.Set_Property_Grid_Map("梁自重－法平２", frmM_JbkHri.FrmHrB(1).GridofRCJBK_Jju00)
        FER.Egd.Set_Property_Grid_Map("梁自重－法直１", frmM_JbkHri.FrmHrB(2).GridofRCJBK_Jju00)
        FER.Egd.Set_Property_Grid_Map("梁自重－法直２", frmM_JbkHri.FrmHrB(3).GridofRCJBK_Jju00)

        '--- frmM_KuiDos
        FER.Egd.Set_Property_Grid_Map("土質条件", frmM_KuiDos.GridofDoso)

        '--- frmM_OthGyk
        FER.Egd.Set_Property_Grid_Map("移動荷重", frmM_OthGyk.GridofTKList)
        FER.Egd.Set_Property_Grid_Map("任意分布－法平１", frmM_OthGyk.FrmGyB(0).GridofDKJ00)
        FER.Egd.Set_Property_Grid_Map("任意分布－法平２", frmM_OthGyk.FrmGyB(1).GridofDKJ00)
        FER.Egd.Set_Property_Grid_Map("任意分布－法直１", frmM_OthGyk.FrmGyB(2).GridofDKJ00)
        FER.Egd.Set_Property_Grid_Map("任意分布－法直２", frmM_OthGyk.FrmGyB(3).GridofDKJ00)
        FER.Egd.Set_Property_Grid_Map("任意集中－法平１", frmM_OthGyk.FrmGyB(0).GridofDKJ01)
        FER.Egd.Set_Property_Grid_Map("任意集中－法平２", frmM_OthGyk.FrmGyB(1).GridofDKJ01)
        FER.Egd.Set_Property_Grid_Map("任意集中－法直１", frmM_OthGyk.FrmGyB(2).GridofDKJ01)
        FER.Egd.Set_Property_Grid_Map("任意集中－法直２", frmM_OthGyk.FrmGyB(3).GridofDKJ01)

        '--- frmM_CalJkn
        FER.Ecd.Set_PropertyControlMap("床版鉄筋径下限値", frmM_CalJkn.Cmb_TK0800)
        FER.Ecd.Set_PropertyControlMap("床版鉄筋径上限値", frmM_CalJkn.Cmb_TK0802)
        FER.Ecd.Set_PropertyControlMap("梁鉄筋径下限値", frmM_CalJkn.Cmb_TK0801)
        FER.Ecd.Set_PropertyControlMap("梁鉄筋径上限値", frmM_CalJkn.Cmb_TK0803)
        FER.Ecd.Set_PropertyControlMap("杭の支持力諸元", frmM_CalJkn.Pnl_gm0801)

        '--- frmM_KMSkju
        FER.Ecd.Set_PropertyControlMap("床版－終局組合せ", frmM_KMSkju.Gpb_gm0900)
        FER.Ecd.Set_PropertyControlMap("床版－使用組合せ", frmM_KMSkju.Gpb_gm0901)
        FER.Ecd.Set_PropertyControlMap("梁１－終局組合せ", frmM_KMSkju.Gpb_gm0910)
        FER.Ecd.Set_PropertyControlMap("梁１－使用組合せ", frmM_KMSkju.Gpb_gm0911)
        FER.Ecd.Set_PropertyControlMap("梁２－終局組合せ", frmM_KMSkju.Gpb_gm0920)
        FER.Ecd.Set_PropertyControlMap("梁２－使用組合せ", frmM_KMSkju.Gpb_gm0921)
        FER.Ecd.Set_PropertyControlMap("梁３－終局組合せ", frmM_KMSkju.Gpb_gm0930)
        FER.Ecd.Set_PropertyControlMap("梁３－使用組合せ", frmM_KMSkju.Gpb_gm0931)
        FER.Ecd.Set_PropertyControlMap("梁４－終局組合せ", frmM_KMSkju.Gpb_gm0940)
        FER.Ecd.Set_PropertyControlMap("梁４－使用組合せ", frmM_KMSkju.Gpb_gm0941)
        '--- frmM_GnkJkn
        FER.Ecd.Set_PropertyControlMap("限界状態の検討", frmM_GnkJkn.Tab_P111)
        FER.Ecd.Set_PropertyControlMap("水セメント比", frmM_GnkJkn.Gpb_gm0966)
        FER.Ecd.Set_PropertyControlMap("塩化物諸元", frmM_GnkJkn.Gpb_gm0959)
        FER.Ecd.Set_PropertyControlMap("耐用年数2", frmM_GnkJkn.Txt_gm0947)
        FER.Ecd.Set_PropertyControlMap("取扱総貨物量", frmM_GnkJkn.Txt_gm0948)
        FER.Ecd.Set_PropertyControlMap("総取扱コンテナ数", frmM_GnkJkn.Txt_gm0949)


        ' This is called once, after every Ecd key has been mapped.
        FER.Ecd.RegisterInputHandlers()

    End Sub

    Private Sub Set_Control_Khn()
        ' Twenty text boxes fill indexes 0 to 19. All of them are aligned left here and given
        ' moFnt below, so Set_Control must create moFnt before calling this method.
        ReDim Txt_gm00(19)
        Txt_gm00(0) = Txt_gm0000
        Txt_gm00(1) = Txt_gm0001
        Txt_gm00(2) = Txt_gm0002
        Txt_gm00(3) = Txt_gm0003
        Txt_gm00(4) = Txt_gm0004
        Txt_gm00(5) = Txt_gm0005
        Txt_gm00(6) = Txt_gm0006
        Txt_gm00(7) = Txt_gm0007
        Txt_gm00(8) = Txt_gm0008
        Txt_gm00(9) = Txt_gm0009
        Txt_gm00(10) = Txt_gm0010
        Txt_gm00(11) = Txt_gm0011
        Txt_gm00(12) = Txt_gm0012
        Txt_gm00(13) = Txt_gm0013
        Txt_gm00(14) = Txt_gm0014
        Txt_gm00(15) = Txt_gm0015
        Txt_gm00(16) = Txt_gm0016
        Txt_gm00(17) = Txt_gm0017
        Txt_gm00(18) = Txt_gm0018
        Txt_gm00(19) = Txt_gm0019
        Dim i As Integer
        For i = 0 To Txt_gm00.Length - 1
            Txt_gm00(i).TextAlign = HorizontalAlignment.Left
        Next

        '---
        ReDim Txt_Pil(1)
        ' Txt_gm0010 and Txt_gm0011 are the same boxes as Txt_gm00(10) and Txt_gm00(11), and
        ' RegisterBindings also maps them. Each box is therefore reached through three references,
        ' and its font is set twice with the same value.
        Txt_Pil(0) = Txt_gm0010
        Txt_Pil(1) = Txt_gm0011
        ReDim GridofPile(1)
        GridofPile(0) = GridofPile0
        GridofPile(1) = GridofPile1
        ' Set_Grid_Pile receives the index as well as the grid, so it can tell GridofPile0 (0)
        ' from GridofPile1 (1).
        For i = 0 To GridofPile.Length - 1
            Call Set_Grid_Pile(GridofPile(i), i)
        Next
        ReDim Cmb_gm00(1)
        Cmb_gm00(0) = Cmb_gm0001
        Cmb_gm00(1) = Cmb_gm0002
        Call Set_Cmb_gmKJ()
        Opt_gm0009.Enabled = False
        For i = 0 To Txt_gm00.Length - 1
            Txt_gm00(i).Font = moFnt
        Next

        For i = 0 To Txt_Pil.Length - 1
            Txt_Pil(i).Font = moFnt
        Next
    End Sub

    Private Sub Set_Control_Msk()
    End Sub

End Class
