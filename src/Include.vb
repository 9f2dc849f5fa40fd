Option Strict Off
Option Explicit On

Module Include

#Region "Include_Main"
    ''' <summary>
    ''' OpenProcess must request this access right before GetExitCodeProcess can read the exit code
    ''' of the opened process.
    ''' </summary>
    Public Const PROCESS_QUERY_INFORMATION As Integer = &H400
    Public Declare Function GetExitCodeProcess Lib "kernel32" (ByVal hProcess As Long, ByRef lpExitCode As Integer) As Long
    Public Declare Function OpenProcess Lib "kernel32" (ByVal dwDesiredAccess As Long, ByVal bInheritHandle As Long, ByVal dwProcessId As Long) As Long
    Public g_VerCheckFlag As Boolean
    '2015.05.18 UP↓
    '２バイト対応の為
    '文字列のｶｳﾝﾄ処理変更
    '================================================
    Public Moji As String

    Public Const MAX_KUI_COUNT As Integer = 20

    '============================================================================
    Public Blgdata As Sanbashi_Data
    ''' <summary>
    ''' Sanbashi_Data is a structure. Assigning Blgdata to Chk_Blg copies the scalar fields, but
    ''' both would then share the same arrays. The Copy_* methods clone each array so that edits to
    ''' one copy do not reach the other.
    ''' </summary>
    Public Chk_Blg As Sanbashi_Data
    Public PreKuiNum As Integer
    Public length As Double
    Public BWidth As Double
    Public cLength As Double
    Public cWidth As Double
    Public W_Wide As Double
    Public PrevT As Integer
    Public PrevY As Integer
    Public T_Pos() As Double
    Public Y_Pos() As Double
    Public T_Prev() As Double
    Public Y_Prev() As Double
    Public T_RealP As Integer
    Public Y_RealP As Integer
    Public T_PrevP As Integer
    Public Y_PrevP As Integer
    Public B_Prev As Boolean
    Public RCJ_PATH As String      '共通でいる
    Public RCJ_FPath As String
    Public RCJ_FTitle As String
    Public RCJ_TKDT As String

    Public RCJ_CPATH As String
    Public RCJ_CALT As String
    Public RCJ_CALP As String

    Public SelPtnB As Integer          'コンボのInt値
    Public RCJ_FI_Pth As String
    Public RCJ_FI_Ttl As String
    Public RCJ_PrvTL As String
    Public RCJ_PrvFD As String
    Public RCJ_KPTN As String       '受渡川の構台パターン
    Public RCEK_FLG As Integer        '0:工事経由なし
    'CASE3:旧東上線
    '１:なし　２：入口　３：出口  4=鶴瀬尻手道跨台(Plane   Grd4)
    Public FB_Edt_Flg As Integer ' 浮島コンボボックス入力フラグ
    Public FB_Moji As String   '浮島文字コンボボックス
    Public cmb_FB_Nm As Integer       '浮島数字コンボボックス
    Public cmb_FBeNm As Integer        '浮島エンド数字コンボボックス
    Public cmb_HR_Nm(3) As Integer      '幅員数字コンボボックス配列 2回建て
    Public TKN As Integer  'フラグ　１：詳細sheet ２：全く URLCALL(2)が1の時の土工位置は使用しない
    Public Kui_P(1) As Integer
    Public SAVEDATA As Boolean = False
    Public Tab_Sel_Index(11) As Integer
    Public ZIP_SW As Integer = 0
    Public Jufuku(1) As Integer

    Public Structure TKData '橋台データ
        Dim sw_s As Integer
        Dim sw_h() As Integer '1:出力入力チェック 2:2011橋台様式 3:P021橋台様式 4:
        Dim Name As String
        Dim Sers As Integer
        Dim STTK As Double
        Dim KntJ As Integer
        Dim sw_CalFB  As Integer     '浮島のスパン割
        Dim sw_CalFBT As Integer     '浮島台のスパン割  2014.05.06 V0109
        Dim sw_CalHr  As Integer     '浮島台のスパン割  2014.05.06 V0109
        Dim sw_EKptnB As Integer
        Dim sw_TKptnB As Integer     'フラグ
        Dim TK_leng() As Double      '土工と基面の左右高さ
        Dim Sk_Ds()  As Integer
        Dim SkDsO() As Integer  '旧ﾋﾞｭｰの区向を残す
        Dim TKs As TK_ShbnData
        Dim TKh() As TK_HariData
        Dim TKp() As TK_HariData
        ''' <summary>
        ''' Sizes the per-side arrays to two entries (upper bound 1) and sw_h to four. TKs, TKh and
        ''' TKp get 101 points each, with Ns reset to 0.
        ''' </summary>
        Sub Init()
            ReDim Sk_Ds(1)
            ReDim SkDsO(1)
            ReDim TK_leng(1)
            ReDim sw_h(3)
            ReDim TKh(1)
            ReDim TKp(1)
            Name = ""
            Sers = 0
            STTK = 0.0
            sw_s = 0
            Dim ii As Integer
            For ii = 0 To sw_h.Length - 1
                sw_h(ii) = 0
            Next
            KntJ = 0
            sw_CalFB  = 0     '2014.05.02 V0109 浮島のスパン割
            sw_CalFBT = 0     '2014.05.02 V0109 浮島台のスパン割
            sw_CalHr  = 0     '2014.05.02 V0109 浮島台のスパン割
            sw_EKptnB = 0
            sw_TKptnB = 0     'フラグ
            TKs.Init(100)
            For ii = 0 To 1
                TKh(ii).Init(100)
                TKp(ii).Init(100)
            Next ii
        End Sub
    End Structure
    Public TKD As TKData    '最大２橋台
    Public TKC As TKData    '最大２橋台
    Public TKI As TKData    '最大２橋台
    Public Const MAXTK As Integer = 50
    Public Structure TK_ShbnData '土工形状
        Dim Ns As Integer
        Dim ddx(), ddy(), wdx(), wdy(), dpp() As Double
        Sub Init(ByVal n As Integer)
            Ns = 0
            ReDim ddx(n)
            ReDim ddy(n)
            ReDim wdx(n)
            ReDim wdy(n)
            ReDim dpp(n)
        End Sub
    End Structure
    Public Structure TK_HariData '土工　杭
        Dim Ns As Integer
        Dim DDx(), Dpp() As Double
        ''' <summary>
        ''' n is an upper bound here, so Init(n) gives n+1 entries, indexes 0 to n.
        ''' </summary>
        Sub Init(ByVal n As Integer)
            Ns = 0
            ReDim DDx(n)
            ReDim Dpp(n)
            Dim i As Integer
            For i = 0 To n
                DDx(i) = 0.0
                Dpp(i) = 0.0
            Next i
        End Sub
    End Structure
    '============================================================================
    ' TEXT出力の時モデルを選択させる
    Public MD_TXT_SEL_FLG As Boolean    ' True ,,True  時表示をさせない
    Public File_Moshiki_Flg As Boolean
    Public S_K_Index As Integer         '選択基礎様式
    Public S_B_Index As Integer         '選択構台様式
    Public TKJ_Index As Integer
    Public DlgLft As Single     '対話ボックスの左上
    Public DlgTop As Single
    Public Msg As String        '対話メッセージ
    Public Title As String      '表示タイトル

    Public Errs As Integer     'コモンエラーダイアログコントロールエラーフラグ
    Public ErrIndex As Integer  '問い合わせのIndex

    '============================================================================
    'Error 番号および　文字列Sringの作成
    Public ErNumber As Integer  'エラー番号
    Public ErMsgMoji As String  'function_error 作成のメッセージ文字列
    Public ErMsgMjDt As String  'function_error 作成のメッセージ文字列
    Public ErMsgTitl As String  'function_error 作成のタイトル
    Public ErMsgPath As String  'function_error 作成のPath&YYMMDD
    '============================================================================

    ' 各欄の表示フラグ
    Public sw_Kt_Ksn As Integer    '工事経由planeのときの接続位置
    Public sw_RCJ_HR As Integer    '橋脚Hsplit Container可視フラグ
    Public sw_RCJuPn As Integer    '橋脚断面位置　Container可視フラグ
    Public sw_RCJSbn As Integer    '橋脚断面桁下位置　Container可視フラグ  2014.07.18
    Public sw_JSN_HR As Integer    '受桁配置Container可視フラグ
    Public sw_STN_HR As Integer    '整計算Splitter可視フラグ
    Public sw_GYK_HR As Integer    '護岸と基面高の差Splitter可視フラグ
    Public sw_KyS_HR As Integer    '補強桁計算の有無Splitter可視フラグ
    Public sw_RCBKHR As Integer    '掘削範囲Splitter可視フラグ
    Public sw_FILE_PJ3 As Integer ' FileクリックのPOP UP "PJ3で使用する場合は"
    Public KUITGTFLG As Integer
    ' =1 Project file の" HPILEJ3.PCP " をﾍﾟｰｽﾄして使用
    ' =2 Project file の" B_DataEntry.SJ3 " をﾍﾟｰｽﾄして使用
    'cmdReset_Click Label 設定リセット　(JBK--RC)
    'Called by cmdReset_Click_MD()  Reset_MD  JBKD_TB.frm
    Public rcj_newName As String
    '2015.05.21 ↓
    Public frmMainName As String      'frmMainのText
    '2015.05.31↓入出力済みの場合の警告メッセージの
    Public System_Name As String  'frmMainのText
    '===============================================================================
    '20170809 ↓
    '共通モジュール
    Public frmBKDsp_Flg As Integer  '==0:load状態  !=0:表示状態
    Public frmMSK_Flg As Integer  '==0:load状態  !=0:表示状態 get matome
    Public MainMSK_Flg As Integer  '==0:load状態 適正が一回でも読まれていた場合に１とする。
    '表示状態 get matome
    Public frmErr_Flg As Integer  '==0:load状態  !=0:表示状態
    Public sw_KntPos As Integer  '==0:load状態  !=0:表示状態
    Public moFnt As Font
    Public Base_BackColor As Color  'フォームのバックカラー
    '===============================================================================
    '20190726
    ' "Err"という変数がVsysでは使用できない為 Er_flgに変更
    'Err      数字は　0:失敗　1:成功
    Public Err_Dsp_Flg As Integer

    '     エラーサマリーに表示する
    Public Structure Error_Frm_Data
        Dim Ecd As Dictionary_Event_Custom  '格納したグリッドのすべてのエラー配列
        Dim Egd As Dictionary_Event_CGrid  '格納したグリッドのすべてのエラー配列
        Dim Er_Col As Integer  '格納したグリッドのすべてのエラー配列
        Dim Er_Row As Integer  '格納したグリッドのすべてのエラー配列
        Dim Er_Flg As Integer  '格納したグリッドのすべてのエラー配列

        ''' <summary>
        ''' Ecd and Egd exist only after Init, and the two setters below assume it has run.
        ''' </summary>
        Sub Init()
            Ecd = New Dictionary_Event_Custom
            Egd = New Dictionary_Event_CGrid
        End Sub

        Sub Get_Dictionary_Event_Custom_Flg(ByVal n As Integer)
            Ecd.Err_Ocr_Flg = n
        End Sub
        Sub Get_Dictionary_Event_CGrid_Flg(ByVal n As Integer)
            Egd.Err_Ocr_Flg = n
        End Sub

    End Structure

    Public FER As Error_Frm_Data
    Public SER() As Error_Frm_Data
    '===============================================================================
    Public Structure Hr_Nm_Data
        Dim p() As Integer 'p(i) 各Hr_Grid　の対応入力可能行数値　p(i)=i iは行数
        Sub Set_p_Num(ByVal n As Integer, ByVal sw As Integer)
            If sw = 0 Then
                ' With sw=0 the map has 2n-1 entries. The first n are the even numbers 0 to
                ' 2(n-1), and the rest continue from 2n in steps of 1. Example: n=3 gives p = 0,
                ' 2, 4, 6, 7.
                ReDim p(2 * n - 2)
                Dim i As Integer
                For i = 0 To p.Length - 1
                    If i < n Then
                        p(i) = 2 * i
                    Else
                        p(i) = n + i
                    End If
                Next
            Else
                ' Any other sw gives the identity map over 3n-1 entries. Example: n=3 gives 0 to
                ' 7.
                ReDim p(3 * n - 2)
                Dim i As Integer
                For i = 0 To p.Length - 1
                    p(i) = i
                Next
            End If
        End Sub
    End Structure
    Public HRNm(3) As Hr_Nm_Data
    '====================================::: ここからエラー　フラグ
    'tex  Compon Er_fg(i).ErTabIdx 0:制御  1:橋基本    2:橋脚      3:構台   4:受桁   5:下部工    5:解析
    Public Structure Error_Event_Custom
        Dim ErTabIdx As Integer
        Dim ErPsName As String
    End Structure
    Public Er_fg() As Error_Event_Custom
    '
    '   エラーフラグ編成とクリア
    '
    Sub Er_fg_Clear()
        ' The list becomes Nothing rather than an empty array, so readers must test IsNothing
        ' before using Length. The next Set_Er_fg starts again at index 0.
        Er_fg = Nothing
    End Sub

    ''' <summary>
    ''' Appends one entry per call and copies the whole array each time. Entries keep the order in
    ''' which the errors were reported, and a Nothing array counts as empty.
    ''' </summary>
    Sub Set_Er_fg(ByVal p As Integer, ByVal mj As String)
        Dim ix As Integer = 0
        If IsNothing(Er_fg) = True Then
            ix = 0
        Else
            ix = Er_fg.Length
        End If
        ReDim Preserve Er_fg(ix)
        Er_fg(ix).ErTabIdx = p
        'AECLicense.ErrorEntryとタブコントロールとの関連１
        Er_fg(ix).ErPsName = mj
    End Sub
    'ここまでエラー　フラグ

    Sub Init_Include_Data()
        sw_KntPos = 0
        File_Moshiki_Flg = False
        Kui_P(0) = 0
        Kui_P(1) = 0
        cmb_FB_Nm = -1
        Dim i As Integer
        For i = 0 To cmb_HR_Nm.Length - 1
            cmb_HR_Nm(i) = -1
        Next
        ' The length of kuiNum sets the loop bound, so Kui_Mj, KuH_Mj and KuHNum must be at least
        ' as long as kuiNum.
        For i = 0 To Include_Pile.kuiNum.Length - 1
            Include_Pile.Kui_Mj(i) = ""
            Include_Pile.KuH_Mj(i) = ""
            Include_Pile.kuiNum(i) = -1
            Include_Pile.KuHNum(i) = -1
        Next
        TKN = 0
        cmb_FB_Nm = -1
        cmb_FBeNm = -1
        SelPtnB = -1
        length = 0.0
        BWidth = 0.0
        T_RealP = 1
        Y_RealP = 1
        T_PrevP = 1
        Y_PrevP = 1
        ' Init does not touch DHH, DHT or GHK, so both model copies keep those arrays until a
        ' Redim_KT_* call.
        Blgdata.Init()
        Chk_Blg.Init()
        Draw_BK.FBD.Np = 0
        Draw_BK.FBE.Np = 0
        Include_PST.KST.Init()
        Include_PST.CST.Init()
        Include_PST.ST_Nm = 0
        Include_PST.STNF = 0
    End Sub

    Public Structure KihonData
        Dim G_Name As String
        Dim S_Syurui As Integer
        Dim S_Sekkei As Integer
        Dim KPtn() As Integer
        Dim B_Length As Double
        Dim B_Width As Double
        Dim W_JA() As Integer
        Dim Jobu_Up As Double
        Dim Jobu_Dw As Double
        Dim W_Width As Double
        Dim W_Cnd As Integer
        Dim W_WKj As Integer
        Dim sw_EKptn As Integer
        Dim sw_TKptn As Integer
        Dim sw_jKptn As Integer
        Dim F_Suishin As Double
        Dim B_Suishin As Double
        Dim KobaiPos() As Double
        Dim Suishin_HK As Integer
        Dim KuiCount() As Integer
        Dim T_Kui() As Double
        Dim Y_Kui() As Double
        Dim HoH() As Integer
        Dim HoH_Moji() As String
        Dim HoT() As Integer
        Dim HoT_Moji() As String
        Dim Bunbo As Double
        Dim alf() As Double
        Dim sw_Hr_Cal() As Integer
        Dim Jishin_HH() As Double
        Dim Jishin_HT() As Double
        Dim S_Choi As Double
        Dim Fck As Double
        Dim Eck As Double
        Dim Ess As Double
        Dim Fyk As Double
        Dim Fuk As Double
        Dim Esk As Double
        Dim SGm As Double
        Sub Init()
            ReDim KPtn(1)
            ReDim W_JA(1)
            ReDim KobaiPos(1)
            ReDim KuiCount(1)
            ReDim HoH(1)
            ReDim HoH_Moji(1)
            ReDim HoT(1)
            ReDim HoT_Moji(1)
            ReDim Jishin_HH(1)
            ReDim Jishin_HT(1)
            ReDim alf(1)
            ReDim sw_Hr_Cal(3)
        End Sub
        ''' <summary>
        ''' Copies field by field and clones every array it takes over. Each of those arrays must be
        ''' non-Nothing in mKhn or Clone fails, including T_Kui and Y_Kui, which Init does not size.
        ''' </summary>
        Sub Copy_Kihon(ByVal mKhn As KihonData)
            S_Syurui = mKhn.S_Syurui
            S_Sekkei = mKhn.S_Sekkei
            KPtn = mKhn.KPtn.Clone
            B_Length = mKhn.B_Length
            B_Width = mKhn.B_Width
            W_JA = mKhn.W_JA.Clone
            Jobu_Up = mKhn.Jobu_Up
            Jobu_Dw = mKhn.Jobu_Dw
            W_Width = mKhn.W_Width
            ' This write goes to the ByVal copy, so the caller's structure keeps its own value.
            ' W_Cnd here always ends up 1.
            mKhn.W_Cnd = 1
            W_Cnd = mKhn.W_Cnd
            W_WKj = mKhn.W_WKj
            sw_EKptn = mKhn.sw_EKptn
            sw_TKptn = mKhn.sw_TKptn
            sw_jKptn = mKhn.sw_jKptn
            F_Suishin = mKhn.F_Suishin
            B_Suishin = mKhn.B_Suishin
            KobaiPos = mKhn.KobaiPos.Clone
            Suishin_HK = mKhn.Suishin_HK
            KuiCount = mKhn.KuiCount.Clone
            ReDim T_Kui(mKhn.T_Kui.Length - 1)
            T_Kui = mKhn.T_Kui.Clone
            ReDim Y_Kui(mKhn.Y_Kui.Length - 1)
            Y_Kui = mKhn.Y_Kui.Clone
            ReDim HoH(mKhn.HoH.Length - 1)
            HoH = mKhn.HoH.Clone
            ReDim HoH_Moji(mKhn.HoH_Moji.Length - 1)
            HoH_Moji = mKhn.HoH_Moji.Clone
            ReDim HoT(mKhn.HoT.Length - 1)
            HoT = mKhn.HoT.Clone
            ReDim HoT_Moji(mKhn.HoT_Moji.Length - 1)
            HoT_Moji = mKhn.HoT_Moji.Clone
            Bunbo = mKhn.Bunbo
            Jishin_HH = mKhn.Jishin_HH.Clone
            Jishin_HT = mKhn.Jishin_HT.Clone
            alf = mKhn.alf.Clone
            S_Choi = mKhn.S_Choi
            Fck = mKhn.Fck
            Eck = mKhn.Eck
            Ess = mKhn.Ess
            Fyk = mKhn.Fyk
            Fuk = mKhn.Fuk
            Esk = mKhn.Esk
            SGm = mKhn.SGm
            sw_Hr_Cal = mKhn.sw_Hr_Cal.Clone
        End Sub
    End Structure

    Public Structure DMN_Data
        Dim M(,) As Double
        Dim S(,) As Double
        Sub Init()
            ReDim M(3, 1)
            ReDim S(3, 1)
        End Sub
        Sub Init(ByVal sw As Integer)
            'ﾌﾟﾛｯﾄＴｘの転記時に０から初期化
            ReDim Preserve M(3, 1)
            ReDim Preserve S(3, 1)
            ' sw=0 leaves the existing M and S values as they were, and any other value clears
            ' them.
            If sw = 0 Then Exit Sub
            Dim i As Integer
            Dim j As Integer
            For i = 0 To 3
                For j = 0 To 1
                    M(i, j) = 0.0
                    S(i, j) = 0.0
                Next j
            Next i
        End Sub
    End Structure
    Public Structure DMN_Hr_Data
        Dim Dmn() As DMN_Data
    End Structure

    Public Structure KT_DMN_Hr_Data
        Dim KP() As DMN_Hr_Data
    End Structure
    '==============================
    Public Structure GYK_Data
        Dim M() As Double
        Sub Init(ByVal sw As Integer)
            'ﾌﾟﾛｯﾄＴｘの転記時に０から初期化
            ReDim Preserve M(5)
            If sw = 0 Then Exit Sub
            Dim i As Integer
            For i = 0 To M.Length - 1
                M(i) = 0.0
            Next
        End Sub
    End Structure
    Public Structure GYK_Hr_Data
        Dim GYK() As GYK_Data
    End Structure
    '==============================
    Public Structure DKJ_Data
        '           データ取込の時
        '　           変数 Nsi 取込データ数    Ns  リサイク時のデータ数
        '　取込時　　MD_Read_JBK_CAL()にて Nsi,Xi(),Ys()の配列を取り込む   Ns=Nsi
        Dim np As Integer            ' データ数 不変 上の Nsi
        Dim Xi() As Double           ' 側線位置X(i) iは計算順に
        Dim Xj() As Double           '   定規Xj iは計算順に
        Dim Qi() As Double           ' 側所定規Qi iは計算順に
        Dim Qj() As Double           ' 基線??定規
        'DKJ%(l)=L:lは 側面上面下面の値
        '　　DKJ%(1)=1側面　DKJ%(2)=2上面　DKJ%(3)=2下面
        Dim ns As Integer           '計算データ数（変化）  上の Ns
        Dim Ys() As Double           '   側線位置Y
        Dim Vs() As Double           '　 定規Vx(i) iは計算順に
        Dim Hs() As Double           '  定規Hx(i) iは計算順に

        'H*_NS[K_Jkj(l),K_Sksk(m)]　　H=間隔数　NS=計算数
        'H*[K_Jkj(l),K_Sksk(m),L]　　H=間隔数　NS=間隔数
        'H*_I[K_Jkj(l),K_Sksk(m),L]
        Sub Init()
            ' np and ns are reset to 0 while the arrays keep room for 39 values each.
            np = 0
            ns = 0
            Init_np(39)
            Init_ns(39)
        End Sub
        ''' <summary>
        ''' Unlike the TK_* Init(n) methods, n here is the entry count. Init_np(39) gives indexes 0
        ''' to 38, and n=0 gives empty arrays.
        ''' </summary>
        Sub Init_np(ByVal n As Integer)
            ReDim Xi(n - 1)
            ReDim Xj(n - 1)
            ReDim Qi(n - 1)
            ReDim Qj(n - 1)
        End Sub
        Sub Init_ns(ByVal n As Integer)
            ReDim Ys(n - 1)
            ReDim Vs(n - 1)
            ReDim Hs(n - 1)
        End Sub
        ''' <summary>
        ''' Every source array must be non-Nothing, which Init guarantees.
        ''' </summary>
        Sub Copy(ByVal mDKJ As DKJ_Data)
            np = mDKJ.np
            Xi = mDKJ.Xi.Clone
            Xj = mDKJ.Xj.Clone
            Qi = mDKJ.Qi.Clone
            Qj = mDKJ.Qj.Clone
            ns = mDKJ.ns
            Ys = mDKJ.Ys.Clone
            Vs = mDKJ.Vs.Clone
            Hs = mDKJ.Hs.Clone
        End Sub
    End Structure
    Public Structure DKJ_Hr_Data
        Dim GKJ() As DKJ_Data
        'sw_KuiNum  0:1CENTER        1:杭列 0 mnX=2  mnY=2  を　0:上流側面 1:下流側面
        '(Kui_Num-1)*2)+?に対応させるために設ける  GKJ_Data(6) Kui_Num=4の時
        '? = 0:上流側面 1:下流側面　2:上面 3:下面 4:上流折曲部　5:下流折曲部
        Sub Init()
            ' Eight entries, indexes 0 to 7.
            ReDim GKJ(7)
            Dim i As Integer
            For i = 0 To GKJ.Length - 1
                GKJ(i).Init()
            Next
        End Sub
        ''' <summary>
        ''' Copies entry by entry, so GKJ here must already be sized by Init, and mDHr.GKJ must have
        ''' at least as many entries.
        ''' </summary>
        Sub Copy(ByVal mDHr As DKJ_Hr_Data)
            Dim i As Integer
            For i = 0 To GKJ.Length - 1
                GKJ(i).Copy(mDHr.GKJ(i))
            Next
        End Sub
    End Structure
    '===============================================================
    Public Structure Bbn_Jkj_Data
        Dim ns As Integer
        Dim dxi() As Double
        Dim dxj() As Double
        Sub Init()
            ReDim dxi(10)
            ReDim dxj(10)
        End Sub
    End Structure

    Public Structure Cal_Joken_Data
        'AEBN
        '杭床掘の桁下面密度による診断計算を行う場合　Blgdata.Cal.sw_EK_Jkj=1 桁床掘の地震時その他の場合　Blgdata.Cal.sw_EK_Jkp=1
        'として上面密度θ=1:土の単位体積重量ωsa=1.8(t/m3)で行う。床掘面の密度係数ηnは　1.0
        'Blgdata.Cal.sw_EK_Jkj　1:断面選択入出力　２　外力1出力　3:外力2　4:杭と地盤間の摩擦力接着力　5:応力度集計表1　6から9:応力度検討7から10
        Dim sw_KuiNum() As Integer 'ローカル
        Dim sw_BbnJkj() As Integer  'ローカル Blgdata.Cal.sw_Hr_GKj=2
        Dim BJKj() As Bbn_Jkj_Data
        Dim KNHH() As Integer        '= Kui_Num  1or2  "2"左右二つ E1 LengthX
        'ローカル KNHH((1)): *2 ""分割間隔数 "分割間隔数 "1完成系　2施工途中形
        Dim KSHH(,) As Double        'ローカル KSH # (k,i) VNSH # (K)の分割起点からの位置

        Dim KNHT() As Integer       'E0 ピッチ数　分割数　外力計算時は１を入れる
        Dim KSHT(,) As Double       '外力計算時は使用せず
        'KSHT#(Kui_Num-1, NNHT# )   E0 ピッチ位置

        Dim sw_Hr_Dmn As Integer        '入力欄　0: 入力あり　又は　断面計算
        '                                       1: 規定せん断力分布　
        '                                       2: 規定せん断力分布（但し杭の集中荷重付近は省略）
        '                                       2: 規定せん断力分布（但し杭の集中荷重と外力をと交差点間で急変する可能性があるので推奨しない）
        'AEBN　構台床掘　桁下面の密度　杭と地盤摩擦　杭：断面検討用　外力の集計
        Dim sw_Hr_GKj As Integer   '05.04.06 外力計算方法　0+1:桁下面の密度による
        Dim sw_EK_Jkj As Integer   '　　　　　　　　　1:床掘による軽減
        Dim sw_EK_Jkp As Integer   '06.02.17 外力計算方法　0:側線表示　1:ケーソン　2:片持ち梁（直杭は１）
        Dim sw_EK_Ykj As Integer   '                   *2+1:杭と地盤間の摩擦力接着力計算
        Dim sw_EK_Ykp As Integer   '06.02.17 外力計算方法　0:側線表示　1:ケーソン　2:片持ち梁（直杭は１）
        'TK*において sw_cal_TK index = 0:"全区間最大とする                 *1:区分最大とする"

        Dim sw_Cal_TK As Integer    '応力度集計表は +1計算書編集用
        Dim sw_min_TK() As Integer   '2008.07.23  V004
        Dim sw_max_TK() As Integer   '2008.07.23  V004
        Dim sw_EDT_HR As Integer   '幅員の計算THの
        Dim Sw_SetPVl As Integer   '計算時の数の合わせ方
        Dim Sw_SetSvl As Integer   '"印刷計算式の数"

        Dim sw_Ne As Integer       '改訂内容の記載はon/off
        Dim Keta As Integer        '数字集計表の桁数　6~10まで
        Dim sw_Prn_Hr() As Integer '杭 printing scheme
        Dim CaseName(,) As String   '応力度表、杭断面表のケース名称
        Dim sw_TK_KBR As Integer    '土圧時の掘削時ると掘削前の最大をとる
        Dim sw_KBR_mx As Integer    '掘削時土圧極小時の計算型式の切替
        Dim sw_Keta_TKK As Integer  '88 root かつ widthのときの桁数0:kel-1  1:kel-2

        Dim sw_Cal_As As Integer   '06.12.22 所要鉄筋量計算時と応力度計算不要
        Dim sw_Ky_Yat As Integer   ' 06.10.16 一般計算ﾌﾛｰ(ガベコレで操作）
        Dim sw_Ky_Knn As Integer   ' 06.10.16 完成形時の応力度のｹｰｽﾝ分け
        Dim sw_Ky_Sgn As Integer   ' 06.10.16 施工中の時の応力度のｹｰｽﾝ分け
        Dim sw_Ky_HkS As Integer   ' 06.10.16   ""  掘削時の応力度計算
        Dim sw_KyAHkS As Integer
        Dim sw_Ky_Sdn As Integer   ' 06.10.16 下端状態の応力度のｹｰｽﾝ分け
        Dim sw_Ky_AsS As Integer   ' 06.10.16 所要鉄筋量計算の応力度検討計算省略
        Sub Init()
            ReDim sw_KuiNum(3)
            ReDim KNHH(1)
            ReDim KNHT(1)
            ReDim sw_min_TK(1)
            ReDim sw_max_TK(1)
            ' The defaults are 2 and 12 for both entries. HariData.Init copies sw_min_TK(1) into
            ' TKKN.
            sw_min_TK(0) = 2
            sw_min_TK(1) = 2
            sw_max_TK(0) = 12
            sw_max_TK(1) = 12
            ReDim sw_BbnJkj(3)
            ReDim BJKj(3)
            Dim i As Integer
            For i = 0 To 3
                BJKj(i).Init()
            Next
            ReDim CaseName(3, 4)
            ReDim sw_Prn_Hr(4)
            For i = 0 To 4
                ' All five print switches start at 1.
                sw_Prn_Hr(i) = 1
            Next
            sw_Hr_Dmn = 0
            sw_Hr_GKj = 0    ' 桁下面　杭底面等の密度
            sw_EK_Jkj = 0    ' 杭の掘削床付による応力の軽減
            sw_EK_Jkp = 0    '                杭の根入れの表面摩擦力と杭間摩擦力計算
            sw_EK_Ykj = 0    ' 杭の掘削床付による応力の軽減
            sw_EK_Ykp = 0    '                杭の根入れの表面摩擦力と杭間摩擦力計算
            sw_Cal_TK = 0    '  桁高の従来計算
            sw_EDT_HR = 0    ' 出力梁　復元
            Sw_SetPVl = 0    ' 出力梁　復元
            sw_TK_KBR = 0    ' 土圧計算が施工中で完成型式
            sw_KBR_mx = 0    ' 土圧計算施工中最大で完成型式
            sw_Ky_Yat = 0    ' 06.10.16
            sw_Ky_Knn = 0    ' 06.10.16
            sw_Ky_Sgn = 0    ' 06.10.16
            sw_Ky_HkS = 0    ' 06.10.16
            sw_Ky_Sdn = 0    ' 06.10.16
            Sw_SetSvl = 0    ' 復元
        End Sub
        ''' <summary>
        ''' Uses the same cloning rule as Copy_Kihon. KSHH and KSHT are never sized by Init, so the
        ''' source must have them set before copying.
        ''' </summary>
        Sub Copy_CalJoken(ByVal mCal As Cal_Joken_Data)
            sw_KuiNum = mCal.sw_KuiNum.Clone
            KNHH = mCal.KNHH.Clone
            ReDim KSHH(1, KNHH(1))
            KSHH = mCal.KSHH.Clone
            KNHT = mCal.KNHT.Clone
            ReDim KSHT(1, KNHT(1))
            KSHT = mCal.KSHT.Clone
            sw_Hr_Dmn = mCal.sw_Hr_Dmn
            sw_Hr_GKj = mCal.sw_Hr_GKj
            sw_EK_Jkj = mCal.sw_EK_Jkj
            sw_EK_Jkp = mCal.sw_EK_Jkp
            sw_EK_Ykj = mCal.sw_EK_Ykj
            sw_EK_Ykp = mCal.sw_EK_Ykp
            sw_Cal_TK = mCal.sw_Cal_TK
            sw_min_TK = mCal.sw_min_TK.Clone
            sw_max_TK = mCal.sw_max_TK.Clone
            sw_EDT_HR = mCal.sw_EDT_HR
            Sw_SetPVl = mCal.Sw_SetPVl
            sw_Ky_Yat = mCal.sw_Ky_Yat
            sw_Ky_Knn = mCal.sw_Ky_Knn
            sw_Ky_Sgn = mCal.sw_Ky_Sgn
            sw_Ky_HkS = mCal.sw_Ky_HkS
            sw_KyAHkS = mCal.sw_KyAHkS
            sw_Ky_Sdn = mCal.sw_Ky_Sdn
            sw_Ky_AsS = mCal.sw_Ky_AsS
            Sw_SetSvl = mCal.Sw_SetSvl
            sw_Ne = mCal.sw_Ne
            Keta = mCal.Keta
            sw_Prn_Hr = mCal.sw_Prn_Hr.Clone
            CaseName = mCal.CaseName.Clone
            sw_TK_KBR = mCal.sw_TK_KBR
            sw_KBR_mx = mCal.sw_KBR_mx
            sw_Keta_TKK = mCal.sw_Keta_TKK
            sw_Cal_As = mCal.sw_Cal_As
            sw_BbnJkj = mCal.sw_BbnJkj.Clone
            Dim i As Integer
            ' The target's BJKj must already hold four entries from Init.
            For i = 0 To 3
                BJKj(i).ns = mCal.BJKj(i).ns
                BJKj(i).dxi = mCal.BJKj(i).dxi.Clone
                BJKj(i).dxj = mCal.BJKj(i).dxj.Clone
            Next
        End Sub
    End Structure

    '============================================================
    '   最小桁段数　CoBaKuBu_Ksn
    '   Kui-１　shoban計算自動チェック欄の"KCbKN_FB"　Hr-Crntと一致させる
    '============================================================
    Public Structure KMAWS_FB_Data
        Dim Kke(,) As Integer  ' Kke(Kui_Num-1  ,KCbk∞-1)
        Dim Kss(,) As Integer  ' Kss(Kui_Num-1  ,KCbk∞-1)
        Sub Init()
            ReDim Kke(3, 4)
            ReDim Kss(2, 4)
        End Sub
    End Structure
    Public Structure KMAWS_Hr_Data
        '           浮島の場合　FB_Crnt　Hr_Crnt同じ形状の時:1YHK　　杭条の時:HRN
        Dim Kke(,) As Integer  ' Kke(Kui_Num-1  ,KCbk∞-1)
        Dim Kss(,) As Integer  ' Kss(Kui_Num-1  ,KCbk∞-1)

        Sub Init()
            ReDim Kke(6, 15)
            ReDim Kss(5, 15)
        End Sub
    End Structure

    Public Structure EikyoSen_Data
        'KE*(i,j)=n  i=0:施工完 1~3施工中　j=桁Pieces Numbers
        Dim sw_EK_Cal() As Integer  'Ekn.sw_EK_Cal(K_GKt)
        Dim sw_EK_Ptn() As Integer  'Ekn.sw_EK_Ptn(k)
        Dim sw_TK_Ptn() As Integer  'Ekn.sw_TK_Ptn(k)
        Dim sw_TK_Crn() As Integer  'Ekn.sw_TK_Crn(k)

        Sub Init()
            ReDim sw_EK_Cal(3)
            ReDim sw_EK_Ptn(3)
            ReDim sw_TK_Ptn(3)
            ReDim sw_TK_Crn(3)
            Dim i As Integer
            For i = 0 To 3
                sw_EK_Cal(i) = 0
                sw_EK_Ptn(i) = 0
                sw_TK_Ptn(i) = 0
                sw_TK_Crn(i) = 0
            Next
        End Sub
        Sub Copy_EikyoSen(ByVal mEkn As EikyoSen_Data)

            sw_EK_Cal = mEkn.sw_EK_Cal.Clone
            sw_EK_Ptn = mEkn.sw_EK_Ptn.Clone
            sw_TK_Ptn = mEkn.sw_TK_Ptn.Clone
            sw_TK_Crn = mEkn.sw_TK_Crn.Clone
        End Sub
    End Structure
    Public Structure Genk_Data
        Dim GanmaF(,) As Double
        Dim GanmaM(,) As Double
        Dim GanmaI() As Double
        Dim GanmaB(,) As Double
        Dim Cal_Eg(,) As Integer   ' 06.12.18
        Dim Cal_Sg(,) As Integer   ' 06.12.18
        Dim Cal_Tg(,) As Integer   ' 06.12.18
        Dim Cal_Hg(,) As Integer   ' 06.12.18
        Dim sw_FB_osd As Integer   ' 06.12.20
        Dim sw_Wlim As Integer   ' 07.02.13
        Dim sw_SelKBR As Integer   ' 07.04.10
        Dim Wlim(,) As Double   ' 07.02.13
        Dim EpF() As Double   ' 07.02.15 骨材と軌道強度
        Dim TKsg As Double   ' 07.05.07  許容応力度用土工の重量
        Dim mdK2 As Double   ' 07.10.09 78 条の許容応力度　ｋ２
        Dim k2_mrm As Integer      ' 07.10.16 78 条の許容応力度　ｋ２-80.1.1.torr.
        Dim k3_mrm As Integer      ' 07.10.09 78 条の許容応力度　ｋ３-付録に依る
        ''''  側壁計算用パラメーター
        Dim SW_CAL As Integer    '二次側壁が１  0:jbk SW_CAL=0 ,1:cyblの時 SW_CAL=1
        Dim W_C() As Double
        Dim W_B() As Double      'Ck/Kskが幅員６％のm縦断方向の間隔　（二次元で三分間隔の１区間）
        Dim Ganmacb() As Double         'Ck/Kskが幅員６％のm縦断方向の間隔　（二次元で三分間隔の１区間）
        Dim Betae() As Double     'Ck/Kskが幅員６％のmの縦断方向の間隔　（二次元の時は３分間隔の１区間）
        Dim Ganmae() As Double    '基礎杭の地表面に於ける単位容量
        Dim Cb_C() As Double             '二次側壁時のパラメータ　cbの側壁厚
        Dim Cb_Ck() As Double        '二次側壁時のパラメータ始点係数
        Dim Cb_Sk() As Double        '二次側壁時のパラメータ終点係数
        Dim Clim() As Double       ' 06.12.14 limitの幅を決定
        Dim C0() As Double             '二次側壁時のパラメータ 厚定数
        Dim Ci() As Double        ' 06.12.19
        Dim D0() As Double             '二次側壁時のパラメータ 傾定数
        Dim SW_DKCAL As Integer
        Dim SW_DDCAL As Integer
        Dim Dk() As Double             '二次側壁時のパラメータ　杭表面高に於ける土圧幅
        Dim Kk_a() As Double       '二次側壁時のパラメータ　杭表面高に於ける土圧の高さ　終点用-始点用
        Dim Ganmasp() As Double         '''06.12.18 単位体積重量　set = Jbk2.Gpw.Yhh
        Dim SW_Ckval() As Integer        'ckのk-1、６．６４／ｋc-1<wdhの時:0=>土圧幅＝Ck
        Dim Ganmacl As Double      '06.12.12 二次側壁の縦断勾配
        Dim sw_HkyCl_FB() As Integer    '06.12.12 二次側壁　浮島部
        Dim sw_HkyCl_HR() As Integer    ' 06.12.12 二次側壁の縦断勾配
        Dim Depd() As Double        ' 06.12.14
        Dim C_ep() As Double        ' 06.12.14
        Dim D_Fd() As Double        ' 06.12.14
        Dim C__F() As Double       ' 06.12.14
        Dim sw_TKK As Integer   '06.12.14
        Dim SumKm() As Double   '06.12.21
        Dim sw_Cmve() As Integer   ' 07.11.12 計算書の書き方 2種類-種類あり
        Dim Sw_HpN As Integer       ' 07 11 19 機能追加
        Sub Init()
            ReDim GanmaF(13, 3)
            ReDim GanmaM(1, 2)
            ReDim GanmaB(2, 3)
            ReDim GanmaI(6)
            ReDim Cal_Eg(4, 2)
            ReDim Cal_Sg(4, 2)
            ReDim Cal_Tg(4, 1)
            ReDim Cal_Hg(4, 1)
            ReDim Wlim(1, 1)
            ReDim EpF(1)
            ReDim sw_HkyCl_FB(1)
            ReDim sw_HkyCl_HR(1)
            ReDim Cb_C(1)     ' 07.02.12 0 17=>0
            ReDim Cb_Ck(5)
            ReDim W_B(1)
            ReDim Cb_Sk(5)
            ReDim Ganmacb(1)
            ReDim Betae(1)
            ReDim Ganmae(1)
            ReDim SW_Ckval(1)
            ReDim W_C(1)
            ReDim Clim(1)
            ReDim C0(1)
            ReDim Ci(1)
            ReDim D0(1)
            ReDim Dk(1)
            ReDim Kk_a(1)
            ReDim Ganmasp(1)
            ReDim Depd(1)
            ReDim C_ep(1)
            ReDim D_Fd(1)
            ReDim C__F(1)
            Dim i As Integer
            ' Both entries get the same defaults, while all other Genk arrays start at 0.
            For i = 0 To 1        ' 07.03.09
                Depd(i) = 0.000002
                D_Fd(i) = 0.02
            Next 'i
            ReDim sw_Cmve(2)
            ReDim SumKm(1)
            sw_TKK = 0        ' 06.12.20 0=>sw_kel,TKsg 廃止 06.12.12
        End Sub
    End Structure

    Public Structure Sanbashi_Data
        Dim Kihon As KihonData
        Dim Num() As Integer
        Dim KuiSun As KuiSunpo
        Dim Model As Integer
        ' 並行橋の場合
        ' モデル　0:2011適正価格　1:P021
        ' Blgdata.Model　=Chk_Blg.Model と一致してる
        ' Kt_Num  0:全計算　1:構台省略計算
        ' Tujyou　0：通常　1：河川区域内鉄道　（交通量は２両　１：５両　２：１０両）
        ' Tujyou 0:通常の場合
        '橋台構築物
        ' Jufuku() 0,1:単独　2,3:重複
        Dim Kt_Num As Integer                   '構台Sanbashi_DataのNum
        Dim Kt_Kui() As KtlogKuiSunData         ' 2011=4mx123456
        Dim JBK As JobukoData
        Dim GPw As GairyokuData
        Dim TK() As TKData   '最大２橋台
        Dim TKNum As Integer    '2015.07.11 add SushiTab

        Dim DHH() As KT_DMN_Hr_Data
        Dim DHT() As KT_DMN_Hr_Data
        '上部工数量　Blgdata.GPw.PYhh(,)用 Blgdata.GPw.PYht(,)用

        Dim GHK() As GYK_Hr_Data 'Blgdata.GBk.GHK(ks)ks=0:上流１　=1:上流２　=2:下流１　=3:下流２　 KYAD=　桁下面
        Dim DKJ() As DKJ_Hr_Data 'Blgdata.GSK.DKJ(ks)ks=0:上流１　=1:上流２　=2:下流１　=3:下流２　 KYAD=　桁下面
        Dim Cal As Cal_Joken_Data
        Dim Ekn As EikyoSen_Data
        Dim Gnk As Genk_Data

        Dim CbFB As KMAWS_FB_Data
        Dim CbHr() As KMAWS_Hr_Data
        ' NAGANO1に適用に適用（NagKNJ.bas）
        Dim sw_cpy_Kui As Integer()
        Dim sw_cpy_Fsk As Integer()
        Dim sw_cpy_Dos As Integer()
        Dim sw_cpy_Gyk As Integer()
        Dim sw_cpy_Cal As Integer()
        Dim Nm_cpy_Kui As Integer()
        Dim Nm_cpy_Fsk As Integer()
        Dim Nm_cpy_Dos As Integer()
        Dim Nm_cpy_Gyk As Integer()
        Dim Nm_cpy_Cal As Integer()

        ''' <summary>
        ''' DHH, DHT and GHK are not created here. Redim_KT_DMN_Hr_Data and Redim_KT_GYK_Hr_Data
        ''' must follow, or those arrays keep whatever they held before.
        ''' </summary>
        Sub Init()
            Kihon.Init()
            KuiSun.Init()
            ReDim Num(3)
            JBK.Init()
            GPw.Init()
            ReDim DKJ(3)
            ' Cal.Init sets sw_min_TK, which every HariData.Init reads through Blgdata.
            Cal.Init()
            Ekn.Init()
            Gnk.Init()
            CbFB.Init()
            ReDim CbHr(3)
            Dim i As Integer
            For i = 0 To 3
                DKJ(i).Init()
                CbHr(i).Init()
            Next
            ReDim sw_cpy_Kui(1)     ' NAGANO1用
            ReDim Nm_cpy_Kui(1)     ' NAGANO1用　
            ReDim sw_cpy_Dos(1)     ' NAGANO1用
            ReDim Nm_cpy_Dos(1)     ' NAGANO1用　
            ReDim sw_cpy_Fsk(3)     ' NAGANO1用
            ReDim Nm_cpy_Fsk(3)     ' NAGANO1用　
            ReDim sw_cpy_Gyk(3)     ' NAGANO1用
            ReDim Nm_cpy_Gyk(3)     ' NAGANO1用　
            ReDim sw_cpy_Cal(1)     ' NAGANO1用
            ReDim Nm_cpy_Cal(1)     ' NAGANO1用　
            ' NAGANO1　すべて0として良い。構台間全てのGridでループするのであればデフォルトは０
            sw_cpy_Kui(0) = 1
            sw_cpy_Kui(1) = 1
            sw_cpy_Fsk(0) = 1
            sw_cpy_Fsk(1) = 1
            sw_cpy_Fsk(2) = 1
            sw_cpy_Fsk(3) = 1
            sw_cpy_Dos(0) = 1
            sw_cpy_Dos(1) = 1
            sw_cpy_Gyk(0) = 1
            sw_cpy_Gyk(1) = 1
            sw_cpy_Gyk(2) = 1
            sw_cpy_Gyk(3) = 1
            sw_cpy_Cal(0) = 1
            sw_cpy_Cal(1) = 1
        End Sub
        ''' <summary>
        ''' Gives DHH and DHT two entries each, and each entry two KP entries of 101 sections,
        ''' whatever Num holds.
        ''' </summary>
        Sub Redim_KT_DMN_Hr_Data()  ' New の後に必ず実行
            ReDim DHH(1)
            ReDim DHT(1)
            ' Model　モデル（2011-0;P021-1）=1　場合　主桁変数の組み換えが必要になる -- ◇P021と2011適正価格
            Dim KY As Integer
            Dim NS As Integer
            For KY = 0 To 1
                ReDim DHH(KY).KP(1)     ' 新幹線対応　4-対応　その場合　2を4に変更
                ReDim DHT(KY).KP(1)
                For NS = 0 To 1
                    ReDim DHH(KY).KP(NS).Dmn(100)
                    ReDim DHT(KY).KP(NS).Dmn(100)
                    Dim i As Integer
                    For i = 0 To 100
                        DHH(KY).KP(NS).Dmn(i).Init()
                        DHT(KY).KP(NS).Dmn(i).Init()
                    Next
                Next
            Next
        End Sub
        ''' <summary>
        ''' Resizes the section results to the counts in Num and Kihon.KuiCount, keeping existing
        ''' entries through Preserve. With sw=0 they keep their values, and any other sw zeroes
        ''' them. Num and Kihon.KuiCount must already be sized by Init before this runs.
        ''' </summary>
        Sub Redim_KT_DMN_Hr_Data(ByVal sw As Integer) 'snp_rimの直後に実行 
            ' ｓｗ=0 　初期化←新しいデータの時
            'sw=1 M(,)～と　S(,)～の隣接セルのコピー
            'ただしNum(0,2)が１だった場合(新しいデータだった場合はNum＝0にする）
            '  Num(0)=2 がデオルトなのでセットする
            Dim Ks As Integer
            Dim i As Integer
            Dim Num2(1) As Integer
            Dim KY As Integer
            ReDim Preserve DHH(1)
            ReDim Preserve DHT(1)

            Num2(0) = 0
            Num2(1) = 0
            ' A count below 1 would give Dmn no entries or a negative bound. Sizing therefore uses
            ' 2 here, and Num2 records that the count must go back to 0 afterwards.
            If Num(0) < 1 Then
                Num(0) = 2
                Num2(0) = 1
            End If        ' NAGANO1
            If Num(2) < 1 Then
                Num(2) = 2
                Num2(1) = 1
            End If        ' NAGANO1
            ' DHH(0) and DHH(1) end up with identical shapes, as do DHT(0) and DHT(1). DHH follows
            ' Num(0) and KuiCount(0), and DHT follows Num(2) and KuiCount(1).
            For KY = 0 To 1
                ReDim Preserve DHH(KY).KP(1)     ' 新幹線対応　4-対応　その場合　2を4に変更
                ReDim Preserve DHH(KY).KP(0).Dmn(Num(0) - 1)
                For i = 0 To Num(0) - 1
                    DHH(KY).KP(0).Dmn(i).Init(sw)
                Next
                ' KP(1) holds one section fewer than KP(0) when the row has more than one pile.
                ' Example: Num(0)=3 and KuiCount(0)=2 give KP(0).Dmn 3 entries and KP(1).Dmn 2.
                If Kihon.KuiCount(0) > 1 Then
                    Ks = Num(0) - 1
                Else
                    Ks = 0
                End If

                ' When KuiCount(0) is 1 or less, Ks is 0 and the upper bound becomes -1. That
                ' leaves KP(1).Dmn as an empty array rather than Nothing, so loops over it run
                ' zero times.
                ReDim Preserve DHH(KY).KP(1).Dmn(Ks - 1)

                For i = 0 To Ks - 1
                    DHH(KY).KP(1).Dmn(i).Init(sw)
                Next
                ReDim Preserve DHT(KY).KP(1)
                ReDim Preserve DHT(KY).KP(0).Dmn(Num(2) - 1)
                For i = 0 To Num(2) - 1
                    DHT(KY).KP(0).Dmn(i).Init(sw)
                Next
                If Kihon.KuiCount(1) > 1 Then
                    Ks = Num(2) - 1
                Else
                    Ks = 0
                End If
                ReDim Preserve DHT(KY).KP(1).Dmn(Ks - 1)
                For i = 0 To Ks - 1
                    DHT(KY).KP(1).Dmn(i).Init(sw)
                Next
            Next
            ' This puts back 0 for any count that was raised to 2 above, so Num(0) or Num(2) still
            ' reads 0. The arrays keep the 2 entries they were sized to. Num2(0) belongs to Num(0)
            ' and Num2(1) to Num(2).
            For KY = 0 To 1
                If Num2(KY) <> 0 Then
                    Num(2 * KY) = 0
                End If
            Next
        End Sub
        Sub Redim_KT_GYK_Hr_Data()  ' New の後に必ず実行
            ReDim GHK(3)
            Dim KY As Integer
            Dim Ns As Integer
            For KY = 0 To 3
                ' MAXTK is used as an upper bound, so each GYK array holds MAXTK+1 = 51 entries,
                ' all zeroed by Init(1).
                ReDim GHK(KY).GYK(MAXTK)
                For Ns = 0 To MAXTK
                    GHK(KY).GYK(Ns).Init(1)
                Next
            Next
        End Sub
    End Structure
    Public Structure Shoban_Data
        Public sw_TKE As Integer '1 = 1 FootBoadで

        Public sw_H13 As Integer  ' Ｈ13道示対応
        Public Hhk As Double
        Public Eta As Double
        Public sw_TKs As Integer ' 0:前後段併用TK  1:前後段個別TKの時使用
        Public Pich(,,) As Double
        Public YKkb(,,) As Double
        Public Sykn(,,) As Integer
        ' Pich#(Kui_num-1,1,1)   1:改訂後　2:改訂前　TK_KA=1 =>Pich#(K_Knn < 4)
        '　　　　　　　　　　　　2:上下段前後
        Public Fkkn(,,) As Integer
        ' a(n),b(n)の高さ　土工線との勾配係数　jbkv103,reモジュール
        ' DKJ#(2,ks,np)   ac=0:a  1:c garied nasi
        ' DKJ#(5,np)
        ' '  DKJ#(6,ks)    0:総数　1:鋼製用
        Public llx As Double   '構台補強追加-左丁張り左側ピース&主桁上面
        Public lly As Double   '構台補強追加-左丁張り左側ピース&主桁上面
        Public lbx As Double   '    ''   左丁張り右側
        Public lby As Double   '    ''   左丁張り右側
        Public ldx As Double   '    ''   左丁張り左側
        Public ldy As Double   '    ''   左丁張り左側

        Public Atu As Double
        Public sww As Integer
        Public Dsw As Integer
        Public mdR As Double                    '02 05 20
        '①
        Public hn3 As Double
        Public hnF As Double
        ' 橋箱の表面幅、高さの決定
        Public psw As Integer

        '向き２
        ' pt1代表　
        '0:2011適正価格の計算書
        '1:P-021-2
        Public Sdx As Single
        Public Sdy As Single
        Public Edx As Single
        Public Edy As Single

        Public pt1 As Integer                    '02 05 20
        Public pt2 As Integer
        Public jfk As Integer
        '工事完成により構台計算へと移行

        Sub Init_FB()
            ReDim Preserve Pich(1, 1, 1)
            ReDim Preserve YKkb(1, 1, 1)
            ReDim Preserve Sykn(1, 1, 1)
            ReDim Preserve Fkkn(1, 1, 1)
            hn3 = 0.0
            hnF = 0.0
            llx = 0.0
            jfk = 0
            ' Hhk=1.0 and Eta=0.8 are applied only while psw is 0, so other values survive a
            ' repeat call. Preserve keeps existing Pich, YKkb, Sykn and Fkkn values at shape
            ' (1,1,1).
            If psw = 0 Then
                Hhk = 1.0                  'H13.03.10
                Eta = 0.8                  'H13.03.10
            End If
        End Sub

        Sub Init_FB(ByVal sw As Integer)
            ReDim Preserve Pich(1, 1, 1)
            ReDim Preserve YKkb(1, 1, 1)
            ReDim Preserve Sykn(1, 1, 1)
            ReDim Preserve Fkkn(1, 1, 1)
            hn3 = 0.0
            hnF = 0.0
            jfk = 0
            If psw = 0 Then
                Hhk = 1.0                  'H13.03.10
                Eta = 0.8                  'H13.03.10
            End If
            ' Only this overload stores sw in Dsw; the parameterless one leaves Dsw unchanged.
            Dsw = sw
        End Sub

    End Structure
    Public Structure Jobuko_Hari_Data
        '1-size-Hr数   Kui_Num=count up &  np=0
        ' Lに並び　'１次元データだがsection_numは
        Dim np As Integer            'No.of H-Size size
        '                    Kui_Num　or　幅員割り等によりEnd順番の追加(1番の右側のデータ独立)
        Dim L() As Double            '10個を最大とする設定　幅員+構台側面?(万が")
        Dim B() As Double            '　西行ｆ線と側線の幅(構台桁、三次元の場合)
        Dim H() As Double
        Dim ShBAtsu As Double   'Shoba番号の
        Dim ykk_Tgn As Double   '管理幅員のy座標
        Dim sw_J_Cal As Integer 'bug　sw_HKs_sgとsw－HKs_hgの
        Dim ns As Integer

        ' 幅員に分割がある場合の比較のための位置データ
        Dim Pos() As Double            ' yi/2

        Dim Sgj() As Double
        ' Kui_Num=2 '         siteに於ける計算位置

        Dim KTKj() As Double
        Dim TBKj() As Double            ' TK_BAKU%()　土羽勾配の逆数(1:土羽勾配１：ｎ１=1,)
        Dim SBswL() As Integer  ' DellTK2,LinesDKJIndex  下部工出力  改定前後
        Dim SBswR() As Integer  ' DellTK2,LinesDKJIndex  下部工出力  改定前後

        Dim SKj() As SKju_Data       ' 四種のTKのﾊﾟｰﾀﾝ
        'SBswR()、sw_TKK　でpitch_sbn.Skj(sw_TKK).CS(No.).CSnameが決まる

        Dim sw_GYK_st() As Integer ' 2次元の必要区間を判断　"（TKjt=2=>GYK出力)
        '                        TKの結果を見てから決めるため　配列で保持している
        Dim SWKj() As Integer          ' Shoban.Sykn_DHT(KY,1)
        Dim sw_TKK As Integer       ' TKEの時の選択

        'H*_NS[K_Jkj(l),KHsj_sg(m)]　　H=間隔数　NS=計算数
        'H*[K_Jkj(l),KHsj_sg(m),L]　　H=間隔数　NS=間隔数
        'H*_I[K_Jkj(l),KHsj_sg(m),L]
        'sw_HKs_sg()  + 　根入れの起点　+'04.02.02
        'sw_HKs_hg()  +   橋脚の高さへの起点　+'04.02.02
        Dim sw_HKs_sg As Integer
        Dim sw_HKs_hg As Integer
        Dim sw_Stn_St As Integer   '' 06.12.14 桁基点の整値の読み込み
        Dim sw_Stn_ds As Integer   '' 06.12.14 桁基点の整値の読み込み

        Public Structure CASE_Data
            Dim HK() As FUGO_Data         ' HK()=0:Height sg()　=1 Height_nbr()  

        End Structure
        Public Structure FUGO_Data
            Dim KTKj_g() As Double
            Dim TBKj_g() As Double
        End Structure
        Public Structure SKju_Data
            Dim CS() As CASE_Data
        End Structure

        Public Hr() As HariData      ' １杭に対して１データ　Hr#(idx-bng)
        Sub Init()
            ReDim L(100)             ' 高さ相対値設定　基本設定値
            ReDim H(100)
            ReDim B(100)             ' 側線と杭の距離
            ReDim Pos(100)           ' yi/2
            ReDim Sgj(100)
            ReDim TBKj(1)
            ReDim SWKj(1)

            Dim i As Integer
            Dim j As Integer
            Dim k As Integer
            ReDim sw_GYK_st(3)
            ReDim SKj(1)
            For i = 0 To 1
                ReDim SKj(i).CS(3)
                For j = 0 To 3
                    ReDim SKj(i).CS(j).HK(1)
                    For k = 0 To 1
                        ReDim SKj(i).CS(j).HK(k).TBKj_g(1)
                    Next
                Next
            Next
            sw_TKK = 0
            '+04.02.01
            sw_HKs_sg = 0
            sw_HKs_hg = 0
            '+'04.02.01
            ShBAtsu = 0.0
            ykk_Tgn = 0.0
            sw_J_Cal = 0           ' bug　sw_HKs_sgとsw－HKs_hgの
            SWKj(0) = 1
            SWKj(1) = 1
            sw_Stn_St = 0
            sw_Stn_ds = 0

        End Sub
        ''' <summary>
        ''' Needs Init first, because SKj(i).CS(j).HK(k) must already exist. KTKj and every KTKj_g
        ''' get m entries, SBswL and SBswR get m+1, and Hr gets n. Example: m=3, n=2 gives KTKj 3,
        ''' SBswL 4 and Hr 2.
        ''' </summary>
        Sub Init_Hr(ByVal m As Integer, ByVal n As Integer) ' 02 04 09
            ReDim Preserve KTKj(m - 1)
            ReDim Preserve SBswL(m)
            ReDim Preserve SBswR(m)
            ' Preserve keeps the existing HariData entries, whose psw is already 1, so calling
            ' Init_Hr again resets nothing in them. Only entries added by a larger n get the
            ' defaults. n=0 leaves Hr empty.
            ReDim Preserve Hr(n - 1)
            Dim i As Integer
            For i = 0 To n - 1
                Hr(i).Init()
            Next

            For i = 0 To 1          ' 新幹線　4-対応　その場合　2を4に変更
                Dim j As Integer
                For j = 0 To 3
                    Dim k As Integer
                    For k = 0 To 1
                        ReDim SKj(i).CS(j).HK(k).KTKj_g(m - 1)
                    Next
                Next
            Next
        End Sub
    End Structure
    Public Structure HariData
        Dim TKDan() As Integer
        Dim TKDN(,) As Integer
        Dim TKKN(,) As Integer       ' 06.12.20
        Dim jkTK() As Double
        Dim jkBh() As Double
        Dim ykBh() As Double
        Dim HKsm() As Double           '04.12.01
        Dim HKss() As Double           '04.12.01
        Dim TGKs_bz As Double                   '05.06.22
        Dim HTK As HariHokyoData
        Dim Stn_Pos As Double
        ' '06.12.14 検土の座標 s=>x
        ' '06.12.14 hnkの座標 h=>y
        Dim psw As Integer

        Sub Init()
            ReDim Preserve TKDan(1)
            ReDim Preserve TKDN(1, 2)
            ReDim Preserve TKKN(1, 2)       ' 06.12.20
            ReDim Preserve ykBh(1)
            ReDim Preserve jkBh(1)
            ReDim Preserve jkTK(1)
            ReDim Preserve HKsm(1)           '04.12.01
            ReDim Preserve HKss(1)           '04.12.01
            ' psw makes the defaults apply once per entry. A fresh entry has psw 0, gets the
            ' defaults and is set to 1. Later calls only resize with Preserve and leave its values
            ' alone.
            If psw = 0 Then
                Dim i As Integer
                Dim j As Integer
                For i = 0 To 1
                    For j = 0 To 2
                        ' This reads the global Blgdata, not the structure that owns this entry,
                        ' including for entries inside Chk_Blg. Blgdata.Cal.Init must therefore
                        ' run before the first HariData.Init, or sw_min_TK is Nothing. With the
                        ' Cal.Init defaults, TKKN is filled with 2.
                        TKKN(i, j) = Blgdata.Cal.sw_min_TK(1)
                    Next
                    HKsm(i) = 1          '04.12.01 =0.6=>1
                    HKss(i) = 1          '04.12.01
                Next
                HTK.Angl = 90
                HTK.Pich = 0.0
                HTK.Cple = 0.0
                HTK.TKei = 0
                TGKs_bz = 1.0
                psw = 1
            End If
        End Sub
    End Structure

    Public Structure KuiSunpo
        'AEBN-2Kui,,,,,,
        'Taiyo_Nensu(kb)   :杭先端支持地盤の太陽軸梁応力度(桁先端と同じ集計表となる)
        'Denki_Nensu(kb)   :杭先端支持地盤の電機軸梁応力度(桁先端と同じ集計表となる)
        'Denki_Ritsu(kb)   :杭先端支持地盤が軟岩の場合の割れ目に注水加圧した時の応力度集計表Tension(0.7MPa計算書)用(桁先端と同じ集計表となる)

        Dim KuiTop As Integer '$1  TKlgKui 'Kui１段の杭の時の本数 1:Fixed　2：集中  '=>2010/08/11
        Dim KuiCut As Integer   '$2
        Dim JijuSW As Integer '$11
        '       =0:単杭の深さから掘削し側壁を構築
        '       =1:必要な基礎杭を予め打設して掘削施工
        Dim KuiUme As Integer '$14  'SaropiDat #7  Jmpup    0<
        Dim KuiTob As Integer '$15             '02 05 21 ''AEBN  1-TOB  0"
        Dim KuiBne As Integer '$16  'SaropiDat #8  Jmpdn    0<
        Dim KuiHky As Integer '$17  'SaropiDat #25 kuiHKY   0"
        ' 06.08.30 k-y 01 02 Tajokei_Cal.sw_KvAc
        Dim sw_KvAc As Integer          '06/08/30
        '20150709 ADD
        Dim Seko_H As Integer '$7 'KtlgKuiSun #6 Seko_H (2)	指定しない=0, 範囲を指定する=1, 個別指定にする=2(2020/08/11 Add)
        Dim Naka_H As Integer '$8 'KtlgKuiSun #7 Naka_H	杭高さ単独	杭高さ複数(2020/08/11 Long)　杭と主桁の下端との接続方法	杭高さ複数(2020/08/11 Long)

        ' TKlgKui.um(NUM)　0:入力有 1:入力NASI
        Dim sw_smsl As Integer          '05.04.14  0+1で三次元解析 sw_smsl%(n)
        '                                                          *2-計算しない&外力出力
        '    計算書出力　K_Jkj ks SHjtbl の要の事典
        '   nの意味
        '　　　5:WIND　と　地震時の荷重時
        '　　　6:WIND　の時
        '　　　7:地震時の時
        Dim Taiyo_Nensu() As Double
        Dim Denki_Nensu() As Double
        Dim Denki_Ritsu() As Double

        Sub Init()
            ReDim Taiyo_Nensu(1)
            ReDim Denki_Nensu(1)
            ReDim Denki_Ritsu(1)
            KuiTop = 0
            JijuSW = 0
            KuiUme = 0
            KuiTob = 0
            KuiBne = 0
            KuiHky = 0
            Seko_H = 0
            Naka_H = 0
            sw_smsl = 0
            sw_KvAc = 0 '   06.08.30
        End Sub
        Sub Copy_KuiSun(ByVal mKui As KuiSunpo)
            Denki_Ritsu = mKui.Denki_Ritsu.Clone
            Denki_Nensu = mKui.Denki_Nensu.Clone
            Taiyo_Nensu = mKui.Taiyo_Nensu.Clone
            KuiTob = mKui.KuiTob
            KuiUme = mKui.KuiUme
            KuiTop = mKui.KuiTop
            KuiBne = mKui.KuiBne
            KuiCut = mKui.KuiCut
            KuiHky = mKui.KuiHky
            Seko_H = mKui.Seko_H
            Naka_H = mKui.Naka_H
            JijuSW = mKui.JijuSW '     数量出力用
            sw_smsl = mKui.sw_smsl
            sw_KvAc = mKui.sw_KvAc
        End Sub
    End Structure
    Public Structure GairyokuData
        'Site 07 01 15
        Dim yHH As Integer        'FB.Crnt =1(一定)=1 ='Hr.Crnt'1=＞yHH=0
        '         =2(段階)=2　両off的付けはyHH=1　部分関数　
        Dim yHT As Integer
        Dim PYhh(,) As Double        '荷重ススタート時（TKnk）に設定する　
        Dim PYht(,) As Double
        Dim Setgn() As Double   '-06.12.26-
        Dim Kenin() As Double   '-06.11.28- 根入れ
        Dim FKaju(,,) As Double   '06.11.03
        'Entry用

        Dim Wm As Double
        Dim Hm As Double
        Dim KT_Name(,) As String 'STlbl
        Dim Qu As Double
        'F_Input用
        Dim J_Kj_s() As Double            ' 06.11.22
        Dim J_Kj_h() As Double
        Dim sw_yat As Integer  ' 07.01.26
        Dim sw_ycl As Integer  ' 07.01.26
        Dim sw_zcl As Integer  ' 07.01.26

        Sub Init()
            ReDim J_Kj_s(1)     ' 06.11.22
            ReDim J_Kj_h(1)
            ReDim KT_Name(3, 3)
            ' Two rows of 22 values each (bounds 1 and 21).
            ReDim PYhh(1, 21)
            ReDim PYht(1, 21)
            ReDim FKaju(3, 1, 1)
            ReDim Setgn(1)      '-06.12.26-
            ReDim Kenin(1)      '-06.11.28- 根入れ
            Wm = 0.0
            Hm = 0.0
        End Sub
    End Structure

    '   用途：NagKNJ.bas内Function Check_BoxType()使用
    '   対象ページ：NAGANO1　人と計算データが相違していたため、軌道床板用フラグを用意　補正なしをセット
    Public Structure JobukoData
        Dim Snp() As JbkSunData
        Dim Jiju As Double                ' 地中梁長さ
        Dim HosoJiju As Double            ' 地中梁高さ 外力一般の時  ReFer by NG_BLgke 204-
        Dim HosoAtsu As Double            ' 地中梁厚さ 外力一般の時  ReFer by NG_BLgke 204-
        Dim Bn_Atsu As Double             ' 桁下面長さ
        Dim Bn_Atsu_T() As Double         ' TK毎の桁下面長さ(Default=Bn_Atsu)
        Dim W_Atsu As Double              ' 河床の中心～桁下面
        Dim W_Jiju As Double              ' 桁上面～河床の中心
        Dim WHAtsu As Double              ' 加算杭底面～河床の中心
        Dim WHJiju As Double              ' 加算杭上部～河床の中心
        Dim WEpron As Double              ' EpRoad-底面～河床の中心
        '構台景青の上部工の杭、基礎を
        '60　60　に続いて番号
        Dim np_FBn() As Integer   ' Shoban *KFB
        Dim HSp() As Shoban_List      '添字 2×TK_Num FB_Num
        Dim np_FBt() As Integer   ' List Number
        Dim tHH() As Shoban_List
        Dim tHT() As Shoban_List

        Dim np_FBgk As Integer    ' 浮島計算数
        Dim FBgk() As Shoban_Data   ' 2×(1st)×(Omote_Ura 2)×TK_Num M.Pich ～J3x
        ' HSd.FBh  Footing が浮島に有る場合のpararell

        Dim sw_FSPN As Integer
        Dim sw_BXY_3fx As Integer
        Dim TBC() As Integer
        Dim GKC() As Integer
        Dim sw_JBKD As Integer            ' 04.06.07
        Dim sw_ShoSB As Integer
        'AEBN
        Dim sw_JBK_PIN() As Integer  '   杭の鉛直荷重による支持力照査 0+1;floc 2;srpfpk 4; 2+4;bp_calc
        Dim sw_PIN_JKN() As Integer  '      0+1;計算書　2:集計表　3:片持

        Dim sw_SHr_cal As Integer          ' 底盤設計	"計算()非表示)" Jmpup Jmpdn "とcalc_bottom()のparameter"
        Dim sw_BTN_Jsn As Integer
        Dim sw_ShrTb_TbHH As Integer       '  told hnrＴＴＴｉなし　<=>　ＴＴＴＴａ有（変更箇所)
        Dim sw_ShrTb_JsnW As Integer       '  外力 ① <=>　④有 　適正なら0　07.05.10
        Dim sw_FPt_Cal As Integer          '06.12.01 計算しない場合0 K_DHH_Hr
        Dim RC() As Jobuko_Hari_Data    ' 1　start　　=1 系統　1,2-20 浮島台
        '   新幹線対応（構台の桁が増加）上部工4、下部杭も4に増加
        '   N=0 構台配置　=1:浮島台（中間）=2　エンド浮島台 最大4-4

        Sub Init()
            ReDim Snp(1)
            Dim ks As Integer
            For ks = 0 To Snp.Length - 1
                Snp(ks).Init()
            Next
            ReDim np_FBn(1)
            ReDim np_FBt(1)
            np_FBn(0) = 0
            np_FBn(1) = 0
            np_FBt(0) = 0
            np_FBt(1) = 0
            np_FBgk = 0
            ' HSp, tHT and tHH each start with one list holding one Shoban_Data, so index 0 exists
            ' without a further ReDim.
            ReDim HSp(0)
            ReDim HSp(0).FBn(0)
            ReDim tHT(0)
            ReDim tHT(0).FBn(0)
            ReDim tHH(0)
            ReDim tHH(0).FBn(0)
            ReDim FBgk(0)
            Bn_Atsu = 0.0
            ReDim Bn_Atsu_T(3)
            ReDim TBC(3)
            ReDim GKC(3)
            ' RC(i).Init leaves KTKj, SBswL, SBswR and Hr unsized, so Init_Hr must follow before
            ' they are used.
            ReDim RC(3)
            Dim i As Integer
            For i = 0 To 3
                RC(i).Init()
            Next
            W_Atsu = 0.0
            W_Jiju = 0.0
            WHAtsu = 0.0
            WHJiju = 0.0
            WEpron = 0.0
            sw_FSPN = 0
            sw_BXY_3fx = 0
            Jiju = 0.0
            HosoJiju = 0.0
            HosoAtsu = 0.0
            sw_ShoSB = 0           '軸方向杭本数（杭本数計算）
            ReDim sw_JBK_PIN(3)
            ReDim sw_PIN_JKN(3)
            For i = 0 To 3
                sw_JBK_PIN(i) = 0
                sw_PIN_JKN(i) = 0
            Next
            sw_SHr_cal = 0
            sw_ShrTb_TbHH = 0
            sw_ShrTb_JsnW = 0      '07.05.11
            sw_FPt_Cal = 0     ' 06.12.01 計算しない場合0
        End Sub
    End Structure

    Public Structure JbkSunData
        Dim a() As Double
        Dim dmb() As Double              ' 基本の計算幅

        Dim b As Double
        Dim c As Double
        Dim d As Double
        Dim e As Double
        Dim f As Double
        Dim g As Double
        Dim SH_Ptn() As Integer                 ' 05.06.28 sw_HenkAF()

        Sub Init()
            ' 41 entries each, indexes 0 to 40.
            ReDim a(40)
            ReDim dmb(40)
            b = 0.0
            c = 0.0             'a_baの勾配　左から右へ(ORホワイチングwise)
            d = 0.0
            e = 0.0
            f = 0.0
            g = 0.0
            ReDim SH_Ptn(1)
        End Sub
    End Structure

    ' KT_DMN_Hr_Data  1:Kui_Num  2:代表　3:Sw_FuksiKatem 点位置　4: 河川横断図　
    'shoban.FuksiFB.KP(1).Dmn(0).Init　でＯｋ

    Public Structure HariHokyoData
        Dim TKei As Integer '杭床掘の診断にある杭本数以外にＴＫeiが１棟二本以上の場合あり(05.07.14)
        Dim Pich As Double
        Dim Angl As Double
        Dim Cple As Double
        Dim Ashk As Double
    End Structure
    Public Structure KtlogKuiSunData
        Dim Ns As Integer                       '0:mae no hhk 1:構台と同じ
        Dim Kuikei As Double
        Dim Atsu() As Double
        Dim a() As Double
        Dim Im() As Double
        Dim z() As Double
        Dim r() As Double
    End Structure
    Public Structure Shoban_List
        Dim FBn() As Shoban_Data
    End Structure


#End Region

End Module
