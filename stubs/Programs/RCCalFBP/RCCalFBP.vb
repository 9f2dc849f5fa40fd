' RCCalFBP.exe(床版解析の計算エンジン)の代わり。構造解析はしない。
' 計算(frmMain.MenuCommands.vb MenuItem_CalRun_Click)が最初に起動し、CFB_FLG を確かめてから Cal_Shgn.csv
' (Cal_Common_RT.Read_CalShgn)、SW_EDT_HR.csv(Read_EDT_HR)、FBp_Data.csv(FILE_IO_FB.Read_FBpData)を
' 読む。これらをプロジェクトのデータ RCJ_WIN.CAL の値で書く。床版は検討する床版(床版の一覧の各床版で
' 計算方法が「検討しない」でないもの)ごとに 1 つ、断面と鉄筋は RCJ_WIN.CAL のその床版の値、断面力は
' 床版の自重と舗装の自重を 2 方向に分けた帯板の両端固定(片持ち梁は片持ち)の式で求める。
Module RCCalFBP

    Sub Main()
        ' If RCJ_WIN.CAL is missing, every value reads as 0 and no slab is found, but all four
        ' files are still written.
        Dim D As New CalData("RCJ_WIN.CAL")
        Write_Lines("Cal_Shgn.csv", Cal_Shgn(D))
        ' 鉄筋照査の考え方の 2 つ目の値が sw_EDT_HR
        Write_Lines("SW_EDT_HR.csv", {Csv(D.Item("鉄筋照査の考え方", 1))})
        ' 版 / f0,g0,f1,g1 / 床版の照査の指定 3 行 / 床版数 / 床版ごとの値
        Dim FBp As New List(Of String) From {D.Version.ToString, Csv(0, 0, 0, 0)}
        FBp.AddRange(D.Check_Lines(0))
        Dim Slabs As List(Of Integer) = Slab_Rows(D)
        ' The count comes before the slab records, and Slab writes 19 lines for each one, so
        ' FBp_Data.csv has 6 + 19·count lines.
        FBp.Add(Slabs.Count.ToString)
        For Each r As Integer In Slabs
            FBp.AddRange(Slab(D, r))
        Next
        Write_Lines("FBp_Data.csv", FBp)
        ' The flag is written last, so when the caller finds CFB_FLG, the files it then reads are
        ' already complete.
        Write_Flag("CFB_FLG")
    End Sub

    ''' <summary>
    ''' 計算に必要な定数 Cal_Shgn.csv の新しい書式(1 行目 "版,1001"、対になる値は 2 組)。行の順と
    ''' 値の位置は Read_CalShgn のもの。
    ''' </summary>
    Private Function Cal_Shgn(ByVal D As CalData) As List(Of String)
        Dim L As New List(Of String)
        Dim i, r As Integer
        L.Add(D.Version & ",1001")
        r = D.Find("材料係数")                    'Gm
        For i = 0 To 1
            L.Add(Csv(D.Fld(r + i, 0), D.Fld(r + i, 1), D.Fld(r + i, 2)))
        Next
        r = D.Find("荷重係数")                    'Gf
        For i = 0 To 11
            L.Add(Csv(D.Fld(r + i, 0), D.Fld(r + i, 1), D.Fld(r + i, 2), D.Fld(r + i, 3)))
        Next
        r = D.Find("構造物係数　梁")              'Gi(0-5)、Gi(6) は床版
        L.Add(Csv(D.Fld(r, 0), D.Fld(r, 1), D.Fld(r, 2), D.Fld(r + 1, 0), D.Fld(r + 1, 1), D.Fld(r + 1, 2),
                  D.Item("構造物係数　床版")))
        r = D.Find("部材係数")                    'Gb
        For i = 0 To 2
            L.Add(Csv(D.Fld(r + i, 0), D.Fld(r + i, 1), D.Fld(r + i, 2), D.Fld(r + i, 3)))
        Next
        ' S_Sekkei,KPtn0,KPtn1(KPtn は計算の種類の次の行)
        r = D.Find("計算の種類")
        L.Add(Csv(D.Fld(r, 0), D.Fld(r + 1, 0), D.Fld(r + 1, 1)))
        ' Eck,Ess,Fck,Fuk,Fyk,SGsa
        L.Add(Csv(D.Item("上部工コンクリートのヤング係数"), D.Item("上部工鉄筋のヤング係数"),
                  D.Item("上部工コンクリートの設計基準強度"), D.Item("上部工鉄筋の引張強度"),
                  D.Item("上部工鉄筋の引張降伏強度"), D.Item("上部工鉄筋の許容応力度")))
        ' H_Atsu,Jiju,H_Jiju,sw_min_TK0,1,sw_max_TK0,1
        r = D.Find("鉄筋の下限値")
        L.Add(Csv(D.Item("舗装厚"), D.Item("床版自重"), D.Item("舗装自重"),
                  D.Fld(r, 0), D.Fld(r, 1), D.Fld(r, 2), D.Fld(r, 3)))
        ' sw_yat,sw_ycl,sw_zcl,wm,hm,Qu,sw_Ky_Yat,sw_Ky_Knn,sw_Ky_Sgn,sw_Ky_HkS,sw_Keta_TKK,Marume,
        ' sw_Ky_Sdn,sw_Cal_As,(空き),sw_KyAHkS,sw_Ky_AsS(17 の値の書式)
        Dim s As Integer = D.Find("鉄筋照査の考え方")
        Dim k As Integer = D.Find("桁丸めの方法")
        ' The row keeps all 17 positions, with 0 at positions 1-3, 6 and 15, so every later value
        ' stays in its place.
        L.Add(Csv(0, 0, 0, D.Item("海水の単位体積重量"), D.Item("波高"), 0,
                  D.Fld(s, 3), D.Fld(s, 4), D.Fld(s, 5), D.Fld(s, 6), D.Fld(k, 2), D.Fld(k, 0),
                  D.Fld(s, 7), D.Fld(k, 3), 0, D.Fld(s, 9), D.Fld(s, 10)))
        ' SW_Wlim,sw_Cal_TK,sw_STK,sw_EDT_HR,m_dk2,(3 つ空き),sw_TK_KBR,sw_SelKBR,sw_KBR_mx
        ' 耐久性の値の行(項目名なし)は水セメント比の前: Wlim 2 行、EpF、sw_Wlim の順
        Dim w As Integer = D.Find("水セメント比") - 1
        Dim c As Integer = D.Find("計算の種類")
        L.Add(Csv(D.Fld(w, 0), D.Fld(s, 0), 0, D.Fld(s, 1), D.Fld(w, 2), 0, 0, 0,
                  D.Fld(c, 2), D.Fld(w, 3), D.Fld(c, 3)))
        ' Wlim00,Wlim01,Wlim10,Wlim11,Epsf0,Epsf1,m_dTKsg,k2_mrm,k3_mrm
        L.Add(Csv(D.Fld(w - 3, 0), D.Fld(w - 3, 1), D.Fld(w - 2, 0), D.Fld(w - 2, 1),
                  D.Fld(w - 1, 0), D.Fld(w - 1, 1), D.Fld(w, 1), D.Fld(w, 5), D.Fld(w, 6)))
        ' sw_NCal,sw_DKcl,sw_Ckvl0,1,sw_DDcl
        r = D.Find("使用するコンクリート")
        L.Add(Csv(D.Item("塩化物イオン濃度の照査方法"), D.Item("コンクリートの塩化物イオンに対する拡散係数の特性値"),
                  D.Fld(r, 0), D.Fld(r, 1), D.Item("塩化物イオン濃度の設計拡散係数")))
        ' (W_C,Gcb,Bet_e,Gp,Cb_c)×2,Cb_ck0,1,Cb_sk0,1,W_B0,1
        Dim v As New List(Of Double)
        r = D.Find("水セメント比")
        For i = 0 To 1
            ' Fields 0 and 2 of the 水セメント比 row are the W_C of the two cases, and fields 1 and 3 of
            ' the same row give W_B0 and W_B1 at the end of the line.
            v.AddRange({D.Fld(r, i * 2), D.Item("中性化深さの設計用値のばらつきを考慮した部分係数", i),
                        D.Item("環境作用の程度を表す係数", i), D.Item("コンクリートの中性化速度係数の予測値の精度に関する安全係数", i),
                        D.Item("かぶりの設計値", i)})
        Next
        k = D.Find("中性化残り＆かぶりの施工誤差")
        v.AddRange({D.Fld(k, 0), D.Fld(k, 1), D.Fld(k, 6), D.Fld(k, 7), D.Fld(r, 1), D.Fld(r, 3)})
        L.Add(Csv(v.ToArray))
        ' Kk_a0,Gsp0,Kk_a1,Gsp1,Gcl,sw_HkyCl_FB0,1,sw_HkyCl_HR0,1(総取扱コンテナ数の次の 2 行)
        r = D.Find("総取扱コンテナ数")
        L.Add(Csv(D.Item("換算係数", 0), D.Item("コンクリートの拡散係数の予測値の精度に関する安全係数", 0),
                  D.Item("換算係数", 1), D.Item("コンクリートの拡散係数の予測値の精度に関する安全係数", 1),
                  D.Item("塩化物イオン濃度の検討に用いる安全係数"),
                  D.Fld(r + 1, 0), D.Fld(r + 1, 1), D.Fld(r + 2, 0), D.Fld(r + 2, 1)))
        ' (Clim,C0,Dk,D0)×2,Taiyo_Nensu(耐用期間の耐用年数),(C_ep,C__F,Depd,D_Fd,Ci)×2
        v.Clear()
        r = D.Find("コンクリート表面における塩化物イオン濃度")
        For i = 0 To 1
            v.AddRange({D.Item("鋼材腐食発生限界濃度", i), D.Fld(r, i * 2),
                        D.Item("コンクリート中の塩化物イオンに対する拡散係数の特性値", i),
                        D.Item("コンクリート中の塩化物イオンの移動に及ぼすひび割れの影響を表す定数", i)})
        Next
        v.Add(D.Item("耐用期間", 0, 2))
        For i = 0 To 1
            ' C_ep, C__F, Depd and D_Fd are written as 0. Ci is the second field of each pair on
            ' the surface-chloride row, whose first field gave C0.
            v.AddRange({0, 0, 0, 0, D.Fld(r, i * 2 + 1)})
        Next
        L.Add(Csv(v.ToArray))
        ' m_dSum0,1(幅 20 の欄),sw_Cmve0-2
        r = D.Find("取扱総貨物量")
        k = D.Find("ガントリークレーンの移動方法制限値")
        L.Add(Csv(D.Fld(r, 0, 20), D.Fld(r + 1, 0, 20), D.Fld(k, 0), D.Fld(k, 1), D.Fld(k, 2)))
        ' Fcd,Fyd,Fud,Fpcd,Fvcd,Fwcd を終局・使用・疲労の 3 組: 設計強度は特性値を材料係数(1 行目が
        ' 終局、2 行目がその他の限界状態。コンクリート、鉄筋の順。0 は 1 とする)で割り、せん断と押抜き
        ' せん断の設計強度はコンクリート標準示方書の式 0.20·f'cd^(1/3)、0.20·√f'cd、1.25·√f'cd
        Dim Fck As Double = D.Item("上部工コンクリートの設計基準強度")
        Dim Fcd(2), Fyd(2) As Double
        r = D.Find("材料係数")
        For i = 0 To 2
            ' Case 0 uses the first material-factor row, and cases 1 and 2 both use the second. A
            ' factor of 0 becomes 1, so the strength stays at its characteristic value instead of
            ' becoming infinite.
            Dim Gc As Double = D.Fld(r + Math.Min(i, 1), 0), Gs As Double = D.Fld(r + Math.Min(i, 1), 1)
            If Gc = 0 Then Gc = 1
            If Gs = 0 Then Gs = 1
            ' With Fck = 24 and Gc = 1.3, Fcd = 18.46, 0.2·√18.46 = 0.859, 0.2·18.46^(1/3) = 0.529
            ' and 1.25·√18.46 = 5.37.
            Fcd(i) = Fck / Gc : Fyd(i) = D.Item("上部工鉄筋の引張降伏強度") / Gs
            L.Add(Csv(Fcd(i), Fyd(i), D.Item("上部工鉄筋の引張強度") / Gs, 0.2 * Math.Sqrt(Fcd(i)),
                      0.2 * Fcd(i) ^ (1 / 3), 1.25 * Math.Sqrt(Fcd(i))))
        Next
        ' Fwyd(せん断補強鉄筋も主鉄筋と同じ),Ne(ヤング係数比 Es/Ec)
        Dim Eck As Double = D.Item("上部工コンクリートのヤング係数")
        ' Fyd(0) is the ultimate-state yield strength. Ne is written as 0 when the concrete
        ' modulus is 0, which avoids dividing by zero.
        L.Add(Csv(Fyd(0), If(Eck = 0, 0, D.Item("上部工鉄筋のヤング係数") / Eck)))
        ' SGsa,Sgca,Tuca,Tau0,Tau1: コンクリートの許容応力度は設計基準強度 σck から、曲げ圧縮 σck/3、
        ' せん断(コンクリートのみ)σck/50、せん断補強鉄筋と共に σck/12 とする
        L.Add(Csv(D.Item("上部工鉄筋の許容応力度"), Fck / 3, Fck / 50, Fck / 50, Fck / 12))
        Return L
    End Function

    ''' <summary>
    ''' 検討する床版の記録(File_IO.SlabPanelRecord.vb SaveFileAs_ShoBanData の 20 行)の先頭行。RCJ_WIN.CAL の
    ''' 「床版数（内部）」から内部 HSp(i).FBn(j)、端部 tHH・tHT(各 2 列)、隅角部 FBgk の記録が並び、
    ''' 次の「床版数」の一覧(床版の種類ごとに、内部/端部/隅角部の別 sww、代表の記録の番号、表示する
    ''' 床版の座標)の代表の記録のうち、計算方法 Dsw が 0(検討しない)でないもの(Chk_Data と同じ数え方)。
    ''' </summary>
    Private Function Slab_Rows(ByVal D As CalData) As List(Of Integer)
        Const Rec As Integer = 20
        Dim Rows As New List(Of Integer)
        Dim r As Integer = D.Find("床版数（内部）")
        If r < 0 Then Return Rows
        Dim n1 As Integer = CInt(D.Fld(r, 1))
        Dim Top(3), Cnt(3) As Integer
        ' There are Fld(r,0)·n1 interior records, or none if either count is 0. For example, 3 and
        ' 2 give 6 records, so the next count line is 120 lines after Top(0).
        Top(0) = r + 1 : Cnt(0) = If(D.Fld(r, 0) > 0 And n1 > 0, CInt(D.Fld(r, 0)) * n1, 0)
        r = Top(0) + Cnt(0) * Rec
        ' 端部(法平・法直)は 1 行の数 n の後に 2 列 × n の記録、隅角部は数の後にその数の記録
        For t As Integer = 1 To 3
            Dim n As Integer = Math.Max(CInt(D.Fld(r, 0)), 0)
            Top(t) = r + 1 : Cnt(t) = If(t < 3, 2 * n, n)
            r = Top(t) + Cnt(t) * Rec
        Next
        Dim Np As Integer = CInt(D.Fld(r, 0))
        r += 1
        For i As Integer = 0 To Np - 1
            Dim sww As Integer = CInt(D.Fld(r, 0))
            Dim a As Integer = CInt(D.Fld(r + 1, 0)), b As Integer = CInt(D.Fld(r + 1, 1))
            Dim k As Integer = -1
            Select Case sww
                ' Interior records run row by row with n1 to a row: with n1 = 2, a = 1 and b = 0
                ' give record 2. End records use Cnt \ 2 in place of n1, and corner records use a
                ' alone.
                Case 0 : k = a * n1 + b
                Case 1, 2 : k = a * (Cnt(sww) \ 2) + b
                Case 3 : k = a
            End Select
            ' sww の行、種類の行(sww が 0-3 のとき)、表示床版数の行とその数の座標の行
            r += If(k >= 0, 2, 1)
            ' r now points at the displayed-slab count. Skipping that row and its coordinate rows
            ' before any check means a rejected entry still leaves r at the next entry.
            r += 1 + CInt(D.Fld(r, 0))
            ' OrElse matters here: when sww is outside 0-3, k is -1, so Cnt(sww) is never read,
            ' which would otherwise fail with an index out of range.
            If k < 0 OrElse k >= Cnt(sww) Then Continue For
            Dim s As Integer = Top(sww) + k * Rec
            ' The record is kept only when Dsw, field 1 of its second row, is not 0 (検討しない).
            If D.Fld(s + 1, 1) <> 0 Then Rows.Add(s)
        Next
        Return Rows
    End Function

    ''' <summary>
    ''' FBp_Data.csv の床版 1 枚分(Read_FBpData の順)。s は RCJ_WIN.CAL の記録の先頭行: 1 行目 llx,lly(内法の
    ''' 支間 m)…、2 行目 Atu(厚さ m),Dsw(計算方法)…、3 行目 …,sw_H13,sw_TKE、5 行目から (上下段,X/Y,正負)
    ''' の 8 組の Pich,YKkb と Sykn,Fkkn。曲げモーメント(kN·m/m)とせん断力(kN/m)は、荷重(永久作用は床版と
    ''' 舗装の自重、変動作用は上載荷重－床版の 1 つ目)を 2 方向に lx^4 : ly^4 の逆比で分けた帯板の両端固定の
    ''' 式(支点 wL²/12、支間 wL²/24、せん断 wL/2)、片持ち梁(Dsw = 4)は wL²/2、wL。
    ''' </summary>
    Private Function Slab(ByVal D As CalData, ByVal s As Integer) As List(Of String)
        Dim L As New List(Of String)
        Dim Atu As Double = D.Fld(s + 1, 0)
        Dim Dsw As Integer = CInt(D.Fld(s + 1, 1))
        ' Dsw,Ssw,sw,sw_h13,sw_TKK,BAtsu
        L.Add(Csv(Dsw, 0, 0, D.Fld(s + 2, 2), D.Fld(s + 2, 3), Atu))
        For i As Integer = 0 To 7
            L.Add(Csv(D.Fld(s + 4 + i * 2, 0), D.Fld(s + 4 + i * 2, 1), D.Fld(s + 5 + i * 2, 0), D.Fld(s + 5 + i * 2, 1)))
        Next
        Dim Sp() As Double = {D.Fld(s, 0), D.Fld(s, 1)}
        Dim w() As Double = {D.Slab_Load(Atu), D.Item("上載荷重－床版")}     ' 永久作用、変動作用
        Dim C(1, 1), Q(1) As Double            ' 単位荷重の C(方向, 0 = 正曲げ 1 = 負曲げ)、Q(方向)
        For k As Integer = 0 To 1
            Dim Lk As Double = Sp(k), Lo As Double = Sp(1 - k)
            ' Each direction's share is the other span to the fourth power over the sum. For lx =
            ' 4 and ly = 6, x gets 1296/1552 = 0.835, so the shorter span carries more. If both
            ' spans are 0, the share is 0.
            Dim wk As Double = If(Lk ^ 4 + Lo ^ 4 = 0, 0, Lo ^ 4 / (Lk ^ 4 + Lo ^ 4))
            If Dsw = 4 Then
                C(k, 0) = 0 : C(k, 1) = wk * Lk ^ 2 / 2 : Q(k) = wk * Lk
            Else
                ' With a share of 0.835 and L = 4, the span moment is 0.835·16/24 = 0.557, the
                ' support moment is 1.113 and the shear is 1.67 per unit load.
                C(k, 0) = wk * Lk ^ 2 / 24 : C(k, 1) = wk * Lk ^ 2 / 12 : Q(k) = wk * Lk / 2
            End If
        Next
        Dim Wt As Double = w(0) + w(1)
        ' 正負ごとに Mdeg(段,方向,正負) の行と Sdeg(方向,正負) の行
        For n As Integer = 0 To 1
            L.Add(Csv(C(0, n) * Wt, C(1, n) * Wt, C(0, n) * Wt, C(1, n) * Wt))
            L.Add(Csv(Q(0) * Wt, Q(1) * Wt))
        Next
        ' Mdsg(段,方向)、Sdsg、Mdhg、Mmmd(永久・変動): 段 0 = 上段は負曲げ、1 = 下段は正曲げ
        Dim Md As Func(Of Double, String) = Function(x) Csv(C(0, 1) * x, C(1, 1) * x, C(0, 0) * x, C(1, 0) * x)
        ' Md(Wt) gives the same design moments twice, for Mdsg and for Mdhg. Md(w(0)) and Md(w(1))
        ' split them into their permanent and variable parts.
        L.AddRange({Md(Wt), Csv(Q(0) * Wt, Q(1) * Wt, Q(0) * Wt, Q(1) * Wt), Md(Wt), Md(w(0)), Md(w(1))})
        ' sw_Hg_TK = 0: 疲労の荷重の記録なし
        L.Add("0")
        Return L
    End Function

End Module
