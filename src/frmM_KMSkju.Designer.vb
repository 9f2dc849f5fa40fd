Partial Class frmM_KMSkju
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Tab_C009 = New System.Windows.Forms.TabControl()
        Me.Tab_P090 = New System.Windows.Forms.TabPage()
        Me.Bt_Help090 = New System.Windows.Forms.Button()
        Me.Gpb_gm0901 = New System.Windows.Forms.GroupBox()
        Me.Label797 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label656 = New System.Windows.Forms.Label()
        Me.Btn_gmF010 = New System.Windows.Forms.Button()
        Me.Btn_gmF011 = New System.Windows.Forms.Button()
        Me.Btn_gmF012 = New System.Windows.Forms.Button()
        Me.Label512 = New System.Windows.Forms.Label()
        Me.Label514 = New System.Windows.Forms.Label()
        Me.Lbl_gm0901 = New System.Windows.Forms.Label()
        Me.Label795 = New System.Windows.Forms.Label()
        Me.Label515 = New System.Windows.Forms.Label()
        Me.Label517 = New System.Windows.Forms.Label()
        Me.Label519 = New System.Windows.Forms.Label()
        Me.Gpb_gm0900 = New System.Windows.Forms.GroupBox()
        Me.Label796 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label655 = New System.Windows.Forms.Label()
        Me.Btn_gmF000 = New System.Windows.Forms.Button()
        Me.Btn_gmF001 = New System.Windows.Forms.Button()
        Me.Btn_gmF002 = New System.Windows.Forms.Button()
        Me.Btn_gmF003 = New System.Windows.Forms.Button()
        Me.Label511 = New System.Windows.Forms.Label()
        Me.Label510 = New System.Windows.Forms.Label()
        Me.Label509 = New System.Windows.Forms.Label()
        Me.Lbl_gm0900 = New System.Windows.Forms.Label()
        Me.Label507 = New System.Windows.Forms.Label()
        Me.Label503 = New System.Windows.Forms.Label()
        Me.Label504 = New System.Windows.Forms.Label()
        Me.Label505 = New System.Windows.Forms.Label()
        Me.Label506 = New System.Windows.Forms.Label()
        Me.Tab_P091 = New System.Windows.Forms.TabPage()
        Me.Lbl_gm0910 = New System.Windows.Forms.Label()
        Me.Bt_Help091 = New System.Windows.Forms.Button()
        Me.GroupBox115 = New System.Windows.Forms.GroupBox()
        Me.Txt_Dm0903 = New System.Windows.Forms.TextBox()
        Me.Label443 = New System.Windows.Forms.Label()
        Me.Txt_Dm0902 = New System.Windows.Forms.TextBox()
        Me.Label442 = New System.Windows.Forms.Label()
        Me.Txt_Dm0901 = New System.Windows.Forms.TextBox()
        Me.Label423 = New System.Windows.Forms.Label()
        Me.Txt_Dm0900 = New System.Windows.Forms.TextBox()
        Me.Label421 = New System.Windows.Forms.Label()
        Me.Gpb_gm0911 = New System.Windows.Forms.GroupBox()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Label658 = New System.Windows.Forms.Label()
        Me.Btn_gmH010 = New System.Windows.Forms.Button()
        Me.Btn_gmH011 = New System.Windows.Forms.Button()
        Me.Btn_gmH012 = New System.Windows.Forms.Button()
        Me.Btn_gmH015 = New System.Windows.Forms.Button()
        Me.Btn_gmH013 = New System.Windows.Forms.Button()
        Me.Btn_gmH014 = New System.Windows.Forms.Button()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0903 = New System.Windows.Forms.Label()
        Me.Lbl_gm09121 = New System.Windows.Forms.Label()
        Me.Label356 = New System.Windows.Forms.Label()
        Me.Lbl_gm09111 = New System.Windows.Forms.Label()
        Me.Label799 = New System.Windows.Forms.Label()
        Me.Lbl_gm09120 = New System.Windows.Forms.Label()
        Me.Label800 = New System.Windows.Forms.Label()
        Me.Lbl_gm09110 = New System.Windows.Forms.Label()
        Me.Label801 = New System.Windows.Forms.Label()
        Me.Label802 = New System.Windows.Forms.Label()
        Me.Label807 = New System.Windows.Forms.Label()
        Me.Label809 = New System.Windows.Forms.Label()
        Me.Label810 = New System.Windows.Forms.Label()
        Me.Label811 = New System.Windows.Forms.Label()
        Me.Label813 = New System.Windows.Forms.Label()
        Me.Label829 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label355 = New System.Windows.Forms.Label()
        Me.Label357 = New System.Windows.Forms.Label()
        Me.Label358 = New System.Windows.Forms.Label()
        Me.Label638 = New System.Windows.Forms.Label()
        Me.Label639 = New System.Windows.Forms.Label()
        Me.Label798 = New System.Windows.Forms.Label()
        Me.Gpb_gm0910 = New System.Windows.Forms.GroupBox()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label657 = New System.Windows.Forms.Label()
        Me.Btn_gmH000 = New System.Windows.Forms.Button()
        Me.Btn_gmH001 = New System.Windows.Forms.Button()
        Me.Btn_gmH002 = New System.Windows.Forms.Button()
        Me.Btn_gmH006 = New System.Windows.Forms.Button()
        Me.Btn_gmH003 = New System.Windows.Forms.Button()
        Me.Btn_gmH005 = New System.Windows.Forms.Button()
        Me.Btn_gmH004 = New System.Windows.Forms.Button()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label450 = New System.Windows.Forms.Label()
        Me.Label454 = New System.Windows.Forms.Label()
        Me.Label453 = New System.Windows.Forms.Label()
        Me.Label452 = New System.Windows.Forms.Label()
        Me.Label451 = New System.Windows.Forms.Label()
        Me.Lbl_gm09021 = New System.Windows.Forms.Label()
        Me.Lbl_gm09011 = New System.Windows.Forms.Label()
        Me.Lbl_gm09020 = New System.Windows.Forms.Label()
        Me.Lbl_gm09010 = New System.Windows.Forms.Label()
        Me.Label447 = New System.Windows.Forms.Label()
        Me.Lbl_gm0902 = New System.Windows.Forms.Label()
        Me.Label446 = New System.Windows.Forms.Label()
        Me.Label444 = New System.Windows.Forms.Label()
        Me.Label445 = New System.Windows.Forms.Label()
        Me.Label441 = New System.Windows.Forms.Label()
        Me.Label437 = New System.Windows.Forms.Label()
        Me.Label436 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label343 = New System.Windows.Forms.Label()
        Me.Label354 = New System.Windows.Forms.Label()
        Me.Label349 = New System.Windows.Forms.Label()
        Me.Label353 = New System.Windows.Forms.Label()
        Me.Label350 = New System.Windows.Forms.Label()
        Me.Label352 = New System.Windows.Forms.Label()
        Me.Label351 = New System.Windows.Forms.Label()
        Me.Tab_P092 = New System.Windows.Forms.TabPage()
        Me.Lbl_gm0920 = New System.Windows.Forms.Label()
        Me.Bt_Help092 = New System.Windows.Forms.Button()
        Me.GroupBox116 = New System.Windows.Forms.GroupBox()
        Me.Txt_Dm0913 = New System.Windows.Forms.TextBox()
        Me.Label469 = New System.Windows.Forms.Label()
        Me.Txt_Dm0912 = New System.Windows.Forms.TextBox()
        Me.Label471 = New System.Windows.Forms.Label()
        Me.Txt_Dm0911 = New System.Windows.Forms.TextBox()
        Me.Label490 = New System.Windows.Forms.Label()
        Me.Txt_Dm0910 = New System.Windows.Forms.TextBox()
        Me.Label491 = New System.Windows.Forms.Label()
        Me.Gpb_gm0921 = New System.Windows.Forms.GroupBox()
        Me.Panel41 = New System.Windows.Forms.Panel()
        Me.Label662 = New System.Windows.Forms.Label()
        Me.Btn_gmH110 = New System.Windows.Forms.Button()
        Me.Btn_gmH111 = New System.Windows.Forms.Button()
        Me.Btn_gmH112 = New System.Windows.Forms.Button()
        Me.Btn_gmH115 = New System.Windows.Forms.Button()
        Me.Btn_gmH113 = New System.Windows.Forms.Button()
        Me.Btn_gmH114 = New System.Windows.Forms.Button()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0905 = New System.Windows.Forms.Label()
        Me.Lbl_gm09123 = New System.Windows.Forms.Label()
        Me.Label832 = New System.Windows.Forms.Label()
        Me.Lbl_gm09113 = New System.Windows.Forms.Label()
        Me.Label834 = New System.Windows.Forms.Label()
        Me.Lbl_gm09122 = New System.Windows.Forms.Label()
        Me.Label836 = New System.Windows.Forms.Label()
        Me.Lbl_gm09112 = New System.Windows.Forms.Label()
        Me.Label838 = New System.Windows.Forms.Label()
        Me.Label839 = New System.Windows.Forms.Label()
        Me.Label840 = New System.Windows.Forms.Label()
        Me.Label842 = New System.Windows.Forms.Label()
        Me.Label843 = New System.Windows.Forms.Label()
        Me.Label844 = New System.Windows.Forms.Label()
        Me.Label845 = New System.Windows.Forms.Label()
        Me.Label846 = New System.Windows.Forms.Label()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label359 = New System.Windows.Forms.Label()
        Me.Label360 = New System.Windows.Forms.Label()
        Me.Label361 = New System.Windows.Forms.Label()
        Me.Label362 = New System.Windows.Forms.Label()
        Me.Label432 = New System.Windows.Forms.Label()
        Me.Label433 = New System.Windows.Forms.Label()
        Me.Gpb_gm0920 = New System.Windows.Forms.GroupBox()
        Me.Panel39 = New System.Windows.Forms.Panel()
        Me.Label659 = New System.Windows.Forms.Label()
        Me.Btn_gmH100 = New System.Windows.Forms.Button()
        Me.Btn_gmH101 = New System.Windows.Forms.Button()
        Me.Btn_gmH102 = New System.Windows.Forms.Button()
        Me.Btn_gmH106 = New System.Windows.Forms.Button()
        Me.Btn_gmH103 = New System.Windows.Forms.Button()
        Me.Btn_gmH105 = New System.Windows.Forms.Button()
        Me.Btn_gmH104 = New System.Windows.Forms.Button()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0904 = New System.Windows.Forms.Label()
        Me.Lbl_gm09023 = New System.Windows.Forms.Label()
        Me.Label479 = New System.Windows.Forms.Label()
        Me.Lbl_gm09013 = New System.Windows.Forms.Label()
        Me.Label480 = New System.Windows.Forms.Label()
        Me.Lbl_gm09022 = New System.Windows.Forms.Label()
        Me.Label481 = New System.Windows.Forms.Label()
        Me.Lbl_gm09012 = New System.Windows.Forms.Label()
        Me.Label482 = New System.Windows.Forms.Label()
        Me.Label483 = New System.Windows.Forms.Label()
        Me.Label644 = New System.Windows.Forms.Label()
        Me.Label803 = New System.Windows.Forms.Label()
        Me.Label804 = New System.Windows.Forms.Label()
        Me.Label805 = New System.Windows.Forms.Label()
        Me.Label806 = New System.Windows.Forms.Label()
        Me.Label812 = New System.Windows.Forms.Label()
        Me.Label830 = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label381 = New System.Windows.Forms.Label()
        Me.Label382 = New System.Windows.Forms.Label()
        Me.Label383 = New System.Windows.Forms.Label()
        Me.Label384 = New System.Windows.Forms.Label()
        Me.Label385 = New System.Windows.Forms.Label()
        Me.Label386 = New System.Windows.Forms.Label()
        Me.Label387 = New System.Windows.Forms.Label()
        Me.Tab_P093 = New System.Windows.Forms.TabPage()
        Me.Lbl_gm0930 = New System.Windows.Forms.Label()
        Me.Bt_Help093 = New System.Windows.Forms.Button()
        Me.GroupBox117 = New System.Windows.Forms.GroupBox()
        Me.Txt_Dm0923 = New System.Windows.Forms.TextBox()
        Me.Label513 = New System.Windows.Forms.Label()
        Me.Txt_Dm0922 = New System.Windows.Forms.TextBox()
        Me.Label520 = New System.Windows.Forms.Label()
        Me.Txt_Dm0921 = New System.Windows.Forms.TextBox()
        Me.Label521 = New System.Windows.Forms.Label()
        Me.Txt_Dm0920 = New System.Windows.Forms.TextBox()
        Me.Label522 = New System.Windows.Forms.Label()
        Me.Gpb_gm0931 = New System.Windows.Forms.GroupBox()
        Me.Panel45 = New System.Windows.Forms.Panel()
        Me.Label661 = New System.Windows.Forms.Label()
        Me.Btn_gmH210 = New System.Windows.Forms.Button()
        Me.Btn_gmH211 = New System.Windows.Forms.Button()
        Me.Btn_gmH212 = New System.Windows.Forms.Button()
        Me.Btn_gmH215 = New System.Windows.Forms.Button()
        Me.Btn_gmH213 = New System.Windows.Forms.Button()
        Me.Btn_gmH214 = New System.Windows.Forms.Button()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0907 = New System.Windows.Forms.Label()
        Me.Lbl_gm09125 = New System.Windows.Forms.Label()
        Me.Lbl_gm09115 = New System.Windows.Forms.Label()
        Me.Lbl_gm09124 = New System.Windows.Forms.Label()
        Me.Lbl_gm09114 = New System.Windows.Forms.Label()
        Me.Label459 = New System.Windows.Forms.Label()
        Me.Label460 = New System.Windows.Forms.Label()
        Me.Label461 = New System.Windows.Forms.Label()
        Me.Label462 = New System.Windows.Forms.Label()
        Me.Label464 = New System.Windows.Forms.Label()
        Me.Label466 = New System.Windows.Forms.Label()
        Me.Label468 = New System.Windows.Forms.Label()
        Me.Label484 = New System.Windows.Forms.Label()
        Me.Label489 = New System.Windows.Forms.Label()
        Me.Label492 = New System.Windows.Forms.Label()
        Me.Label493 = New System.Windows.Forms.Label()
        Me.Label495 = New System.Windows.Forms.Label()
        Me.Label498 = New System.Windows.Forms.Label()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Label407 = New System.Windows.Forms.Label()
        Me.Label408 = New System.Windows.Forms.Label()
        Me.Label409 = New System.Windows.Forms.Label()
        Me.Label410 = New System.Windows.Forms.Label()
        Me.Label434 = New System.Windows.Forms.Label()
        Me.Label435 = New System.Windows.Forms.Label()
        Me.Gpb_gm0930 = New System.Windows.Forms.GroupBox()
        Me.Panel42 = New System.Windows.Forms.Panel()
        Me.Label660 = New System.Windows.Forms.Label()
        Me.Btn_gmH200 = New System.Windows.Forms.Button()
        Me.Btn_gmH201 = New System.Windows.Forms.Button()
        Me.Btn_gmH202 = New System.Windows.Forms.Button()
        Me.Btn_gmH206 = New System.Windows.Forms.Button()
        Me.Btn_gmH203 = New System.Windows.Forms.Button()
        Me.Btn_gmH205 = New System.Windows.Forms.Button()
        Me.Btn_gmH204 = New System.Windows.Forms.Button()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0906 = New System.Windows.Forms.Label()
        Me.Lbl_gm09025 = New System.Windows.Forms.Label()
        Me.Lbl_gm09015 = New System.Windows.Forms.Label()
        Me.Lbl_gm09024 = New System.Windows.Forms.Label()
        Me.Lbl_gm09014 = New System.Windows.Forms.Label()
        Me.Label314 = New System.Windows.Forms.Label()
        Me.Label847 = New System.Windows.Forms.Label()
        Me.Label312 = New System.Windows.Forms.Label()
        Me.Label848 = New System.Windows.Forms.Label()
        Me.Label849 = New System.Windows.Forms.Label()
        Me.Label850 = New System.Windows.Forms.Label()
        Me.Label851 = New System.Windows.Forms.Label()
        Me.Label856 = New System.Windows.Forms.Label()
        Me.Label858 = New System.Windows.Forms.Label()
        Me.Label859 = New System.Windows.Forms.Label()
        Me.Label860 = New System.Windows.Forms.Label()
        Me.Label861 = New System.Windows.Forms.Label()
        Me.Label862 = New System.Windows.Forms.Label()
        Me.Label863 = New System.Windows.Forms.Label()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Label411 = New System.Windows.Forms.Label()
        Me.Label412 = New System.Windows.Forms.Label()
        Me.Label413 = New System.Windows.Forms.Label()
        Me.Label414 = New System.Windows.Forms.Label()
        Me.Label416 = New System.Windows.Forms.Label()
        Me.Label418 = New System.Windows.Forms.Label()
        Me.Label420 = New System.Windows.Forms.Label()
        Me.Tab_P094 = New System.Windows.Forms.TabPage()
        Me.Lbl_gm0940 = New System.Windows.Forms.Label()
        Me.Bt_Help094 = New System.Windows.Forms.Button()
        Me.GroupBox118 = New System.Windows.Forms.GroupBox()
        Me.Txt_Dm0933 = New System.Windows.Forms.TextBox()
        Me.Label523 = New System.Windows.Forms.Label()
        Me.Txt_Dm0932 = New System.Windows.Forms.TextBox()
        Me.Label524 = New System.Windows.Forms.Label()
        Me.Txt_Dm0931 = New System.Windows.Forms.TextBox()
        Me.Label525 = New System.Windows.Forms.Label()
        Me.Txt_Dm0930 = New System.Windows.Forms.TextBox()
        Me.Label526 = New System.Windows.Forms.Label()
        Me.Gpb_gm0941 = New System.Windows.Forms.GroupBox()
        Me.Panel46 = New System.Windows.Forms.Panel()
        Me.Label664 = New System.Windows.Forms.Label()
        Me.Btn_gmH310 = New System.Windows.Forms.Button()
        Me.Btn_gmH311 = New System.Windows.Forms.Button()
        Me.Btn_gmH315 = New System.Windows.Forms.Button()
        Me.Btn_gmH312 = New System.Windows.Forms.Button()
        Me.Btn_gmH314 = New System.Windows.Forms.Button()
        Me.Btn_gmH313 = New System.Windows.Forms.Button()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0909 = New System.Windows.Forms.Label()
        Me.Lbl_gm09127 = New System.Windows.Forms.Label()
        Me.Lbl_gm09117 = New System.Windows.Forms.Label()
        Me.Lbl_gm09126 = New System.Windows.Forms.Label()
        Me.Lbl_gm09116 = New System.Windows.Forms.Label()
        Me.Label339 = New System.Windows.Forms.Label()
        Me.Label340 = New System.Windows.Forms.Label()
        Me.Label341 = New System.Windows.Forms.Label()
        Me.Label342 = New System.Windows.Forms.Label()
        Me.Label347 = New System.Windows.Forms.Label()
        Me.Label348 = New System.Windows.Forms.Label()
        Me.Label473 = New System.Windows.Forms.Label()
        Me.Label474 = New System.Windows.Forms.Label()
        Me.Label476 = New System.Windows.Forms.Label()
        Me.Label494 = New System.Windows.Forms.Label()
        Me.Label499 = New System.Windows.Forms.Label()
        Me.Label500 = New System.Windows.Forms.Label()
        Me.Label501 = New System.Windows.Forms.Label()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.Label455 = New System.Windows.Forms.Label()
        Me.Label456 = New System.Windows.Forms.Label()
        Me.Label457 = New System.Windows.Forms.Label()
        Me.Label458 = New System.Windows.Forms.Label()
        Me.Label477 = New System.Windows.Forms.Label()
        Me.Label478 = New System.Windows.Forms.Label()
        Me.Gpb_gm0940 = New System.Windows.Forms.GroupBox()
        Me.Panel43 = New System.Windows.Forms.Panel()
        Me.Label663 = New System.Windows.Forms.Label()
        Me.Btn_gmH300 = New System.Windows.Forms.Button()
        Me.Btn_gmH301 = New System.Windows.Forms.Button()
        Me.Btn_gmH302 = New System.Windows.Forms.Button()
        Me.Btn_gmH306 = New System.Windows.Forms.Button()
        Me.Btn_gmH303 = New System.Windows.Forms.Button()
        Me.Btn_gmH305 = New System.Windows.Forms.Button()
        Me.Btn_gmH304 = New System.Windows.Forms.Button()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0908 = New System.Windows.Forms.Label()
        Me.Lbl_gm09027 = New System.Windows.Forms.Label()
        Me.Lbl_gm09017 = New System.Windows.Forms.Label()
        Me.Lbl_gm09026 = New System.Windows.Forms.Label()
        Me.Lbl_gm09016 = New System.Windows.Forms.Label()
        Me.Label320 = New System.Windows.Forms.Label()
        Me.Label321 = New System.Windows.Forms.Label()
        Me.Label324 = New System.Windows.Forms.Label()
        Me.Label325 = New System.Windows.Forms.Label()
        Me.Label326 = New System.Windows.Forms.Label()
        Me.Label327 = New System.Windows.Forms.Label()
        Me.Label328 = New System.Windows.Forms.Label()
        Me.Label329 = New System.Windows.Forms.Label()
        Me.Label331 = New System.Windows.Forms.Label()
        Me.Label332 = New System.Windows.Forms.Label()
        Me.Label333 = New System.Windows.Forms.Label()
        Me.Label334 = New System.Windows.Forms.Label()
        Me.Label337 = New System.Windows.Forms.Label()
        Me.Label338 = New System.Windows.Forms.Label()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Label425 = New System.Windows.Forms.Label()
        Me.Label426 = New System.Windows.Forms.Label()
        Me.Label427 = New System.Windows.Forms.Label()
        Me.Label428 = New System.Windows.Forms.Label()
        Me.Label429 = New System.Windows.Forms.Label()
        Me.Label430 = New System.Windows.Forms.Label()
        Me.Label431 = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.GridofCombi_Fb01 = New AEC_GRID()
        Me.GridofCombi_Fb00 = New AEC_GRID()
        Me.GridofCombi_Hr01 = New AEC_GRID()
        Me.GridofCombi_Hr00 = New AEC_GRID()
        Me.GridofCombi_Hr11 = New AEC_GRID()
        Me.GridofCombi_Hr10 = New AEC_GRID()
        Me.GridofCombi_Hr21 = New AEC_GRID()
        Me.GridofCombi_Hr20 = New AEC_GRID()
        Me.GridofCombi_Hr31 = New AEC_GRID()
        Me.GridofCombi_Hr30 = New AEC_GRID()
        Me.Tab_C009.SuspendLayout()
        Me.Tab_P090.SuspendLayout()
        Me.Gpb_gm0901.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Gpb_gm0900.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Tab_P091.SuspendLayout()
        Me.GroupBox115.SuspendLayout()
        Me.Gpb_gm0911.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Gpb_gm0910.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Tab_P092.SuspendLayout()
        Me.GroupBox116.SuspendLayout()
        Me.Gpb_gm0921.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Gpb_gm0920.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Tab_P093.SuspendLayout()
        Me.GroupBox117.SuspendLayout()
        Me.Gpb_gm0931.SuspendLayout()
        Me.Panel45.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Gpb_gm0930.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Tab_P094.SuspendLayout()
        Me.GroupBox118.SuspendLayout()
        Me.Gpb_gm0941.SuspendLayout()
        Me.Panel46.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Gpb_gm0940.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Panel26.SuspendLayout()
        CType(Me.GridofCombi_Fb01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofCombi_Fb00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofCombi_Hr01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofCombi_Hr00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofCombi_Hr11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofCombi_Hr10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofCombi_Hr21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofCombi_Hr20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofCombi_Hr31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofCombi_Hr30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tab_C009
        '
        Me.Tab_C009.Controls.Add(Me.Tab_P090)
        Me.Tab_C009.Controls.Add(Me.Tab_P091)
        Me.Tab_C009.Controls.Add(Me.Tab_P092)
        Me.Tab_C009.Controls.Add(Me.Tab_P093)
        Me.Tab_C009.Controls.Add(Me.Tab_P094)
        Me.Tab_C009.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C009.Location = New System.Drawing.Point(61, 186)
        Me.Tab_C009.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C009.Name = "Tab_C009"
        Me.Tab_C009.SelectedIndex = 0
        Me.Tab_C009.Size = New System.Drawing.Size(944, 566)
        Me.Tab_C009.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C009.TabIndex = 14
        '
        'Tab_P090
        '
        Me.Tab_P090.Controls.Add(Me.Bt_Help090)
        Me.Tab_P090.Controls.Add(Me.Gpb_gm0901)
        Me.Tab_P090.Controls.Add(Me.Gpb_gm0900)
        Me.Tab_P090.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P090.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P090.Name = "Tab_P090"
        Me.Tab_P090.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P090.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P090.TabIndex = 0
        Me.Tab_P090.Text = "床版"
        Me.Tab_P090.UseVisualStyleBackColor = True
        '
        'Bt_Help090
        '
        Me.Bt_Help090.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help090.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help090.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help090.Name = "Bt_Help090"
        Me.Bt_Help090.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help090.TabIndex = 2
        Me.Bt_Help090.Text = "ヘルプ"
        Me.Bt_Help090.UseVisualStyleBackColor = True
        '
        'Gpb_gm0901
        '
        Me.Gpb_gm0901.Controls.Add(Me.Label797)
        Me.Gpb_gm0901.Controls.Add(Me.Panel17)
        Me.Gpb_gm0901.Controls.Add(Me.Label512)
        Me.Gpb_gm0901.Controls.Add(Me.Label514)
        Me.Gpb_gm0901.Controls.Add(Me.Lbl_gm0901)
        Me.Gpb_gm0901.Controls.Add(Me.Label795)
        Me.Gpb_gm0901.Controls.Add(Me.Label515)
        Me.Gpb_gm0901.Controls.Add(Me.Label517)
        Me.Gpb_gm0901.Controls.Add(Me.Label519)
        Me.Gpb_gm0901.Controls.Add(Me.GridofCombi_Fb01)
        Me.Gpb_gm0901.Location = New System.Drawing.Point(16, 261)
        Me.Gpb_gm0901.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0901.Name = "Gpb_gm0901"
        Me.Gpb_gm0901.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0901.Size = New System.Drawing.Size(652, 143)
        Me.Gpb_gm0901.TabIndex = 1
        Me.Gpb_gm0901.TabStop = False
        Me.Gpb_gm0901.Text = "使用限界状態"
        '
        'Label797
        '
        Me.Label797.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label797.Location = New System.Drawing.Point(15, 69)
        Me.Label797.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label797.Name = "Label797"
        Me.Label797.Size = New System.Drawing.Size(71, 22)
        Me.Label797.TabIndex = 154
        Me.Label797.Text = "Case-1"
        Me.Label797.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.Label656)
        Me.Panel17.Controls.Add(Me.Btn_gmF010)
        Me.Panel17.Controls.Add(Me.Btn_gmF011)
        Me.Panel17.Controls.Add(Me.Btn_gmF012)
        Me.Panel17.Location = New System.Drawing.Point(613, 22)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(36, 111)
        Me.Panel17.TabIndex = 153
        '
        'Label656
        '
        Me.Label656.Location = New System.Drawing.Point(6, 2)
        Me.Label656.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label656.Name = "Label656"
        Me.Label656.Size = New System.Drawing.Size(17, 45)
        Me.Label656.TabIndex = 145
        Me.Label656.Text = "削除▼"
        '
        'Btn_gmF010
        '
        Me.Btn_gmF010.Location = New System.Drawing.Point(4, 48)
        Me.Btn_gmF010.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmF010.Name = "Btn_gmF010"
        Me.Btn_gmF010.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmF010.TabIndex = 2
        Me.Btn_gmF010.UseVisualStyleBackColor = True
        '
        'Btn_gmF011
        '
        Me.Btn_gmF011.Location = New System.Drawing.Point(4, 69)
        Me.Btn_gmF011.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmF011.Name = "Btn_gmF011"
        Me.Btn_gmF011.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmF011.TabIndex = 143
        Me.Btn_gmF011.UseVisualStyleBackColor = True
        '
        'Btn_gmF012
        '
        Me.Btn_gmF012.Location = New System.Drawing.Point(4, 90)
        Me.Btn_gmF012.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmF012.Name = "Btn_gmF012"
        Me.Btn_gmF012.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmF012.TabIndex = 3
        Me.Btn_gmF012.UseVisualStyleBackColor = True
        '
        'Label512
        '
        Me.Label512.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label512.Location = New System.Drawing.Point(478, 22)
        Me.Label512.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label512.Name = "Label512"
        Me.Label512.Size = New System.Drawing.Size(132, 48)
        Me.Label512.TabIndex = 149
        Me.Label512.Text = "車両集中荷重"
        Me.Label512.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label514
        '
        Me.Label514.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label514.Location = New System.Drawing.Point(347, 22)
        Me.Label514.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label514.Name = "Label514"
        Me.Label514.Size = New System.Drawing.Size(132, 48)
        Me.Label514.TabIndex = 150
        Me.Label514.Text = "車両分布荷重"
        Me.Label514.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm0901
        '
        Me.Lbl_gm0901.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0901.Location = New System.Drawing.Point(216, 22)
        Me.Lbl_gm0901.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0901.Name = "Lbl_gm0901"
        Me.Lbl_gm0901.Size = New System.Drawing.Size(132, 48)
        Me.Lbl_gm0901.TabIndex = 151
        Me.Lbl_gm0901.Text = "上載荷重"
        Me.Lbl_gm0901.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label795
        '
        Me.Label795.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label795.Location = New System.Drawing.Point(85, 22)
        Me.Label795.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label795.Name = "Label795"
        Me.Label795.Size = New System.Drawing.Size(132, 48)
        Me.Label795.TabIndex = 152
        Me.Label795.Text = "自重"
        Me.Label795.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label515
        '
        Me.Label515.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label515.Location = New System.Drawing.Point(15, 111)
        Me.Label515.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label515.Name = "Label515"
        Me.Label515.Size = New System.Drawing.Size(71, 22)
        Me.Label515.TabIndex = 146
        Me.Label515.Text = "Case-3"
        Me.Label515.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label517
        '
        Me.Label517.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label517.Location = New System.Drawing.Point(15, 90)
        Me.Label517.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label517.Name = "Label517"
        Me.Label517.Size = New System.Drawing.Size(71, 22)
        Me.Label517.TabIndex = 147
        Me.Label517.Text = "Case-2"
        Me.Label517.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label519
        '
        Me.Label519.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label519.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label519.Location = New System.Drawing.Point(15, 69)
        Me.Label519.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label519.Name = "Label519"
        Me.Label519.Size = New System.Drawing.Size(6, 14)
        Me.Label519.TabIndex = 148
        Me.Label519.Text = "Case-1"
        Me.Label519.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Gpb_gm0900
        '
        Me.Gpb_gm0900.Controls.Add(Me.Label796)
        Me.Gpb_gm0900.Controls.Add(Me.Panel16)
        Me.Gpb_gm0900.Controls.Add(Me.Label511)
        Me.Gpb_gm0900.Controls.Add(Me.Label510)
        Me.Gpb_gm0900.Controls.Add(Me.Label509)
        Me.Gpb_gm0900.Controls.Add(Me.Lbl_gm0900)
        Me.Gpb_gm0900.Controls.Add(Me.Label507)
        Me.Gpb_gm0900.Controls.Add(Me.Label503)
        Me.Gpb_gm0900.Controls.Add(Me.Label504)
        Me.Gpb_gm0900.Controls.Add(Me.Label505)
        Me.Gpb_gm0900.Controls.Add(Me.Label506)
        Me.Gpb_gm0900.Controls.Add(Me.GridofCombi_Fb00)
        Me.Gpb_gm0900.Location = New System.Drawing.Point(16, 28)
        Me.Gpb_gm0900.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0900.Name = "Gpb_gm0900"
        Me.Gpb_gm0900.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0900.Size = New System.Drawing.Size(782, 164)
        Me.Gpb_gm0900.TabIndex = 0
        Me.Gpb_gm0900.TabStop = False
        Me.Gpb_gm0900.Text = "終局限界状態"
        '
        'Label796
        '
        Me.Label796.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label796.Location = New System.Drawing.Point(15, 69)
        Me.Label796.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label796.Name = "Label796"
        Me.Label796.Size = New System.Drawing.Size(71, 22)
        Me.Label796.TabIndex = 6
        Me.Label796.Text = "Case-1"
        Me.Label796.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.Label655)
        Me.Panel16.Controls.Add(Me.Btn_gmF000)
        Me.Panel16.Controls.Add(Me.Btn_gmF001)
        Me.Panel16.Controls.Add(Me.Btn_gmF002)
        Me.Panel16.Controls.Add(Me.Btn_gmF003)
        Me.Panel16.Location = New System.Drawing.Point(744, 22)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(35, 132)
        Me.Panel16.TabIndex = 5
        '
        'Label655
        '
        Me.Label655.Location = New System.Drawing.Point(6, 2)
        Me.Label655.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label655.Name = "Label655"
        Me.Label655.Size = New System.Drawing.Size(17, 45)
        Me.Label655.TabIndex = 3
        Me.Label655.Text = "削除▼"
        '
        'Btn_gmF000
        '
        Me.Btn_gmF000.Location = New System.Drawing.Point(3, 48)
        Me.Btn_gmF000.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmF000.Name = "Btn_gmF000"
        Me.Btn_gmF000.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmF000.TabIndex = 1
        Me.Btn_gmF000.UseVisualStyleBackColor = True
        '
        'Btn_gmF001
        '
        Me.Btn_gmF001.Location = New System.Drawing.Point(3, 69)
        Me.Btn_gmF001.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmF001.Name = "Btn_gmF001"
        Me.Btn_gmF001.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmF001.TabIndex = 2
        Me.Btn_gmF001.UseVisualStyleBackColor = True
        '
        'Btn_gmF002
        '
        Me.Btn_gmF002.Location = New System.Drawing.Point(3, 90)
        Me.Btn_gmF002.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmF002.Name = "Btn_gmF002"
        Me.Btn_gmF002.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmF002.TabIndex = 3
        Me.Btn_gmF002.UseVisualStyleBackColor = True
        '
        'Btn_gmF003
        '
        Me.Btn_gmF003.Location = New System.Drawing.Point(3, 111)
        Me.Btn_gmF003.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmF003.Name = "Btn_gmF003"
        Me.Btn_gmF003.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmF003.TabIndex = 4
        Me.Btn_gmF003.UseVisualStyleBackColor = True
        '
        'Label511
        '
        Me.Label511.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label511.Location = New System.Drawing.Point(609, 22)
        Me.Label511.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label511.Name = "Label511"
        Me.Label511.Size = New System.Drawing.Size(132, 48)
        Me.Label511.TabIndex = 3
        Me.Label511.Text = "揚圧力"
        Me.Label511.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label510
        '
        Me.Label510.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label510.Location = New System.Drawing.Point(478, 22)
        Me.Label510.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label510.Name = "Label510"
        Me.Label510.Size = New System.Drawing.Size(132, 48)
        Me.Label510.TabIndex = 3
        Me.Label510.Text = "車両集中荷重"
        Me.Label510.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label509
        '
        Me.Label509.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label509.Location = New System.Drawing.Point(347, 22)
        Me.Label509.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label509.Name = "Label509"
        Me.Label509.Size = New System.Drawing.Size(132, 48)
        Me.Label509.TabIndex = 3
        Me.Label509.Text = "車両分布荷重"
        Me.Label509.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm0900
        '
        Me.Lbl_gm0900.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0900.Location = New System.Drawing.Point(216, 22)
        Me.Lbl_gm0900.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0900.Name = "Lbl_gm0900"
        Me.Lbl_gm0900.Size = New System.Drawing.Size(132, 48)
        Me.Lbl_gm0900.TabIndex = 3
        Me.Lbl_gm0900.Text = "上載荷重"
        Me.Lbl_gm0900.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label507
        '
        Me.Label507.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label507.Location = New System.Drawing.Point(85, 22)
        Me.Label507.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label507.Name = "Label507"
        Me.Label507.Size = New System.Drawing.Size(132, 48)
        Me.Label507.TabIndex = 3
        Me.Label507.Text = "自重"
        Me.Label507.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label503
        '
        Me.Label503.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label503.Location = New System.Drawing.Point(15, 132)
        Me.Label503.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label503.Name = "Label503"
        Me.Label503.Size = New System.Drawing.Size(71, 22)
        Me.Label503.TabIndex = 3
        Me.Label503.Text = "Case-4"
        Me.Label503.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label504
        '
        Me.Label504.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label504.Location = New System.Drawing.Point(15, 111)
        Me.Label504.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label504.Name = "Label504"
        Me.Label504.Size = New System.Drawing.Size(71, 22)
        Me.Label504.TabIndex = 3
        Me.Label504.Text = "Case-3"
        Me.Label504.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label505
        '
        Me.Label505.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label505.Location = New System.Drawing.Point(15, 90)
        Me.Label505.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label505.Name = "Label505"
        Me.Label505.Size = New System.Drawing.Size(71, 22)
        Me.Label505.TabIndex = 3
        Me.Label505.Text = "Case-2"
        Me.Label505.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label506
        '
        Me.Label506.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label506.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label506.Location = New System.Drawing.Point(15, 69)
        Me.Label506.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label506.Name = "Label506"
        Me.Label506.Size = New System.Drawing.Size(6, 11)
        Me.Label506.TabIndex = 3
        Me.Label506.Text = "Case-1"
        Me.Label506.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Tab_P091
        '
        Me.Tab_P091.Controls.Add(Me.Lbl_gm0910)
        Me.Tab_P091.Controls.Add(Me.Bt_Help091)
        Me.Tab_P091.Controls.Add(Me.GroupBox115)
        Me.Tab_P091.Controls.Add(Me.Gpb_gm0911)
        Me.Tab_P091.Controls.Add(Me.Gpb_gm0910)
        Me.Tab_P091.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P091.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P091.Name = "Tab_P091"
        Me.Tab_P091.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P091.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P091.TabIndex = 1
        Me.Tab_P091.Text = "梁－法線平行方向１"
        Me.Tab_P091.UseVisualStyleBackColor = True
        '
        'Lbl_gm0910
        '
        Me.Lbl_gm0910.AutoSize = True
        Me.Lbl_gm0910.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_gm0910.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0910.Location = New System.Drawing.Point(13, 4)
        Me.Lbl_gm0910.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0910.Name = "Lbl_gm0910"
        Me.Lbl_gm0910.Size = New System.Drawing.Size(61, 15)
        Me.Lbl_gm0910.TabIndex = 37
        Me.Lbl_gm0910.Text = "検討名称"
        '
        'Bt_Help091
        '
        Me.Bt_Help091.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help091.Location = New System.Drawing.Point(863, 1)
        Me.Bt_Help091.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Help091.Name = "Bt_Help091"
        Me.Bt_Help091.Size = New System.Drawing.Size(60, 22)
        Me.Bt_Help091.TabIndex = 3
        Me.Bt_Help091.Text = "ヘルプ"
        Me.Bt_Help091.UseVisualStyleBackColor = True
        '
        'GroupBox115
        '
        Me.GroupBox115.Controls.Add(Me.Txt_Dm0903)
        Me.GroupBox115.Controls.Add(Me.Label443)
        Me.GroupBox115.Controls.Add(Me.Txt_Dm0902)
        Me.GroupBox115.Controls.Add(Me.Label442)
        Me.GroupBox115.Controls.Add(Me.Txt_Dm0901)
        Me.GroupBox115.Controls.Add(Me.Label423)
        Me.GroupBox115.Controls.Add(Me.Txt_Dm0900)
        Me.GroupBox115.Controls.Add(Me.Label421)
        Me.GroupBox115.Location = New System.Drawing.Point(16, 477)
        Me.GroupBox115.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox115.Name = "GroupBox115"
        Me.GroupBox115.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox115.Size = New System.Drawing.Size(756, 47)
        Me.GroupBox115.TabIndex = 2
        Me.GroupBox115.TabStop = False
        Me.GroupBox115.Text = "作用力名称"
        '
        'Txt_Dm0903
        '
        Me.Txt_Dm0903.Location = New System.Drawing.Point(620, 17)
        Me.Txt_Dm0903.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Dm0903.Name = "Txt_Dm0903"
        Me.Txt_Dm0903.Size = New System.Drawing.Size(119, 22)
        Me.Txt_Dm0903.TabIndex = 3
        '
        'Label443
        '
        Me.Label443.AutoSize = True
        Me.Label443.Location = New System.Drawing.Point(575, 21)
        Me.Label443.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label443.Name = "Label443"
        Me.Label443.Size = New System.Drawing.Size(44, 15)
        Me.Label443.TabIndex = 6
        Me.Label443.Text = "No.04"
        '
        'Txt_Dm0902
        '
        Me.Txt_Dm0902.Location = New System.Drawing.Point(432, 17)
        Me.Txt_Dm0902.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Dm0902.Name = "Txt_Dm0902"
        Me.Txt_Dm0902.Size = New System.Drawing.Size(119, 22)
        Me.Txt_Dm0902.TabIndex = 2
        '
        'Label442
        '
        Me.Label442.AutoSize = True
        Me.Label442.Location = New System.Drawing.Point(387, 21)
        Me.Label442.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label442.Name = "Label442"
        Me.Label442.Size = New System.Drawing.Size(44, 15)
        Me.Label442.TabIndex = 4
        Me.Label442.Text = "No.03"
        '
        'Txt_Dm0901
        '
        Me.Txt_Dm0901.Location = New System.Drawing.Point(245, 17)
        Me.Txt_Dm0901.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Dm0901.Name = "Txt_Dm0901"
        Me.Txt_Dm0901.Size = New System.Drawing.Size(119, 22)
        Me.Txt_Dm0901.TabIndex = 1
        '
        'Label423
        '
        Me.Label423.AutoSize = True
        Me.Label423.Location = New System.Drawing.Point(200, 21)
        Me.Label423.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label423.Name = "Label423"
        Me.Label423.Size = New System.Drawing.Size(44, 15)
        Me.Label423.TabIndex = 2
        Me.Label423.Text = "No.02"
        '
        'Txt_Dm0900
        '
        Me.Txt_Dm0900.Location = New System.Drawing.Point(63, 17)
        Me.Txt_Dm0900.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Dm0900.Name = "Txt_Dm0900"
        Me.Txt_Dm0900.Size = New System.Drawing.Size(119, 22)
        Me.Txt_Dm0900.TabIndex = 0
        '
        'Label421
        '
        Me.Label421.AutoSize = True
        Me.Label421.Location = New System.Drawing.Point(17, 21)
        Me.Label421.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label421.Name = "Label421"
        Me.Label421.Size = New System.Drawing.Size(44, 15)
        Me.Label421.TabIndex = 0
        Me.Label421.Text = "No.01"
        '
        'Gpb_gm0911
        '
        Me.Gpb_gm0911.Controls.Add(Me.Panel23)
        Me.Gpb_gm0911.Controls.Add(Me.Panel22)
        Me.Gpb_gm0911.Controls.Add(Me.Panel19)
        Me.Gpb_gm0911.Controls.Add(Me.GridofCombi_Hr01)
        Me.Gpb_gm0911.Location = New System.Drawing.Point(16, 261)
        Me.Gpb_gm0911.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0911.Name = "Gpb_gm0911"
        Me.Gpb_gm0911.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0911.Size = New System.Drawing.Size(911, 207)
        Me.Gpb_gm0911.TabIndex = 1
        Me.Gpb_gm0911.TabStop = False
        Me.Gpb_gm0911.Text = "使用限界状態"
        '
        'Panel23
        '
        Me.Panel23.Controls.Add(Me.Label658)
        Me.Panel23.Controls.Add(Me.Btn_gmH010)
        Me.Panel23.Controls.Add(Me.Btn_gmH011)
        Me.Panel23.Controls.Add(Me.Btn_gmH012)
        Me.Panel23.Controls.Add(Me.Btn_gmH015)
        Me.Panel23.Controls.Add(Me.Btn_gmH013)
        Me.Panel23.Controls.Add(Me.Btn_gmH014)
        Me.Panel23.Location = New System.Drawing.Point(726, 19)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(37, 177)
        Me.Panel23.TabIndex = 164
        '
        'Label658
        '
        Me.Label658.Location = New System.Drawing.Point(6, 2)
        Me.Label658.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label658.Name = "Label658"
        Me.Label658.Size = New System.Drawing.Size(17, 45)
        Me.Label658.TabIndex = 161
        Me.Label658.Text = "削除▼"
        '
        'Btn_gmH010
        '
        Me.Btn_gmH010.Location = New System.Drawing.Point(3, 48)
        Me.Btn_gmH010.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH010.Name = "Btn_gmH010"
        Me.Btn_gmH010.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH010.TabIndex = 2
        Me.Btn_gmH010.UseVisualStyleBackColor = True
        '
        'Btn_gmH011
        '
        Me.Btn_gmH011.Location = New System.Drawing.Point(3, 69)
        Me.Btn_gmH011.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH011.Name = "Btn_gmH011"
        Me.Btn_gmH011.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH011.TabIndex = 3
        Me.Btn_gmH011.UseVisualStyleBackColor = True
        '
        'Btn_gmH012
        '
        Me.Btn_gmH012.Location = New System.Drawing.Point(3, 90)
        Me.Btn_gmH012.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH012.Name = "Btn_gmH012"
        Me.Btn_gmH012.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH012.TabIndex = 4
        Me.Btn_gmH012.UseVisualStyleBackColor = True
        '
        'Btn_gmH015
        '
        Me.Btn_gmH015.Location = New System.Drawing.Point(3, 155)
        Me.Btn_gmH015.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH015.Name = "Btn_gmH015"
        Me.Btn_gmH015.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH015.TabIndex = 6
        Me.Btn_gmH015.UseVisualStyleBackColor = True
        '
        'Btn_gmH013
        '
        Me.Btn_gmH013.Location = New System.Drawing.Point(3, 111)
        Me.Btn_gmH013.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH013.Name = "Btn_gmH013"
        Me.Btn_gmH013.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH013.TabIndex = 5
        Me.Btn_gmH013.UseVisualStyleBackColor = True
        '
        'Btn_gmH014
        '
        Me.Btn_gmH014.Location = New System.Drawing.Point(3, 132)
        Me.Btn_gmH014.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gmH014.Name = "Btn_gmH014"
        Me.Btn_gmH014.Size = New System.Drawing.Size(25, 19)
        Me.Btn_gmH014.TabIndex = 159
        Me.Btn_gmH014.UseVisualStyleBackColor = True
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.Lbl_gm0903)
        Me.Panel22.Controls.Add(Me.Lbl_gm09121)
        Me.Panel22.Controls.Add(Me.Label356)
        Me.Panel22.Controls.Add(Me.Lbl_gm09111)
        Me.Panel22.Controls.Add(Me.Label799)
        Me.Panel22.Controls.Add(Me.Lbl_gm09120)
        Me.Panel22.Controls.Add(Me.Label800)
        Me.Panel22.Controls.Add(Me.Lbl_gm09110)
        Me.Panel22.Controls.Add(Me.Label801)
        Me.Panel22.Controls.Add(Me.Label802)
        Me.Panel22.Controls.Add(Me.Label807)
        Me.Panel22.Controls.Add(Me.Label809)
        Me.Panel22.Controls.Add(Me.Label810)
        Me.Panel22.Controls.Add(Me.Label811)
        Me.Panel22.Controls.Add(Me.Label813)
        Me.Panel22.Controls.Add(Me.Label829)
        Me.Panel22.Location = New System.Drawing.Point(85, 16)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(641, 51)
        Me.Panel22.TabIndex = 163
        '
        'Lbl_gm0903
        '
        Me.Lbl_gm0903.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0903.Location = New System.Drawing.Point(98, 3)
        Me.Lbl_gm0903.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0903.Name = "Lbl_gm0903"
        Me.Lbl_gm0903.Size = New System.Drawing.Size(99, 25)
        Me.Lbl_gm0903.TabIndex = 4
        Me.Lbl_gm0903.Text = "　載荷重"
        Me.Lbl_gm0903.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm09121
        '
        Me.Lbl_gm09121.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm09121.Location = New System.Drawing.Point(392, 27)
        Me.Lbl_gm09121.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09121.Name = "Lbl_gm09121"
        Me.Lbl_gm09121.Size = New System.Drawing.Size(50, 24)
        Me.Lbl_gm09121.TabIndex = 3
        Me.Lbl_gm09121.Text = "地震"
        Me.Lbl_gm09121.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label356
        '
        Me.Label356.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label356.Location = New System.Drawing.Point(441, 3)
        Me.Label356.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label356.Name = "Label356"
        Me.Label356.Size = New System.Drawing.Size(197, 25)
        Me.Label356.TabIndex = 3
        Me.Label356.Text = "作用力"
        Me.Label356.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm09111
        '
        Me.Lbl_gm09111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm09111.Location = New System.Drawing.Point(343, 27)
        Me.Lbl_gm09111.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09111.Name = "Lbl_gm09111"
        Me.Lbl_gm09111.Size = New System.Drawing.Size(50, 24)
        Me.Lbl_gm09111.TabIndex = 3
        Me.Lbl_gm09111.Text = "永続"
        Me.Lbl_gm09111.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label799
        '
        Me.Label799.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label799.Location = New System.Drawing.Point(588, 27)
        Me.Label799.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label799.Name = "Label799"
        Me.Label799.Size = New System.Drawing.Size(50, 24)
        Me.Label799.TabIndex = 3
        Me.Label799.Text = "No.04"
        Me.Label799.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm09120
        '
        Me.Lbl_gm09120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm09120.Location = New System.Drawing.Point(147, 27)
        Me.Lbl_gm09120.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09120.Name = "Lbl_gm09120"
        Me.Lbl_gm09120.Size = New System.Drawing.Size(50, 24)
        Me.Lbl_gm09120.TabIndex = 3
        Me.Lbl_gm09120.Text = "地震"
        Me.Lbl_gm09120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label800
        '
        Me.Label800.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label800.Location = New System.Drawing.Point(539, 27)
        Me.Label800.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label800.Name = "Label800"
        Me.Label800.Size = New System.Drawing.Size(50, 24)
        Me.Label800.TabIndex = 3
        Me.Label800.Text = "No.03"
        Me.Label800.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm09110
        '
        Me.Lbl_gm09110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm09110.Location = New System.Drawing.Point(98, 27)
        Me.Lbl_gm09110.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09110.Name = "Lbl_gm09110"
        Me.Lbl_gm09110.Size = New System.Drawing.Size(50, 24)
        Me.Lbl_gm09110.TabIndex = 3
        Me.Lbl_gm09110.Text = "永続"
        Me.Lbl_gm09110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label801
        '
        Me.Label801.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label801.Location = New System.Drawing.Point(490, 27)
        Me.Label801.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label801.Name = "Label801"
        Me.Label801.Size = New System.Drawing.Size(50, 24)
        Me.Label801.TabIndex = 3
        Me.Label801.Text = "No.02"
        Me.Label801.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label802
        '
        Me.Label802.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label802.Location = New System.Drawing.Point(441, 27)
        Me.Label802.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label802.Name = "Label802"
        Me.Label802.Size = New System.Drawing.Size(50, 24)
        Me.Label802.TabIndex = 3
        Me.Label802.Text = "No.01"
        Me.Label802.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label807
        '
        Me.Label807.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label807.Location = New System.Drawing.Point(343, 3)
        Me.Label807.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label807.Name = "Label807"
        Me.Label807.Size = New System.Drawing.Size(99, 25)
        Me.Label807.TabIndex = 3
        Me.Label807.Text = "クレーン荷重"
        Me.Label807.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label809
        '
        Me.Label809.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label809.Location = New System.Drawing.Point(294, 3)
        Me.Label809.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label809.Name = "Label809"
        Me.Label809.Size = New System.Drawing.Size(50, 48)
        Me.Label809.TabIndex = 3
        Me.Label809.Text = "車両" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "荷重"
        Me.Label809.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label810
        '
        Me.Label810.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label810.Location = New System.Drawing.Point(245, 3)
        Me.Label810.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label810.Name = "Label810"
        Me.Label810.Size = New System.Drawing.Size(50, 48)
        Me.Label810.TabIndex = 3
        Me.Label810.Text = "地震力"
        Me.Label810.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label811
        '
        Me.Label811.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label811.Location = New System.Drawing.Point(196, 3)
        Me.Label811.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label811.Name = "Label811"
        Me.Label811.Size = New System.Drawing.Size(50, 48)
        Me.Label811.TabIndex = 3
        Me.Label811.Text = "風" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "荷重"
        Me.Label811.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label813
        '
        Me.Label813.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label813.Location = New System.Drawing.Point(49, 3)
        Me.Label813.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label813.Name = "Label813"
        Me.Label813.Size = New System.Drawing.Size(50, 48)
        Me.Label813.TabIndex = 3
        Me.Label813.Text = "浮力"
        Me.Label813.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label829
        '
        Me.Label829.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label829.Location = New System.Drawing.Point(0, 3)
        Me.Label829.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label829.Name = "Label829"
        Me.Label829.Size = New System.Drawing.Size(50, 48)
        Me.Label829.TabIndex = 3
        Me.Label829.Text = "自重"
        Me.Label829.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.Label355)
        Me.Panel19.Controls.Add(Me.Label357)
        Me.Panel19.Controls.Add(Me.Label358)
        Me.Panel19.Controls.Add(Me.Label638)
        Me.Panel19.Controls.Add(Me.Label639)
        Me.Panel19.Controls.Add(Me.Label798)
        Me.Panel19.Location = New System.Drawing.Point(10, 66)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(76, 135)
        Me.Panel19.TabIndex = 162
        '
        'Label355
        '
        Me.Label355.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label355.Location = New System.Drawing.Point(5, 0)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub

End Class
