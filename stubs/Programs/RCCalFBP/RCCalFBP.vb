' RCCalFBP.exe(床版解析の計算エンジン)の代わり。構造解析はしない。
' 計算(frmMain.4.vb MenuItem_CalRun_Click)が最初に起動し、CFB_FLG を確かめてから Cal_Shgn.csv
' (Cal_Common_RT.Read_CalShgn)、SW_EDT_HR.csv(Read_EDT_HR)、FBp_Data.csv(FILE_IO_FB.Read_FBpData)を
' 読む。これらをプロジェクトのデータ RCJ_WIN.CAL の値で、解析結果の無い(床版 0 枚の)形で書く。
Module RCCalFBP

    Sub Main()
        Dim D As New CalData("RCJ_WIN.CAL")
        Write_Lines("Cal_Shgn.csv", Cal_Shgn(D))
        ' 鉄筋照査の考え方の 2 つ目の値が sw_EDT_HR
        Write_Lines("SW_EDT_HR.csv", {Csv(D.Item("鉄筋照査の考え方", 1))})
        ' 版 / f0,g0,f1,g1 / 床版の照査の指定 3 行 / 床版数 0
        Dim FBp As New List(Of String) From {D.Version.ToString, Csv(0, 0, 0, 0)}
        FBp.AddRange(D.Check_Lines(0))
        FBp.Add("0")
        Write_Lines("FBp_Data.csv", FBp)
        Write_Flag("CFB_FLG")
    End Sub

    ''' <summary>
    ''' 計算に必要な定数 Cal_Shgn.csv の新しい書式(1 行目 "版,1001"、対になる値は 2 組)。行の順と
    ''' 値の位置は Read_CalShgn のもの。プロジェクトに無い計算値(設計強度 Fcd など)は 0。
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
            v.AddRange({0, 0, 0, 0, D.Fld(r, i * 2 + 1)})
        Next
        L.Add(Csv(v.ToArray))
        ' m_dSum0,1(幅 20 の欄),sw_Cmve0-2
        r = D.Find("取扱総貨物量")
        k = D.Find("ガントリークレーンの移動方法制限値")
        L.Add(Csv(D.Fld(r, 0, 20), D.Fld(r + 1, 0, 20), D.Fld(k, 0), D.Fld(k, 1), D.Fld(k, 2)))
        ' Fcd,Fyd,Fud,Fpcd,Fvcd,Fwcd ×3 と Fwyd,Ne は解析の値なので 0
        For i = 0 To 2
            L.Add(Csv(0, 0, 0, 0, 0, 0))
        Next
        L.Add(Csv(0, 0))
        ' SGsa,Sgca,Tuca,Tau0,Tau1
        L.Add(Csv(D.Item("上部工鉄筋の許容応力度"), 0, 0, 0, 0))
        Return L
    End Function

End Module
