''' <summary>
''' Checks the reinforcement of each element of Bn against a chain of design formulas and stores
''' every intermediate value and ratio back on that element, so Chk_KY_FB_Data and Chk_GK_FB_Data
''' can later count failures without recomputing. Examin_FB picks one of two paths by Khn.S_Sekkei:
''' Cal_Kyoy_FB compares computed stresses with the fixed limits Khn.Sgca, Khn.SGsa and Khn.Tuca
''' through Cal_Kyoy_FB_Bn, while Cal_Genk_FB runs the ratio checks of the _eg, _sg and _hg
''' families. Both paths take each element and each k, m, n combination and try candidate bar sets
''' in order, keeping the first one whose checks return 0. If every candidate fails, the last one
''' tried stays stored. Switches in Khn and Gkf turn single checks and formula variants on or off.
''' Several checks read values that an earlier check in the same pass has just stored, so the call
''' order inside Cal_Genk_FB_sg and Cal_Genk_FB_hg must be kept.
''' </summary>
Module Cal_FB
    ''' <summary>
    ''' Returns 0 without computing anything when Khn.KPtn(0) is 0. Otherwise it returns what the
    ''' chosen path returns, which is 1 only when Chk_Asdn has stopped Cal_Genk_FB.
    ''' </summary>
    Function Examin_FB() As Integer
        '-----------------------------------------------------------
        '   全床版鉄筋量計算・解析結果出力処理
        '               086-0108 床版詳細算出ルーチン G-061
        '               064-0107 床版詳細算出ルーチン G-011
        '               088-0101 床版詳細算出ルーチン G-051
        '-----------------------------------------------------------
        If Khn.KPtn(0) = 0 Then Return 0
        ' Only S_Sekkei 0 takes the Cal_Kyoy_FB path. Every other value goes to Cal_Genk_FB,
        ' including values above 1, which Cal_Genk_FB_sg_NaCl treats differently.
        If Khn.S_Sekkei = 0 Then
            Examin_FB = Cal_Kyoy_FB()
        Else
            Examin_FB = Cal_Genk_FB()
        End If
    End Function
    ''' <summary>
    ''' For each element, calls SetCal_As once. Then, for every k, m, n, it computes the effective
    ''' depth and tries bar sets until the _eg and _sg checks pass. Last, it runs the _hg checks for
    ''' each k and n. Returns 1 at once when Chk_Asdn fails, which leaves later elements
    ''' unprocessed; otherwise returns 0.
    ''' </summary>
    Function Cal_Genk_FB() As Integer
        '-----------------------------------------------------------------------
        '   全床版対象  鉄筋量計算
        '
        '-----------------------------------------------------------------------
        Dim i As Integer '--- 床版Ｎｏ
        Dim k As Integer '--- 上段・下段区分
        Dim m As Integer '--- Ｘ軸・Ｙ軸区分
        Dim n As Integer '--- 正曲げ・負曲げ区分
        Dim p As Integer '--- 主版・格子版 区分
        Dim cnt As Integer '--- 繰返し回数
        Dim nPo As Integer '--- 補強鉄筋追加繰返し回数

        For i = 0 To Bn.Length - 1
            '-----   断面積を求める
            Bn(i).SetCal_As()
            For k = 0 To 1
                For m = 0 To 1
                    For n = 0 To 1
                        '--- 有効高を求める
                        Bn(i).Cal_dy(i, k, m, n)
                        ' With sw_TKK 0, the candidates are the np sets held in hk(k).st(m).du(n),
                        ' tried from index 0 upward. An np of 0 gives nPo = -1, so the cnt loop
                        ' does not run.
                        If Bn(i).sw_TKK = 0 Then
                            nPo = Bn(i).hk(k).st(m).du(n).np - 1
                        Else
                            ' With sw_TKK set there is exactly one pass, which uses SKei and FKei
                            ' as indexes into TKK and KTK.
                            nPo = 0
                        End If
                        '--- 補強鉄筋による繰返し
                        For cnt = 0 To nPo
                            ' p counts the failed checks for this candidate, so it must restart at
                            ' 0 for each cnt.
                            p = 0
                            If Bn(i).sw_TKK = 0 Then
                                ' Copies candidate cnt into the working fields that
                                ' Cal_Bn_Shgn_Data and the checks read: tkKK/tKKd for the first
                                ' bar and tkK2/tK2d for the second.
                                Bn(i).tkKK(k, m, n) = Bn(i).hk(k).st(m).du(n).TKK(cnt)
                                Bn(i).tKKd(k, m, n) = Bn(i).hk(k).st(m).du(n).TKd(cnt)
                                Bn(i).tkK2(k, m, n) = Bn(i).hk(k).st(m).du(n).TK2(cnt)
                                Bn(i).tK2d(k, m, n) = Bn(i).hk(k).st(m).du(n).T2d(cnt)
                            Else
                                ' A negative index means no bar in that slot. Zero is stored so
                                ' that the tests tkK2 = 0 in Cal_Genk_FB_sg_m and tkKK = 0 in
                                ' Cal_Genk_FB_eg_s1 treat the bar as absent.
                                If Bn(i).SKei(k, m, n) < 0 Then
                                    Bn(i).tkKK(k, m, n) = 0.0#
                                    Bn(i).tKKd(k, m, n) = 0.0#
                                Else
                                    Bn(i).tkKK(k, m, n) = TKK(Bn(i).SKei(k, m, n))
                                    Bn(i).tKKd(k, m, n) = KTK(Bn(i).SKei(k, m, n))
                                End If
                                If Bn(i).FKei(k, m, n) < 0 Then
                                    Bn(i).tkK2(k, m, n) = 0.0#
                                    Bn(i).tK2d(k, m, n) = 0.0#
                                Else
                                    Bn(i).tkK2(k, m, n) = TKK(Bn(i).FKei(k, m, n))
                                    Bn(i).tK2d(k, m, n) = KTK(Bn(i).FKei(k, m, n))
                                End If
                            End If
                            Call Bn(i).Cal_Bn_Shgn_Data(k, m, n) '---　鉄筋量算定
                            '------------------------------------------------------------
                            '───エラーチェック
                            '------------------------------------------------------------
                            If Chk_Asdn(i, k, m, n) = 1 Then Return 1
                            p = p + Cal_Genk_FB_eg(i, k, m, n)
                            p = p + Cal_Genk_FB_sg(i, k, m, n)
                            ' Stops at the first candidate with no failures. When every candidate
                            ' fails, the loop ends on the last one, and its values remain stored.
                            If p = 0 Then Exit For ' エラーが無ければ次の本数へ
                        Next
                    Next
                Next
            Next
            ' Runs only after all k, m, n for this element are done, because Cal_Genk_FB_hg_s
            ' reads the Tk.Nc counts that Cal_Genk_FB_hg_m stores.
            For k = 0 To 1
                For n = 0 To 1
                    ' Cal_Genk_FB_hg_m computes only when n equals this p. That happens for n = 1
                    ' with a positive Mdhg(k, n), or for n = 0 with Mdhg not positive.
                    If Bn(i).Mdhg(k, n) > 0 Then
                        p = 1 ' カブリは正曲げ正のみとする
                    Else
                        p = 0
                    End If
                    ' Call discards the failure count, so the outcome is kept only in the fields
                    ' stored on Bn(i).
                    Call Cal_Genk_FB_hg(i, k, n, p)
                Next
            Next
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Returns the area of up to two bar sizes at spacing Pich: the number of bars in 1000 at that
    ''' spacing, times the circle area π·d²/4 of the KTK entry whose TKK key matches. Example with
    ''' sw_Keta_TKK 0: Pich 150 gives Int(6.67) = 6 bars. A matching KTK of 16 gives about 201.06
    ''' per bar before rounding, so about 1206 for Kei1 alone.
    ''' </summary>
    Function Cal_As(ByVal Kei1 As Double, ByVal Kei2 As Double, ByVal Pich As Double) As Double
        Dim i As Integer, As1 As Double = 1000.0#, Asg As Double, As2 As Double
        If Khn.sw_Keta_TKK = 0 Then
            As1 = Int(1000.0# / Pich)
        Else
            As1 = rnd455(1000.0# / Pich, 3)
        End If
        ' Linear search. When Kei1 is not in TKK, the For loop leaves i at TKK.Length, and the
        ' first area becomes 0.
        For i = 0 To TKK.Length - 1
            If Kei1 = TKK(i) Then Exit For
        Next
        If i >= TKK.Length Then
            Asg = 0.0#
        Else
            ' sw_Cal_As chooses the helper for the single-bar area: rnd455 with 3 or Mrm_ykk with
            ' 4. The helper is applied before multiplying by the bar count.
            If Khn.sw_Cal_As = 0 Then
                Asg = rnd455(3.14159265358979 * KTK(i) ^ 2 / 4, 3) * As1
            Else
                Asg = Mrm_ykk(3.14159265358979 * KTK(i) ^ 2 / 4, 4) * As1
            End If
        End If
        ' Kei2 = 0 means there is no second bar, so the search is skipped.
        If Kei2 = 0 Then
            As2 = 0.0#
        Else
            For i = 0 To TKK.Length - 1
                If Kei2 = TKK(i) Then Exit For
            Next
            If i >= TKK.Length Then
                As2 = 0.0#
            Else
                If Khn.sw_Cal_As = 0 Then
                    As2 = rnd455(3.14159265358979 * KTK(i) ^ 2 / 4, 3) * As1
                Else
                    As2 = Mrm_ykk(3.14159265358979 * KTK(i) ^ 2 / 4, 4) * As1
                End If
            End If
        End If
        Cal_As = Asg + As2
    End Function
    ''' <summary>
    ''' Guards the closed-form root in Cal_Genk_FB_eg_m. E is the same discriminant, dy² −
    ''' 4·Fbs·Fsy·Mdg·10⁶/Bs. When E is negative, the function fills the global error fields,
    ''' highlights the input, flags the input group through Set_Er_fg and returns 1.
    ''' </summary>
    Function Chk_Asdn(ByVal i As Integer, ByVal m As Integer, ByVal n As Integer, ByVal p As Integer)
        '-----------------------------------------------------------------------
        '   床版設計　軸方向鉄筋量エラーチェック
        '
        '           Chk_Asdn = 0 : OK
        '                    = 1 : Error
        '-----------------------------------------------------------------------
        Dim Fbs As Double, Fsy As Double, Mdg As Double, dy As Double, Asg As Double, Bs As Double, E As Double
        Dim Dmsg As Integer = 5
        ' Skipped when Cal_FB_Eg(0) is off. That is the same switch that makes Cal_Genk_FB_eg_m
        ' skip its square root.
        If Gkf.Cal_FB_Eg(0) = 0 Then Return 0
        Fbs = Khn.Gb(0, 0) : Fsy = Khn.Gi(6)
        Mdg = Math.Abs(Bn(i).Mdeg(m, n, p)) : dy = Bn(i).m_dy(m, n, p) : Asg = Bn(i).Assg(m, n, p)
        Bs = 1.7 * Khn.Fcd(0) * 1000
        ' Example: dy 200, Fbs and Fsy 1, Mdg 50, Fcd(0) 20 give Bs 34000. E = 40000 − 5882.35 =
        ' 34117.65, so the check passes.
        E = dy * dy - 4 * Fbs * Fsy * Mdg * 1000 * 1000 / Bs
        If E < 0.0# Then
            ErrIndex = 0
            ' ErNumber becomes 20, and the same number selects the help page in ErMsgPath.
            ErNumber = 15 + Dmsg
            ErMsgMoji = "床版厚の不足により必要鉄筋量が計算できません"
            ErMsgMjDt = "　　床版" & i + 1
            ErMsgTitl = "計算エラー"
            ErMsgPath = Msg_Lst.HlpPathE & "#page=" & ErNumber.ToString
            FER.Ecd.HighlightError("床版厚")
            Set_Er_fg(2, "上部工諸元")
            Return 1
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Adds the 0-or-1 results of the three _eg checks, giving 0 to 3. All three are called even
    ''' after one fails, so every stored ratio is refreshed.
    ''' </summary>
    Function Cal_Genk_FB_eg(ByVal i As Integer, ByVal m As Integer, ByVal n As Integer, ByVal p As Integer)
        Cal_Genk_FB_eg = 0
        Cal_Genk_FB_eg += Cal_Genk_FB_eg_m(i, m, n, p) '--- 曲げに対する設計
        Cal_Genk_FB_eg += Cal_Genk_FB_eg_s1(i, n, p) '--- ＦＢ方向で有効と判断した鉄筋量が発生してせん断に対して安全か否か
        Cal_Genk_FB_eg += Cal_Genk_FB_eg_s2(i, m, n, p) ' --- ＦＢ直角方向の鉄筋量にてせん断がOKか否か
    End Function
    ''' <summary>
    ''' Required steel Asng is the smaller root of the quadratic whose discriminant Chk_Asdn has
    ''' already tested. MdMu compares Fsy·|Mdeg| with Mueg, which is built from the provided steel
    ''' Assg. Fails when Asng exceeds Assg or MdMu exceeds 1.
    ''' </summary>
    Function Cal_Genk_FB_eg_m(ByVal i As Integer, ByVal m As Integer, ByVal n As Integer, ByVal p As Integer)
        '   床版設計　曲げに対する設計
        '   　　Return  0 : OK
        '           　  1 : NG
        If Gkf.Cal_FB_Eg(0) = 0 Then Return 0
        Dim Mdg As Double, beta As Double, dy As Double, Asg As Double, Bs As Double, Fby As Double
        Dim Fbs As Double = Khn.Gb(0, 0), Fsy As Double = Khn.Gi(6)
        Mdg = Math.Abs(Bn(i).Mdeg(m, n, p))
        dy = Bn(i).m_dy(m, n, p) : Asg = Bn(i).Assg(m, n, p)
        Bs = 1.7 * Khn.Fcd(0) * 1000
        '───必要鉄筋量の計算
        Bn(i).Asng(m, n, p) = Bs * (dy - Math.Sqrt(dy * dy - 4 * Fbs * Fsy * Mdg * 1000 * 1000 / Bs)) / 2 / Khn.Fyd(0)
        '───たわみ性能の照査
        Bn(i).Mueg(m, n, p) = Asg * Khn.Fyd(0) * dy _
                            * (1 - Bn(i).Pwwg(m, n, p) / 1.7 * Khn.Fyd(0) / Khn.Fcd(0)) / Fbs / 1000 / 1000
        ' The next line divides by Mueg, so Mueg must be nonzero. Mueg is zero when Assg is zero
        ' or when the factor 1 − Pwwg/1.7·Fyd/Fcd is zero.
        Bn(i).MdMu(m, n, p) = Fsy * Math.Abs(Bn(i).Mdeg(m, n, p)) / Bn(i).Mueg(m, n, p)
        Set_PdKetaMarume(Bn(i).MdMu(m, n, p), 1.0#, 3)

        Set_PdKetaMarume(Bn(i).Asng(m, n, p), Asg, 3)
        If Bn(i).Asng(m, n, p) > Asg Then
            Return 1
        ElseIf Bn(i).MdMu(m, n, p) > 1.0# Then
            Return 1
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Runs only for n = 1 and p = 1, which are the caller's m and n. It also needs a first bar
    ''' (nonzero tkKK) in both layers 0 and 1. Vpcdeg, built from the element's _es factors, must
    ''' then be at least Pmax(1).
    ''' </summary>
    Function Cal_Genk_FB_eg_s1(ByVal i As Integer, ByVal n As Integer, ByVal p As Integer)
        '   床版式桁橋　ＦＢ方向で有効と判断した鉄筋量が発生してせん断に対して安全か否か
        '   　　Return  0 : OK
        '           　  1 : NG
        If Gkf.Cal_FB_Eg(1) = 0 Then Return 0
        If p = 0 Then Return 0
        If n = 0 Then Return 0
        If Bn(i).tkKK(0, n, p) = 0.0# Then Return 0
        If Bn(i).tkKK(1, n, p) = 0.0# Then Return 0
        Dim Atpc(1), Atpu(1) As Double
        Dim Dsgs As Double = Bn(i).m_dy_s, Bds As Double = Bn(i).Bd_es, Bps As Double = Bn(i).Bp_es, Brs As Double = Bn(i).Br_es
        Bn(i).Vpcdeg = rnd455(Bds * Bps * Brs * Khn.Fpcd(0) * Bn(i).m_dup * Dsgs / Khn.Gb(1, 0) / 1000, 3)
        Set_PdKetaMarume(Bn(i).Vpcdeg, Bn(i).Pmax(1), 3)
        If Bn(i).Vpcdeg < Bn(i).Pmax(1) Then
            Return 1
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Checked only for n = 0. Vcdeg = Bd·Bp·Bn·Fvcd(0)·dy/Gb(1,0), and egVdVcd =
    ''' Gi(6)·|Sdeg(m,p)|/Vcdeg must not exceed 1. Both results are stored per (m, p).
    ''' </summary>
    Function Cal_Genk_FB_eg_s2(ByVal i As Integer, ByVal m As Integer, ByVal n As Integer, ByVal p As Integer)
        '
        '   床版式桁橋　ＦＢ直角方向の鉄筋量にてせん断がOKか否か
        '                   代行文字対応 083-2501-4 2018/10/18
        '   　　Return  0 : OK
        '           　  1 : NG
        If Gkf.Cal_FB_Eg(2) = 0 Then Return 0
        If n <> 0 Then Return 0 '　正負の曲げは主鉄筋の照査については別々に行うので
        Dim dy As Double, Rg As Double, Asd As Double, Bd As Double, Bp As Double, Bnw As Double
        dy = Bn(i).m_dy(m, n, p) : Rg = Bn(i).Pwwg(m, n, p)
        Asd = Math.Abs(Bn(i).Sdeg(m, p))
        Bd = Bn(i).Bd(m, p)
        Bp = Bn(i).Bp(m, p)
        Bnw = Bn(i).Bn(m, p)
        ' Example: Bd, Bp and Bn all 1, Fvcd(0) 0.5, dy 200 and Gb(1,0) 1.3 give Vcdeg 76.923.
        Bn(i).Vcdeg(m, p) = rnd455(Bd * Bp * Bnw * Khn.Fvcd(0) * dy / Khn.Gb(1, 0), 3)
        Bn(i).egVdVcd(m, p) = Khn.Gi(6) * Asd / Bn(i).Vcdeg(m, p)
        Set_PdKetaMarume(Bn(i).egVdVcd(m, p), 1.0#, 3)
        If Bn(i).egVdVcd(m, p) > 1.0# Then
            Return 1
        End If
        Return 0
    End Function
    ''' <summary>
    ''' The four _sg checks run only when the sign index of Mdsg(m, n) equals p. That index is 1 for
    ''' a positive value and 0 otherwise. So each (m, n) pair is evaluated for one p only, and the
    ''' result ranges from 0 to 4.
    ''' </summary>
    Function Cal_Genk_FB_sg(ByVal i As Integer, ByVal m As Integer, ByVal n As Integer, ByVal p As Integer)
        Dim r As Integer
        If Bn(i).Mdsg(m, n) > 0 Then
            r = 1
        Else : r = 0
        End If
        If r <> p Then Return 0
        Cal_Genk_FB_sg = 0
        Cal_Genk_FB_sg += Cal_Genk_FB_sg_m(i, m, n, p) '   鉄筋の応力度
        '   床版式桁橋　鉄筋の応力度
        Cal_Genk_FB_sg += Cal_Genk_FB_sg_o(i, m, n, p) '　コンクリートの応力度
        '   床版式桁橋　斜め引張応力度
        Cal_Genk_FB_sg += Cal_Genk_FB_sg_s(i, m, n, p) '   床版式桁橋　せん断補強鉄筋を用いる場合　ＦＢ直角方向主鉄筋に対して
        ' Cal_Genk_FB_sg_m is called first because Cal_Genk_FB_sg_o reads the kksg it stores.
        ' Cal_Genk_FB_sg_NaCl reads its SGse, Wlsg and Wlim.
        Cal_Genk_FB_sg += Cal_Genk_FB_sg_NaCl(i, m, n, p) '   すべて床版に対して

    End Function
    ''' <summary>
    ''' SGsc = 2·M/(k·j·1000·dy²), with k taken from the kksg that Cal_Genk_FB_sg_m stored and j = 1
    ''' − k/3. Example: M 20 (giving 2·10⁷), k 0.3, j 0.9 and dy 200 give 4·10⁷/1.08·10⁷ ≈ 3.70,
    ''' which is compared with 0.4·Fck.
    ''' </summary>
    Function Cal_Genk_FB_sg_o(ByVal i As Integer, ByVal m As Integer, ByVal n As Integer, ByVal p As Integer) As Integer
        '   床版設計　コンクリートの斜め引張応力度の照査
        '   　　Return  0 : OK
        '           　  1 : NG
        Dim Mdsg As Double = Math.Abs(Bn(i).Mdsg(m, n)) * 1000 * 1000#, Asg As Double = Bn(i).Assg(m, n, p)
        Dim dy As Double = Bn(i).m_dy(m, n, p), kk As Double = Bn(i).kksg(m, n), jj As Double, Sigd As Double
        jj = 1 - kk / 3
        Sigd = 2 * Mdsg / (kk * jj * 1000 * dy * dy)
        Bn(i).SGsc(m, n) = rnd455(Sigd, 3)
        ' The switch decides only pass or fail. SGsc is already stored for item 9 of
        ' Chk_GK_FB_Data.
        If Gkf.Cal_FB_Sg(0) = 0 Then Return 0
        If Bn(i).SGsc(m, n) > 0.4 * Khn.Fck Then
            Return 1
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Builds Wlsg from the steel stress SGse and the bar spacing, and the limit Wlim from JKB,
    ''' then fails when Wlsg exceeds Wlim. kksg, SGse, JKBs, Cfsg, Wlsg and Wlim are stored before
    ''' the switch is tested, so they are available even when Cal_FB_Sg(1) is off.
    ''' </summary>
    Function Cal_Genk_FB_sg_m(ByVal i As Integer, ByVal m As Integer, ByVal n As Integer, ByVal p As Integer) As Integer
        '   床版設計　鉄筋の応力度
        '   　　Return  0 : OK
        '           　  1 : NG
        Dim MK As Double, Asg As Double, dy As Double, Nen As Double, KeK As Double, jj As Double, SGsa() As Double
        Dim Kdmn As Double, StrL As Double, Wlsg As Double, JKB As Double, Wlim As Double, Kmax As Double, Cfsg As Double
        Dim Rg As Double, Cb As Double, kBR As Double
        Dim Els As Double, Ec As Double, Acct As Double, Puct As Double
        Dim Rxct As Double, Ryct As Double
        Dim Rx As Double, ac As Double, RS As Double, Kr As Double, Kl As Double
        ' KBR multiplies both Wlsg and Wlim below. It changes the stored values but not the result
        ' of comparing them.
        If Khn.sw_HkyCl_FB(0) = 0 Then
            KBR = 1.0#
        Else
            KBR = 1.1
        End If
        ' When SW_Wlim is 0, SGsa(p) gives a fixed JKB: 50 for p = 0 and 70 for p = 1.
        SGsa = New Double() {50, 70}

        MK = Math.Abs(Bn(i).Mdsg(m, n)) * 1000 '---　１０月１９日
        Kmax = Bn(i).Kmax(m, n, p)
        Asg = Bn(i).Assg(m, n, p) : dy = Bn(i).m_dy(m, n, p) : Rg = Bn(i).Pwwg(m, n, p)
        ' k = √(2nρ + (nρ)²) − nρ, with ρ = Pwwg and n = Ne. Example: Ne 15 and ρ 0.01 give nρ
        ' 0.15, √0.3225 = 0.5679, k 0.418 and j 0.861.
        Nen = Khn.Ne : KeK = Math.Sqrt(2 * Nen * Rg + (Nen * Rg) ^ 2) - Nen * Rg : jj = 1 - KeK / 3
        Bn(i).kksg(m, n) = KeK
        Bn(i).SGse(m, n) = MK / (Asg * jj * dy)
        If Khn.SW_Wlim = 0 Then
            JKB = SGsa(p)
        Else
            ' Three variants derive JKB from Ykth and Kmax. Example with Kmax 22: variant 0
            ' subtracts 10 + Int(1.1)·10 = 20, variant 1 subtracts Ceiling(2.2)·10/2 = 15, and any
            ' other value subtracts Ceiling(11) = 11.
            If Khn.sw_TK_KBR = 0 Then
                JKB = Bn(i).Ykth(m, n, p) - (10 + Int(Kmax / 20) * 10)
            Else
                If Khn.sw_TK_KBR = 1 Then
                    JKB = Bn(i).Ykth(m, n, p) - Math.Ceiling(Kmax / 10) * 10 / 2
                Else
                    JKB = Bn(i).Ykth(m, n, p) - Math.Ceiling(Kmax / 2)
                End If
            End If
            ' JKB is capped at 100 only when sw_KBR_mx is set. Wlim is still capped separately
            ' below.
            If Khn.sw_KBR_mx <> 0 AndAlso JKB >= 100 Then JKB = 100
        End If
        Bn(i).JKBs(m, n) = JKB
        Kdmn = Bn(i).Kdmn(m, n, p)
        ' When a second bar is present, the spacing used in the formula is halved.
        If Bn(i).tkK2(m, n, p) = 0.0# Then
            Cfsg = Bn(i).Pich(m, n, p)
        Else
            Cfsg = Bn(i).Pich(m, n, p) / 2.0#
        End If
        Bn(i).Cfsg(m, n) = Cfsg
        Rx = 1.0#
        ' Cb, which is 6 minus k2_mrm and never below 0, is the second argument of rnd455 for Els.
        ' Example: Fcd(1) 30 gives Els = 15/50 + 0.7 = 1.0.
        Cb = 6 - Khn.k2_mrm
        If Cb < 0.0# Then Cb = 0.0#
        Els = rnd455(15 / (Khn.Fcd(1) + 20) + 0.7, Cb) : Ec = 1.0#
        ' Rx and Ec are fixed at 1, so Wlsg depends on Els, JKB, the spacing term Cfsg − Kdmn and
        ' the strain SGse/(Ess/10⁶) + Epsf(0).
        Bn(i).Wlsg(m, n) = 1.1 * Rx * Els * Ec * (4 * JKB + 0.7 * (Cfsg - Kdmn)) * (Bn(i).SGse(m, n) / (Khn.Ess / 1000 / 1000) + Khn.Epsf(0))
        Bn(i).Wlim(m, n) = Khn.Wlim(0, p) * JKB
        ' Wlim grows with JKB only up to a JKB of 100.
        If Bn(i).Wlim(m, n) > Khn.Wlim(0, p) * 100 Then Bn(i).Wlim(m, n) = Khn.Wlim(0, p) * 100
        Bn(i).Wlim(m, n) *= KBR : Bn(i).Wlsg(m, n) *= KBR
        Set_PdKetaMarume(Bn(i).Wlsg(m, n), Bn(i).Wlim(m, n), 3)
        If Gkf.Cal_FB_Sg(1) = 0 Then Return 0
        If Bn(i).Wlsg(m, n) > Bn(i).Wlim(m, n) Then
            Return 1
        End If
        Return 0
    End Function
    Function Cal_Genk_FB_sg_s(ByVal i As Integer, ByVal m As Integer, ByVal n As Integer, ByVal p As Integer) As Integer
        '   床版設計　せん断補強鉄筋を用いる場合　ＦＢ直角方向主鉄筋に対して
        '   　　Return  0 : OK
        '           　  1 : NG
        If Gkf.Cal_FB_Sg(2) = 0 Then Return 0
        If n <> 0 Then Return 0 '　負の曲げの場合　Fb直角方向には設置してないので。
        Dim Asg As Double = Bn(i).Assg(m, n, p), dy As Double = Bn(i).m_dy(m, n, p), Bd As Double = Bn(i).Bd(m, p)
        Dim Bp As Double = Bn(i).Bp(m, p), Bnw As Double = Bn(i).Bn(m, p), Sds As Double
        Bn(i).Vcdsg(m, p) = rnd455(Bd * Bp * Bnw * Khn.Fvcd(1) * dy / Khn.Gb(1, 2), 3)
        Sds = Math.Abs(Bn(i).Sdsg(m, p))
        Bn(i).sgVdVcd(m, p) = Sds / Bn(i).Vcdsg(m, p)
        Set_PdKetaMarume(Bn(i).sgVdVcd(m, p), 0.7, 3)
        If Bn(i).sgVdVcd(m, p) > 0.7 Then
            Return 1
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Computes dCdd from the erf of a depth-over-root term and fails when CdCi = Gi(4)·dCdd/Clim
    ''' exceeds 1. Runs only for p = 1. For p = 0 it clears its five outputs so that no earlier
    ''' value stays. Every per-case Khn array is read at index Dlsw, which stays 0.
    ''' </summary>
    Function Cal_Genk_FB_sg_NaCl(ByVal i As Integer, ByVal m As Integer, ByVal n As Integer, ByVal p As Integer) As Integer
        '   床版設計　塩化物イオンに対する鉄筋腐食の照査
        '   　　Return  0 : OK
        '           　  1 : NG
        '   021-0506-1 支間長による終了の判断基準変更 2022/01/10
        '   　ｆ’ｃの変更にも対応
        If Gkf.Cal_FB_Tg(1) = 0 Then Return 0
        Dim W_Cset, Wlsg, Dlyo, erf, Dif, Ecb(1), Dedd, Cdd, SGsa(1) As Double, Dlsw As Integer = 0
        Dim Cpkc As Double
        If p = 0 Then
            Bn(i).ddcw(m, n) = 0.0# : Bn(i).dwwl(m, n) = 0.0#
            Bn(i).ddDd(m, n) = 0.0# : Bn(i).dCdd(m, n) = 0.0# : Bn(i).CdCi(m, n) = 0.0#
            Return 0
        End If
        '  床版設計　塩化物イオンに対する鉄筋腐食の照査
        SGsa(0) = Khn.sw_HkyCl_FB(0) : SGsa(1) = Khn.sw_HkyCl_FB(1) '<--- 021-0506-1
        ' The local Wlsg holds SGse, the steel stress from Cal_Genk_FB_sg_m, not the stored Wlsg
        ' field. W_C is divided by 100.
        Wlsg = Bn(i).SGse(m, n) : W_Cset = Khn.W_C(Dlsw) / 100
        If Khn.sw_Ckvl(Dlsw) = 0 Then
            ' Cpkc is a base-10 exponent, and Log10(3.15·10⁷) ≈ 7.498. Example: W_C 50 gives 1.125
            ' + 0.07 − 8.47 + 7.498 ≈ 0.223, so 10^Cpkc ≈ 1.67 where it is used below.
            Cpkc = 4.5 * W_Cset ^ 2 + 0.14 * W_Cset - 8.47 + Log10(3.15 * 10000000)
        Else
            Cpkc = 19.5 * W_Cset ^ 2 - 13.8 * W_Cset - 5.74 + Log10(3.15 * 10000000)
        End If

        ' ddcw repeats the JKB rule of Cal_Genk_FB_sg_m, so the two must change together. Variant
        ' 1 here writes Ceiling(K/10)/2·10, which equals the Ceiling(K/10)·10/2 used there.
        If Khn.SW_Wlim = 0 Then
            Bn(i).ddcw(m, n) = 70
        Else
            If Khn.sw_TK_KBR = 0 Then
                Bn(i).ddcw(m, n) = Bn(i).Ykth(m, n, p) - (10 + Int(Bn(i).Kmax(m, n, p) / 20) * 10)
            Else
                If Khn.sw_TK_KBR = 1 Then
                    Bn(i).ddcw(m, n) = Bn(i).Ykth(m, n, p) - Math.Ceiling(Bn(i).Kmax(m, n, p) / 10) / 2 * 10
                Else
                    Bn(i).ddcw(m, n) = Bn(i).Ykth(m, n, p) - Math.Ceiling(Bn(i).Kmax(m, n, p) / 2)
                End If
            End If
            If Khn.sw_KBR_mx <> 0 AndAlso Bn(i).ddcw(m, n) >= 100 Then Bn(i).ddcw(m, n) = 100
        End If
        ' For S_Sekkei above 1, Cb_sk(0) is subtracted from ddcw.
        If Khn.S_Sekkei > 1 Then Bn(i).ddcw(m, n) -= Khn.Cb_sk(0)
        If SGsa(1) <> 0.0# Then
            ' The C__F reduction is applied only when ddcw stays positive. Otherwise ddcw is left
            ' as it was.
            If Bn(i).ddcw(m, n) - Khn.C__F(Dlsw) * SGsa(1) > 0.0# Then
                Bn(i).ddcw(m, n) = Bn(i).ddcw(m, n) - Khn.C__F(Dlsw) * SGsa(1)
            End If
        End If
        '       ddDd Dd 鉄筋の計算での代行文字混在対応 083-2501-4 2018/10/18
        If Khn.S_Sekkei > 1 Then
            ' For S_Sekkei above 1, the strain term uses factor 1 and a fixed 1.5. Otherwise it
            ' uses factor 3 and the squared ratio Wlsg/Wlim, which needs Cal_Genk_FB_sg_m to have
            ' run for this (m, n) with a nonzero Wlim.
            Dif = 1.5
            Bn(i).dwwl(m, n) = rnd455(1 * (Wlsg / (Khn.Ess / 10 ^ 6) + Khn.Epsf(0)), 6)
            Bn(i).ddDd(m, n) = Math.Round(Khn.Gm(0, 1) * Khn.Dk(Dlsw) + Bn(i).dwwl(m, n) * Dif * Khn.D0(Dlsw), 6)
        Else
            Bn(i).dwwl(m, n) = rnd455(3 * (Wlsg / (Khn.Ess / 10 ^ 6) + Khn.Epsf(0)), 6)
            Bn(i).ddDd(m, n) = Math.Round(Khn.Gm(0, 1) * Khn.Dk(Dlsw) + Bn(i).dwwl(m, n) * (Bn(i).Wlsg(m, n) / Bn(i).Wlim(m, n)) ^ 2 * Khn.D0(Dlsw), 6)
        End If

        ' When sw_DDcl is set, ddDd is replaced outright: by Gm(0,1)·Dk·1.5 for S_Sekkei above 1,
        ' or by 10^Cpkc otherwise.
        If Khn.sw_DDcl <> 0 Then
            If Khn.S_Sekkei > 1 Then
                Bn(i).ddDd(m, n) = rnd455(Khn.Gm(0, 1) * Khn.Dk(Dlsw) * 1.5, 3)
            Else
                Bn(i).ddDd(m, n) = Math.Round(10 ^ Cpkc, 6)
            End If
        End If
        ' Each extra term is 0 when its denominator is not positive, so no square root of zero or
        ' of a negative number is taken.
        If Khn.Depd(Dlsw) > 0 Then
            Dlyo = Khn.C_ep(Dlsw) / Math.Sqrt(Khn.Depd(Dlsw)) * SGsa(0)
        Else
            Dlyo = 0.0#
        End If
        If Khn.D_Fd(Dlsw) > 0 Then
            Dedd = Khn.C__F(Dlsw) / Math.Sqrt(Khn.D_Fd(Dlsw)) * SGsa(1)
        Else
            Dedd = 0.0#
        End If
        ' The argument is 0.1/(2√Taiyo_Nensu)·(ddcw/√ddDd + Dlyo + Dedd), so ddDd must be
        ' positive. Example: Taiyo_Nensu 100, ddcw 50, ddDd 1 and no extra terms give 0.005·50 =
        ' 0.25, erf ≈ 0.276, and 1 − erf ≈ 0.724.
        erf = CalTool.erf(0.1 / (2 * Math.Sqrt(Khn.Taiyo_Nensu)) * (Bn(i).ddcw(m, n) / Math.Sqrt(Bn(i).ddDd(m, n)) + Dlyo + Dedd))
        If Khn.S_Sekkei > 1 Then
            ' Ci(Dlsw) is added only for S_Sekkei above 1.
            Bn(i).dCdd(m, n) = Khn.Gcl * Khn.C0(Dlsw) * (1 - erf) + Khn.Ci(Dlsw)
        Else
            Bn(i).dCdd(m, n) = Khn.Gcl * Khn.C0(Dlsw) * (1 - erf)
        End If
        Cdd = Bn(i).dCdd(m, n)
        Bn(i).CdCi(m, n) = Khn.Gi(4) * Cdd / Khn.Clim(Dlsw)
        ' With sw_NCal set, CdCi is stored but never fails. Item 6 of Chk_GK_FB_Data skips it
        ' under the same switch.
        If Khn.sw_NCal = 0 Then
            Set_PdKetaMarume(Bn(i).CdCi(m, n), 1.0#, 3)
            If Bn(i).CdCi(m, n) > 1.0# Then
                Return 1
            End If
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Adds the two _hg results. Cal_Genk_FB_hg_m runs first because Cal_Genk_FB_hg_s reads the
    ''' Tk.Nc counts it stores.
    ''' </summary>
    Function Cal_Genk_FB_hg(ByVal i As Integer, ByVal m As Integer, ByVal n As Integer, ByVal p As Integer)
        Dim Mdhg As Double = Bn(i).Mdhg(m, n)
        Cal_Genk_FB_hg = 0
        Cal_Genk_FB_hg += Cal_Genk_FB_hg_m(i, m, n, p) '  床版設計　コンクリートの圧縮応力度，鉄筋の引張応力度,疲労に対する検討
        Cal_Genk_FB_hg += Cal_Genk_FB_hg_s(i, m, n, p) '  床版設計　せん断に対する照査
    End Function
    ''' <summary>
    ''' Does nothing unless n equals p. First finds KeK for steel Assg(m,n,p) at dy plus steel
    ''' Assg(m,n,So) at dy2. Then, for the two moments Mmmd with ktb 0 and 1, it finds SGpc and
    ''' SGps, where SGps is the larger of SGpu and SGpt. Last, it forms the ratios sgFd and cgFd
    ''' from equivalent cycle counts built according to Sers.
    ''' </summary>
    Function Cal_Genk_FB_hg_m(ByVal i As Integer, ByVal m As Integer, ByVal n As Integer, ByVal p As Integer)
        '  床版設計　コンクリートの圧縮応力度，鉄筋の引張応力度
        Dim ktb As Integer, So As Integer
        Dim Asg(1) As Double, dy As Double, dy2 As Double, Nen As Double, Rg As Double, Rg2 As Double, KeK As Double
        Dim Mudc As Double, kf As Double, STKP As Double, Tksj As Double, Dsum As Double, Kmax As Double, Nnum As Double, Hmax As Double
        Dim Hrnd(100) As Double, Hrnt(100) As Double, SGps(1) As Double, SGpc(1) As Double
        Dim Sump As Double, Sgh As Double
        ' So is the opposite index: 1 when p is 0, and 0 when p is 1.
        If p = 0 Then So = 1 Else So = 0
        Nen = Khn.Ne
        If n <> p Then Return 0
        ' sw_STK chooses whether Kmax or Kmin becomes the Kmax used in Fsrd.
        If Khn.sw_STK = 0 Then
            Kmax = Bn(i).Kmax(m, n, p)
        Else
            Kmax = Bn(i).Kmin(m, n, p)
        End If
        Asg(0) = Bn(i).Assg(m, n, p) : dy = Bn(i).m_dy(m, n, p)
        Rg = rnd455(Asg(0) / dy / 1000, 6)
        Asg(1) = Bn(i).Assg(m, n, So) : dy2 = Bn(i).mdy2(m, n, p)
        Rg2 = rnd455(Asg(1) / dy / 1000, 6)
        ' With Rg2 zero this reduces to the form used in Cal_Genk_FB_sg_m. For example, Ne 15 and
        ' Rg 0.01 give 0.418.
        KeK = rnd455(Math.Sqrt(Nen * Nen * (Rg + Rg2) ^ 2 + 2 * Nen * (Rg + Rg2 * dy2 / dy)) - Nen * (Rg + Rg2), 6)
        Bn(i).kkhg(m, n) = KeK
        ' Cchg is the coefficient in SGpc = M/(1000·dy²·Cchg). kkhg and Cchg are stored before the
        ' switch; the stresses and fatigue values are stored only after it.
        Bn(i).Cchg(m, n) = rnd455(KeK / 2 * (1 - KeK / 3) + Nen * Rg2 / KeK * (KeK - dy2 / dy) * (1 - dy2 / dy), 6)
        If Gkf.Cal_FB_Hg(0) = 0 Then Return 0
        kf = 0.85
        '==============================================================================================
        '══コンクリートの圧縮応力度
        For ktb = 0 To 1
            Mudc = Bn(i).Mmmd(m, n, ktb)
            Mudc = Math.Abs(Mudc) * 1000000
            Bn(i).SGpc(m, n, ktb) = Mudc / (1000 * dy * dy) * 1 / Bn(i).Cchg(m, n)
            ' SGpu and SGpt scale SGpc by Ne, using (1 − k)/k and (1 − dy2/(k·dy)) respectively.
            ' The larger of the two is kept as SGps.
            Bn(i).SGpu(m, n, ktb) = Nen * Bn(i).SGpc(m, n, ktb) * (1 - KeK) / KeK
            Bn(i).SGpt(m, n, ktb) = Nen * Bn(i).SGpc(m, n, ktb) * (1 - dy2 / KeK / dy)
            If Bn(i).SGpu(m, n, ktb) > Bn(i).SGpt(m, n, ktb) Then
                Bn(i).SGps(m, n, ktb) = Bn(i).SGpu(m, n, ktb)
            Else
                Bn(i).SGps(m, n, ktb) = Bn(i).SGpt(m, n, ktb)
            End If
            ' The locals at index 0 come from moment 0 and feed the factors (1 − SGps(0)/Fud) and
            ' (1 − 0.75·SGpc(0)/Fcd). Index 1 is the reference stress that each fatigue block is
            ' scaled from.
            SGps(ktb) = Bn(i).SGps(m, n, ktb)
            SGpc(ktb) = Bn(i).SGpc(m, n, ktb)
        Next
        '------------------------------------------------------------------------------------------
        '───疲労に対する照査

        STKP = Bn(i).Tk.STTK : Tksj = Bn(i).Tk.TKJju : Dsum = Bn(i).Tk.SumTK
        ' Sers 0 uses two blocks of Nnum = m_dSum(0)/STKP cycles each. One block is at the full
        ' SGps(1), the other at Tksj/Dsum of it.
        If Bn(i).Sers = 0 Then
            Nnum = rnd455(Khn.m_dSum(0) / STKP, 0)
            Bn(i).Tk.nn(m, n) = 2
            Bn(i).Tk.Nnnn(m, n, 0) = Nnum : Bn(i).Tk.Nnnn(m, n, 1) = Nnum
            Hrnd(0) = Bn(i).SGps(m, n, 1) : Hrnt(0) = Bn(i).SGpc(m, n, 1)
            Hrnd(1) = Bn(i).SGps(m, n, 1) * Tksj / Dsum : Hrnt(1) = Bn(i).SGpc(m, n, 1) * Tksj / Dsum
            Bn(i).Tk.nsgs(m, n, 0) = Hrnd(0)
            Bn(i).Tk.nsgc(m, n, 0) = Hrnt(0)
            Bn(i).Tk.nsgs(m, n, 1) = Hrnd(1)
            Bn(i).Tk.nsgc(m, n, 1) = Hrnt(1)
        ElseIf Bn(i).Sers = 1 Then
            Nnum = rnd455(Khn.m_dSum(0) / STKP * 0.4, 0)
            Bn(i).Tk.nn(m, n) = 5
            Bn(i).Tk.Nnnn(m, n, 0) = Nnum : Bn(i).Tk.Nnnn(m, n, 1) = Nnum
            Bn(i).Tk.Nnnn(m, n, 2) = Nnum : Bn(i).Tk.Nnnn(m, n, 3) = Nnum
            Bn(i).Tk.Nnnn(m, n, 4) = Nnum * 4
            Hrnd(0) = Bn(i).SGps(m, n, 1) * 1.0# : Hrnt(0) = Bn(i).SGpc(m, n, 1) * 1.0#
            Hrnd(1) = Bn(i).SGps(m, n, 1) * 0.9 : Hrnt(1) = Bn(i).SGpc(m, n, 1) * 0.9
            Hrnd(2) = Bn(i).SGps(m, n, 1) * 0.8 : Hrnt(2) = Bn(i).SGpc(m, n, 1) * 0.8
            Hrnd(3) = Bn(i).SGps(m, n, 1) * 0.7 : Hrnt(3) = Bn(i).SGpc(m, n, 1) * 0.7
            Hrnd(4) = Bn(i).SGps(m, n, 1) * Tksj / Dsum : Hrnt(4) = Bn(i).SGpc(m, n, 1) * Tksj / Dsum
            Bn(i).Tk.nsgs(m, n, 0) = Hrnd(0)
            Bn(i).Tk.nsgc(m, n, 0) = Hrnt(0)
            Bn(i).Tk.nsgs(m, n, 1) = Hrnd(1)
            Bn(i).Tk.nsgc(m, n, 1) = Hrnt(1)
            Bn(i).Tk.nsgs(m, n, 2) = Hrnd(2)
            Bn(i).Tk.nsgc(m, n, 2) = Hrnt(2)
            Bn(i).Tk.nsgs(m, n, 3) = Hrnd(3)
            Bn(i).Tk.nsgc(m, n, 3) = Hrnt(3)
            Bn(i).Tk.nsgs(m, n, 4) = Hrnd(4)
            Bn(i).Tk.nsgc(m, n, 4) = Hrnt(4)
        ElseIf Bn(i).Sers = 2 Then
            Nnum = rnd455(Khn.m_dSum(0) * 0.5 / (STKP * 0.2), 0)
            Hmax = 0.0#
            Bn(i).Tk.nn(m, n) = Bn(i).Tk.dpN
            For ktb = 0 To Bn(i).Tk.dpN - 1
                If Hmax < Bn(i).Tk.Dpp(ktb) Then Hmax = Bn(i).Tk.Dpp(ktb)
            Next
            Bn(i).Tk.SumTK = Hmax
            Dsum = Bn(i).Tk.SumTK
            For ktb = 0 To Bn(i).Tk.nn(m, n) - 1
                Bn(i).Tk.Nnnn(m, n, ktb) = Nnum
                Hrnd(ktb) = Bn(i).SGps(m, n, 1) * Bn(i).Tk.Dpp(ktb) / Dsum
                Bn(i).Tk.nsgs(m, n, ktb) = Hrnd(ktb)
                Hrnt(ktb) = Bn(i).SGpc(m, n, 1) * Bn(i).Tk.Dpp(ktb) / Dsum
                Bn(i).Tk.nsgc(m, n, ktb) = Hrnt(ktb)
            Next
        ElseIf Bn(i).Sers = 3 Then
            If Khn.sw_Cmve(0) = 0 Then
                Nnum = Khn.m_dSum(1) : Bn(i).Tk.nn(m, n) = 1
            Else
                Nnum = Khn.Taiyo_Nensu * 600 : Bn(i).Tk.nn(m, n) = 2
            End If
            For ktb = 0 To 1
                Bn(i).Tk.Nnnn(m, n, ktb) = Nnum
                Hrnd(ktb) = Bn(i).SGps(m, n, 1)
                Bn(i).Tk.nsgs(m, n, ktb) = Hrnd(ktb)
                Hrnt(ktb) = Bn(i).SGpc(m, n, 1)
                Bn(i).Tk.nsgc(m, n, ktb) = Hrnt(ktb)
            Next
        End If
        ' Bc = 17/(kf·Fcd(2)·(1 − 0.75·SGpc(0)/Fcd(2))). The same product appears in Fcrd.
        Bn(i).Tk.Bc(m, n) = 17 / (kf * Khn.Fcd(2) * (1 - SGpc(0) * 0.75 / Khn.Fcd(2)))
        Sump = 0.0# : Sgh = 0.0#
        For ktb = 0 To Bn(i).Tk.nn(m, n) - 1
            ' The exponent 8.333… is 1/0.12, matching the 0.12 power in Fsrd, so each block is
            ' converted to cycles at SGps(1). Example: a 0.9 block adds Nnum·0.9^8.333 ≈
            ' 0.416·Nnum.
            Bn(i).Tk.nnis(m, n, ktb) = Bn(i).Tk.Nnnn(m, n, ktb) * (Hrnd(ktb) / SGps(1)) ^ 8.333333333333334
            Sump += Bn(i).Tk.nnis(m, n, ktb)
            ' A block at SGpc(1) adds exactly its count. Lower stresses add fewer, scaled by
            ' 10^(Bc·difference).
            Bn(i).Tk.nnic(m, n, ktb) = Bn(i).Tk.Nnnn(m, n, ktb) * 10 ^ (Bn(i).Tk.Bc(m, n) * (Hrnt(ktb) - SGpc(1)))
            Sgh += Bn(i).Tk.nnic(m, n, ktb)
        Next
        Bn(i).Tk.Ns(m, n) = rnd455(Sump, 3) : Bn(i).Tk.Nc(m, n) = rnd455(Sgh, 3)
        ' Fsrd = 190·10^(0.81 − 0.003·Kmax)/Ns^0.12·(1 − SGps(0)/Fud(2))/Gm(1,2), so Ns must be
        ' positive.
        Bn(i).Fsrd(m, n) = 190 * 10 ^ (0.81 - 0.003 * Kmax) / Bn(i).Tk.Ns(m, n) ^ 0.12 _
                                       * (1 - SGps(0) / Khn.Fud(2)) / Khn.Gm(1, 2)
        Bn(i).Fcrd(m, n) = kf * Khn.Fcd(2) * (1 - SGpc(0) * 0.75 / Khn.Fcd(2)) * (1 - Log10(Bn(i).Tk.Nc(m, n)) / 17)
        ' Both ratios must stay at or below 1. The steel ratio is tested first, but both are
        ' stored before either test.
        Bn(i).sgFd(m, n) = Khn.Gi(5) * SGps(1) / (Bn(i).Fsrd(m, n) / Khn.Gb(0, 3))
        Bn(i).cgFd(m, n) = Khn.Gi(5) * SGpc(1) * 0.75 / (Bn(i).Fcrd(m, n) / Khn.Gb(0, 3))
        Set_PdKetaMarume(Bn(i).sgFd(m, n), 1.0#, 3) : Set_PdKetaMarume(Bn(i).cgFd(m, n), 1.0#, 3)
        If Bn(i).sgFd(m, n) > 1.0# Then
            Return 1
        ElseIf Bn(i).cgFd(m, n) > 1.0# Then
            Return 1
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Runs only for p = 1 and n = 1, and only with Cal_FB_Hg(1) set. Takes the larger of
    ''' Tk.Nc(0,1) and Tk.Nc(1,1) as snd, then fails when Gi(5)·Gf(1,3)·Pmax(0)/Vrpdhg exceeds 1.
    ''' </summary>
    Function Cal_Genk_FB_hg_s(ByVal i As Integer, ByVal m As Integer, ByVal n As Integer, ByVal p As Integer)
        If p = 0 Then Return 0 '   計算は正曲げのみ
        If n = 0 Then Return 0 '   計算は主鉄筋のある部分のみ
        Dim Atpc(1), Atpu(1) As Double, Bds As Double = Bn(i).Bd_es, Bps As Double = Bn(i).Bp_es, Brs As Double = Bn(i).Br_es, Dsgs As Double = Bn(i).m_dy_s
        If Gkf.Cal_FB_Hg(1) = 0 Then Return 0
        Dim snd As Double
        If Bn(i).Tk.Nc(0, 1) >= Bn(i).Tk.Nc(1, 1) Then
            snd = Bn(i).Tk.Nc(0, 1)
        Else
            snd = Bn(i).Tk.Nc(1, 1)
        End If

        '       床版式桁橋　ＦＢ直角方向の鉄筋量にてせん断がOKか否か
        Bn(i).Vpcdhg = rnd455(Bds * Bps * Brs * Khn.Fpcd(2) * Bn(i).m_dup * Dsgs / Khn.Gb(1, 3) / 1000, 3)
        ' The product equals (Vpcdhg − Vpdhg)·(1 − log10(snd)/14) whenever Vpcdhg is nonzero.
        ' Example: snd 10⁷ gives a factor of 1 − 7/14 = 0.5.
        Bn(i).Vrpdhg = Bn(i).Vpcdhg * (1 - Bn(i).Vpdhg / Bn(i).Vpcdhg) * (1 - Log10(snd) / 14)
        Bn(i).VrdVrpd = Khn.Gi(5) * Khn.Gf(1, 3) * Bn(i).Pmax(0) / Bn(i).Vrpdhg
        Set_PdKetaMarume(Bn(i).VrdVrpd, 1.0#, 3)
        If Bn(i).VrdVrpd > 1.0# Then
            Return 1
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Uses the same bar-set loop as Cal_Genk_FB, but the only check is Cal_Kyoy_FB_Bn. There is no
    ''' early error return and no final per-(k, n) step. With no Return statement, the function
    ''' yields the Integer default 0.
    ''' </summary>
    Function Cal_Kyoy_FB() As Integer
        '-----------------------------------------------------------------------
        '   全床版対象  鉄筋量計算
        '
        '-----------------------------------------------------------------------
        Dim i As Integer '--- 床版Ｎｏ
        Dim k As Integer '--- 上段・下段区分
        Dim m As Integer '--- Ｘ軸・Ｙ軸区分
        Dim n As Integer '--- 正曲げ・負曲げ区分
        Dim nn As Integer '--- 繰返し回数
        Dim nPo As Integer '--- 補強鉄筋追加繰返し回数


        For i = 0 To Bn.Length - 1 '--- 新主版のトータルカウント

            '-----   断面積を求める
            Bn(i).SetCal_As()
            For k = 0 To 1
                For m = 0 To 1
                    For n = 0 To 1
                        '--- 有効高を求める
                        Bn(i).Cal_dy(i, k, m, n)
                        If Bn(i).sw_TKK = 0 Then
                            nPo = Bn(i).hk(k).st(m).du(n).np - 1
                        Else
                            nPo = 0
                        End If
                        '--- 補強鉄筋による繰返し
                        For nn = 0 To nPo
                            If Bn(i).sw_TKK = 0 Then
                                Bn(i).tkKK(k, m, n) = Bn(i).hk(k).st(m).du(n).TKK(nn)
                                Bn(i).tKKd(k, m, n) = Bn(i).hk(k).st(m).du(n).TKd(nn)
                                Bn(i).tkK2(k, m, n) = Bn(i).hk(k).st(m).du(n).TK2(nn)
                                Bn(i).tK2d(k, m, n) = Bn(i).hk(k).st(m).du(n).T2d(nn)
                            Else
                                If Bn(i).SKei(k, m, n) < 0 Then
                                    Bn(i).tkKK(k, m, n) = 0.0#
                                    Bn(i).tKKd(k, m, n) = 0.0#
                                Else
                                    Bn(i).tkKK(k, m, n) = TKK(Bn(i).SKei(k, m, n))
                                    Bn(i).tKKd(k, m, n) = KTK(Bn(i).SKei(k, m, n))
                                End If
                                If Bn(i).FKei(k, m, n) < 0 Then
                                    Bn(i).tkK2(k, m, n) = 0.0#
                                    Bn(i).tK2d(k, m, n) = 0.0#
                                Else
                                    Bn(i).tkK2(k, m, n) = TKK(Bn(i).FKei(k, m, n))
                                    Bn(i).tK2d(k, m, n) = KTK(Bn(i).FKei(k, m, n))
                                End If
                            End If
                            Call Bn(i).Cal_Bn_Shgn_Data(k, m, n) '---　鉄筋量算定
                            ' The caller's k, m, n become m, n, p in Cal_Kyoy_FB_Bn, and the first
                            ' passing set ends the repetition.
                            If Cal_Kyoy_FB_Bn(i, k, m, n) = 0 Then Exit For
                        Next
                    Next
                Next
            Next
        Next
    End Function
    ''' <summary>
    ''' Required steel Asng = M/(SGsa·7/8·dy). SGpc = 2M/(k·j·1000·dy²) and SGps = M/(ρ·j·1000·dy²)
    ''' are tested against Sgca and SGsa. Example: M 30 (giving 3·10⁷), SGsa 180 and dy 200 give
    ''' Asng ≈ 952.4.
    ''' </summary>
    Function Cal_Kyoy_FB_Bn(ByVal i As Integer, ByVal m As Integer, ByVal n As Integer, ByVal p As Integer)
        '-----------------------------------------------------------------------
        '   床版式桁橋個別計算
        '       格子（スラブ）用
        '   　　Return  0 : OK
        '           　  1 : NG
        '-----------------------------------------------------------------------
        Dim Mdg As Double, dy As Double, Rg As Double, Ks As Double, Js As Double
        Dim Audy As Double, Sds As Double, Asd As Double, Vcs As Double, sgs As Double

        dy = Bn(i).m_dy(m, n, p)
        Mdg = Math.Abs(Bn(i).Mdeg(m, n, p)) * 1000000
        Bn(i).Asng(m, n, p) = Mdg / (Khn.SGsa * 7 / 8 * Bn(i).m_dy(m, n, p))

        Dim Nen As Double = Khn.Ne, Rg2 As Double = Bn(i).Pwwg(m, n, p)
        Bn(i).kkeg(m, n, p) = Math.Sqrt(2 * Nen * Rg2 + Nen * Rg2 * Nen * Rg2) - Nen * Rg2
        Ks = Bn(i).kkeg(m, n, p)
        Bn(i).jjeg(m, n, p) = 1 - Ks / 3.0#
        Js = Bn(i).jjeg(m, n, p)
        Bn(i).SGpc(m, n, p) = rnd455(2 * Mdg / (Ks * Js * 1000 * dy * dy), 3)
        Bn(i).SGps(m, n, p) = rnd455(Mdg / (Rg2 * Js * 1000 * dy * dy), 3)
        Set_PdKetaMarume(Bn(i).SGpc(m, n, p), Khn.Sgca, 3)
        Set_PdKetaMarume(Bn(i).SGps(m, n, p), Khn.SGsa, 3)
        Set_PdKetaMarume(Bn(i).Asng(m, n, p), Bn(i).Assg(m, n, p), 3)
        ' Checks stop at the first failure, in the order SGpc, SGps, Asng. Taul is computed and
        ' tested against Tuca only when all three pass and n is 0; otherwise Taul keeps its
        ' previous value.
        If Bn(i).SGpc(m, n, p) > Khn.Sgca Then
            Return 1
        ElseIf Bn(i).SGps(m, n, p) > Khn.SGsa Then
            Return 1
        ElseIf Bn(i).Assg(m, n, p) < Bn(i).Asng(m, n, p) Then
            Return 1
        Else
            If n = 0 Then
                ' Taul = |Sdeg|·1000/(1000·j·dy), stored per (m, p).
                Audy = Math.Abs(Bn(i).Sdeg(m, p)) * 1000
                Bn(i).Taul(m, p) = rnd455(Audy / (1000 * Js * dy), 3)
                Set_PdKetaMarume(Bn(i).Taul(m, p), Khn.Tuca, 3)
                If Bn(i).Taul(m, p) > Khn.Tuca Then Return 1
            End If
        End If
        Return 0 ' 83-6 2016/9/1
    End Function
    ''' <summary>
    ''' Re-reads stored results and counts 0 to 3 failures, with no switches. The index order j, k,
    ''' m matches the m, n, p used in the calculation.
    ''' </summary>
    Function Chk_KY_FB_Data(ByVal i As Integer, ByVal j As Integer, ByVal k As Integer, ByVal m As Integer) As Integer
        '-----------------------------------------------------------------------
        '   床版設計　全判定項目のＮＧ回数を返す
        '   （戻り値）
        '   　　Return   整数    : 各判定項目でエラーと判断された数。エラーが無ければ０
        '-----------------------------------------------------------------------
        Dim S As Integer = 0
        If Bn(i).SGpc(j, k, m) > Khn.Sgca Then S += 1
        If Bn(i).SGps(j, k, m) > Khn.SGsa Then S += 1
        If Bn(i).Taul(j, m) > Khn.Tuca Then S += 1
        Return S
    End Function
    ''' <summary>
    ''' n = 0 counts the two stress failures, n = 1 counts Taul, and any other n gives 0.
    ''' </summary>
    Function Chk_KY_FB_Data(ByVal i As Integer, ByVal j As Integer, ByVal k As Integer, ByVal m As Integer, ByVal n As Integer) As Integer
        '-----------------------------------------------------------------------
        '   床版設計　指定項目のＮＧ回数を返す
        '   （戻り値）
        '   　　Return   整数    : 各判定項目(n=0,1)でエラーと判断された数。エラーが無ければ０
        '-----------------------------------------------------------------------
        Dim S As Integer = 0
        Select Case n
            Case 0
                If Bn(i).SGpc(j, k, m) > Khn.Sgca Then S += 1
                If Bn(i).SGps(j, k, m) > Khn.SGsa Then S += 1
            Case 1
                If Bn(i).Taul(j, m) > Khn.Tuca Then S += 1
        End Select
        Return S
    End Function
    ''' <summary>
    ''' Counts failures for items 0 to 9 that are enabled in Gkf.Cal_FB_Flg, using the values the
    ''' Cal_Genk_FB checks stored. Items 0 and 7 can each add 2. No case handles item 5, so it adds
    ''' nothing.
    ''' </summary>
    Function Chk_GK_FB_Data(ByVal i As Integer, ByVal j As Integer, ByVal k As Integer, ByVal m As Integer) As Integer
        '-----------------------------------------------------------------------
        '   床版施工　全判定項目のＮＧ回数を返す
        '   （戻り値）
        '   　　Return   整数    : 各判定項目でエラーと判断された数。エラーが無ければ０
        '-----------------------------------------------------------------------
        Dim p As Integer, H As Integer = 0
        For p = 0 To 9
            If Gkf.Cal_FB_Flg(p) = 0 Then Continue For
            Select Case p
                Case 0 : If Bn(i).MdMu(j, k, m) > 1.0# Then H += 1
                         If Bn(i).Asng(j, k, m) > Bn(i).Assg(j, k, m) Then H += 1
                ' Items 1 and 8 are stored once per element, so they are counted only where both k
                ' and m are nonzero, the slot in which their checks run.
                Case 1 : If k <> 0 And m <> 0 Then
                             If Bn(i).Pmax(1) > Bn(i).Vpcdeg Then H += 1
                         End If
                Case 2 : If k = 0 Then
                             If Bn(i).egVdVcd(j, m) > 1.0# Then H += 1
                         End If
                ' Items 3, 6 and 7 are stored per (j, k) only. Counting them only at m = k counts
                ' each stored value once.
                Case 3 : If k = m Then
                             If Bn(i).Wlsg(j, k) > Bn(i).Wlim(j, k) Then H += 1
                         End If
                Case 4 : If k = 0 Then
                             If Bn(i).sgVdVcd(j, m) > 0.7 Then H += 1
                         End If
                Case 6 : If Khn.sw_NCal = 0 Then
                             If k = m Then
                                 If Bn(i).CdCi(j, k) > 1.0# Then H += 1
                             End If
                         End If
                Case 7 : If k = m Then
                             If Bn(i).sgFd(j, k) > 1.0# Then H += 1
                             If Bn(i).cgFd(j, k) > 1.0# Then H += 1
                         End If
                Case 8 : If k <> 0 And m <> 0 Then
                             If Bn(i).VrdVrpd > 1.0# Then H += 1
                         End If
                Case 9 : If Bn(i).SGsc(j, k) > 0.4 * Khn.Fck Then H += 1
                Case Else : Exit Select
            End Select
        Next
        Return H
    End Function
    ''' <summary>
    ''' Applies the same rules to the single item n. A disabled item, or n = 5, gives 0.
    ''' </summary>
    Function Chk_GK_FB_Data(ByVal i As Integer, ByVal j As Integer, ByVal k As Integer, ByVal m As Integer, ByVal n As Integer) As Integer
        '-----------------------------------------------------------------------
        '   床版施工　指定項目のＮＧ回数を返す
        '   （戻り値）
        '   　　Return   整数    : 各判定項目(Gkf.Cal_FB_Flg(p) = 0 のものは除外)でエラーと判断された数。エラーが無ければ０
        '-----------------------------------------------------------------------
        Dim p As Integer, H As Integer = 0
        If Gkf.Cal_FB_Flg(n) = 0 Then Return 0
        p = n
        Select Case p
            Case 0 : If Bn(i).MdMu(j, k, m) > 1.0# Then H += 1
                     If Bn(i).Asng(j, k, m) > Bn(i).Assg(j, k, m) Then H += 1
            Case 1 : If k <> 0 And m <> 0 Then
                         If Bn(i).Pmax(1) > Bn(i).Vpcdeg Then H += 1
                     End If
            Case 2 : If k = 0 Then
                         If Bn(i).egVdVcd(j, m) > 1.0# Then H += 1
                     End If
            Case 3 : If k = m Then
                         If Bn(i).Wlsg(j, k) > Bn(i).Wlim(j, k) Then H += 1
                     End If
            Case 4 : If k = 0 Then
                         If Bn(i).sgVdVcd(j, m) > 0.7 Then H += 1
                     End If
            Case 6 : If Khn.sw_NCal = 0 Then
                         If k = m Then
                             If Bn(i).CdCi(j, k) > 1.0# Then H += 1
                         End If
                     End If
            Case 7 : If k = m Then
                         If Bn(i).sgFd(j, k) > 1.0# Then H += 1
                         If Bn(i).cgFd(j, k) > 1.0# Then H += 1
                     End If
            Case 8 : If k <> 0 And m <> 0 Then
                         If Bn(i).VrdVrpd > 1.0# Then H += 1
                     End If
            Case 9 : If Bn(i).SGsc(j, k) > 0.4 * Khn.Fck Then H += 1
            Case Else : Exit Select
        End Select
        Return H
    End Function

End Module
