' Builds the slab tables in Blgdata.JBK from the pile grid, then groups them into drawing data.
' The T_Pos spans 2 to Kui_P(0) and the Y_Pos spans 2 to Kui_P(1) form the interior, which goes
' into HSp. The first and last T span over the interior Y spans go to tHH, and the first and last
' Y span over the interior T spans go to tHT. The four end-by-end pairings go to FBgk.
' Set_SBD_Shoban_Data then walks HSp, tHH, tHT and FBgk in that order and merges matching slabs
' into ShoBan_Draw_Data entries. Its loops are bounded by the counts np_FBn, np_FBt and np_FBgk
' that the builders write.
Option Explicit On

Module Set_Shoban
    ''' <summary>
    ''' 床版の一覧（HSp, tHH, tHT, FBgk）と床版の図（FBE, FBD）を、Blgdata の杭配置（Num, T_Pos, Y_Pos）、
    ''' 梁幅、床版厚と端部・隅角部の支持条件（TBC, GKC）から作る（ファイルの読込み、杭配置の変更）。
    ''' 内部の床版は四辺固定版になり、入力済みの値（psw）は残る。
    ''' </summary>
    Public Sub Set_Shoban_Data_Blg()
        ' Passing ksw 1 makes Set_Shoban_Data_Nbu run Init_FB(1) on every interior slot before
        ' refilling. sw_FSPN is the B switch shared by all four builders: any nonzero value
        ' deducts half of the Snp a values at each bounded end of a span.
        Set_Shoban_Data_Nbu(Blgdata.JBK.sw_FSPN, Blgdata.JBK.Bn_Atsu, 1)                                                   '製品データセット
        ' The head edges take Bn_Atsu_T(2) and (3) as thickness and TBC(0) and (1) as the Dsw for
        ' the first and last T span. The tail call below uses Bn_Atsu_T(0), (1) with TBC(2), (3),
        ' and the corner call gets GKC(0) to GKC(3) for FBgk(0) to FBgk(3).
        Set_Shoban_Data_Tb1_HH12(Blgdata.JBK.sw_FSPN, Blgdata.JBK.Bn_Atsu_T(2), Blgdata.JBK.Bn_Atsu_T(3), Blgdata.JBK.TBC(0), Blgdata.JBK.TBC(1))
        Set_Shoban_Data_Tb2_HT12(Blgdata.JBK.sw_FSPN, Blgdata.JBK.Bn_Atsu_T(0), Blgdata.JBK.Bn_Atsu_T(1), Blgdata.JBK.TBC(2), Blgdata.JBK.TBC(3))
        ' Corner thickness is picked by the Y end only: FBgk(0) and FBgk(2) get Bn_Atsu_T(0), and
        ' FBgk(1) and FBgk(3) get Bn_Atsu_T(1), the same pair the tail edges use.
        Set_Shoban_Data_Gkk_GK1234(Blgdata.JBK.sw_FSPN, Blgdata.JBK.Bn_Atsu_T(0), Blgdata.JBK.Bn_Atsu_T(1), Blgdata.JBK.Bn_Atsu_T(2), Blgdata.JBK.Bn_Atsu_T(3), Blgdata.JBK.GKC(0), Blgdata.JBK.GKC(1), Blgdata.JBK.GKC(2), Blgdata.JBK.GKC(3))
        frmM_JbkFlr.Set_SBD_FB_Data(1)        '割栗石データセット→製品データ変更2011.10.27
        frmM_JbkFlr.Set_SBD_FB_Data(0)        '割栗石データセット→製品データ変更2011.10.27
        frmM_JbkFlr.Cmb_gm0200.Items.Clear()  'コンボボックスのアイテムを消す（Form表示エラー防止）
        frmM_JbkFlr.Cmb_gm0201.Items.Clear()  'コンボボックスのアイテムを消す（Form表示エラー防止）
    End Sub

    ''' <summary>
    ''' Fills HSp(kk).FBn(ij) with one entry per interior bay, where kk counts positive T spans and
    ''' ij counts positive Y spans. Each entry stores the gross spans in lbx and lby, the possibly
    ''' reduced spans in llx and lly, the corner coordinates and the thickness BnAtsu. With ksw 0
    ''' the slots are only resized, and entries the fill loop does not reach keep their earlier
    ''' contents.
    ''' </summary>
    Public Sub Set_Shoban_Data_Nbu(ByVal B As Integer, ByVal BnAtsu As Double, ByVal ksw As Integer)
        '  B   0:長さ 1:芯々 2:内法

        Dim i, j, kk, mm, ij As Integer
        ' xq and yq index Snp(0).a and Snp(1).a in pairs (xq, xq+1). They move on only for spans
        ' that were not skipped, and only when B is nonzero, so a zero-length span does not use up
        ' an a value.
        Dim xq, yq As Integer
        Dim llx, lly, lbx, lby As Double

        '-----------------
        '   変数保存
        '-----------------
        Blgdata.JBK.np_FBn(0) = Blgdata.Num(0) - 1
        ' Both counts are stored before the size check. When either is zero or negative, the early
        ' exit below leaves HSp at its old size, while these counts already make
        ' Set_SBD_Shoban_Data_Nb loop zero times.
        Blgdata.JBK.np_FBn(1) = Blgdata.Num(2) - 1


        '主筋数チェック
        If Blgdata.JBK.np_FBn(0) <= 0 Or Blgdata.JBK.np_FBn(1) <= 0 Then Exit Sub

        '-----------------------------------------
        '   帯筋のF.B.ノート情報（主筋領域）設定
        '-----------------------------------------
        ReDim Preserve Blgdata.JBK.HSp(Blgdata.JBK.np_FBn(0) - 1)

        ' ReDim Preserve keeps the existing FBn elements of each row, and growing the grid adds
        ' new elements at the end.
        For i = 0 To Blgdata.JBK.np_FBn(0) - 1
            ReDim Preserve Blgdata.JBK.HSp(i).FBn(Blgdata.JBK.np_FBn(1) - 1)

            '初期化
            If ksw <> 0 Then
                For j = 0 To Blgdata.JBK.np_FBn(1) - 1
                    Blgdata.JBK.HSp(i).FBn(j).Init_FB(1)
                Next
            End If
        Next

        '-----------------
        '   センイ成分
        '-----------------
        kk = 0
        xq = 0
        ' Spans run from T_Pos(i-1) to T_Pos(i) for i = 2 to Kui_P(0), which leaves the first span
        ' (index 1) and the last (Kui_P(0)+1) to the edge builders. With Kui_P(0) = 3 the interior
        ' spans are i = 2 and 3, so kk ends at 2 when both are positive.
        For i = 2 To Kui_P(0)
            llx = T_Pos(i) - T_Pos(i - 1)

            '帯筋ベイ長さ
            If llx <= 0 Then Continue For           ' <=追加(2007.12.26)
            ' lbx keeps the gross span, and llx loses half of Snp(0).a(xq) and half of a(xq+1)
            ' when B is nonzero. Example: T_Pos(1) = 1000, T_Pos(2) = 4000 and a(0) = a(1) = 400
            ' give lbx = 3000 and llx = 3000 - 200 - 200 = 2600.
            lbx = llx
            If B <> 0 Then
                llx = llx - Blgdata.JBK.Snp(0).a(xq) / 2
                llx = llx - Blgdata.JBK.Snp(0).a(xq + 1) / 2
                xq = xq + 1
            End If

            ' yq and ij restart for each T span, so each row of HSp is filled from FBn(0) in Y
            ' order.
            yq = 0
            ij = 0
            For j = 2 To Kui_P(1)
                lly = Y_Pos(j) - Y_Pos(j - 1)
                If lly <= 0 Then Continue For           ' <=追加(2007.12.26)
                lby = lly
                If B <> 0 Then
                    lly = lly - Blgdata.JBK.Snp(1).a(yq) / 2
                    lly = lly - Blgdata.JBK.Snp(1).a(yq + 1) / 2
                    yq = yq + 1
                End If

                '帯筋F.B.ノート情報を保存（主筋領域）
                With Blgdata.JBK.HSp(kk).FBn(ij)
                    ' Init_FB runs before the fields are written, so every field this routine does
                    ' not set holds whatever Init_FB leaves rather than data from the previous
                    ' layout.
                    .Init_FB()

                    .llx = llx
                    .lly = lly
                    .lbx = lbx
                    .lby = lby

                    ' For interior slabs ldx and ldy are simply the net spans; the edge and corner
                    ' builders may swap them.
                    .ldx = llx
                    .ldy = lly

                    ' mdR is the ratio of the two net spans rounded to three decimals, e.g. 2600 /
                    ' 2000 = 1.3.
                    .mdR = Math.Round(.ldx / .ldy, 3)
                    ' sww 0 marks an interior slab; the edges use 1 (head) and 2 (tail) and the
                    ' corners use 3. Because the grouping in Set_SBD_Shoban_Data compares sww,
                    ' slabs of different kinds never share a drawing entry.
                    .sww = 0
                    .Atu = BnAtsu
                    .hn3 = 0
                    .hnF = 0
                    ' The rectangle takes its first coordinate from Y_Pos and its second from
                    ' T_Pos, the reverse of llx (T span) and lly (Y span). Set_SBD_Shoban_Data_Nb
                    ' maps Sdx and Edx through PL, and Sdy and Edy through QL.
                    .Sdx = Y_Pos(j - 1)
                    .Sdy = T_Pos(i - 1)
                    .Edx = Y_Pos(j - 0)
                    .Edy = T_Pos(i - 0)
                    .pt1 = 0
                    .pt2 = 0
                End With

                '歩掛かり数量データ取り込み
                With Blgdata.JBK.HSp(kk).FBn(ij)
                    ' Sykn is seeded only while psw is 0. All eight cells of its 2 by 2 by 2 index
                    ' range get sw_min_TK(0) + 1 (for example 4 when sw_min_TK(0) is 3), and psw
                    ' is then set to 1 as the seeded mark.
                    If .psw = 0 Then
                        For mm = 0 To 1
                            For jj As Integer = 0 To 1
                                For ll As Integer = 0 To 1
                                    .Sykn(mm, jj, ll) = Blgdata.Cal.sw_min_TK(0) + 1
                                Next
                            Next
                        Next

                        .psw = 1
                    End If
                End With

                ' ij moves only after a slot is filled. With a zero-length Y span the row
                ' therefore holds fewer filled entries than np_FBn(1), and the leftover slots keep
                ' what the resize or Init_FB(1) left there.
                ij = ij + 1

            Next
            kk = kk + 1

        Next

    End Sub

    ''' <summary>
    ''' Builds tHH(0) and tHH(1), one for each end T span (first and last), each holding one entry
    ''' per positive interior Y span. The support condition is not taken as input: the routine reads
    ''' Dsw from each entry after Init_FB and never writes it.
    ''' </summary>
    Public Sub Set_Shoban_Data_Tb1(ByVal B As Integer, ByVal BHH1 As Double, ByVal BHH2 As Double)
        '  B   0:長さ 1:芯々 2:内法

        Dim i, j, k, kk, mm, ij As Integer
        Dim llx, lly, lbx, lby As Double
        Dim pww(1) As Integer

        '-----------------
        '   変数保存
        '-----------------
        Blgdata.JBK.np_FBt(0) = Blgdata.Num(2) - 1

        '-------------------------------------------------
        '   帯筋のF.B.ノート情報　頭（主筋領域）設定
        '-------------------------------------------------
        ReDim Preserve Blgdata.JBK.tHH(1)

        For i = 0 To 1
            ReDim Preserve Blgdata.JBK.tHH(i).FBn(Blgdata.JBK.np_FBt(0) - 1)
            ' 長さ 0 の端の支間（杭が縁にある）や余った枠も、FBgk と同じく初期化しておく
            For j = 0 To Blgdata.JBK.np_FBt(0) - 1
                Blgdata.JBK.tHH(i).FBn(j).Init_FB()
            Next
        Next
        '--------------------------
        '   頭部   
        '--------------------------
        pww(0) = 1
        ' pww holds the T_Pos index of each end span. Index 1 gives T_Pos(1) - T_Pos(0), and
        ' Kui_P(0) + 1 gives the span after the last interior one; with Kui_P(0) = 3 those are
        ' spans 1 and 4.
        pww(1) = Kui_P(0) + 1
        For i = 0 To 1
            llx = T_Pos(pww(i)) - T_Pos(pww(i) - 1)
            If llx <= 0 Then Continue For           ' <=追加(2007.12.26)
            lbx = llx
            ' At an end span only one side is reduced, so a single half of a is removed: a(0) for
            ' the first span and a(Num(0) - 1) for the last. Example: a gross span of 1500 with
            ' a(0) = 400 gives llx = 1300.
            If B <> 0 Then
                '内法も外法として設定
                If pww(i) = 1 Then
                    llx = llx - Blgdata.JBK.Snp(0).a(0) / 2
                Else
                    llx = llx - Blgdata.JBK.Snp(0).a(Blgdata.Num(0) - 1) / 2
                End If
            End If

            k = 0
            kk = 0
            ij = 0
            ' The Y spans are the same interior ones as in Set_Shoban_Data_Nbu. k and kk restart
            ' for each end, so tHH(0) and tHH(1) are indexed alike.
            For j = 2 To Kui_P(1)
                lly = Y_Pos(j) - Y_Pos(j - 1)
                If lly <= 0 Then Continue For           ' <=追加(2007.12.26)
                lby = lly
                If B <> 0 Then
                    lly = lly - Blgdata.JBK.Snp(1).a(k) / 2
                    lly = lly - Blgdata.JBK.Snp(1).a(k + 1) / 2
                    k = k + 1
                End If

                Dim BHH As Double
                Dim mHH, SS1, SS2 As Integer
                '標準
                If i = 0 Then
                    BHH = BHH1
                    SS1 = Blgdata.JBK.Snp(0).SH_Ptn(0)
                    SS2 = 0
                Else
                    BHH = BHH2
                    SS1 = Blgdata.JBK.Snp(0).SH_Ptn(1)
                    SS2 = 0
                End If

                '帯筋F.B.ノート情報を保存（主筋領域）
                Dim sww As Integer
                Dim ddx, ddy As Double

                '帯筋ベイ数
                sww = 1

                ' ddx and ddy are the net spans unchanged, so hnF gets the T span and hn3 gets the
                ' Y span.
                ddy = lly
                ddx = llx
                With Blgdata.JBK.tHH(i).FBn(kk)
                    .Init_FB()

                    .llx = llx
                    .lly = lly
                    .lbx = lbx
                    .lby = lby

                    mHH = .Dsw
                    ' ij is 0 throughout this routine, so both branches give ldx = llx and ldy =
                    ' lly.
                    If mHH = 1 Or mHH = 4 Then
                        'モックアップは頭部帯筋(長さ一定)
                        If ij = 0 Then
                            .ldx = llx
                            .ldy = lly
                        Else
                            .ldx = lly
                            .ldy = llx
                        End If
                    Else
                        .ldx = ddx
                        .ldy = ddy
                    End If

                    .mdR = Math.Round(.ldx / .ldy, 3)

                    ' sww 1 marks head-edge entries for the grouping pass.
                    .sww = sww
                    .Atu = BHH
                    .hn3 = ddy
                    .hnF = ddx
                    .Sdx = Y_Pos(j - 1)
                    .Sdy = T_Pos(pww(i) - 1)
                    .Edx = Y_Pos(j - 0)
                    .Edy = T_Pos(pww(i) - 0)
                    .pt1 = SS1
                    .pt2 = SS2
                End With

                '歩掛かり数量データ取り込み
                With Blgdata.JBK.tHH(i).FBn(kk)
                    If .psw = 0 Then
                        For jj As Integer = 0 To 1
                            For lnam As Integer = 0 To 1
                                For mm = 0 To 1
                                    .Sykn(jj, lnam, mm) = Blgdata.Cal.sw_min_TK(0) + 1
                                Next
                            Next
                        Next

                        .psw = 1
                    End If
                End With
                ' kk advances only for filled entries, so tHH(i).FBn keeps the Y order of the
                ' positive spans.
                kk = kk + 1

            Next
        Next

    End Sub

    ''' <summary>
    ''' Same layout as Set_Shoban_Data_Tb1, but the caller supplies the support condition for each
    ''' end, HH1 for the first T span and HH2 for the last, and it is stored into Dsw.
    ''' Set_Shoban_Data_Blg passes TBC(0) and TBC(1).
    ''' </summary>
    Public Sub Set_Shoban_Data_Tb1_HH12(ByVal B As Integer, ByVal BHH1 As Double, ByVal BHH2 As Double, ByVal HH1 As Integer, ByVal HH2 As Integer)
        '  B   0:長さ 1:芯々 2:内法

        Dim i, j, k, kk, mm, ij As Integer
        Dim llx, lly, lbx, lby As Double
        Dim pww(1) As Integer

        '-----------------
        '   変数保存
        '-----------------
        Blgdata.JBK.np_FBt(0) = Blgdata.Num(2) - 1

        '-------------------------------------------------
        '   帯筋のF.B.ノート情報　頭（主筋領域）設定
        '-------------------------------------------------
        ReDim Preserve Blgdata.JBK.tHH(1)

        For i = 0 To 1
            ReDim Preserve Blgdata.JBK.tHH(i).FBn(Blgdata.JBK.np_FBt(0) - 1)
            ' 長さ 0 の端の支間（杭が縁にある）や余った枠も、FBgk と同じく初期化しておく
            For j = 0 To Blgdata.JBK.np_FBt(0) - 1
                Blgdata.JBK.tHH(i).FBn(j).Init_FB()
            Next
        Next
        '--------------------------
        '   頭部   
        '--------------------------
        pww(0) = 1
        pww(1) = Kui_P(0) + 1
        For i = 0 To 1
            llx = T_Pos(pww(i)) - T_Pos(pww(i) - 1)
            If llx <= 0 Then Continue For           ' <=追加(2007.12.26)
            lbx = llx
            If B <> 0 Then
                '内法も外法として設定
                If pww(i) = 1 Then
                    llx = llx - Blgdata.JBK.Snp(0).a(0) / 2
                Else
                    llx = llx - Blgdata.JBK.Snp(0).a(Blgdata.Num(0) - 1) / 2
                End If
            End If

            k = 0
            kk = 0
            ij = 0
            For j = 2 To Kui_P(1)
                lly = Y_Pos(j) - Y_Pos(j - 1)
                If lly <= 0 Then Continue For           ' <=追加(2007.12.26)
                lby = lly
                If B <> 0 Then
                    lly = lly - Blgdata.JBK.Snp(1).a(k) / 2
                    lly = lly - Blgdata.JBK.Snp(1).a(k + 1) / 2
                    k = k + 1
                End If

                Dim BHH As Double
                Dim HH As Integer

                Dim mHH, SS1, SS2 As Integer
                '標準
                If i = 0 Then
                    ' HH, BHH and SS1 are chosen by i only, so every entry in tHH(0) shares HH1,
                    ' BHH1 and SH_Ptn(0), and every entry in tHH(1) shares the second set.
                    HH = HH1
                    BHH = BHH1
                    SS1 = Blgdata.JBK.Snp(0).SH_Ptn(0)
                    SS2 = 0
                Else
                    HH = HH2
                    BHH = BHH2
                    SS1 = Blgdata.JBK.Snp(0).SH_Ptn(1)
                    SS2 = 0
                End If

                '帯筋F.B.ノート情報を保存（主筋領域）
                Dim sww As Integer
                Dim ddx, ddy As Double

                '帯筋ベイ数
                sww = 1

                ddy = lly
                ddx = llx
                With Blgdata.JBK.tHH(i).FBn(kk)
                    .Init_FB()

                    .llx = llx
                    .lly = lly
                    .lbx = lbx
                    .lby = lby

                    ' HH 1 or 4 goes through the ij branch and any other value through ddx and
                    ' ddy. With ij fixed at 0 and ddx = llx, ddy = lly, both paths yield ldx = llx
                    ' and ldy = lly. HH therefore changes only Dsw here, not the lengths.
                    If HH = 1 Or HH = 4 Then
                        'モックアップは頭部帯筋(長さ一定)
                        If ij = 0 Then
                            .ldx = llx
                            .ldy = lly
                        Else
                            .ldx = lly
                            .ldy = llx
                        End If
                    Else
                        .ldx = ddx
                        .ldy = ddy
                    End If

                    .mdR = Math.Round(.ldx / .ldy, 3)

                    .sww = sww
                    ' Storing HH in Dsw matters for drawing. In mode 0, Chk_SBD_Shoban_Data drops
                    ' entries whose Dsw is 0 or negative, and grouping then also requires equal
                    ' Dsw.
                    .Dsw = HH
                    .Atu = BHH
                    .hn3 = ddy
                    .hnF = ddx
                    .Sdx = Y_Pos(j - 1)
                    .Sdy = T_Pos(pww(i) - 1)
                    .Edx = Y_Pos(j - 0)
                    .Edy = T_Pos(pww(i) - 0)
                    .pt1 = SS1
                    .pt2 = SS2
                End With

                '歩掛かり数量データ取り込み
                With Blgdata.JBK.tHH(i).FBn(kk)
                    If .psw = 0 Then
                        For jj As Integer = 0 To 1
                            For lnam As Integer = 0 To 1
                                For mm = 0 To 1
                                    .Sykn(jj, lnam, mm) = Blgdata.Cal.sw_min_TK(0) + 1
                                Next
                            Next
                        Next

                        .psw = 1
                    End If
                End With
                kk = kk + 1

            Next
        Next

    End Sub

    ''' <summary>
    ''' Mirror of Set_Shoban_Data_Tb1 in the Y direction. tHT(0) and tHT(1) cover the first and last
    ''' Y span, each with one entry per positive interior T span, and np_FBt(1) is set from Num(0).
    ''' Dsw is read after Init_FB and not written, as in the head version.
    ''' </summary>
    Public Sub Set_Shoban_Data_Tb2(ByVal B As Integer, ByVal BHT1 As Double, ByVal BHT2 As Double)
        '  B  0:長さ 1:芯々 2:内法

        Dim i, j, k, kk, mm, ij As Integer
        Dim llx, lly, lbx, lby As Double
        Dim pww(1) As Integer

        '-----------------
        '   変数保存
        '-----------------
        Blgdata.JBK.np_FBt(1) = Blgdata.Num(0) - 1

        '---------------------------
        '   帯筋のF.B.ノート情報　尾（主筋領域）設定
        '---------------------------
        ReDim Preserve Blgdata.JBK.tHT(1)

        For i = 0 To 1
            ReDim Preserve Blgdata.JBK.tHT(i).FBn(Blgdata.JBK.np_FBt(1) - 1)
            ' 長さ 0 の端の支間（杭が縁にある）や余った枠も、FBgk と同じく初期化しておく
            For j = 0 To Blgdata.JBK.np_FBt(1) - 1
                Blgdata.JBK.tHT(i).FBn(j).Init_FB()
            Next
        Next
        '尾部   
        pww(0) = 1
        ' With Kui_P(1) = 4, pww picks Y spans 1 and 5; span 1 is Y_Pos(1) - Y_Pos(0).
        pww(1) = Kui_P(1) + 1
        For j = 0 To 1
            lly = Y_Pos(pww(j)) - Y_Pos(pww(j) - 1)
            If lly <= 0 Then Continue For           ' <=追加(2007.12.26)
            lby = lly
            If B <> 0 Then
                '内法も外法として設定
                If pww(j) = 1 Then
                    lly = lly - Blgdata.JBK.Snp(1).a(0) / 2
                Else
                    ' The last Y end removes half of Snp(1).a(Num(2) - 1), matching the head
                    ' builder's use of Num(0) - 1 on Snp(0).
                    lly = lly - Blgdata.JBK.Snp(1).a(Blgdata.Num(2) - 1) / 2
                End If
            End If

            k = 0
            kk = 0
            ij = 1
            ' Here the outer loop variable is j (the Y end) and the inner one is i (the T span),
            ' the reverse of the head builder. tHT(j).FBn(kk) therefore follows the T order of the
            ' interior spans.
            For i = 2 To Kui_P(0)
                llx = T_Pos(i) - T_Pos(i - 1)
                If llx <= 0 Then Continue For           ' <=追加(2007.12.26)
                lbx = llx
                If B <> 0 Then
                    llx = llx - Blgdata.JBK.Snp(0).a(k) / 2
                    llx = llx - Blgdata.JBK.Snp(0).a(k + 1) / 2
                    k = k + 1
                End If

                Dim BHT As Double
                Dim mHT, SS1, SS2 As Integer
                '標準
                If j = 0 Then
                    ' The first Y end gets BHT1 with Snp(1).SH_Ptn(0) in pt2, and the last gets
                    ' BHT2 with SH_Ptn(1). pt1 stays 0, and Set_SBD_Shoban_Data_Tb2 groups on pt2
                    ' only.
                    BHT = BHT1
                    SS1 = 0
                    SS2 = Blgdata.JBK.Snp(1).SH_Ptn(0)
                Else
                    BHT = BHT2
                    SS1 = 0
                    SS2 = Blgdata.JBK.Snp(1).SH_Ptn(1)
                End If

                '帯筋F.B.ノート情報を保存（主筋領域）
                Dim sww As Integer
                Dim ddx, ddy As Double

                '帯筋ベイ数
                sww = 2

                ' ddx and ddy swap the spans, so hnF holds the Y span and hn3 the T span. With ij
                ' fixed at 1, the 1-or-4 branch also gives ldx = lly and ldy = llx, so every tail
                ' entry has ldx = lly. For example, lly 1300 over llx 2600 gives mdR = 0.5.
                ddy = llx
                ddx = lly

                With Blgdata.JBK.tHT(j).FBn(kk)
                    .Init_FB()

                    .llx = llx
                    .lly = lly
                    .lbx = lbx
                    .lby = lby

                    mHT = .Dsw
                    If mHT = 1 Or mHT = 4 Then
                        'モックアップは尾部帯筋(長さ一定)
                        If ij = 0 Then
                            .ldx = llx
                            .ldy = lly
                        Else
                            .ldx = lly
                            .ldy = llx
                        End If
                    Else
                        .ldx = ddx
                        .ldy = ddy
                    End If

                    .mdR = Math.Round(.ldx / .ldy, 3)

                    ' sww 2 marks tail-edge entries for the grouping pass.
                    .sww = sww
                    .Atu = BHT
                    .hn3 = ddy
                    .hnF = ddx
                    ' Sdx and Edx bound the Y end span and Sdy and Edy the T span, the same axis
                    ' order as the interior rectangles.
                    .Sdx = Y_Pos(pww(j) - 1)
                    .Sdy = T_Pos(i - 1)
                    .Edx = Y_Pos(pww(j) - 0)
                    .Edy = T_Pos(i - 0)
                    .pt1 = SS1
                    .pt2 = SS2
                End With

                '歩掛かり数量データ取り込み
                With Blgdata.JBK.tHT(j).FBn(kk)
                    If .psw = 0 Then
                        For mm = 0 To 1
                            For jj As Integer = 0 To 1
                                For lnam As Integer = 0 To 1
                                    .Sykn(mm, jj, lnam) = Blgdata.Cal.sw_min_TK(0) + 1
                                Next
                            Next
                        Next

                        .psw = 1
                    End If
                End With
                kk = kk + 1

            Next
        Next

    End Sub

    ''' <summary>
    ''' Tail counterpart of Set_Shoban_Data_Tb1_HH12: HT1 and HT2 choose the support condition for
    ''' the first and last Y span and are stored in Dsw. Set_Shoban_Data_Blg passes TBC(2) and
    ''' TBC(3) with thicknesses Bn_Atsu_T(0) and (1).
    ''' </summary>
    Public Sub Set_Shoban_Data_Tb2_HT12(ByVal B As Integer, ByVal BHT1 As Double, ByVal BHT2 As Double, ByVal HT1 As Integer, ByVal HT2 As Integer)
        '  B  0:長さ 1:芯々 2:内法

        Dim i, j, k, kk, mm, ij As Integer
        Dim llx, lly, lbx, lby As Double
        Dim pww(1) As Integer

        '-----------------
        '   変数保存
        '-----------------
        Blgdata.JBK.np_FBt(1) = Blgdata.Num(0) - 1

        '---------------------------
        '   帯筋のF.B.ノート情報　尾（主筋領域）設定
        '---------------------------
        ReDim Preserve Blgdata.JBK.tHT(1)

        For i = 0 To 1
            ReDim Preserve Blgdata.JBK.tHT(i).FBn(Blgdata.JBK.np_FBt(1) - 1)
            ' 長さ 0 の端の支間（杭が縁にある）や余った枠も、FBgk と同じく初期化しておく
            For j = 0 To Blgdata.JBK.np_FBt(1) - 1
                Blgdata.JBK.tHT(i).FBn(j).Init_FB()
            Next
        Next
        '尾部   
        pww(0) = 1
        pww(1) = Kui_P(1) + 1
        For j = 0 To 1
            lly = Y_Pos(pww(j)) - Y_Pos(pww(j) - 1)
            If lly <= 0 Then Continue For           ' <=追加(2007.12.26)
            lby = lly
            If B <> 0 Then
                '内法も外法として設定
                If pww(j) = 1 Then
                    lly = lly - Blgdata.JBK.Snp(1).a(0) / 2
                Else
                    lly = lly - Blgdata.JBK.Snp(1).a(Blgdata.Num(2) - 1) / 2
                End If
            End If

            k = 0
            kk = 0
            ij = 1
            For i = 2 To Kui_P(0)
                llx = T_Pos(i) - T_Pos(i - 1)
                If llx <= 0 Then Continue For           ' <=追加(2007.12.26)
                lbx = llx
                If B <> 0 Then
                    llx = llx - Blgdata.JBK.Snp(0).a(k) / 2
                    llx = llx - Blgdata.JBK.Snp(0).a(k + 1) / 2
                    k = k + 1
                End If

                Dim BHT As Double
                Dim HT, mHT, SS1, SS2 As Integer
                '標準
                If j = 0 Then
                    ' HT, BHT and SS2 depend only on j, so each of tHT(0) and tHT(1) is uniform in
                    ' support, thickness and pattern.
                    HT = HT1
                    BHT = BHT1
                    SS1 = 0
                    SS2 = Blgdata.JBK.Snp(1).SH_Ptn(0)
                Else
                    HT = HT2
                    BHT = BHT2
                    SS1 = 0
                    SS2 = Blgdata.JBK.Snp(1).SH_Ptn(1)
                End If

                '帯筋F.B.ノート情報を保存（主筋領域）
                Dim sww As Integer
                Dim ddx, ddy As Double

                '帯筋ベイ数
                sww = 2

                ddy = llx
                ddx = lly

                With Blgdata.JBK.tHT(j).FBn(kk)
                    .Init_FB()

                    .llx = llx
                    .lly = lly
                    .lbx = lbx
                    .lby = lby

                    ' As in the plain tail builder, both branches end with ldx = lly and ldy =
                    ' llx, since ij is 1 and ddx = lly.
                    If HT = 1 Or HT = 4 Then
                        'モックアップは尾部帯筋(長さ一定)
                        If ij = 0 Then
                            .ldx = llx
                            .ldy = lly
                        Else
                            .ldx = lly
                            .ldy = llx
                        End If
                    Else
                        .ldx = ddx
                        .ldy = ddy
                    End If

                    .mdR = Math.Round(.ldx / .ldy, 3)

                    .sww = sww
                    ' Dsw = HT decides whether the entry passes the mode 0 filter, which needs Dsw
                    ' > 0, and which groups it can join.
                    .Dsw = HT
                    .Atu = BHT
                    .hn3 = ddy
                    .hnF = ddx
                    .Sdx = Y_Pos(pww(j) - 1)
                    .Sdy = T_Pos(i - 1)
                    .Edx = Y_Pos(pww(j) - 0)
                    .Edy = T_Pos(i - 0)
                    .pt1 = SS1
                    .pt2 = SS2
                End With

                '歩掛かり数量データ取り込み
                With Blgdata.JBK.tHT(j).FBn(kk)
                    If .psw = 0 Then
                        For jj As Integer = 0 To 1
                            For lnam As Integer = 0 To 1
                                For mm = 0 To 1
                                    .Sykn(jj, lnam, mm) = Blgdata.Cal.sw_min_TK(0) + 1
                                Next
                            Next
                        Next

                        .psw = 1
                    End If
                End With
                kk = kk + 1

            Next
        Next

    End Sub

    ''' <summary>
    ''' Builds the four corner entries FBgk(0) to FBgk(3), one for each pairing of an end T span
    ''' with an end Y span; there are always four, whatever the spans. The support condition is read
    ''' from Dsw after Init_FB, and Dsw decides how llx and lly map to ldx and ldy.
    ''' </summary>
    Public Sub Set_Shoban_Data_Gkk(ByVal B As Integer, ByVal BHT1 As Double, ByVal BHT2 As Double, ByVal BHH1 As Double, ByVal BHH2 As Double)
        '  B  0:長さ 1:芯々 2:内法

        Dim i, j, k As Integer
        Dim pww(1), pwy(1) As Integer

        Dim lbx, lby, llx, lly As Double
        Dim lvx, lvy As Double

        ' pww and pwy hold the end span indices: 1 and Kui_P(0) + 1 in T, and 1 and Kui_P(1) + 1
        ' in Y.
        pww(0) = 1
        pww(1) = Kui_P(0) + 1
        pwy(0) = 1
        pwy(1) = Kui_P(1) + 1

        '-----------------
        '   変数保存
        '-----------------
        Blgdata.JBK.np_FBgk = 4
        ReDim Preserve Blgdata.JBK.FBgk(3)

        ' All four slots go through Init_FB here, before the loop writes pt1 and pt2 outside the
        ' With block. Moving the reset into the loop would clear those two fields.
        For i = 0 To 3
            Blgdata.JBK.FBgk(i).Init_FB()
        Next

        '   センイ成分
        k = 0
        ' k = 2i + j: FBgk(0) is first T with first Y, FBgk(1) is first T with last Y, FBgk(2) is
        ' last T with first Y, and FBgk(3) is last T with last Y.
        For i = 0 To 1
            ' There is no zero-length skip here, so a corner with a zero span is still written.
            ' Chk_SBD_Shoban_Data later leaves it out of the drawing because llx or lly is not
            ' positive.
            llx = T_Pos(pww(i)) - T_Pos(pww(i) - 1)
            lbx = llx

            If B <> 0 Then
                If pww(i) = 1 Then
                    llx = llx - Blgdata.JBK.Snp(0).a(0) / 2
                Else
                    llx = llx - Blgdata.JBK.Snp(0).a(Blgdata.Num(0) - 1) / 2
                End If
            End If

            For j = 0 To 1
                lly = Y_Pos(pwy(j)) - Y_Pos(pwy(j) - 1)
                lby = lly

                If B <> 0 Then
                    If pwy(j) = 1 Then
                        lly = lly - Blgdata.JBK.Snp(1).a(0) / 2
                    Else
                        lly = lly - Blgdata.JBK.Snp(1).a(Blgdata.Num(2) - 1) / 2
                    End If
                End If

                'かごの長さ
                Dim BHT As Double
                ' Thickness follows the Y end only (BHT1 for j = 0, BHT2 for j = 1). pt1 takes the
                ' T-end pattern from Snp(0).SH_Ptn, and pt2 takes the Y-end pattern from
                ' Snp(1).SH_Ptn.
                If i = 0 And j = 0 Then
                    '標準
                    BHT = BHT1

                    Blgdata.JBK.FBgk(k).pt1 = Blgdata.JBK.Snp(0).SH_Ptn(0)
                    Blgdata.JBK.FBgk(k).pt2 = Blgdata.JBK.Snp(1).SH_Ptn(0)
                ElseIf i = 0 And j = 1 Then
                    '標準
                    BHT = BHT2

                    Blgdata.JBK.FBgk(k).pt1 = Blgdata.JBK.Snp(0).SH_Ptn(0)
                    Blgdata.JBK.FBgk(k).pt2 = Blgdata.JBK.Snp(1).SH_Ptn(1)
                ElseIf i = 1 And j = 0 Then
                    '標準
                    BHT = BHT1

                    Blgdata.JBK.FBgk(k).pt1 = Blgdata.JBK.Snp(0).SH_Ptn(1)
                    Blgdata.JBK.FBgk(k).pt2 = Blgdata.JBK.Snp(1).SH_Ptn(0)
                Else
                    '標準
                    BHT = BHT2

                    Blgdata.JBK.FBgk(k).pt1 = Blgdata.JBK.Snp(0).SH_Ptn(1)
                    Blgdata.JBK.FBgk(k).pt2 = Blgdata.JBK.Snp(1).SH_Ptn(1)
                End If


                '帯筋本数
                Dim myuk As Integer = 3


                With Blgdata.JBK.FBgk(k)
                    lvx = 0
                    lvy = 0
                    ' Dsw 2 sets lvx = lly and lvy = llx, and Dsw 3 sets the reverse; other values
                    ' leave both at 0. These values feed ldx and ldy through the else branch
                    ' below, and also hn3 and hnF.
                    If .Dsw = 2 Then
                        lvx = lly
                        lvy = llx
                    ElseIf .Dsw = 3 Then
                        lvx = llx
                        lvy = lly
                    End If

                    Dim ijkl As Integer = 0
                    ' myuk is always 3, so ijkl is 1 exactly when Dsw is 1.
                    If myuk = 3 And .Dsw = 1 Then ijkl = 1
                    .llx = llx
                    .lly = lly
                    .lbx = lbx
                    .lby = lby

                    ' The resulting lengths by Dsw are: 1 gives ldx = lly, ldy = llx; 4 gives ldx
                    ' = llx, ldy = lly; 2 gives ldx = llx, ldy = lly; 3 gives ldx = lly, ldy =
                    ' llx. Any other value gives 0 and 0.
                    If .Dsw = 1 Or .Dsw = 4 Then
                        'モックアップは頭部帯筋(長さ一定)
                        If ijkl = 0 Then
                            .ldx = llx
                            .ldy = lly
                        Else
                            .ldx = lly
                            .ldy = llx
                        End If
                    Else
                        .ldx = lvy
                        .ldy = lvx
                    End If

                    ' When Dsw is outside 1 to 4, ldx and ldy are both 0 and 0 / 0 is NaN, which
                    ' is replaced by 0.
                    .mdR = Math.Round(.ldx / .ldy, 3)
                    If Double.IsNaN(.mdR) Then .mdR = 0

                    ' sww 3 marks corner entries for the grouping pass. hn3 and hnF take lvx and
                    ' lvy, which are 0 for Dsw 1 and 4.
                    .sww = myuk
                    .Atu = BHT
                    .hn3 = lvx
                    .hnF = lvy
                    .Sdx = Y_Pos(pwy(j) - 1)
                    .Sdy = T_Pos(pww(i) - 1)
                    .Edx = Y_Pos(pwy(j) - 0)
                    .Edy = T_Pos(pww(i) - 0)

                    '歩掛かり数量データ取り込み
                    If .psw = 0 Then
                        For jj As Integer = 0 To 1
                            For mm As Integer = 0 To 1
                                For ij As Integer = 0 To 1
                                    .Sykn(jj, mm, ij) = Blgdata.Cal.sw_min_TK(0) + 1
                                Next
                            Next
                        Next

                        .psw = 1
                    End If
                End With
                k = k + 1

            Next
        Next

    End Sub

    ''' <summary>
    ''' Same corner construction as Set_Shoban_Data_Gkk, but each corner's support condition comes
    ''' from GK1 to GK4 (GKC(0) to GKC(3) in Set_Shoban_Data_Blg) and is written into Dsw. The
    ''' length mapping therefore does not depend on what Init_FB leaves in Dsw.
    ''' </summary>
    Public Sub Set_Shoban_Data_Gkk_GK1234(ByVal B As Integer, ByVal BHT1 As Double, ByVal BHT2 As Double, ByVal BHH1 As Double, ByVal BHH2 As Double, ByVal GK1 As Integer, ByVal GK2 As Integer, ByVal GK3 As Integer, ByVal GK4 As Integer)
        '  B  0:長さ 1:芯々 2:内法

        Dim i, j, k As Integer
        Dim pww(1), pwy(1) As Integer

        Dim lbx, lby, llx, lly As Double
        Dim lvx, lvy As Double

        pww(0) = 1
        pww(1) = Kui_P(0) + 1
        pwy(0) = 1
        pwy(1) = Kui_P(1) + 1

        '-----------------
        '   変数保存
        '-----------------
        Blgdata.JBK.np_FBgk = 4
        ReDim Preserve Blgdata.JBK.FBgk(3)

        For i = 0 To 3
            Blgdata.JBK.FBgk(i).Init_FB()
        Next

        '   センイ成分
        k = 0
        For i = 0 To 1
            llx = T_Pos(pww(i)) - T_Pos(pww(i) - 1)
            lbx = llx

            If B <> 0 Then
                If pww(i) = 1 Then
                    llx = llx - Blgdata.JBK.Snp(0).a(0) / 2
                Else
                    llx = llx - Blgdata.JBK.Snp(0).a(Blgdata.Num(0) - 1) / 2
                End If
            End If

            For j = 0 To 1
                lly = Y_Pos(pwy(j)) - Y_Pos(pwy(j) - 1)
                lby = lly

                If B <> 0 Then
                    If pwy(j) = 1 Then
                        lly = lly - Blgdata.JBK.Snp(1).a(0) / 2
                    Else
                        lly = lly - Blgdata.JBK.Snp(1).a(Blgdata.Num(2) - 1) / 2
                    End If
                End If


                'かごの長さ
                Dim GK As Integer
                Dim BHT As Double
                ' GK1 to GK4 follow the k order: GK1 is first T/first Y, GK2 is first T/last Y,
                ' GK3 is last T/first Y, and GK4 is last T/last Y.
                If i = 0 And j = 0 Then
                    '標準
                    GK = GK1
                    BHT = BHT1

                    Blgdata.JBK.FBgk(k).pt1 = Blgdata.JBK.Snp(0).SH_Ptn(0)
                    Blgdata.JBK.FBgk(k).pt2 = Blgdata.JBK.Snp(1).SH_Ptn(0)
                ElseIf i = 0 And j = 1 Then
                    '標準
                    GK = GK2
                    BHT = BHT2

                    Blgdata.JBK.FBgk(k).pt1 = Blgdata.JBK.Snp(0).SH_Ptn(0)
                    Blgdata.JBK.FBgk(k).pt2 = Blgdata.JBK.Snp(1).SH_Ptn(1)
                ElseIf i = 1 And j = 0 Then
                    '標準
                    GK = GK3
                    BHT = BHT1

                    Blgdata.JBK.FBgk(k).pt1 = Blgdata.JBK.Snp(0).SH_Ptn(1)
                    Blgdata.JBK.FBgk(k).pt2 = Blgdata.JBK.Snp(1).SH_Ptn(0)
                Else
                    '標準
                    GK = GK4
                    BHT = BHT2

                    Blgdata.JBK.FBgk(k).pt1 = Blgdata.JBK.Snp(0).SH_Ptn(1)
                    Blgdata.JBK.FBgk(k).pt2 = Blgdata.JBK.Snp(1).SH_Ptn(1)
                End If


                '帯筋本数
                Dim myuk As Integer = 3


                With Blgdata.JBK.FBgk(k)
                    lvx = 0
                    lvy = 0
                    ' Worked case with llx = 1300 and lly = 1100: GK 2 or 4 gives ldx = 1300, ldy
                    ' = 1100 and mdR = 1.182; GK 1 or 3 gives ldx = 1100, ldy = 1300 and mdR =
                    ' 0.846. GK 0 gives 0 and 0, and mdR becomes 0 below.
                    If GK = 2 Then
                        lvx = lly
                        lvy = llx
                    ElseIf GK = 3 Then
                        lvx = llx
                        lvy = lly
                    End If

                    Dim ijkl As Integer = 0
                    If myuk = 3 And GK = 1 Then ijkl = 1
                    .llx = llx
                    .lly = lly
                    .lbx = lbx
                    .lby = lby

                    If GK = 1 Or GK = 4 Then
                        'モックアップは頭部帯筋(長さ一定)
                        If ijkl = 0 Then
                            .ldx = llx
                            .ldy = lly
                        Else
                            .ldx = lly
                            .ldy = llx
                        End If
                    Else
                        .ldx = lvy
                        .ldy = lvx
                    End If

                    .mdR = Math.Round(.ldx / .ldy, 3)
                    If Double.IsNaN(.mdR) Then .mdR = 0

                    .sww = myuk
                    ' Because Dsw = GK, a corner with GK 0 is dropped in mode 0 by
                    ' Chk_SBD_Shoban_Data even when its spans are positive.
                    .Dsw = GK
                    .Atu = BHT
                    .hn3 = lvx
                    .hnF = lvy
                    .Sdx = Y_Pos(pwy(j) - 1)
                    .Sdy = T_Pos(pww(i) - 1)
                    .Edx = Y_Pos(pwy(j) - 0)
                    .Edy = T_Pos(pww(i) - 0)

                    '歩掛かり数量データ取り込み
                    If .psw = 0 Then
                        For jj As Integer = 0 To 1
                            For mm As Integer = 0 To 1
                                For ij As Integer = 0 To 1
                                    .Sykn(jj, mm, ij) = Blgdata.Cal.sw_min_TK(0) + 1
                                Next
                            Next
                        Next

                        .psw = 1
                    End If
                End With
                k = k + 1

            Next
        Next

    End Sub

    ''' <summary>
    ''' Rebuilds SBD by setting Np to 0 and then appending groups from the interior, head, tail and
    ''' corner tables in that order. An item joins an existing entry only when its lengths agree
    ''' within 0.001 and sww and Atu are equal, plus Dsw in mode 0. The sww values 0 to 3 written by
    ''' the builders therefore keep the four kinds apart. PL and QL offset the stored coordinates,
    ''' and Pscl scales them into drawing units.
    ''' </summary>
    Public Sub Set_SBD_Shoban_Data(ByVal PL As Double, ByVal QL As Double, ByVal Pscl As Double, ByRef SBD As ShoBan_Draw_Data, ByVal sw As Integer)
        '  sw   0:Renewal  1:排他

        SBD.Np = 0

        '-----------
        '  Nb筋
        '-----------
        Set_SBD_Shoban_Data_Nb(PL, QL, Pscl, SBD, sw)

        '-----------
        '  頭部
        '-----------
        Set_SBD_Shoban_Data_Tb1(PL, QL, Pscl, SBD, sw)

        '-----------
        '  尾部
        '-----------
        Set_SBD_Shoban_Data_Tb2(PL, QL, Pscl, SBD, sw)

        Set_SBD_Shoban_Data_Gk(PL, QL, Pscl, SBD, sw)

    End Sub

    ''' <summary>
    ''' Returns 0 to keep an item and 1 to skip it. In mode 0 both spans and Dsw must be positive;
    ''' in any other mode Dsw is ignored. Example: lx = 2600 and ly = 0 gives 1 in either mode,
    ''' while lx = 2600, ly = 2000 and Dsw = 0 gives 1 in mode 0 and 0 otherwise.
    ''' </summary>
    Public Function Chk_SBD_Shoban_Data(ByVal lx As Double, ByVal ly As Double, ByVal Dsw As Integer, ByVal sw As Integer) As Object
        If sw = 0 Then      '再構築
            If lx > 0 And ly > 0 And Dsw > 0 Then
                Chk_SBD_Shoban_Data = 0
            Else
                Chk_SBD_Shoban_Data = 1
            End If
        Else
            If lx > 0 And ly > 0 Then
                Chk_SBD_Shoban_Data = 0
            Else
                Chk_SBD_Shoban_Data = 1
            End If
        End If

    End Function

    ''' <summary>
    ''' Groups the interior slabs HSp(i).FBn(j) into SBD.STp entries. Each new entry copies the
    ''' item's sizes and records i and j of its first member. Every later match adds one more
    ''' rectangle to that entry's Sbn and increments its Np.
    ''' </summary>
    Private Sub Set_SBD_Shoban_Data_Nb(ByVal PL As Double, ByVal QL As Double, ByVal Pscl As Double, ByRef SBD As ShoBan_Draw_Data, ByVal sw As Integer)
        '  sw   0:Renewal  1:排他

        Dim i, j, k, ksw As Integer
        Dim SPsw(1) As Integer      ' 素筋指定

        Dim ifd, jj As Integer
        Dim llx, lly As Double

        '-----------
        '  Nb筋
        '-----------
        '  Nbセット
        For i = 0 To Blgdata.JBK.np_FBn(0) - 1
            For j = 0 To Blgdata.JBK.np_FBn(1) - 1
                llx = Blgdata.JBK.HSp(i).FBn(j).llx
                lly = Blgdata.JBK.HSp(i).FBn(j).lly
                If Chk_SBD_Shoban_Data(llx, lly, Blgdata.JBK.HSp(i).FBn(j).Dsw, sw) <> 0 Then Continue For

                ksw = 0
                ' Linear search over the entries built so far. Exit For leaves k at the matching
                ' entry, which the else branch below uses.
                For k = 0 To SBD.Np - 1
                    If sw = 0 Then      '再構築
                        If Math.Abs(SBD.STp(k).llx - Blgdata.JBK.HSp(i).FBn(j).llx) < 0.001 And _
                                Math.Abs(SBD.STp(k).lly - Blgdata.JBK.HSp(i).FBn(j).lly) < 0.001 And _
                                SBD.STp(k).sww = Blgdata.JBK.HSp(i).FBn(j).sww And _
                                SBD.STp(k).Dsw = Blgdata.JBK.HSp(i).FBn(j).Dsw And _
                                SBD.STp(k).Atu = Blgdata.JBK.HSp(i).FBn(j).Atu Then
                            ksw = 1
                            Exit For

                        End If
                    Else
                        ' In mode 1 Dsw is left out of the key, so items with different Dsw can
                        ' merge; the matching item then takes the group's Dsw below.
                        If Math.Abs(SBD.STp(k).llx - Blgdata.JBK.HSp(i).FBn(j).llx) < 0.001 And _
                                Math.Abs(SBD.STp(k).lly - Blgdata.JBK.HSp(i).FBn(j).lly) < 0.001 And _
                                SBD.STp(k).sww = Blgdata.JBK.HSp(i).FBn(j).sww And _
                                SBD.STp(k).Atu = Blgdata.JBK.HSp(i).FBn(j).Atu Then
                            ksw = 1
                            Exit For
                        End If
                    End If
                Next k


                ' No match: Np grows by one and STp is resized with Preserve, so earlier groups
                ' stay intact.
                If ksw = 0 Then
                    SBD.Np = SBD.Np + 1
                    ifd = SBD.Np - 1
                    ReDim Preserve SBD.STp(ifd)

                    SBD.STp(ifd).llx = Blgdata.JBK.HSp(i).FBn(j).llx
                    SBD.STp(ifd).lly = Blgdata.JBK.HSp(i).FBn(j).lly
                    SBD.STp(ifd).ldx = Blgdata.JBK.HSp(i).FBn(j).ldx
                    SBD.STp(ifd).ldy = Blgdata.JBK.HSp(i).FBn(j).ldy
                    SBD.STp(ifd).lbx = Blgdata.JBK.HSp(i).FBn(j).lbx
                    SBD.STp(ifd).lby = Blgdata.JBK.HSp(i).FBn(j).lby
                    SBD.STp(ifd).Dsw = Blgdata.JBK.HSp(i).FBn(j).Dsw
                    ' Interior entries get pt1 = pt2 = 0, while the edge and corner passes compare
                    ' pt values as part of their keys.
                    SBD.STp(ifd).pt1 = 0
                    SBD.STp(ifd).pt2 = 0
                    SBD.STp(ifd).mdR = Blgdata.JBK.HSp(i).FBn(j).mdR
                    SBD.STp(ifd).sww = Blgdata.JBK.HSp(i).FBn(j).sww
                    SBD.STp(ifd).Atu = Blgdata.JBK.HSp(i).FBn(j).Atu
                    SBD.STp(ifd).hn3 = Blgdata.JBK.HSp(i).FBn(j).hn3
                    SBD.STp(ifd).hnF = Blgdata.JBK.HSp(i).FBn(j).hnF
                    SBD.STp(ifd).Np = 0

                    jj = SBD.STp(ifd).Np

                    SBD.STp(ifd).NtNum = i      'Nt筋の若番
                    SBD.STp(ifd).NyNum = j      'Ny筋の若番

                    ReDim Preserve SBD.STp(ifd).Sbn(jj)
                    SBD.STp(ifd).Sbn(jj).Sdx = Blgdata.JBK.HSp(i).FBn(j).Sdx
                    SBD.STp(ifd).Sbn(jj).Sdy = Blgdata.JBK.HSp(i).FBn(j).Sdy
                    SBD.STp(ifd).Sbn(jj).Edx = Blgdata.JBK.HSp(i).FBn(j).Edx
                    SBD.STp(ifd).Sbn(jj).Edy = Blgdata.JBK.HSp(i).FBn(j).Edy

                    ' Drawing coordinates are PL or QL plus the model coordinate times Pscl,
                    ' converted to Single. Example: PL = 10, Sdx = 2000 and Pscl = 0.05 give Ssx =
                    ' 110; with Edx = 4000, Eex is 210 and Width is 100.
                    SBD.STp(ifd).Sbn(jj).Ssx = CSng(PL + Blgdata.JBK.HSp(i).FBn(j).Sdx * Pscl)
                    SBD.STp(ifd).Sbn(jj).Ssy = CSng(QL + Blgdata.JBK.HSp(i).FBn(j).Sdy * Pscl)
                    SBD.STp(ifd).Sbn(jj).Eex = CSng(PL + Blgdata.JBK.HSp(i).FBn(j).Edx * Pscl)
                    SBD.STp(ifd).Sbn(jj).Eey = CSng(QL + Blgdata.JBK.HSp(i).FBn(j).Edy * Pscl)
                    SBD.STp(ifd).Sbn(jj).Width = Math.Abs(SBD.STp(ifd).Sbn(jj).Ssx - SBD.STp(ifd).Sbn(jj).Eex)
                    SBD.STp(ifd).Sbn(jj).Height = Math.Abs(SBD.STp(ifd).Sbn(jj).Ssy - SBD.STp(ifd).Sbn(jj).Eey)

                    SBD.STp(ifd).Np = 1

                Else    'IF ksw=0 THEN　else
                    '既にブロック登録有り

                    ifd = k
                    ' Existing group: the member count Np is the next free Sbn index, so Sbn grows
                    ' by one and the new rectangle goes at the end.
                    jj = SBD.STp(ifd).Np

                    ReDim Preserve SBD.STp(ifd).Sbn(jj)
                    ' In mode 1 the slab takes over the group's Dsw by writing back into
                    ' Blgdata.JBK.HSp, so all members of a group end with the same support
                    ' condition.
                    If sw <> 0 Then
                        Blgdata.JBK.HSp(i).FBn(j).Dsw = SBD.STp(ifd).Dsw
                    End If

                    SBD.STp(ifd).Sbn(jj).Sdx = Blgdata.JBK.HSp(i).FBn(j).Sdx
                    SBD.STp(ifd).Sbn(jj).Sdy = Blgdata.JBK.HSp(i).FBn(j).Sdy
                    SBD.STp(ifd).Sbn(jj).Edx = Blgdata.JBK.HSp(i).FBn(j).Edx
                    SBD.STp(ifd).Sbn(jj).Edy = Blgdata.JBK.HSp(i).FBn(j).Edy

                    SBD.STp(ifd).Sbn(jj).Ssx = CSng(PL + Blgdata.JBK.HSp(i).FBn(j).Sdx * Pscl)
                    SBD.STp(ifd).Sbn(jj).Ssy = CSng(QL + Blgdata.JBK.HSp(i).FBn(j).Sdy * Pscl)
                    SBD.STp(ifd).Sbn(jj).Eex = CSng(PL + Blgdata.JBK.HSp(i).FBn(j).Edx * Pscl)
                    SBD.STp(ifd).Sbn(jj).Eey = CSng(QL + Blgdata.JBK.HSp(i).FBn(j).Edy * Pscl)
                    SBD.STp(ifd).Sbn(jj).Width = Math.Abs(SBD.STp(ifd).Sbn(jj).Ssx - SBD.STp(ifd).Sbn(jj).Eex)
                    SBD.STp(ifd).Sbn(jj).Height = Math.Abs(SBD.STp(ifd).Sbn(jj).Ssy - SBD.STp(ifd).Sbn(jj).Eey)


                    SBD.STp(ifd).Np = SBD.STp(ifd).Np + 1
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Groups the head-edge entries tHH(j).FBn(i) for both ends j. The key is the same as in the
    ''' interior pass plus pt1, and new entries record j and i of their first member.
    ''' </summary>
    Private Sub Set_SBD_Shoban_Data_Tb1(ByVal PL As Double, ByVal QL As Double, ByVal Pscl As Double, ByRef SBD As ShoBan_Draw_Data, ByVal sw As Integer)
        '  sw   0:Renewal  1:排他

        Dim i, j, k, ksw As Integer

        Dim ifd, kk As Integer
        Dim llx, lly As Double
        Dim lbx As Double

        '-------------------------------------------------
        '   帯筋のF.B.ノート情報　頭（主筋領域）設定
        '-------------------------------------------------
        For j = 0 To 1
            For i = 0 To Blgdata.JBK.np_FBt(0) - 1
                llx = Blgdata.JBK.tHH(j).FBn(i).llx
                lly = Blgdata.JBK.tHH(j).FBn(i).lly
                If Chk_SBD_Shoban_Data(llx, lly, Blgdata.JBK.tHH(j).FBn(i).Dsw, sw) <> 0 Then Continue For

                ksw = 0
                For k = 0 To SBD.Np - 1
                    If sw = 0 Then      '再構築
                        If Math.Abs(SBD.STp(k).llx - Blgdata.JBK.tHH(j).FBn(i).llx) < 0.001 And _
                                Math.Abs(SBD.STp(k).lly - Blgdata.JBK.tHH(j).FBn(i).lly) < 0.001 And _
                                SBD.STp(k).sww = Blgdata.JBK.tHH(j).FBn(i).sww And _
                                SBD.STp(k).Dsw = Blgdata.JBK.tHH(j).FBn(i).Dsw And _
                                SBD.STp(k).Atu = Blgdata.JBK.tHH(j).FBn(i).Atu Then
                            ksw = 1
                        End If
                    Else
                        If Math.Abs(SBD.STp(k).llx - Blgdata.JBK.tHH(j).FBn(i).llx) < 0.001 And _
                                Math.Abs(SBD.STp(k).lly - Blgdata.JBK.tHH(j).FBn(i).lly) < 0.001 And _
                                SBD.STp(k).sww = Blgdata.JBK.tHH(j).FBn(i).sww And _
                                SBD.STp(k).Atu = Blgdata.JBK.tHH(j).FBn(i).Atu Then
                            ksw = 1
                        End If
                    End If

                    ' A size match with a different pt1 is dropped and the search goes on. After
                    ' the loop, ksw is 1 only when an entry matched on size, sww, thickness and
                    ' pt1, and k then points at that entry.
                    If ksw = 1 Then
                        If SBD.STp(k).pt1 = Blgdata.JBK.tHH(j).FBn(i).pt1 Then
                            Exit For
                        Else
                            ksw = 0
                        End If
                    End If

                Next

                If ksw = 0 Then
                    SBD.Np = SBD.Np + 1
                    '抽出対象フレームのデータ番号（フレーム構成含む）
                    ifd = SBD.Np - 1
                    ReDim Preserve SBD.STp(ifd)

                    SBD.STp(ifd).llx = Blgdata.JBK.tHH(j).FBn(i).llx
                    SBD.STp(ifd).lly = Blgdata.JBK.tHH(j).FBn(i).lly
                    SBD.STp(ifd).ldx = Blgdata.JBK.tHH(j).FBn(i).ldx
                    SBD.STp(ifd).ldy = Blgdata.JBK.tHH(j).FBn(i).ldy
                    SBD.STp(ifd).lbx = Blgdata.JBK.tHH(j).FBn(i).lbx
                    SBD.STp(ifd).lby = Blgdata.JBK.tHH(j).FBn(i).lby
                    SBD.STp(ifd).Dsw = Blgdata.JBK.tHH(j).FBn(i).Dsw
                    SBD.STp(ifd).pt1 = Blgdata.JBK.tHH(j).FBn(i).pt1
                    SBD.STp(ifd).pt2 = 0
                    SBD.STp(ifd).mdR = Blgdata.JBK.tHH(j).FBn(i).mdR
                    SBD.STp(ifd).sww = Blgdata.JBK.tHH(j).FBn(i).sww
                    SBD.STp(ifd).Atu = Blgdata.JBK.tHH(j).FBn(i).Atu
                    SBD.STp(ifd).hn3 = Blgdata.JBK.tHH(j).FBn(i).hn3
                    SBD.STp(ifd).hnF = Blgdata.JBK.tHH(j).FBn(i).hnF
                    SBD.STp(ifd).Np = 0

                    kk = SBD.STp(ifd).Np

                    SBD.STp(ifd).Th_Hk = j      'Tt筋の割くり返し
                    SBD.STp(ifd).ThNum = i      'Tt筋の若番

                    ReDim Preserve SBD.STp(ifd).Sbn(kk)
                    SBD.STp(ifd).Sbn(kk).Sdx = Blgdata.JBK.tHH(j).FBn(i).Sdx
                    SBD.STp(ifd).Sbn(kk).Sdy = Blgdata.JBK.tHH(j).FBn(i).Sdy
                    SBD.STp(ifd).Sbn(kk).Edx = Blgdata.JBK.tHH(j).FBn(i).Edx
                    SBD.STp(ifd).Sbn(kk).Edy = Blgdata.JBK.tHH(j).FBn(i).Edy

                    SBD.STp(ifd).Sbn(kk).Ssx = CSng(PL + Blgdata.JBK.tHH(j).FBn(i).Sdx * Pscl)
                    SBD.STp(ifd).Sbn(kk).Ssy = CSng(QL + Blgdata.JBK.tHH(j).FBn(i).Sdy * Pscl)
                    SBD.STp(ifd).Sbn(kk).Eex = CSng(PL + Blgdata.JBK.tHH(j).FBn(i).Edx * Pscl)
                    SBD.STp(ifd).Sbn(kk).Eey = CSng(QL + Blgdata.JBK.tHH(j).FBn(i).Edy * Pscl)
                    SBD.STp(ifd).Sbn(kk).Width = Math.Abs(SBD.STp(ifd).Sbn(kk).Ssx - SBD.STp(ifd).Sbn(kk).Eex)
                    SBD.STp(ifd).Sbn(kk).Height = Math.Abs(SBD.STp(ifd).Sbn(kk).Ssy - SBD.STp(ifd).Sbn(kk).Eey)

                    SBD.STp(ifd).Np = 1
                Else
                    ifd = k
                    kk = SBD.STp(ifd).Np

                    ReDim Preserve SBD.STp(ifd).Sbn(kk)
                    If sw <> 0 Then
                        Blgdata.JBK.tHH(j).FBn(i).Dsw = SBD.STp(ifd).Dsw
                    End If

                    SBD.STp(ifd).Sbn(kk).Sdx = Blgdata.JBK.tHH(j).FBn(i).Sdx
                    SBD.STp(ifd).Sbn(kk).Sdy = Blgdata.JBK.tHH(j).FBn(i).Sdy
                    SBD.STp(ifd).Sbn(kk).Edx = Blgdata.JBK.tHH(j).FBn(i).Edx
                    SBD.STp(ifd).Sbn(kk).Edy = Blgdata.JBK.tHH(j).FBn(i).Edy

                    SBD.STp(ifd).Sbn(kk).Ssx = CSng(PL + Blgdata.JBK.tHH(j).FBn(i).Sdx * Pscl)
                    SBD.STp(ifd).Sbn(kk).Ssy = CSng(QL + Blgdata.JBK.tHH(j).FBn(i).Sdy * Pscl)
                    SBD.STp(ifd).Sbn(kk).Eex = CSng(PL + Blgdata.JBK.tHH(j).FBn(i).Edx * Pscl)
                    SBD.STp(ifd).Sbn(kk).Eey = CSng(QL + Blgdata.JBK.tHH(j).FBn(i).Edy * Pscl)
                    SBD.STp(ifd).Sbn(kk).Width = Math.Abs(SBD.STp(ifd).Sbn(kk).Ssx - SBD.STp(ifd).Sbn(kk).Eex)
                    SBD.STp(ifd).Sbn(kk).Height = Math.Abs(SBD.STp(ifd).Sbn(kk).Ssy - SBD.STp(ifd).Sbn(kk).Eey)

                    SBD.STp(ifd).Np = SBD.STp(ifd).Np + 1
                End If

            Next
        Next
    End Sub
    ''' <summary>
    ''' Tail-edge counterpart of the head pass over tHT(j).FBn(i). It uses pt2 in place of pt1 as
    ''' the extra key, and Tt_Hk and TtNum record the first member.
    ''' </summary>
    Private Sub Set_SBD_Shoban_Data_Tb2(ByVal PL As Double, ByVal QL As Double, ByVal Pscl As Double, ByRef SBD As ShoBan_Draw_Data, ByVal sw As Integer)
        '  sw   0:Renewal  1:排他

        Dim i, j, k, ksw As Integer

        Dim ifd, kk As Integer
        Dim llx, lly As Double
        Dim lbx As Double


        '---------------------------
        '   帯筋のF.B.ノート情報　尾（主筋領域）設定
        '---------------------------

        '尾部   
        For j = 0 To 1
            For i = 0 To Blgdata.JBK.np_FBt(1) - 1
                llx = Blgdata.JBK.tHT(j).FBn(i).llx
                lly = Blgdata.JBK.tHT(j).FBn(i).lly

                If Chk_SBD_Shoban_Data(llx, lly, Blgdata.JBK.tHT(j).FBn(i).Dsw, sw) <> 0 Then Continue For

                ksw = 0
                For k = 0 To SBD.Np - 1
                    If sw = 0 Then      '再構築
                        If Math.Abs(SBD.STp(k).llx - Blgdata.JBK.tHT(j).FBn(i).llx) < 0.001 And _
                                Math.Abs(SBD.STp(k).lly - Blgdata.JBK.tHT(j).FBn(i).lly) < 0.001 And _
                                SBD.STp(k).sww = Blgdata.JBK.tHT(j).FBn(i).sww And _
                                SBD.STp(k).Dsw = Blgdata.JBK.tHT(j).FBn(i).Dsw And _
                                SBD.STp(k).Atu = Blgdata.JBK.tHT(j).FBn(i).Atu Then
                            ksw = 1
                        End If
                    Else
                        If Math.Abs(SBD.STp(k).llx - Blgdata.JBK.tHT(j).FBn(i).llx) < 0.001 And _
                                Math.Abs(SBD.STp(k).lly - Blgdata.JBK.tHT(j).FBn(i).lly) < 0.001 And _
                                SBD.STp(k).sww = Blgdata.JBK.tHT(j).FBn(i).sww And _
                                SBD.STp(k).Atu = Blgdata.JBK.tHT(j).FBn(i).Atu Then
                            ksw = 1
                        End If
                    End If
                    If ksw = 1 Then
                        ' pt2 holds the Y-end pattern for tail entries, so tails with different
                        ' Snp(1).SH_Ptn values stay in separate groups.
                        If SBD.STp(k).pt2 = Blgdata.JBK.tHT(j).FBn(i).pt2 Then
                            Exit For
                        Else
                            ksw = 0
                        End If
                    End If
                Next

                If ksw = 0 Then
                    SBD.Np = SBD.Np + 1
                    '抽出対象フレームのデータ番号（フレーム構成含む）
                    ifd = SBD.Np - 1
                    ReDim Preserve SBD.STp(ifd)

                    SBD.STp(ifd).llx = Blgdata.JBK.tHT(j).FBn(i).llx
                    SBD.STp(ifd).lly = Blgdata.JBK.tHT(j).FBn(i).lly
                    SBD.STp(ifd).ldx = Blgdata.JBK.tHT(j).FBn(i).ldx
                    SBD.STp(ifd).ldy = Blgdata.JBK.tHT(j).FBn(i).ldy
                    SBD.STp(ifd).lbx = Blgdata.JBK.tHT(j).FBn(i).lbx
                    SBD.STp(ifd).lby = Blgdata.JBK.tHT(j).FBn(i).lby
                    SBD.STp(ifd).Dsw = Blgdata.JBK.tHT(j).FBn(i).Dsw
                    SBD.STp(ifd).pt1 = 0
                    SBD.STp(ifd).pt2 = Blgdata.JBK.tHT(j).FBn(i).pt2
                    SBD.STp(ifd).mdR = Blgdata.JBK.tHT(j).FBn(i).mdR
                    SBD.STp(ifd).sww = Blgdata.JBK.tHT(j).FBn(i).sww
                    SBD.STp(ifd).Atu = Blgdata.JBK.tHT(j).FBn(i).Atu
                    SBD.STp(ifd).hn3 = Blgdata.JBK.tHT(j).FBn(i).hn3
                    SBD.STp(ifd).hnF = Blgdata.JBK.tHT(j).FBn(i).hnF
                    SBD.STp(ifd).Np = 0

                    kk = SBD.STp(ifd).Np

                    SBD.STp(ifd).Tt_Hk = j  'Tt筋の割くり返し
                    SBD.STp(ifd).TtNum = i  'Tt筋の若番

                    ReDim Preserve SBD.STp(ifd).Sbn(kk)
                    SBD.STp(ifd).Sbn(kk).Sdx = Blgdata.JBK.tHT(j).FBn(i).Sdx
                    SBD.STp(ifd).Sbn(kk).Sdy = Blgdata.JBK.tHT(j).FBn(i).Sdy
                    SBD.STp(ifd).Sbn(kk).Edx = Blgdata.JBK.tHT(j).FBn(i).Edx
                    SBD.STp(ifd).Sbn(kk).Edy = Blgdata.JBK.tHT(j).FBn(i).Edy

                    SBD.STp(ifd).Sbn(kk).Ssx = CSng(PL + Blgdata.JBK.tHT(j).FBn(i).Sdx * Pscl)
                    SBD.STp(ifd).Sbn(kk).Ssy = CSng(QL + Blgdata.JBK.tHT(j).FBn(i).Sdy * Pscl)
                    SBD.STp(ifd).Sbn(kk).Eex = CSng(PL + Blgdata.JBK.tHT(j).FBn(i).Edx * Pscl)
                    SBD.STp(ifd).Sbn(kk).Eey = CSng(QL + Blgdata.JBK.tHT(j).FBn(i).Edy * Pscl)
                    SBD.STp(ifd).Sbn(kk).Width = Math.Abs(SBD.STp(ifd).Sbn(kk).Ssx - SBD.STp(ifd).Sbn(kk).Eex)
                    SBD.STp(ifd).Sbn(kk).Height = Math.Abs(SBD.STp(ifd).Sbn(kk).Ssy - SBD.STp(ifd).Sbn(kk).Eey)

                    SBD.STp(ifd).Np = 1
                Else
                    ifd = k
                    kk = SBD.STp(ifd).Np

                    ReDim Preserve SBD.STp(ifd).Sbn(kk)
                    If sw <> 0 Then
                        Blgdata.JBK.tHT(j).FBn(i).Dsw = SBD.STp(ifd).Dsw
                    End If

                    SBD.STp(ifd).Sbn(kk).Sdx = Blgdata.JBK.tHT(j).FBn(i).Sdx
                    SBD.STp(ifd).Sbn(kk).Sdy = Blgdata.JBK.tHT(j).FBn(i).Sdy
                    SBD.STp(ifd).Sbn(kk).Edx = Blgdata.JBK.tHT(j).FBn(i).Edx
                    SBD.STp(ifd).Sbn(kk).Edy = Blgdata.JBK.tHT(j).FBn(i).Edy

                    SBD.STp(ifd).Sbn(kk).Ssx = CSng(PL + Blgdata.JBK.tHT(j).FBn(i).Sdx * Pscl)
                    SBD.STp(ifd).Sbn(kk).Ssy = CSng(QL + Blgdata.JBK.tHT(j).FBn(i).Sdy * Pscl)
                    SBD.STp(ifd).Sbn(kk).Eex = CSng(PL + Blgdata.JBK.tHT(j).FBn(i).Edx * Pscl)
                    SBD.STp(ifd).Sbn(kk).Eey = CSng(QL + Blgdata.JBK.tHT(j).FBn(i).Edy * Pscl)
                    SBD.STp(ifd).Sbn(kk).Width = Math.Abs(SBD.STp(ifd).Sbn(kk).Ssx - SBD.STp(ifd).Sbn(kk).Eex)
                    SBD.STp(ifd).Sbn(kk).Height = Math.Abs(SBD.STp(ifd).Sbn(kk).Ssy - SBD.STp(ifd).Sbn(kk).Eey)

                    SBD.STp(ifd).Np = SBD.STp(ifd).Np + 1
                End If

            Next
        Next
    End Sub
    ''' <summary>
    ''' Groups the np_FBgk corner entries. The key adds both pt1 and pt2 to the size, sww, thickness
    ''' and (in mode 0) Dsw tests, and GkNum records the first corner of each group.
    ''' </summary>
    Private Sub Set_SBD_Shoban_Data_Gk(ByVal PL As Double, ByVal QL As Double, ByVal Pscl As Double, ByRef SBD As ShoBan_Draw_Data, ByVal sw As Integer)
        '  sw   0:Renewal  1:排他

        Dim i, j, ksw As Integer

        Dim ifd, jj As Integer
        Dim llx, lly As Double

        '----------------------------
        '   帯筋のF.B.ノート情報　カゴ
        '----------------------------
        For i = 0 To Blgdata.JBK.np_FBgk - 1
            llx = Blgdata.JBK.FBgk(i).llx
            lly = Blgdata.JBK.FBgk(i).lly
            ' Corners are written even for zero-length spans, so this check is what keeps a corner
            ' without area out of the drawing.
            If Chk_SBD_Shoban_Data(llx, lly, Blgdata.JBK.FBgk(i).Dsw, sw) <> 0 Then Continue For

            ksw = 0
            For j = 0 To SBD.Np - 1
                If sw = 0 Then      '再構築
                    If Math.Abs(SBD.STp(j).llx - Blgdata.JBK.FBgk(i).llx) < 0.001 And _
                            Math.Abs(SBD.STp(j).lly - Blgdata.JBK.FBgk(i).lly) < 0.001 And _
                            SBD.STp(j).sww = Blgdata.JBK.FBgk(i).sww And _
                            SBD.STp(j).Dsw = Blgdata.JBK.FBgk(i).Dsw And _
                            SBD.STp(j).Atu = Blgdata.JBK.FBgk(i).Atu Then
                        ksw = 1
                    End If
                Else
                    If Math.Abs(SBD.STp(j).llx - Blgdata.JBK.FBgk(i).llx) < 0.001 And _
                            Math.Abs(SBD.STp(j).lly - Blgdata.JBK.FBgk(i).lly) < 0.001 And _
                            SBD.STp(j).sww = Blgdata.JBK.FBgk(i).sww And _
                            SBD.STp(j).Atu = Blgdata.JBK.FBgk(i).Atu Then
                        ksw = 1
                    End If
                End If
                If ksw = 1 Then
                    ' A corner shares an entry only with corners whose T-end and Y-end patterns
                    ' both match.
                    If SBD.STp(j).pt1 = Blgdata.JBK.FBgk(i).pt1 And SBD.STp(j).pt2 = Blgdata.JBK.FBgk(i).pt2 Then
                        Exit For
                    Else
                        ksw = 0
                    End If
                End If
            Next

            If ksw = 0 Then
                SBD.Np = SBD.Np + 1
                '抽出対象フレームのデータ番号（フレーム構成含む）
                ifd = SBD.Np - 1
                ReDim Preserve SBD.STp(ifd)

                SBD.STp(ifd).llx = Blgdata.JBK.FBgk(i).llx
                SBD.STp(ifd).lly = Blgdata.JBK.FBgk(i).lly
                SBD.STp(ifd).ldx = Blgdata.JBK.FBgk(i).ldx
                SBD.STp(ifd).ldy = Blgdata.JBK.FBgk(i).ldy
                SBD.STp(ifd).lbx = Blgdata.JBK.FBgk(i).lbx
                SBD.STp(ifd).lby = Blgdata.JBK.FBgk(i).lby
                SBD.STp(ifd).Dsw = Blgdata.JBK.FBgk(i).Dsw
                SBD.STp(ifd).pt1 = Blgdata.JBK.FBgk(i).pt1
                SBD.STp(ifd).pt2 = Blgdata.JBK.FBgk(i).pt2
                SBD.STp(ifd).mdR = Blgdata.JBK.FBgk(i).mdR
                SBD.STp(ifd).sww = Blgdata.JBK.FBgk(i).sww
                SBD.STp(ifd).Atu = Blgdata.JBK.FBgk(i).Atu
                SBD.STp(ifd).hn3 = Blgdata.JBK.FBgk(i).hn3
                SBD.STp(ifd).hnF = Blgdata.JBK.FBgk(i).hnF
                SBD.STp(ifd).Np = 0

                jj = SBD.STp(ifd).Np

                SBD.STp(ifd).GkNum = i  'カゴ筋の若番

                ReDim Preserve SBD.STp(ifd).Sbn(jj)
                SBD.STp(ifd).Sbn(jj).Sdx = Blgdata.JBK.FBgk(i).Sdx
                SBD.STp(ifd).Sbn(jj).Sdy = Blgdata.JBK.FBgk(i).Sdy
                SBD.STp(ifd).Sbn(jj).Edx = Blgdata.JBK.FBgk(i).Edx
                SBD.STp(ifd).Sbn(jj).Edy = Blgdata.JBK.FBgk(i).Edy

                SBD.STp(ifd).Sbn(jj).Ssx = CSng(PL + Blgdata.JBK.FBgk(i).Sdx * Pscl)
                SBD.STp(ifd).Sbn(jj).Ssy = CSng(QL + Blgdata.JBK.FBgk(i).Sdy * Pscl)
                SBD.STp(ifd).Sbn(jj).Eex = CSng(PL + Blgdata.JBK.FBgk(i).Edx * Pscl)
                SBD.STp(ifd).Sbn(jj).Eey = CSng(QL + Blgdata.JBK.FBgk(i).Edy * Pscl)
                SBD.STp(ifd).Sbn(jj).Width = Math.Abs(SBD.STp(ifd).Sbn(jj).Ssx - SBD.STp(ifd).Sbn(jj).Eex)
                SBD.STp(ifd).Sbn(jj).Height = Math.Abs(SBD.STp(ifd).Sbn(jj).Ssy - SBD.STp(ifd).Sbn(jj).Eey)

                SBD.STp(ifd).Np = 1
            Else
                ifd = j
                jj = SBD.STp(ifd).Np

                ReDim Preserve SBD.STp(ifd).Sbn(jj)
                If sw <> 0 Then
                    ' In mode 1 the corner adopts the group's Dsw, overwriting the value the
                    ' corner builder stored.
                    Blgdata.JBK.FBgk(i).Dsw = SBD.STp(ifd).Dsw
                End If

                SBD.STp(ifd).Sbn(jj).Sdx = Blgdata.JBK.FBgk(i).Sdx
                SBD.STp(ifd).Sbn(jj).Sdy = Blgdata.JBK.FBgk(i).Sdy
                SBD.STp(ifd).Sbn(jj).Edx = Blgdata.JBK.FBgk(i).Edx
                SBD.STp(ifd).Sbn(jj).Edy = Blgdata.JBK.FBgk(i).Edy

                SBD.STp(ifd).Sbn(jj).Ssx = CSng(PL + Blgdata.JBK.FBgk(i).Sdx * Pscl)
                SBD.STp(ifd).Sbn(jj).Ssy = CSng(QL + Blgdata.JBK.FBgk(i).Sdy * Pscl)
                SBD.STp(ifd).Sbn(jj).Eex = CSng(PL + Blgdata.JBK.FBgk(i).Edx * Pscl)
                SBD.STp(ifd).Sbn(jj).Eey = CSng(QL + Blgdata.JBK.FBgk(i).Edy * Pscl)
                SBD.STp(ifd).Sbn(jj).Width = Math.Abs(SBD.STp(ifd).Sbn(jj).Ssx - SBD.STp(ifd).Sbn(jj).Eex)
                SBD.STp(ifd).Sbn(jj).Height = Math.Abs(SBD.STp(ifd).Sbn(jj).Ssy - SBD.STp(ifd).Sbn(jj).Eey)

                SBD.STp(ifd).Np = SBD.STp(ifd).Np + 1
            End If
        Next
    End Sub

End Module
