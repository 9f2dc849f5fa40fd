''' <summary>
''' Copies one Sanbashi_Data block into another, field by field, so the destination gets its own
''' cloned arrays instead of sharing the source's. Copy_Blgdata drives the block copy. It copies the
''' Num counts first and sizes each RC entry's rows from them. It then calls Copy_Jobuko,
''' Copy_Gairyk, Copy_Gnk_Data and Copy_sw_cpy_FLG, along with the members' own Copy methods.
''' Copy_KuiData and Copy_PSTData take no parameters and work on Blgdata, Pile, CKui, KST and CST
''' instead: the first copies pile rows from Pile into CKui, and the second copies node groups from
''' KST into CST when PST_FLG is nonzero.
''' </summary>
Module Include_Copy


#Region "ブロック単位のデータコピー処理"

    '   ブロック単位のデータコピー
    Public Sub Copy_Blgdata(mBlg As Sanbashi_Data, ByRef sBlg As Sanbashi_Data)
        sBlg.Kihon.G_Name = mBlg.Kihon.G_Name
        Dim i As Integer
        ' The loop bound comes from the destination's own Num array, so mBlg.Num must be at least
        ' as long. Num is copied before anything else reads it, because the row allocation below
        ' and the DHH/DHT loops size themselves from sBlg.Num.
        For i = 0 To sBlg.Num.Length - 1
            sBlg.Num(i) = mBlg.Num(i)
        Next

        sBlg.Kihon.Copy_Kihon(mBlg.Kihon)
        sBlg.KuiSun.Copy_KuiSun(mBlg.KuiSun)
        For i = 0 To 3
            If sBlg.Num(i) > 0 Then
                ' Rows must be allocated here, before Copy_Jobuko runs, because that routine
                ' copies a structure's settings only when its Hr array already exists. For
                ' example, Num(i) = 4 gives Init_Hr(4, 11). A structure with Num(i) = 0 is
                ' given Nothing as its Hr, so its settings are skipped.
                sBlg.JBK.RC(i).Init_Hr(sBlg.Num(i), sBlg.Num(i) * 3 - 1)
            Else
                sBlg.JBK.RC(i).Hr = Nothing
            End If
        Next

        ' Works on FBD and Chk_FBD, which are not taken from mBlg or sBlg, so this step does not
        ' depend on the blocks being copied.
        Copy_ShoBan_Draw_Data(FBD, Chk_FBD)

        ' Copy_Jobuko loops over each destination row, so mBlg.JBK.RC(i).Hr must hold at least
        ' Num(i) rows for every structure allocated above.
        Copy_Jobuko(mBlg.JBK, sBlg.JBK)
        Copy_Gairyk(mBlg.GPw, sBlg.GPw)
        sBlg.TKNum = mBlg.TKNum
        ' ReDim with TKNum as the upper bound gives TKNum + 1 slots, and the loop fills 1 to
        ' TKNum, so slot 0 stays unfilled. With TKNum = 0 the array has one slot and no entry is
        ' copied.
        ReDim sBlg.TK(sBlg.TKNum)
        Dim At As Integer
        For At = 1 To sBlg.TKNum
            sBlg.TK(At).Init()
            Copy_to_TK(sBlg.TK(At), mBlg.TK(At))
        Next
        ' The loops below assign into existing Dmn elements of sBlg.DHH and sBlg.DHT. These calls
        ' therefore come after Num and TK are copied and before any Dmn entry is written.
        sBlg.Redim_KT_DMN_Hr_Data()
        sBlg.Redim_KT_GYK_Hr_Data()
        Dim Ap, j As Integer
        ' Ap picks side 0 or 1. DHH takes its counts from structures 0 and 1 through Num(Ap), and
        ' DHT takes them from structures 2 and 3 through Num(Ap + 2).
        For Ap = 0 To 1

            ' KP(0) holds two entries per row, and KP(1) holds one fewer than the row count. With
            ' Num(0) = 4, KP(0) copies j = 0..7 and KP(1) copies j = 0..2. With a count of 1 the
            ' KP(1) loop runs zero times, and with 0 neither loop runs.
            For j = 0 To sBlg.Num(Ap + 0) * 2 - 1
                ' Clone returns Object, hence the CType. A clone of a Double array holds its own
                ' values, so later edits to sBlg's matrices leave mBlg's untouched.
                sBlg.DHH(Ap).KP(0).Dmn(j).M = CType(mBlg.DHH(Ap).KP(0).Dmn(j).M.Clone(), Double(,))
                sBlg.DHH(Ap).KP(0).Dmn(j).S = CType(mBlg.DHH(Ap).KP(0).Dmn(j).S.Clone(), Double(,))
            Next
            For j = 0 To sBlg.Num(Ap + 0) - 2
                sBlg.DHH(Ap).KP(1).Dmn(j).M = CType(mBlg.DHH(Ap).KP(1).Dmn(j).M.Clone(), Double(,))
                sBlg.DHH(Ap).KP(1).Dmn(j).S = CType(mBlg.DHH(Ap).KP(1).Dmn(j).S.Clone(), Double(,))
            Next

            For j = 0 To sBlg.Num(Ap + 2) * 2 - 1
                sBlg.DHT(Ap).KP(0).Dmn(j).M = CType(mBlg.DHT(Ap).KP(0).Dmn(j).M.Clone(), Double(,))
                sBlg.DHT(Ap).KP(0).Dmn(j).S = CType(mBlg.DHT(Ap).KP(0).Dmn(j).S.Clone(), Double(,))
            Next
            For j = 0 To sBlg.Num(Ap + 2) - 2
                sBlg.DHT(Ap).KP(1).Dmn(j).M = CType(mBlg.DHT(Ap).KP(1).Dmn(j).M.Clone(), Double(,))
                sBlg.DHT(Ap).KP(1).Dmn(j).S = CType(mBlg.DHT(Ap).KP(1).Dmn(j).S.Clone(), Double(,))
            Next
        Next
        sBlg.Cal.Copy_CalJoken(mBlg.Cal)
        sBlg.Ekn.Copy_EikyoSen(mBlg.Ekn)
        Copy_Gnk_Data(mBlg.Gnk, sBlg.Gnk)
        ' The five Kke/Kss pairs are cloned the same way: one pair for CbFB and one for each of
        ' CbHr(0) to CbHr(3).
        sBlg.CbFB.Kke = CType(mBlg.CbFB.Kke.Clone(), Integer(,))
        sBlg.CbFB.Kss = CType(mBlg.CbFB.Kss.Clone(), Integer(,))
        sBlg.CbHr(0).Kke = CType(mBlg.CbHr(0).Kke.Clone(), Integer(,))
        sBlg.CbHr(0).Kss = CType(mBlg.CbHr(0).Kss.Clone(), Integer(,))
        sBlg.CbHr(1).Kke = CType(mBlg.CbHr(1).Kke.Clone(), Integer(,))
        sBlg.CbHr(1).Kss = CType(mBlg.CbHr(1).Kss.Clone(), Integer(,))
        sBlg.CbHr(2).Kke = CType(mBlg.CbHr(2).Kke.Clone(), Integer(,))
        sBlg.CbHr(2).Kss = CType(mBlg.CbHr(2).Kss.Clone(), Integer(,))
        sBlg.CbHr(3).Kke = CType(mBlg.CbHr(3).Kke.Clone(), Integer(,))
        sBlg.CbHr(3).Kss = CType(mBlg.CbHr(3).Kss.Clone(), Integer(,))
        Copy_sw_cpy_FLG(mBlg, sBlg)
        ' DKJ entries 0 to 3 are each copied through their own Copy method rather than by
        ' assignment.
        sBlg.DKJ(0).Copy(mBlg.DKJ(0))
        sBlg.DKJ(1).Copy(mBlg.DKJ(1))
        sBlg.DKJ(2).Copy(mBlg.DKJ(2))
        sBlg.DKJ(3).Copy(mBlg.DKJ(3))
    End Sub

    '   上部工のコピー
    Public Sub Copy_Jobuko(mJbk As JobukoData, ByRef sJbk As JobukoData)

        ' Copies the two Snp groups and the scalar settings first. Next come the slab arrays,
        ' whose sizes come from np_FBn, np_FBt and np_FBgk. Last, the per-row data of each RC
        ' entry that has rows is copied.
        Dim kn, g, Hr, i, j As Integer

        ' Only a and SH_Ptn are arrays and get cloned; b through g are assigned directly.
        For g = 0 To 1
            sJbk.Snp(g).a = CType(mJbk.Snp(g).a.Clone(), Double())
            sJbk.Snp(g).b = mJbk.Snp(g).b
            sJbk.Snp(g).c = mJbk.Snp(g).c
            sJbk.Snp(g).d = mJbk.Snp(g).d
            sJbk.Snp(g).e = mJbk.Snp(g).e
            sJbk.Snp(g).f = mJbk.Snp(g).f
            sJbk.Snp(g).g = mJbk.Snp(g).g
            sJbk.Snp(g).SH_Ptn = CType(mJbk.Snp(g).SH_Ptn.Clone(), Integer())
        Next
        sJbk.Jiju = mJbk.Jiju
        sJbk.HosoJiju = mJbk.HosoJiju
        sJbk.HosoAtsu = mJbk.HosoAtsu
        sJbk.Bn_Atsu = mJbk.Bn_Atsu
        sJbk.Bn_Atsu_T = CType(mJbk.Bn_Atsu_T.Clone(), Double())
        sJbk.W_Atsu = mJbk.W_Atsu
        sJbk.W_Jiju = mJbk.W_Jiju
        sJbk.WHAtsu = mJbk.WHAtsu
        sJbk.WHJiju = mJbk.WHJiju
        sJbk.WEpron = mJbk.WEpron
        ' The count arrays are cloned before any sizing, because the ReDim statements below read
        ' their bounds from sJbk's copies.
        sJbk.np_FBn = CType(mJbk.np_FBn.Clone(), Integer())
        sJbk.np_FBt = CType(mJbk.np_FBt.Clone(), Integer())
        sJbk.np_FBgk = mJbk.np_FBgk
        ' HSp is built as an np_FBn(0) by np_FBn(1) grid only when both counts are positive. For
        ' example, {3, 2} gives HSp(0..2), each with FBn(0..1), six entries in all. If either
        ' count is 0, sJbk.HSp keeps whatever it held before.
        If sJbk.np_FBn(0) > 0 And sJbk.np_FBn(1) > 0 Then
            ReDim sJbk.HSp(sJbk.np_FBn(0) - 1)
            For j = 0 To sJbk.np_FBn(0) - 1
                ReDim sJbk.HSp(j).FBn(sJbk.np_FBn(1) - 1)
                For kn = 0 To sJbk.np_FBn(1) - 1
                    ' Init_FB prepares the new entry before copying; Copy_FBData also calls
                    ' Init_FB on its target first.
                    sJbk.HSp(j).FBn(kn).Init_FB()
                    Copy_FBData(mJbk.HSp(j).FBn(kn), sJbk.HSp(j).FBn(kn))
                Next
            Next
        End If
        ' tHH always gets two groups, each with np_FBt(0) entries, and tHT below does the same
        ' with np_FBt(1). A zero count leaves the matching array as it was.
        If sJbk.np_FBt(0) > 0 Then
            ReDim sJbk.tHH(1)
            For g = 0 To 1
                ReDim sJbk.tHH(g).FBn(sJbk.np_FBt(0) - 1)
                For kn = 0 To sJbk.np_FBt(0) - 1
                    sJbk.tHH(g).FBn(kn).Init_FB()
                    Copy_FBData(mJbk.tHH(g).FBn(kn), sJbk.tHH(g).FBn(kn))
                Next
            Next
        End If
        If sJbk.np_FBt(1) > 0 Then
            ReDim sJbk.tHT(1)
            For g = 0 To 1
                ReDim sJbk.tHT(g).FBn(sJbk.np_FBt(1) - 1)
                For kn = 0 To sJbk.np_FBt(1) - 1
                    sJbk.tHT(g).FBn(kn).Init_FB()
                    Copy_FBData(mJbk.tHT(g).FBn(kn), sJbk.tHT(g).FBn(kn))
                Next
            Next
        End If

        ' This ReDim runs without a count check. With np_FBgk = 0 the bound is -1, which yields an
        ' empty array, and the loop does not run.
        ReDim sJbk.FBgk(sJbk.np_FBgk - 1)
        For kn = 0 To sJbk.np_FBgk - 1
            sJbk.FBgk(kn).Init_FB()
            Copy_FBData(mJbk.FBgk(kn), sJbk.FBgk(kn))
        Next

        sJbk.TBC = CType(mJbk.TBC.Clone(), Integer())
        sJbk.GKC = CType(mJbk.GKC.Clone(), Integer())
        sJbk.sw_FSPN = mJbk.sw_FSPN
        sJbk.sw_BXY_3fx = mJbk.sw_BXY_3fx
        sJbk.sw_ShoSB = mJbk.sw_ShoSB
        sJbk.sw_JBK_PIN = CType(mJbk.sw_JBK_PIN.Clone(), Integer())
        sJbk.sw_PIN_JKN = CType(mJbk.sw_PIN_JKN.Clone(), Integer())
        sJbk.sw_SHr_cal = mJbk.sw_SHr_cal
        sJbk.sw_FPt_Cal = mJbk.sw_FPt_Cal
        sJbk.sw_BTN_Jsn = mJbk.sw_BTN_Jsn
        sJbk.sw_ShrTb_TbHH = mJbk.sw_ShrTb_TbHH
        sJbk.sw_ShrTb_JsnW = mJbk.sw_ShrTb_JsnW
        sJbk.sw_JBKD = mJbk.sw_JBKD
        For Hr = 0 To 3
            If Not IsNothing(sJbk.RC(Hr).Hr) Then
                sJbk.RC(Hr).sw_TKK = mJbk.RC(Hr).sw_TKK
                sJbk.RC(Hr).sw_HKs_sg = mJbk.RC(Hr).sw_HKs_sg
                sJbk.RC(Hr).sw_HKs_hg = mJbk.RC(Hr).sw_HKs_hg
                sJbk.RC(Hr).sw_Stn_St = mJbk.RC(Hr).sw_Stn_St
                sJbk.RC(Hr).sw_Stn_ds = mJbk.RC(Hr).sw_Stn_ds
                sJbk.RC(Hr).sw_GYK_st = CType(mJbk.RC(Hr).sw_GYK_st.Clone(), Integer())

                ' The row count is taken from the destination, so mJbk.RC(Hr).Hr must have at
                ' least as many rows. Any extra source rows are not copied.
                For g = 0 To sJbk.RC(Hr).Hr.Length - 1
                    sJbk.RC(Hr).Hr(g).TKDan = CType(mJbk.RC(Hr).Hr(g).TKDan.Clone(), Integer())
                    sJbk.RC(Hr).Hr(g).TKDN = CType(mJbk.RC(Hr).Hr(g).TKDN.Clone(), Integer(,))
                    sJbk.RC(Hr).Hr(g).TKKN = CType(mJbk.RC(Hr).Hr(g).TKKN.Clone(), Integer(,))
                    sJbk.RC(Hr).Hr(g).jkBh = CType(mJbk.RC(Hr).Hr(g).jkBh.Clone(), Double())
                    sJbk.RC(Hr).Hr(g).jkTK = CType(mJbk.RC(Hr).Hr(g).jkTK.Clone(), Double())
                    sJbk.RC(Hr).Hr(g).ykBh = CType(mJbk.RC(Hr).Hr(g).ykBh.Clone(), Double())
                    sJbk.RC(Hr).Hr(g).HKsm = CType(mJbk.RC(Hr).Hr(g).HKsm.Clone(), Double())
                    sJbk.RC(Hr).Hr(g).HKss = CType(mJbk.RC(Hr).Hr(g).HKss.Clone(), Double())
                    sJbk.RC(Hr).Hr(g).HTK.TKei = mJbk.RC(Hr).Hr(g).HTK.TKei
                    sJbk.RC(Hr).Hr(g).HTK.Angl = mJbk.RC(Hr).Hr(g).HTK.Angl
                    sJbk.RC(Hr).Hr(g).HTK.Cple = mJbk.RC(Hr).Hr(g).HTK.Cple
                    sJbk.RC(Hr).Hr(g).HTK.Pich = mJbk.RC(Hr).Hr(g).HTK.Pich
                    sJbk.RC(Hr).Hr(g).Stn_Pos = mJbk.RC(Hr).Hr(g).Stn_Pos
                    sJbk.RC(Hr).Hr(g).TGKs_bz = mJbk.RC(Hr).Hr(g).TGKs_bz

                Next

                sJbk.RC(Hr).ShBAtsu = mJbk.RC(Hr).ShBAtsu
                sJbk.RC(Hr).ykk_Tgn = mJbk.RC(Hr).ykk_Tgn
                sJbk.RC(Hr).sw_J_Cal = mJbk.RC(Hr).sw_J_Cal
                sJbk.RC(Hr).ns = mJbk.RC(Hr).ns
                sJbk.RC(Hr).np = mJbk.RC(Hr).np
                sJbk.RC(Hr).Pos = CType(mJbk.RC(Hr).Pos.Clone(), Double())
                sJbk.RC(Hr).Sgj = CType(mJbk.RC(Hr).Sgj.Clone(), Double())
                sJbk.RC(Hr).L = CType(mJbk.RC(Hr).L.Clone(), Double())
                sJbk.RC(Hr).B = CType(mJbk.RC(Hr).B.Clone(), Double())
                sJbk.RC(Hr).H = CType(mJbk.RC(Hr).H.Clone(), Double())
                sJbk.RC(Hr).KTKj = CType(mJbk.RC(Hr).KTKj.Clone(), Double())
                sJbk.RC(Hr).TBKj = CType(mJbk.RC(Hr).TBKj.Clone(), Double())
                sJbk.RC(Hr).SBswL = CType(mJbk.RC(Hr).SBswL.Clone(), Integer())
                sJbk.RC(Hr).SBswR = CType(mJbk.RC(Hr).SBswR.Clone(), Integer())
                sJbk.RC(Hr).sw_GYK_st = CType(mJbk.RC(Hr).sw_GYK_st.Clone(), Integer())
                sJbk.RC(Hr).SWKj = CType(mJbk.RC(Hr).SWKj.Clone(), Integer())

                ' SKj, CS and HK are walked with fixed bounds of 2, 4 and 2. That clones 16 pairs
                ' of KTKj_g and TBKj_g arrays for each RC entry that has rows.
                For i = 0 To 1
                    For g = 0 To 3
                        For j = 0 To 1
                            sJbk.RC(Hr).SKj(i).CS(g).HK(j).KTKj_g = CType(mJbk.RC(Hr).SKj(i).CS(g).HK(j).KTKj_g.Clone(), Double())
                            sJbk.RC(Hr).SKj(i).CS(g).HK(j).TBKj_g = CType(mJbk.RC(Hr).SKj(i).CS(g).HK(j).TBKj_g.Clone(), Double())
                        Next
                    Next
                Next

            End If
        Next

    End Sub

    '   仮受桁データのコピー
    Private Sub Copy_FBData(mFB As Shoban_Data, ByRef sFB As Shoban_Data)
        ' Reinitialises the target first and then overwrites each copied field. Scalars are
        ' assigned, and the four three-dimensional arrays are cloned with their shape kept.
        sFB.Init_FB()
        sFB.Atu = mFB.Atu
        sFB.Dsw = mFB.Dsw
        sFB.sww = mFB.sww
        sFB.llx = mFB.llx
        sFB.lly = mFB.lly
        sFB.ldx = mFB.ldx
        sFB.ldy = mFB.ldy
        sFB.lbx = mFB.lbx
        sFB.lby = mFB.lby
        sFB.mdR = mFB.mdR
        sFB.hn3 = mFB.hn3
        sFB.hnF = mFB.hnF
        sFB.Hhk = mFB.Hhk
        sFB.Eta = mFB.Eta
        sFB.Sykn = CType(mFB.Sykn.Clone(), Integer(,,))
        sFB.Fkkn = CType(mFB.Fkkn.Clone(), Integer(,,))
        sFB.Pich = CType(mFB.Pich.Clone(), Double(,,))
        sFB.YKkb = CType(mFB.YKkb.Clone(), Double(,,))
        sFB.sw_H13 = mFB.sw_H13
        sFB.sw_TKE = mFB.sw_TKE
        sFB.sw_TKs = mFB.sw_TKs
    End Sub

    '   外力データのコピー
    Private Sub Copy_Gairyk(mGyk As GairyokuData, ByRef sGyk As GairyokuData)

        sGyk.Wm = mGyk.Wm
        sGyk.Hm = mGyk.Hm
        sGyk.Setgn = CType(mGyk.Setgn.Clone(), Double())
        sGyk.Kenin = CType(mGyk.Kenin.Clone(), Double())
        sGyk.FKaju = CType(mGyk.FKaju.Clone(), Double(,,))

        Dim At As Integer
        ' J_Kj_s and J_Kj_h are copied element by element into the target's existing arrays rather
        ' than replaced. Both target arrays must therefore already have indices 0 and 1.
        For At = 0 To 1
            sGyk.J_Kj_s(At) = mGyk.J_Kj_s(At)
            sGyk.J_Kj_h(At) = mGyk.J_Kj_h(At)
        Next
        sGyk.sw_yat = mGyk.sw_yat
        sGyk.sw_ycl = mGyk.sw_ycl
        sGyk.sw_zcl = mGyk.sw_zcl
        sGyk.yHH = mGyk.yHH
        sGyk.yHT = mGyk.yHT
        ' yHH and yHT are copied first because these ReDim bounds read them. The clones that
        ' follow then replace both arrays, so their final shape is the source's.
        ReDim Preserve sGyk.PYhh(1, sGyk.yHH - 1)
        ReDim Preserve sGyk.PYht(1, sGyk.yHT - 1)
        sGyk.PYhh = CType(mGyk.PYhh.Clone(), Double(,))
        sGyk.PYht = CType(mGyk.PYht.Clone(), Double(,))

        ' Cloning a String array copies the references, so both arrays point to the same strings;
        ' .NET strings are immutable.
        sGyk.KT_Name = CType(mGyk.KT_Name.Clone(), String(,))

    End Sub

    '   限界状態の検討データのコピー
    Private Sub Copy_Gnk_Data(mGnk As Genk_Data, ByRef sGnk As Genk_Data)

        ' Every array field is replaced with a clone, so sGnk and mGnk share no arrays. Switches
        ' and coefficients are plain assignments.
        sGnk.GanmaF = CType(mGnk.GanmaF.Clone(), Double(,))
        sGnk.GanmaM = CType(mGnk.GanmaM.Clone(), Double(,))
        sGnk.GanmaI = CType(mGnk.GanmaI.Clone(), Double())
        sGnk.GanmaB = CType(mGnk.GanmaB.Clone(), Double(,))
        sGnk.Cal_Eg = CType(mGnk.Cal_Eg.Clone(), Integer(,))
        sGnk.Cal_Sg = CType(mGnk.Cal_Sg.Clone(), Integer(,))
        sGnk.Cal_Hg = CType(mGnk.Cal_Hg.Clone(), Integer(,))
        sGnk.sw_Wlim = mGnk.sw_Wlim
        sGnk.Wlim = CType(mGnk.Wlim.Clone(), Double(,))
        sGnk.k2_mrm = mGnk.k2_mrm
        sGnk.k3_mrm = mGnk.k3_mrm

        sGnk.sw_SelKBR = mGnk.sw_SelKBR
        sGnk.sw_FB_osd = mGnk.sw_FB_osd

        sGnk.EpF = CType(mGnk.EpF.Clone(), Double())
        sGnk.TKsg = mGnk.TKsg

        sGnk.mdK2 = mGnk.mdK2
        sGnk.SW_CAL = mGnk.SW_CAL
        sGnk.W_C = CType(mGnk.W_C.Clone(), Double())
        sGnk.W_B = CType(mGnk.W_B.Clone(), Double())
        sGnk.Ganmacb = mGnk.Ganmacb '220 後荷重係数
        sGnk.Betae = mGnk.Betae     ' 1.10 地震時水平地盤反力係数の補正係数
        sGnk.Ganmae = mGnk.Ganmae   ' 1.10 地震時水平地盤反力係数の補正係数
        sGnk.Cb_C = CType(mGnk.Cb_C.Clone(), Double()) ' 1-27 基礎盤下面の支圧強度
        sGnk.Cb_Ck = CType(mGnk.Cb_Ck.Clone(), Double())       ' 1-27 基礎盤下面の支圧強度
        sGnk.Cb_Sk = CType(mGnk.Cb_Sk.Clone(), Double())       ' 1-27 基礎盤下面の支圧強度
        sGnk.Clim = CType(mGnk.Clim.Clone(), Double())
        sGnk.C0 = CType(mGnk.C0.Clone(), Double())
        sGnk.D0 = CType(mGnk.D0.Clone(), Double())
        sGnk.Ci = CType(mGnk.Ci.Clone(), Double())

        sGnk.SW_DKCAL = mGnk.SW_DKCAL
        sGnk.SW_DDCAL = mGnk.SW_DDCAL
        sGnk.SW_Ckval = CType(mGnk.SW_Ckval.Clone(), Integer())  ' CkValの自動計算
        sGnk.Dk = CType(mGnk.Dk.Clone(), Double())
        sGnk.Kk_a = CType(mGnk.Kk_a.Clone(), Double())
        sGnk.Ganmasp = CType(mGnk.Ganmasp.Clone(), Double())
        sGnk.Ganmacl = mGnk.Ganmacl
        sGnk.sw_TKK = mGnk.sw_TKK
        sGnk.C_ep = CType(mGnk.C_ep.Clone(), Double())
        sGnk.C__F = CType(mGnk.C__F.Clone(), Double())
        sGnk.Depd = CType(mGnk.Depd.Clone(), Double())
        sGnk.D_Fd = CType(mGnk.D_Fd.Clone(), Double())
        sGnk.sw_HkyCl_FB = CType(mGnk.sw_HkyCl_FB.Clone(), Integer())
        sGnk.sw_HkyCl_HR = CType(mGnk.sw_HkyCl_HR.Clone(), Integer())    'ver10.14
        sGnk.SumKm = CType(mGnk.SumKm.Clone(), Double())    'ver10.20
        sGnk.sw_Cmve = CType(mGnk.sw_Cmve.Clone(), Integer())    'ver10.20
        sGnk.Sw_HpN = mGnk.Sw_HpN    'ver10.20
    End Sub

#End Region

#Region "クイデータのコピー"

    '   クイデータコピー
    Public Sub Copy_KuiData()

        ' KuiCount(0) is the upper bound, so CKui gets KuiCount(0) + 1 slots with slot 0 unused.
        ' Preserve keeps entries already present in CKui.
        ReDim Preserve CKui(Blgdata.Kihon.KuiCount(0))
        Dim Gn, Rn As Integer
        For Gn = 1 To Blgdata.Kihon.KuiCount(0)
            ReDim Preserve CKui(Gn).KRow(Blgdata.Kihon.KuiCount(1))
            ' Each row is reset with Set_Pile_Array(0) before any copying. With KuiCount = {3, 5},
            ' this pass prepares 15 rows in CKui(1..3).KRow(1..5).
            For Rn = 1 To Blgdata.Kihon.KuiCount(1)
                CKui(Gn).KRow(Rn).Set_Pile_Array(0)
            Next
        Next

        ' This second pass copies each row's data from Pile to CKui through the four helpers below
        ' and the row's own Copy_Pile_KuiData. Pile must have entries for each index 1 to KuiCount
        ' in both dimensions.
        For Gn = 1 To Blgdata.Kihon.KuiCount(0)
            For Rn = 1 To Blgdata.Kihon.KuiCount(1)
                Copy_Pile_FskData(Pile(Gn).KRow(Rn), CKui(Gn).KRow(Rn))
                CKui(Gn).KRow(Rn).Copy_Pile_KuiData(Pile(Gn).KRow(Rn))
                Copy_Pile_HkyData(Pile(Gn).KRow(Rn), CKui(Gn).KRow(Rn))
                Copy_Pile_SekData(Pile(Gn).KRow(Rn), CKui(Gn).KRow(Rn))
                Copy_Pile_DsoData(Pile(Gn).KRow(Rn), CKui(Gn).KRow(Rn))
            Next
        Next
    End Sub

    '   クイデータのコピー（杭打設時のクイデータをコピー）
    Private Sub Copy_Pile_FskData(mPil As Pile_Shgn_Data, ByRef sPil As Pile_Shgn_Data)
        Dim i As Integer

        ' Fsk has two entries, 0 and 1. For each, Np is assigned and the four arrays are cloned.
        For i = 0 To 1
            sPil.Fsk(i).Np = mPil.Fsk(i).Np

            sPil.Fsk(i).Np = mPil.Fsk(i).Np

            sPil.Fsk(i).Bosk = CType(mPil.Fsk(i).Bosk.Clone(), Integer())
            sPil.Fsk(i).DVal = CType(mPil.Fsk(i).DVal.Clone(), Double())
            sPil.Fsk(i).LvHe = CType(mPil.Fsk(i).LvHe.Clone(), Double())
            sPil.Fsk(i).LvSW = CType(mPil.Fsk(i).LvSW.Clone(), Integer())
        Next

    End Sub

    '   クイデータのコピー(クッション)
    Private Sub Copy_Pile_HkyData(mPil As Pile_Shgn_Data, ByRef sPil As Pile_Shgn_Data)

        ' Hyoko is the only array here and is cloned; the switch and the other values are
        ' assigned.
        sPil.Hky.sw_Hokyo = mPil.Hky.sw_Hokyo
        sPil.Hky.Hyoko = CType(mPil.Hky.Hyoko.Clone(), Double())
        sPil.Hky.Atsu_C = mPil.Hky.Atsu_C
        sPil.Hky.Atsu_S = mPil.Hky.Atsu_S
        sPil.Hky.m_dEss = mPil.Hky.m_dEss
    End Sub

    '   クイデータのコピー(施工精度)
    Private Sub Copy_Pile_SekData(mPil As Pile_Shgn_Data, ByRef sPil As Pile_Shgn_Data)

        sPil.Seko.p = CType(mPil.Seko.p.Clone(), Double())
        sPil.Seko.q = CType(mPil.Seko.q.Clone(), Double())
        sPil.Seko.r = CType(mPil.Seko.r.Clone(), Double())
        sPil.Seko.s = CType(mPil.Seko.s.Clone(), Double())
    End Sub

    '   クイデータのコピー(動水圧)
    Private Sub Copy_Pile_DsoData(mPil As Pile_Shgn_Data, ByRef sPil As Pile_Shgn_Data)

        ' Np is the only scalar; the other nine fields are Integer or Double arrays and are each
        ' cloned.
        sPil.Doso.Np = mPil.Doso.Np
        sPil.Doso.Hyoko = CType(mPil.Doso.Hyoko.Clone(), Double())
        sPil.Doso.C0 = CType(mPil.Doso.C0.Clone(), Double())
        sPil.Doso.CKjun = CType(mPil.Doso.CKjun.Clone(), Double())
        sPil.Doso.kz = CType(mPil.Doso.kz.Clone(), Double())
        sPil.Doso.SijiSW = CType(mPil.Doso.SijiSW.Clone(), Integer())
        sPil.Doso.khCal = CType(mPil.Doso.khCal.Clone(), Integer())
        sPil.Doso.N0 = CType(mPil.Doso.N0.Clone(), Double())
        sPil.Doso.KH = CType(mPil.Doso.KH.Clone(), Double())
        sPil.Doso.E0 = CType(mPil.Doso.E0.Clone(), Double())

    End Sub


#End Region

#Region "出力項目"
    '   サンプルコピー項目
    Public Sub Copy_sw_cpy_FLG(mBlg As Sanbashi_Data, ByRef sBlg As Sanbashi_Data)
        ' Public, and also called as one step of Copy_Blgdata. Each of the five flag arrays is
        ' cloned, so the target gets its own copies.
        sBlg.sw_cpy_Kui = CType(mBlg.sw_cpy_Kui.Clone(), Integer())
        sBlg.sw_cpy_Fsk = CType(mBlg.sw_cpy_Fsk.Clone(), Integer())
        sBlg.sw_cpy_Dos = CType(mBlg.sw_cpy_Dos.Clone(), Integer())
        sBlg.sw_cpy_Gyk = CType(mBlg.sw_cpy_Gyk.Clone(), Integer())
        sBlg.sw_cpy_Cal = CType(mBlg.sw_cpy_Cal.Clone(), Integer())
    End Sub

#End Region

#Region "指定節点群の一時保存"

    '   PSTデータのコピー
    Public Sub Copy_PSTData()
        Dim Gn, j As Integer
        ' While PST_FLG is 0 nothing is copied, and CST keeps its previous contents. Otherwise
        ' groups 1 to KuiCount(0) are copied from KST, with slot 0 of PST and of each Stt left
        ' unused.
        If PST_FLG <> 0 Then
            ReDim Preserve CST.PST(Blgdata.Kihon.KuiCount(0))
            For Gn = 1 To Blgdata.Kihon.KuiCount(0)
                ' Stt is sized from the source's Num, and Num is copied next. For example, Num = 3
                ' gives Stt(0..3) with entries 1 to 3 filled. Each entry is cleared with Init(0)
                ' before Copy.
                ReDim Preserve CST.PST(Gn).Stt(KST.PST(Gn).Num)
                CST.PST(Gn).Num = KST.PST(Gn).Num
                For j = 1 To KST.PST(Gn).Num
                    CST.PST(Gn).Stt(j).Init(0)
                    CST.PST(Gn).Stt(j).Copy(KST.PST(Gn).Stt(j))
                Next
            Next
        End If

    End Sub

#End Region


End Module
