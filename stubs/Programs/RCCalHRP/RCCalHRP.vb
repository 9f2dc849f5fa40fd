' RCCalHRP.exe(梁－設計部材力の計算)の代わり。構造解析はしない。
' 計算(frmMain.MenuCommands.vb MenuItem_CalRun_Click)が荷重ケース n ごとに起動し、CHR_FLGn を確かめてから
' HRp_Data{n}.csv(FILE_IO_HR.Read_HRpData)を読む。HRp_Data{n}.csv を RCJ_WIN.CAL のその梁
' (n = 0-3: 法線平行方向１・２、法線直角方向１・２)の照査の指定と、梁の部材(支点部・支間部)ごとの
' 断面・鉄筋の値で書く。断面力は、梁の自重と両側の床版の半分ずつの荷重(床版と舗装の自重、上載荷重－梁
' の 1 つ目)を杭の位置で支えた梁の各径間を両端固定(端の張出しは片持ち)とする式で求める。
Module RCCalHRP

    Sub Main()
        Dim n As Integer = Read_Case()
        Dim D As New CalData("RCJ_WIN.CAL")
        ' 梁 n の記録: 「梁の検討」の行、「梁への鉄筋の設定」の行、支点部・支間部の記録、「上部工床版厚」…
        Dim r As Integer = -1
        For i As Integer = 0 To n
            r = D.Find("梁の検討", r + 1)
        Next
        Dim sw_Stn_St As Integer = CInt(D.Fld(r + 1, 3))
        Dim Sec As New List(Of Integer)
        Dim e As Integer = D.Find("上部工床版厚", r)
        For i As Integer = r + 2 To e - 1
            If D.Line(i).StartsWith("$支点部") Or D.Line(i).StartsWith("$支間部") Then Sec.Add(i)
        Next
        ' 杭の位置(支点)と、梁に荷重を渡す床版の幅(隣の梁との間隔の平均)
        Dim Dir As Integer = If(n < 2, 0, 1)
        Dim P As List(Of Double) = D.Pile_Pos(Dir)
        Dim Po As List(Of Double) = D.Pile_Pos(1 - Dir)
        Dim Num As Integer = P.Count - 2
        Dim Haba As Double = Po(Po.Count - 1) / Math.Max(Po.Count - 2, 1)
        ' 上部工形状の最初の行の幅 B、高さ H(m)
        Dim k As Integer = D.Find("上部工形状", e)
        Dim B As Double = D.Fld(k + 1, 1), H As Double = D.Fld(k + 1, 2)
        Dim w As Double = B * H * D.Item("床版自重") + Haba * (D.Slab_Load(D.Item("床版厚　内部")) + D.Item("上載荷重－梁"))

        ' 版 / 照査の指定 3 行 / sw_TKK,sw_TK_Cal / jbNum0(支点部),jbNum1(支間部),(空き),sw_Stn_st / 部材
        Dim HRp As New List(Of String) From {D.Version.ToString}
        HRp.AddRange(D.Check_Lines(n + 1))
        HRp.Add(Csv(D.Fld(r + 1, 0), 0))
        ' sw_Stn_St = 0 では支点部は左右の区別なく 1 つ(左側の記録を使い、左右の大きい方の断面力)
        Dim nS As Integer = If(sw_Stn_St = 0, Num, 2 * Num)
        HRp.Add(Csv(nS, Math.Max(Num - 1, 0), 0, sw_Stn_St))
        For j As Integer = 0 To nS - 1
            Dim t As Integer = If(sw_Stn_St = 0, j + 1, j \ 2 + 1)         ' 杭の番号(P の添字)
            Dim Lf As Double = P(t) - P(t - 1), Rt As Double = P(t + 1) - P(t)
            Dim Mf As Double = 0, Qf As Double = 0
            For Side As Integer = 0 To 1
                If sw_Stn_St <> 0 And Side <> j Mod 2 Then Continue For
                Dim Sp As Double = If(Side = 0, Lf, Rt)
                Dim Hasi As Boolean = (Side = 0 And t = 1) Or (Side = 1 And t = Num)
                Mf = Math.Max(Mf, If(Hasi, w * Sp ^ 2 / 2, w * Sp ^ 2 / 12))
                Qf = Math.Max(Qf, If(Hasi, w * Sp, w * Sp / 2))
            Next
            Dim s As Integer = If(sw_Stn_St = 0, Sec(2 * j), Sec(j))
            HRp.AddRange(Member(D, s, P(t), B, H, {Mf, 0}, {Qf, 0}))
        Next
        For j As Integer = 1 To Num - 1
            Dim Sp As Double = P(j + 1) - P(j)
            HRp.AddRange(Member(D, Sec(2 * Num + j - 1), P(j) + Sp / 2, B, H, {0, w * Sp ^ 2 / 24}, {0, 0}))
        Next
        Write_Lines("HRp_Data" & n & ".csv", HRp)
        Write_Flag("CHR_FLG" & n)
    End Sub

    ''' <summary>
    ''' HRp_Data{n}.csv の部材 1 つ分(Read_HRpData の順、233 行と鉄筋の段数の行)。s は RCJ_WIN.CAL のその支点部・支間部の
    ''' 見出しの行で、上側・下側ごとに鉄筋段数、段数分の本数＆鉄筋径、鉄筋配置位置＆有効かぶり、その後に
    ''' 補正係数とせん断補強筋諸元が続く。M・Q は上側(0)・下側(1)の曲げモーメント(kN·m)とせん断力(kN)。
    ''' 荷重は永久作用だけ(荷重ケース 1)なので、影響線の各ケースの値(maxSd… の表)は 0。
    ''' </summary>
    Private Function Member(ByVal D As CalData, ByVal s As Integer, ByVal X As Double, ByVal B As Double, ByVal H As Double,
                            ByVal M() As Double, ByVal Q() As Double) As List(Of String)
        Dim L As New List(Of String) From {Csv(0, X, B, H, 0)}
        Dim r As Integer = s + 1
        Dim Tk(1) As List(Of String)
        For k As Integer = 0 To 1
            Dim Dan As Integer = CInt(D.Fld(r, 0))
            Tk(k) = New List(Of String)
            For i As Integer = 1 To Dan
                Tk(k).Add(Csv(D.Fld(r + i, 0), D.Fld(r + i, 1)))
            Next
            r += Dan + 1
            ' JKBh,JKTk,YKBh,TKDan(RCJ_WIN.CAL は jkBh,ykBh,jkTK の順)
            Tk(k).Insert(0, Csv(D.Fld(r, 0), D.Fld(r, 2), D.Fld(r, 1), Dan))
            r += 1
        Next
        ' 上側・下側ごとに HKsm,HKss(補正係数の行)と鉄筋の行
        For k As Integer = 0 To 1
            L.Add(Csv(D.Fld(r, k), D.Fld(r, k + 2)))
            L.AddRange(Tk(k))
        Next
        ' TKei,Cple,Pich,Angl(RCJ_WIN.CAL は TKei,Angl,Cple,Pich の順)
        L.Add(Csv(D.Fld(r + 1, 0), D.Fld(r + 1, 2), D.Fld(r + 1, 3), D.Fld(r + 1, 1)))
        ' m_dS,m_dM の 16 行(1 行目が永久作用)
        L.Add(Csv(Q(0), Q(1), M(0), M(1)))
        L.AddRange(Enumerable.Repeat(Csv(0, 0, 0, 0), 15))
        ' Meg,Seg(荷重ケース) と Mdeg,Sdeg を上側・下側ごとに
        For k As Integer = 0 To 1
            L.Add(Csv(1, 1))
            L.Add(Csv(M(k), Q(k)))
        Next
        L.AddRange(Enumerable.Repeat(Csv(0, 0, 0, 0), 7 * 15))
        ' Mdsg,Sdsg
        For k As Integer = 0 To 1
            L.Add(Csv(M(k), Q(k)))
        Next
        L.AddRange(Enumerable.Repeat(Csv(0, 0, 0, 0), 6 * 15))
        ' Srms,Srss / Mehg,Sehg / Mhhg,Shhg / STTKm… / STTKs…
        For k As Integer = 0 To 1
            L.AddRange({Csv(0, 0), Csv(M(k), Q(k)), Csv(M(k), Q(k)), Csv(0, 0, 0), Csv(0, 0, 0)})
        Next
        Return L
    End Function

End Module
