' Keeps the 原価 tab of this form in step with Blgdata.Gnk. SetTabData_Gnk copies the stored values
' into text boxes, option buttons, check boxes and grids, and ChkTabData_Gnk compares Blgdata with
' Chk_Blg to report whether any of these fields differ. Enable_Dk_Cal and Set_Gnk_Tab_Enabled turn
' inputs, group boxes and tab pages on or off from the option buttons, the grid check cells and
' Blgdata.Kihon. They run from the loader and again from CheckedChanged and CellClick events. The
' shared text box handlers use the form-level MD_TXT_SEL_FLG to select all text on alternate
' clicks, show a status message on Enter, and reformat the value on Leave.
Partial Public Class frmM_GnkJkn
    Inherits System.Windows.Forms.Form

    Public Sub SetTabData_Gnk()
        '2012/06/12 Add　↓
        Lbl_gm0813.Text = "永続状態"
        Lbl_gm0814.Text = "変動状態"
        ' S_Sekkei = 3 gives the 断面破壊/使用性/疲労破壊 wording, and any other value gives the
        ' 終局限界/使用限界/疲労限界 wording. The captions of Opt_gm0915 and Opt_gm0919 also differ between
        ' the branches. Only captions change here, so the same data fields feed these controls
        ' either way. Enable_Dk_Cal uses the same S_Sekkei = 3 test to decide which inputs are
        ' enabled.
        If Blgdata.Kihon.S_Sekkei = 3 Then '土研式
            '係数により計算(水セメント比のみで算定は算定の為原紙修正)
            Opt_gm0915.Text = "Dd=Dk・γc・βcl"
            '水セメント比のみで計算(係数により算定は算定の為原紙修正)
            Opt_gm0919.Text = "水セメント比のみで算定"

            Lbl_gm0810.Text = "断面破壊"
            Lbl_gm0817.Text = "断面破壊"
            Lbl_gm0811.Text = " 使用性 "
            Lbl_gm0815.Text = " 使用性 "
            Lbl_gm0818.Text = " 使用性 "
            Lbl_gm0824.Text = " 使用性 "
            Lbl_gm0812.Text = "疲労破壊"
            Lbl_gm0816.Text = "疲労破壊"
            Lbl_gm0819.Text = "疲労破壊"
            Lbl_gm0825.Text = "疲労破壊"

            Gpb_gm0854.Text = "床版－断面破壊"
            Gpb_gm0855.Text = "梁－断面破壊"
            Gpb_gm0856.Text = "安全性(断面破壊)の検討の有無"
            Gpb_gm0857.Text = "使用性の検討の有無"
            Gpb_gm0858.Text = "安全性(疲労破壊)の検討の有無"
            Gpb_gm0859.Text = "耐久性の検討の有無"
            Gpb_gm0950.Text = "使用性の検討"
            Gpb_gm0956.Text = "耐久性の検討"
            Gpb_gm0970.Text = "疲労破壊の検討"
            Tab_P112.Text = " 使用性・耐久性 "
            Tab_P113.Text = "疲労破壊"
            Tab_P114.Text = "塩化物イオン濃度"
        Else
            '係数により計算(水セメント比のみで算定は算定の為原紙修正)
            Opt_gm0915.Text = "水セメント比のみで算定"
            '水セメント比のみで計算(係数により算定は算定の為原紙修正)
            Opt_gm0919.Text = "係数により計算"

            ' Same controls as the branch above with limit-state wording, so any control added to
            ' one branch needs a caption in the other as well.
            Lbl_gm0810.Text = "終局限界"
            Lbl_gm0817.Text = "終局限界"
            Lbl_gm0811.Text = "使用限界"
            Lbl_gm0815.Text = "使用限界"
            Lbl_gm0818.Text = "使用限界"
            Lbl_gm0824.Text = "使用限界"
            Lbl_gm0812.Text = "疲労限界"
            Lbl_gm0816.Text = "疲労限界"
            Lbl_gm0819.Text = "疲労限界"
            Lbl_gm0825.Text = "疲労限界"

            Gpb_gm0854.Text = "床版－終局限界"
            Gpb_gm0855.Text = "梁－終局限界"
            Gpb_gm0856.Text = "終局限界状態の検討の有無"
            Gpb_gm0857.Text = "使用限界の検討の有無"
            Gpb_gm0858.Text = "疲労限界の検討の有無"
            Gpb_gm0859.Text = "性能の経時変化の検討の有無"
            Gpb_gm0950.Text = "使用限界の検討"
            Gpb_gm0956.Text = "性能の経時変化に対する検討"
            Gpb_gm0970.Text = "疲労限界の検討"
            Tab_P112.Text = "使用限界・中性化"
            Tab_P113.Text = "疲労限界"
            Tab_P114.Text = "塩化物イオン濃度"
        End If
        '2012/06/12 Add　↑

        '安全係数用定数用商品データ
        For i As Integer = 0 To 13
            For j As Integer = 0 To 3
                ' Txt_Gf must be a control array with the same 0..13 by 0..3 index ranges as
                ' GanmaF, or indexing throws. Each factor shows with two decimals, so 1.2 becomes
                ' "1.20".
                Txt_Gf(i, j).Text = Format(Blgdata.Gnk.GanmaF(i, j), "#0.00")
            Next
        Next
        For i As Integer = 0 To 2
            For j As Integer = 0 To 3
                ' GanmaB covers indexes 0..2 by 0..3 and must match Txt_Gb's dimensions.
                Txt_Gb(i, j).Text = Format(Blgdata.Gnk.GanmaB(i, j), "#0.00")
            Next
        Next
        For i As Integer = 0 To 1
            For j As Integer = 0 To 2
                ' GanmaM covers 0..1 by 0..2. ChkTabData_Gnk compares the same ranges when it
                ' detects changes.
                Txt_Gm(i, j).Text = Format(Blgdata.Gnk.GanmaM(i, j), "#0.00")
            Next
        Next
        For j As Integer = 0 To 6
            ' GanmaI is one-dimensional with seven entries, 0..6.
            Txt_Gi(j).Text = Format(Blgdata.Gnk.GanmaI(j), "#0.00")
        Next

        ' The grids are filled before Set_Gnk_Tab_Enabled runs because that method counts checked
        ' cells in GridofGnkSg, GridofGnkTg and GridofGnkHg. Reversing the order would base
        ' tab-page enablement on the cell values that were there before this load.
        Call Set_Grid_Gnk_Eg_Fb_Data(GridofGnkEg_Fb)
        Call Set_Grid_Gnk_Eg_Hr_Data(GridofGnkEg_Hr)
        Call Set_Grid_Gnk_Sg_Data(GridofGnkSg)
        Call Set_Grid_Gnk_Tg_Data(GridofGnkTg)
        Call Set_Grid_Gnk_Hg_Data(GridofGnkHg)

        Call Set_Gnk_Tab_Enabled()

        ' Only element 1 of Taiyo_Nensu is shown, and ChkTabData_Gnk compares the same element.
        ' "##0" shows it with no decimals.
        Txt_gm0947.Text = Format(Blgdata.KuiSun.Taiyo_Nensu(1), "##0")
        '使用限界・安全性照査
        If Blgdata.Gnk.sw_Wlim = 0 Then
            ' Each switch maps 0 to the first option of its pair and any nonzero value to the
            ' second, so a stored 2 selects the same button as 1.
            Opt_gm0910.Checked = True
        Else
            Opt_gm0911.Checked = True
        End If
        '疲労限界
        If Blgdata.Gnk.sw_SelKBR = 0 Then
            Opt_gm0928.Checked = True
        Else
            Opt_gm0929.Checked = True
        End If
        '重被りの許容ひびわれ幅
        If Blgdata.Gnk.sw_FB_osd = 0 Then
            Opt_gm0930.Checked = True
        Else
            Opt_gm0931.Checked = True
        End If
        '許容ひびわれ幅
        Txt_gm0900.Text = Format(Blgdata.Gnk.Wlim(0, 0), "0.0000")
        Txt_gm0901.Text = Format(Blgdata.Gnk.Wlim(0, 1), "0.0000")
        Txt_gm0902.Text = Format(Blgdata.Gnk.Wlim(1, 0), "0.0000")
        Txt_gm0903.Text = Format(Blgdata.Gnk.Wlim(1, 1), "0.0000")

        '等価刃痕ひずみ
        Txt_gm0904.Text = Format(Blgdata.Gnk.EpF(0), "0.0000000")
        Txt_gm0905.Text = Format(Blgdata.Gnk.EpF(1), "0.0000000")

        '横方向鉄筋の間隔
        Txt_gm0906.Text = Format(Blgdata.Gnk.TKsg, "##0.0")
        'めり込みによる付加曲げモーメントの考察
        Txt_gm0907.Text = Format(Blgdata.Gnk.mdK2, "0.00")
        'めり込みによる付加曲げモーメントの係数2初期せん断耐力式中の|ig
        Cmb_gm1100.SelectedIndex = Blgdata.Gnk.k2_mrm
        'めり込みによる付加曲げモーメントの係数3初期せん断耐力式中の|ig
        Cmb_gm1101.SelectedIndex = Blgdata.Gnk.k3_mrm
        Dim iTx As Integer
        For i As Integer = 0 To 1
            ' iTx is reset to 8 for each i and moves by 2 per field, so the two values of each
            ' field sit in adjacent boxes. For i = 0 the fields go to 8, 10, 12, 14, 16, 18 and
            ' 20; for i = 1 they go to 9, 11, 13, 15, 17, 19 and 21. Cb_C therefore occupies
            ' Txt_gm11(8) and (9), and Cb_Ck occupies (20) and (21).
            iTx = 8
            Txt_gm11(i + iTx).Text = Format(Blgdata.Gnk.Cb_C(i), "##0")
            iTx += 2
            Txt_gm11(i + iTx).Text = Format(Blgdata.Gnk.Cb_Sk(i), "##0")
            iTx += 2
            Txt_gm11(i + iTx).Text = Format(Blgdata.Gnk.W_B(i), "##0")
            iTx += 2
            Txt_gm11(i + iTx).Text = Format(Blgdata.Gnk.Ganmacb(i), "0.00")
            iTx += 2
            Txt_gm11(i + iTx).Text = Format(Blgdata.Gnk.Betae(i), "0.00")
            iTx += 2
            Txt_gm11(i + iTx).Text = Format(Blgdata.Gnk.Ganmae(i), "0.00")
            iTx += 2
            Txt_gm11(i + iTx).Text = Format(Blgdata.Gnk.Cb_Ck(i), "##0")
        Next
        'Modify Mixコンクリートの示方配合 2014/02/05 ↓
        '水・セメント比
        For i As Integer = 0 To 1
            ' This block starts at 22, right after the first block's last pair (20, 21), and
            ' follows the same pair pattern. W_C goes to 22/23, Clim to 24/25 and so on up to D_Fd
            ' at 44/45. Txt_gm11 must therefore hold at least indexes 8..45.
            iTx = 22
            Txt_gm11(i + iTx).Text = Format(Blgdata.Gnk.W_C(i), "##0")
            iTx += 2
            Txt_gm11(i + iTx).Text = Format(Blgdata.Gnk.Clim(i), "#0.000")
            iTx += 2
            Txt_gm11(i + iTx).Text = Format(Blgdata.Gnk.C0(i), "#0.000")
            iTx += 2
            Txt_gm11(i + iTx).Text = Format(Blgdata.Gnk.Ci(i), "#0.000")
            iTx += 2
            Txt_gm11(i + iTx).Text = Format(Blgdata.Gnk.D0(i), "##0.0")
            iTx += 2
            Txt_gm11(i + iTx).Text = Format(Blgdata.Gnk.Dk(i), "#0.000")
            iTx += 2
            Txt_gm11(i + iTx).Text = Format(Blgdata.Gnk.Kk_a(i), "#0.00")
            iTx += 2
            Txt_gm11(i + iTx).Text = Format(Blgdata.Gnk.Ganmasp(i), "#0.00")
            iTx += 2
            Txt_gm11(i + iTx).Text = Format(Blgdata.Gnk.C_ep(i), "##0.000")
            iTx += 2
            ' Depd and D_Fd use seven decimals, like EpF, so small coefficients stay visible; C__F
            ' and W_C are shown as whole numbers.
            Txt_gm11(i + iTx).Text = Format(Blgdata.Gnk.Depd(i), "0.0000000")
            iTx += 2
            Txt_gm11(i + iTx).Text = Format(Blgdata.Gnk.C__F(i), "##0")
            iTx += 2
            Txt_gm11(i + iTx).Text = Format(Blgdata.Gnk.D_Fd(i), "0.0000000")
        Next
        'Modify Mixコンクリートの示方配合 2014/02/05 ↑
        '塩化物イオン濃度
        Txt_gm0946.Text = Format(Blgdata.Gnk.Ganmacl, "#0.00")

        '疲労耐久性
        If Blgdata.Gnk.SW_CAL = 0 Then
            ' SW_CAL chooses between Opt_gm0912 and Opt_gm0913; any nonzero value selects the
            ' second option.
            Opt_gm0912.Checked = True
        Else
            Opt_gm0913.Checked = True
        End If
        '鉄筋に対するコンクリートの有効なかぶり
        If Blgdata.Gnk.SW_DDCAL = 0 Then
            Opt_gm0914.Checked = True
        Else
            ' Opt_gm0915's caption was set by the S_Sekkei branch above, so the same stored value
            ' shows different wording depending on the design method.
            Opt_gm0915.Checked = True
        End If
        '塩化物イオンの許容拡散係数
        If Blgdata.Gnk.SW_Ckval(0) = 0 Then
            ' SW_Ckval holds one switch per element (0 and 1), and each element drives its own
            ' pair of option buttons.
            Opt_gm0916.Checked = True
        Else
            Opt_gm0917.Checked = True
        End If
        If Blgdata.Gnk.SW_Ckval(1) = 0 Then
            Opt_gm0932.Checked = True
        Else
            Opt_gm0933.Checked = True
        End If
        'コンクリートの設計基準強度
        If Blgdata.Gnk.SW_DKCAL = 0 Then
            ' Setting Checked raises CheckedChanged, which reruns Enable_Dk_Cal. The explicit call
            ' after this If covers the case where the button was already checked, because then no
            ' event fires.
            Opt_gm0918.Checked = True
        Else
            Opt_gm0919.Checked = True
        End If
        '入力可否
        Call Enable_Dk_Cal()

        'コンクリート対象 何機能ごともつようにした
        If Blgdata.Gnk.sw_HkyCl_FB(0) = 0 Then
            ' A nonzero sw_HkyCl_FB element ticks its check box; only 0 clears it.
            Chk_gm0900.Checked = False
        Else
            Chk_gm0900.Checked = True
        End If
        If Blgdata.Gnk.sw_HkyCl_FB(1) = 0 Then
            Chk_gm0901.Checked = False
        Else
            Chk_gm0901.Checked = True
        End If

        'コンクリート対象 主鉄筋
        If Blgdata.Gnk.sw_HkyCl_HR(0) = 0 Then
            Chk_gm0902.Checked = False
        Else
            Chk_gm0902.Checked = True
        End If
        If Blgdata.Gnk.sw_HkyCl_HR(1) = 0 Then
            Chk_gm0903.Checked = False
        Else
            Chk_gm0903.Checked = True
        End If

        ' sw_TKK selects Opt_gm0920 when 0 and Opt_gm0921 otherwise.
        If Blgdata.Gnk.sw_TKK = 0 Then
            Opt_gm0920.Checked = True
        Else
            Opt_gm0921.Checked = True
        End If
        'モーメント図面 コンクリート対象
        For i As Integer = 0 To 2
            ' Opt_gmHR is a two-column option array: column 0 is chosen when sw_Cmve(i) is 0,
            ' column 1 otherwise, for rows 0..2.
            If Blgdata.Gnk.sw_Cmve(i) = 0 Then
                Opt_gmHR(i, 0).Checked = True
            Else
                Opt_gmHR(i, 1).Checked = True
            End If
        Next
        '外面補強による補強鉄筋の全断面積
        Txt_gm0948.Text = Format(Blgdata.Gnk.SumKm(0), "######0.0")
        Txt_gm0949.Text = Format(Blgdata.Gnk.SumKm(1), "########0")

    End Sub
    ''' <summary>
    ''' Returns 0 when every field compared below matches between Blgdata and Chk_Blg, and -1
    ''' otherwise. iRet is only ever set to -1, never back to 0, so a single mismatch anywhere
    ''' decides the result. The checks do not stop at the first difference.
    ''' </summary>
    Public Function ChkTabData_Gnk() As Integer
        Dim iRet As Integer = 0
        Dim i As Integer, j As Integer
        'Tab(0)
        For i = 0 To 13
            For j = 0 To 3
                ' Equality is exact with <>, so values that differ only in their last digits still
                ' count as a change.
                If Blgdata.Gnk.GanmaF(i, j) <> Chk_Blg.Gnk.GanmaF(i, j) Then iRet = -1
            Next
        Next
        For i = 0 To 2
            For j = 0 To 3
                If Blgdata.Gnk.GanmaB(i, j) <> Chk_Blg.Gnk.GanmaB(i, j) Then iRet = -1
            Next
        Next
        For i = 0 To 1
            For j = 0 To 2
                If Blgdata.Gnk.GanmaM(i, j) <> Chk_Blg.Gnk.GanmaM(i, j) Then iRet = -1
            Next
        Next
        For i = 0 To 6
            If Blgdata.Gnk.GanmaI(i) <> Chk_Blg.Gnk.GanmaI(i) Then iRet = -1
        Next

        ' The loop bounds come from Blgdata's arrays, so Chk_Blg's arrays must be at least as
        ' large or indexing throws IndexOutOfRangeException.
        For i = 0 To Blgdata.Gnk.Cal_Eg.GetUpperBound(0)
            For j = 0 To Blgdata.Gnk.Cal_Eg.GetUpperBound(1)
                If Blgdata.Gnk.Cal_Eg(i, j) <> Chk_Blg.Gnk.Cal_Eg(i, j) Then iRet = -1
            Next
        Next
        For i = 0 To Blgdata.Gnk.Cal_Eg.GetUpperBound(0)
            For j = 0 To Blgdata.Gnk.Cal_Eg.GetUpperBound(1)
                If Blgdata.Gnk.Cal_Sg(i, j) <> Chk_Blg.Gnk.Cal_Sg(i, j) Then iRet = -1
            Next
        Next
        For i = 0 To Blgdata.Gnk.Cal_Hg.GetUpperBound(0)
            For j = 0 To Blgdata.Gnk.Cal_Hg.GetUpperBound(1)
                If Blgdata.Gnk.Cal_Hg(i, j) <> Chk_Blg.Gnk.Cal_Hg(i, j) Then iRet = -1
            Next
        Next

        ' These switches are compared as stored numbers, so 1 and 2 count as different even though
        ' SetTabData_Gnk shows both as the same option.
        If Blgdata.Gnk.sw_Wlim <> Chk_Blg.Gnk.sw_Wlim Then iRet = -1
        If Blgdata.Gnk.sw_SelKBR <> Chk_Blg.Gnk.sw_SelKBR Then iRet = -1
        If Blgdata.Gnk.sw_FB_osd <> Chk_Blg.Gnk.sw_FB_osd Then iRet = -1

        ' Wlim is walked over its full bounds here, while SetTabData_Gnk shows only the four
        ' entries (0,0) to (1,1).
        For i = 0 To Blgdata.Gnk.Wlim.GetUpperBound(0)
            For j = 0 To Blgdata.Gnk.Wlim.GetUpperBound(1)
                If Blgdata.Gnk.Wlim(i, j) <> Chk_Blg.Gnk.Wlim(i, j) Then iRet = -1
            Next
        Next

        For i = 0 To 1
            If Blgdata.Gnk.EpF(i) <> Chk_Blg.Gnk.EpF(i) Then iRet = -1
        Next

        If Blgdata.Gnk.TKsg <> Chk_Blg.Gnk.TKsg Then iRet = -1

        If Blgdata.Gnk.mdK2 <> Chk_Blg.Gnk.mdK2 Then iRet = -1

        If Blgdata.Gnk.k2_mrm <> Chk_Blg.Gnk.k2_mrm Then iRet = -1
        If Blgdata.Gnk.k3_mrm <> Chk_Blg.Gnk.k3_mrm Then iRet = -1

        ' This loop and the next cover the same fields that SetTabData_Gnk places into Txt_gm11 at
        ' indexes 8..45.
        For i = 0 To 1
            If Blgdata.Gnk.Cb_C(i) <> Chk_Blg.Gnk.Cb_C(i) Then iRet = -1
            If Blgdata.Gnk.Cb_Sk(i) <> Chk_Blg.Gnk.Cb_Sk(i) Then iRet = -1
            If Blgdata.Gnk.W_B(i) <> Chk_Blg.Gnk.W_B(i) Then iRet = -1
            If Blgdata.Gnk.Ganmacb(i) <> Chk_Blg.Gnk.Ganmacb(i) Then iRet = -1
            If Blgdata.Gnk.Betae(i) <> Chk_Blg.Gnk.Betae(i) Then iRet = -1
            If Blgdata.Gnk.Ganmae(i) <> Chk_Blg.Gnk.Ganmae(i) Then iRet = -1
            If Blgdata.Gnk.Cb_Ck(i) <> Chk_Blg.Gnk.Cb_Ck(i) Then iRet = -1
        Next

        For i = 0 To 1
            If Blgdata.Gnk.W_C(i) <> Chk_Blg.Gnk.W_C(i) Then iRet = -1
            If Blgdata.Gnk.Clim(i) <> Chk_Blg.Gnk.Clim(i) Then iRet = -1
            If Blgdata.Gnk.C0(i) <> Chk_Blg.Gnk.C0(i) Then iRet = -1
            If Blgdata.Gnk.Ci(i) <> Chk_Blg.Gnk.Ci(i) Then iRet = -1
            If Blgdata.Gnk.D0(i) <> Chk_Blg.Gnk.D0(i) Then iRet = -1
            If Blgdata.Gnk.Dk(i) <> Chk_Blg.Gnk.Dk(i) Then iRet = -1
            If Blgdata.Gnk.Kk_a(i) <> Chk_Blg.Gnk.Kk_a(i) Then iRet = -1
            If Blgdata.Gnk.Ganmasp(i) <> Chk_Blg.Gnk.Ganmasp(i) Then iRet = -1
            If Blgdata.Gnk.C_ep(i) <> Chk_Blg.Gnk.C_ep(i) Then iRet = -1
            If Blgdata.Gnk.Depd(i) <> Chk_Blg.Gnk.Depd(i) Then iRet = -1
            If Blgdata.Gnk.C__F(i) <> Chk_Blg.Gnk.C__F(i) Then iRet = -1
            If Blgdata.Gnk.D_Fd(i) <> Chk_Blg.Gnk.D_Fd(i) Then iRet = -1
        Next

        If Blgdata.Gnk.SW_CAL <> Chk_Blg.Gnk.SW_CAL Then iRet = -1
        If Blgdata.Gnk.SW_DDCAL <> Chk_Blg.Gnk.SW_DDCAL Then iRet = -1
        If Blgdata.Gnk.SW_DKCAL <> Chk_Blg.Gnk.SW_DKCAL Then iRet = -1
        For i = 0 To 1
            If Blgdata.Gnk.SW_Ckval(i) <> Chk_Blg.Gnk.SW_Ckval(i) Then iRet = -1
        Next


        If Blgdata.Gnk.Ganmacl <> Chk_Blg.Gnk.Ganmacl Then iRet = -1

        For i = 0 To 1
            If Blgdata.Gnk.sw_HkyCl_FB(i) <> Chk_Blg.Gnk.sw_HkyCl_FB(i) Then iRet = -1
            If Blgdata.Gnk.sw_HkyCl_HR(i) <> Chk_Blg.Gnk.sw_HkyCl_HR(i) Then iRet = -1
        Next

        If Blgdata.Gnk.sw_TKK <> Chk_Blg.Gnk.sw_TKK Then iRet = -1

        For i = 0 To 2
            If Blgdata.Gnk.sw_Cmve(i) <> Chk_Blg.Gnk.sw_Cmve(i) Then iRet = -1
        Next

        For i = 0 To 1
            If Blgdata.Gnk.SumKm(i) <> Chk_Blg.Gnk.SumKm(i) Then iRet = -1
        Next

        ' Taiyo_Nensu lives in KuiSun rather than Gnk, but its element 1 is compared because this
        ' tab shows it in Txt_gm0947.
        If Blgdata.KuiSun.Taiyo_Nensu(1) <> Chk_Blg.KuiSun.Taiyo_Nensu(1) Then iRet = -1

        Return iRet
    End Function
    ''' <summary>
    ''' Sets the enabled state of the inputs next to Opt_gm0918 and Opt_gm0919 from which option is
    ''' checked and from whether S_Sekkei is 3.
    ''' </summary>
    Private Sub Enable_Dk_Cal()
        Dim shdFlg As Boolean
        ' shdFlg is True only for S_Sekkei = 3, the same test SetTabData_Gnk uses to pick
        ' captions.
        If Blgdata.Kihon.S_Sekkei = 3 Then
            shdFlg = True
        Else
            shdFlg = False
        End If

        ' This branch toggles the two groups of inputs against each other; the assignments after
        ' it then set the final state.
        If Opt_gm0918.Checked = True Then
            Txt_gm0932.Enabled = True
            Txt_gm0933.Enabled = True
            Label670.Enabled = True
            Txt_gm0934.Enabled = False
            Txt_gm0935.Enabled = False
            Txt_gm0936.Enabled = False
            Txt_gm0937.Enabled = False
            Label559.Enabled = False
            Label560.Enabled = False
            Label561.Enabled = False
            Label589.Enabled = False
        Else
            Txt_gm0932.Enabled = False
            Txt_gm0933.Enabled = False
            Label670.Enabled = False
            Txt_gm0934.Enabled = True
            Txt_gm0935.Enabled = True
            Txt_gm0936.Enabled = True
            Txt_gm0937.Enabled = True
            Label559.Enabled = True
            Label560.Enabled = True
            Label561.Enabled = True
            Label589.Enabled = True
        End If

        ' These lines run last, so they decide the result. Txt_gm0932, Txt_gm0933 and Label670
        ' follow Opt_gm0918.
        Txt_gm0932.Enabled = Opt_gm0918.Checked
        Txt_gm0933.Enabled = Opt_gm0918.Checked
        Label670.Enabled = Opt_gm0918.Checked
        ' The four Txt_gm0934..0937 boxes and their labels need Opt_gm0919 checked and S_Sekkei
        ' other than 3. With S_Sekkei = 3 they stay disabled even when Opt_gm0919 is checked.
        Txt_gm0934.Enabled = Opt_gm0919.Checked And (shdFlg = False)
        Txt_gm0935.Enabled = Opt_gm0919.Checked And (shdFlg = False)
        Txt_gm0936.Enabled = Opt_gm0919.Checked And (shdFlg = False)
        Txt_gm0937.Enabled = Opt_gm0919.Checked And (shdFlg = False)
        Label559.Enabled = Opt_gm0919.Checked And (shdFlg = False)
        Label560.Enabled = Opt_gm0919.Checked And (shdFlg = False)
        Label561.Enabled = Opt_gm0919.Checked And (shdFlg = False)
        Label589.Enabled = Opt_gm0919.Checked And (shdFlg = False)

        ' Label821, Label823, Txt_gm0928 and Txt_gm0929 depend only on the design method. They are
        ' enabled for S_Sekkei = 3 whatever option is checked.
        Label821.Enabled = shdFlg
        Label823.Enabled = shdFlg
        Txt_gm0928.Enabled = shdFlg
        Txt_gm0929.Enabled = shdFlg

    End Sub
    ''' <summary>
    ''' Handles both option buttons. Switching from one to the other raises CheckedChanged on each,
    ''' so Enable_Dk_Cal runs twice; it reads only current state, so the result is the same.
    ''' </summary>
    Private Sub Opt_gm0918_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0919.CheckedChanged, Opt_gm0918.CheckedChanged
        Call Enable_Dk_Cal()
    End Sub
    ''' <summary>
    ''' Clicking a cell in GridofGnkSg or GridofGnkHg recomputes which tab pages and group boxes are
    ''' enabled.
    ''' </summary>
    Private Sub GridofGnk_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridofGnkSg.CellClick, GridofGnkHg.CellClick
        Call Set_Gnk_Tab_Enabled()
    End Sub
    ''' <summary>
    ''' Counts checked cells in the Sg, Tg and Hg grids, counting only rows whose structural part is
    ''' active. Tab pages 2 and 3 follow the Sg/Tg counts and tab page 4 follows the Hg count.
    ''' </summary>
    Private Sub Set_Gnk_Tab_Enabled()
        Dim Sgsum As Integer, Tgsum(1) As Integer, Hgsum As Integer
        ' The counters start at zero on each call, so the result reflects only the current cell
        ' values.
        Sgsum = 0 : Tgsum(0) = 0 : Tgsum(1) = 0 : Hgsum = 0
        Dim i As Integer, j As Integer
        'Sg・Tgのデータがなければ安全性（設計外力によるコンクードによる士）は検討の追加関連
        '非表示とする
        For i = 0 To GridofGnkSg.RowCount - 1
            ' Row 0 is counted only when KPtn(0) is nonzero.
            If i = 0 Then
                If Blgdata.Kihon.KPtn(0) <> 0 Then
                    For j = 0 To GridofGnkSg.ColumnCount - 1
                        If GridofGnkSg.Item(j, i).Value = True Then Sgsum += 1
                    Next
                End If
            Else
                ' Rows from 1 on are counted only when KPtn(1) is nonzero and sw_Hr_Cal(i - 1) is
                ' nonzero, so grid row i maps to sw_Hr_Cal index i - 1.
                If Blgdata.Kihon.KPtn(1) <> 0 Then
                    If Blgdata.Kihon.sw_Hr_Cal(i - 1) <> 0 Then
                        For j = 0 To GridofGnkSg.ColumnCount - 1
                            If GridofGnkSg.Item(j, i).Value = True Then Sgsum += 1
                        Next
                    End If
                End If
            End If

        Next

        ' Tg is counted per column: Tgsum(0) counts column 0 only and Tgsum(1) counts column 1
        ' only, with the same row filter as Sg.
        For i = 0 To GridofGnkTg.RowCount - 1
            If i = 0 Then
                If Blgdata.Kihon.KPtn(0) <> 0 Then
                    If GridofGnkTg.Item(0, i).Value = True Then Tgsum(0) += 1
                    If GridofGnkTg.Item(1, i).Value = True Then Tgsum(1) += 1
                End If
            Else
                If Blgdata.Kihon.KPtn(1) <> 0 Then
                    If Blgdata.Kihon.sw_Hr_Cal(i - 1) <> 0 Then
                        If GridofGnkTg.Item(0, i).Value = True Then Tgsum(0) += 1
                        If GridofGnkTg.Item(1, i).Value = True Then Tgsum(1) += 1
                    End If
                End If
            End If
        Next
        ' Example: KPtn(0) = 1 and KPtn(1) = 0 with two checked Sg cells in row 0 and none in Tg
        ' gives Sgsum = 2 and Tgsum = 0, 0. Pages 2 and 3 are enabled, Gpb_gm0950 is enabled and
        ' Gpb_gm0956 is disabled. When the total is 0, only the pages change, and the group boxes
        ' inside keep whatever state they had.
        If Sgsum + Tgsum(0) + Tgsum(1) = 0 Then
            Tab_C011.TabPages(2).Enabled = False
            Tab_C011.TabPages(3).Enabled = False
        Else
            Tab_C011.TabPages(2).Enabled = True
            Tab_C011.TabPages(3).Enabled = True
            If Sgsum = 0 Then
                Gpb_gm0950.Enabled = False
            Else
                Gpb_gm0950.Enabled = True
            End If
            ' Gpb_gm0957 and Gpb_gm0959/Gpb_gm0965 are set only when at least one Tg column has a
            ' check. Otherwise they keep their earlier state inside the disabled Gpb_gm0956.
            If Tgsum(0) = 0 And Tgsum(1) = 0 Then
                Gpb_gm0956.Enabled = False
            Else
                Gpb_gm0956.Enabled = True
                If Tgsum(0) = 0 Then
                    Gpb_gm0957.Enabled = False
                Else
                    Gpb_gm0957.Enabled = True
                End If
                If Tgsum(1) = 0 Then
                    Gpb_gm0959.Enabled = False
                    Gpb_gm0965.Enabled = False
                Else
                    Gpb_gm0959.Enabled = True
                    Gpb_gm0965.Enabled = True
                End If
            End If
        End If

        ' Hg cells are filtered with the same KPtn and sw_Hr_Cal rules as the Sg loop.
        For i = 0 To GridofGnkSg.RowCount - 1
            If i = 0 Then
                If Blgdata.Kihon.KPtn(0) <> 0 Then
                    For j = 0 To GridofGnkHg.ColumnCount - 1
                        If GridofGnkHg.Item(j, i).Value = True Then Hgsum += 1
                    Next
                End If
            Else
                If Blgdata.Kihon.KPtn(1) <> 0 Then
                    If Blgdata.Kihon.sw_Hr_Cal(i - 1) <> 0 Then
                        For j = 0 To GridofGnkHg.ColumnCount - 1
                            If GridofGnkHg.Item(j, i).Value = True Then Hgsum += 1
                        Next
                    End If
                End If
            End If
        Next
        ' Tab page 4 depends only on the Hg count and is independent of pages 2 and 3.
        If Hgsum = 0 Then
            Tab_C011.TabPages(4).Enabled = False
        Else
            Tab_C011.TabPages(4).Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Shared MouseDown handler for the 08xx and 09xx text boxes. Enter and Leave reset
    ''' MD_TXT_SEL_FLG to False, so the first click after that flips it to True and selects all
    ''' text. The next click flips it back and leaves the caret where the user clicked, and the
    ''' third click selects all again.
    ''' </summary>
    Private Sub Txt_gm0800_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Txt_gm0877.MouseDown, Txt_gm0874.MouseDown, Txt_gm0876.MouseDown, Txt_gm0875.MouseDown, Txt_gm0873.MouseDown, Txt_gm0872.MouseDown, Txt_gm0884.MouseDown, Txt_gm0881.MouseDown, Txt_gm0879.MouseDown, Txt_gm0878.MouseDown, Txt_gm0880.MouseDown, Txt_gm0882.MouseDown, Txt_gm0883.MouseDown, Txt_gm0871.MouseDown, Txt_gm0870.MouseDown, Txt_gm0869.MouseDown, Txt_gm0868.MouseDown, Txt_gm0867.MouseDown, Txt_gm0863.MouseDown, Txt_gm0866.MouseDown, Txt_gm0865.MouseDown, Txt_gm0864.MouseDown, Txt_gm0862.MouseDown, Txt_gm0861.MouseDown, Txt_gm0860.MouseDown, Txt_gm0855.MouseDown, Txt_gm0854.MouseDown, Txt_gm0853.MouseDown, Txt_gm0852.MouseDown, Txt_gm0851.MouseDown, Txt_gm0850.MouseDown, Txt_gm0849.MouseDown, Txt_gm0848.MouseDown, Txt_gm0847.MouseDown, Txt_gm0846.MouseDown, Txt_gm0845.MouseDown, Txt_gm0844.MouseDown, Txt_gm0843.MouseDown, Txt_gm0842.MouseDown, Txt_gm0841.MouseDown, Txt_gm0840.MouseDown, Txt_gm0839.MouseDown, Txt_gm0838.MouseDown, Txt_gm0837.MouseDown, Txt_gm0836.MouseDown, Txt_gm0835.MouseDown, Txt_gm0834.MouseDown, Txt_gm0833.MouseDown, Txt_gm0832.MouseDown, Txt_gm0831.MouseDown, Txt_gm0830.MouseDown, Txt_gm0829.MouseDown, Txt_gm0828.MouseDown, Txt_gm0827.MouseDown, Txt_gm0826.MouseDown, Txt_gm0825.MouseDown, Txt_gm0824.MouseDown, Txt_gm0823.MouseDown, Txt_gm0822.MouseDown, Txt_gm0821.MouseDown, Txt_gm0820.MouseDown, Txt_gm0819.MouseDown, Txt_gm0818.MouseDown, Txt_gm0817.MouseDown, Txt_gm0816.MouseDown, Txt_gm0815.MouseDown, Txt_gm0814.MouseDown, Txt_gm0813.MouseDown, Txt_gm0812.MouseDown, Txt_gm0811.MouseDown, Txt_gm0810.MouseDown, Txt_gm0809.MouseDown, Txt_gm0808.MouseDown, Txt_gm0807.MouseDown, Txt_gm0806.MouseDown, Txt_gm0805.MouseDown, Txt_gm0804.MouseDown, Txt_gm0803.MouseDown, Txt_gm0802.MouseDown, Txt_gm0801.MouseDown, Txt_gm0800.MouseDown, Txt_gm0947.MouseDown, Txt_gm0908.MouseDown, Txt_gm0909.MouseDown, Txt_gm0911.MouseDown, Txt_gm0910.MouseDown, Txt_gm0913.MouseDown, Txt_gm0921.MouseDown, Txt_gm0912.MouseDown, Txt_gm0915.MouseDown, Txt_gm0914.MouseDown, Txt_gm0920.MouseDown, Txt_gm0916.MouseDown, Txt_gm0917.MouseDown, Txt_gm0918.MouseDown, Txt_gm0919.MouseDown, Txt_gm0906.MouseDown, Txt_gm0907.MouseDown, Txt_gm0903.MouseDown, Txt_gm0901.MouseDown, Txt_gm0902.MouseDown, Txt_gm0900.MouseDown, Txt_gm0904.MouseDown, Txt_gm0905.MouseDown, Txt_gm0923.MouseDown, Txt_gm0922.MouseDown, Txt_gm0945.MouseDown, Txt_gm0944.MouseDown, Txt_gm0943.MouseDown, Txt_gm0942.MouseDown, Txt_gm0946.MouseDown, Txt_gm0930.MouseDown, Txt_gm0924.MouseDown, Txt_gm0926.MouseDown, Txt_gm0928.MouseDown, Txt_gm0925.MouseDown, Txt_gm0931.MouseDown, Txt_gm0929.MouseDown, Txt_gm0935.MouseDown, Txt_gm0937.MouseDown, Txt_gm0936.MouseDown, Txt_gm0934.MouseDown, Txt_gm0933.MouseDown, Txt_gm0932.MouseDown, Txt_gm0927.MouseDown, Txt_gm0941.MouseDown, Txt_gm0940.MouseDown, Txt_gm0939.MouseDown, Txt_gm0938.MouseDown, Txt_gm0949.MouseDown, Txt_gm0948.MouseDown
        Dim iTxt As TextBox = DirectCast(sender, TextBox)
        ' MD_TXT_SEL_FLG is form-level, so one flag is shared by every box in the Handles list,
        ' not kept per box.
        If MD_TXT_SEL_FLG = False Then
            MD_TXT_SEL_FLG = True
        Else
            MD_TXT_SEL_FLG = False
        End If
        If MD_TXT_SEL_FLG Then
            iTxt.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Shows a status-bar message picked from the text box's name. It also clears MD_TXT_SEL_FLG so
    ''' the next click selects all.
    ''' </summary>
    Private Sub Txt_gm0800_Enter(sender As Object, e As System.EventArgs) Handles Txt_gm0877.Enter, Txt_gm0874.Enter, Txt_gm0876.Enter, Txt_gm0875.Enter, Txt_gm0873.Enter, Txt_gm0872.Enter, Txt_gm0884.Enter, Txt_gm0881.Enter, Txt_gm0879.Enter, Txt_gm0878.Enter, Txt_gm0880.Enter, Txt_gm0882.Enter, Txt_gm0883.Enter, Txt_gm0871.Enter, Txt_gm0870.Enter, Txt_gm0869.Enter, Txt_gm0868.Enter, Txt_gm0867.Enter, Txt_gm0863.Enter, Txt_gm0866.Enter, Txt_gm0865.Enter, Txt_gm0864.Enter, Txt_gm0862.Enter, Txt_gm0861.Enter, Txt_gm0860.Enter, Txt_gm0855.Enter, Txt_gm0854.Enter, Txt_gm0853.Enter, Txt_gm0852.Enter, Txt_gm0851.Enter, Txt_gm0850.Enter, Txt_gm0849.Enter, Txt_gm0848.Enter, Txt_gm0847.Enter, Txt_gm0846.Enter, Txt_gm0845.Enter, Txt_gm0844.Enter, Txt_gm0843.Enter, Txt_gm0842.Enter, Txt_gm0841.Enter, Txt_gm0840.Enter, Txt_gm0839.Enter, Txt_gm0838.Enter, Txt_gm0837.Enter, Txt_gm0836.Enter, Txt_gm0835.Enter, Txt_gm0834.Enter, Txt_gm0833.Enter, Txt_gm0832.Enter, Txt_gm0831.Enter, Txt_gm0830.Enter, Txt_gm0829.Enter, Txt_gm0828.Enter, Txt_gm0827.Enter, Txt_gm0826.Enter, Txt_gm0825.Enter, Txt_gm0824.Enter, Txt_gm0823.Enter, Txt_gm0822.Enter, Txt_gm0821.Enter, Txt_gm0820.Enter, Txt_gm0819.Enter, Txt_gm0818.Enter, Txt_gm0817.Enter, Txt_gm0816.Enter, Txt_gm0815.Enter, Txt_gm0814.Enter, Txt_gm0813.Enter, Txt_gm0812.Enter, Txt_gm0811.Enter, Txt_gm0810.Enter, Txt_gm0809.Enter, Txt_gm0808.Enter, Txt_gm0807.Enter, Txt_gm0806.Enter, Txt_gm0805.Enter, Txt_gm0804.Enter, Txt_gm0803.Enter, Txt_gm0802.Enter, Txt_gm0801.Enter, Txt_gm0800.Enter, Txt_gm0947.Enter, Txt_gm0908.Enter, Txt_gm0909.Enter, Txt_gm0911.Enter, Txt_gm0910.Enter, Txt_gm0913.Enter, Txt_gm0921.Enter, Txt_gm0912.Enter, Txt_gm0915.Enter, Txt_gm0914.Enter, Txt_gm0920.Enter, Txt_gm0916.Enter, Txt_gm0917.Enter, Txt_gm0918.Enter, Txt_gm0919.Enter, Txt_gm0906.Enter, Txt_gm0907.Enter, Txt_gm0903.Enter, Txt_gm0901.Enter, Txt_gm0902.Enter, Txt_gm0900.Enter, Txt_gm0904.Enter, Txt_gm0905.Enter, Txt_gm0923.Enter, Txt_gm0922.Enter, Txt_gm0945.Enter, Txt_gm0944.Enter, Txt_gm0943.Enter, Txt_gm0942.Enter, Txt_gm0946.Enter, Txt_gm0930.Enter, Txt_gm0924.Enter, Txt_gm0926.Enter, Txt_gm0928.Enter, Txt_gm0925.Enter, Txt_gm0931.Enter, Txt_gm0929.Enter, Txt_gm0935.Enter, Txt_gm0937.Enter, Txt_gm0936.Enter, Txt_gm0934.Enter, Txt_gm0933.Enter, Txt_gm0932.Enter, Txt_gm0927.Enter, Txt_gm0941.Enter, Txt_gm0940.Enter, Txt_gm0939.Enter, Txt_gm0938.Enter, Txt_gm0949.Enter, Txt_gm0948.Enter
        Dim iTxt As TextBox = DirectCast(sender, TextBox)
        Dim iRowIdx As Integer, iColIdx As Integer
        ' The digits of the name give the message indexes. For "Txt_gm0812", Mid(name, 7, 2) is
        ' "08", so the row is 8, and Mid(name, 9, 2) is "12", so the column is 12. Names must keep
        ' this fixed-width pattern for the lookup to work.
        iColIdx = Val(Mid(iTxt.Name, 9, 2))
        iRowIdx = Val(Mid(iTxt.Name, 7, 2))
        MD_TXT_SEL_FLG = False
        ' The middle argument of Disp_Msg is always 0 here.
        ToolStripStatusLabel1.Text = Msg_Lst.Disp_Msg(iRowIdx, 0, iColIdx)

    End Sub
    ''' <summary>
    ''' Reformats the value of the text box being left, using the same name-derived indexes as the
    ''' Enter handler but computed arithmetically.
    ''' </summary>
    Private Sub Txt_gm0800_Leave(sender As Object, e As System.EventArgs) Handles Txt_gm0877.Leave, Txt_gm0874.Leave, Txt_gm0876.Leave, Txt_gm0875.Leave, Txt_gm0873.Leave, Txt_gm0872.Leave, Txt_gm0884.Leave, Txt_gm0881.Leave, Txt_gm0879.Leave, Txt_gm0878.Leave, Txt_gm0880.Leave, Txt_gm0882.Leave, Txt_gm0883.Leave, Txt_gm0871.Leave, Txt_gm0870.Leave, Txt_gm0869.Leave, Txt_gm0868.Leave, Txt_gm0867.Leave, Txt_gm0863.Leave, Txt_gm0866.Leave, Txt_gm0865.Leave, Txt_gm0864.Leave, Txt_gm0862.Leave, Txt_gm0861.Leave, Txt_gm0860.Leave, Txt_gm0855.Leave, Txt_gm0854.Leave, Txt_gm0853.Leave, Txt_gm0852.Leave, Txt_gm0851.Leave, Txt_gm0850.Leave, Txt_gm0849.Leave, Txt_gm0848.Leave, Txt_gm0847.Leave, Txt_gm0846.Leave, Txt_gm0845.Leave, Txt_gm0844.Leave, Txt_gm0843.Leave, Txt_gm0842.Leave, Txt_gm0841.Leave, Txt_gm0840.Leave, Txt_gm0839.Leave, Txt_gm0838.Leave, Txt_gm0837.Leave, Txt_gm0836.Leave, Txt_gm0835.Leave, Txt_gm0834.Leave, Txt_gm0833.Leave, Txt_gm0832.Leave, Txt_gm0831.Leave, Txt_gm0830.Leave, Txt_gm0829.Leave, Txt_gm0828.Leave, Txt_gm0827.Leave, Txt_gm0826.Leave, Txt_gm0825.Leave, Txt_gm0824.Leave, Txt_gm0823.Leave, Txt_gm0822.Leave, Txt_gm0821.Leave, Txt_gm0820.Leave, Txt_gm0819.Leave, Txt_gm0818.Leave, Txt_gm0817.Leave, Txt_gm0816.Leave, Txt_gm0815.Leave, Txt_gm0814.Leave, Txt_gm0813.Leave, Txt_gm0812.Leave, Txt_gm0811.Leave, Txt_gm0810.Leave, Txt_gm0809.Leave, Txt_gm0808.Leave, Txt_gm0807.Leave, Txt_gm0806.Leave, Txt_gm0805.Leave, Txt_gm0804.Leave, Txt_gm0803.Leave, Txt_gm0802.Leave, Txt_gm0801.Leave, Txt_gm0800.Leave, Txt_gm0947.Leave, Txt_gm0908.Leave, Txt_gm0909.Leave, Txt_gm0911.Leave, Txt_gm0910.Leave, Txt_gm0913.Leave, Txt_gm0921.Leave, Txt_gm0912.Leave, Txt_gm0915.Leave, Txt_gm0914.Leave, Txt_gm0920.Leave, Txt_gm0916.Leave, Txt_gm0917.Leave, Txt_gm0918.Leave, Txt_gm0919.Leave, Txt_gm0906.Leave, Txt_gm0907.Leave, Txt_gm0903.Leave, Txt_gm0901.Leave, Txt_gm0902.Leave, Txt_gm0900.Leave, Txt_gm0904.Leave, Txt_gm0905.Leave, Txt_gm0923.Leave, Txt_gm0922.Leave, Txt_gm0945.Leave, Txt_gm0944.Leave, Txt_gm0943.Leave, Txt_gm0942.Leave, Txt_gm0946.Leave, Txt_gm0930.Leave, Txt_gm0924.Leave, Txt_gm0926.Leave, Txt_gm0928.Leave, Txt_gm0925.Leave, Txt_gm0931.Leave, Txt_gm0929.Leave, Txt_gm0935.Leave, Txt_gm0937.Leave, Txt_gm0936.Leave, Txt_gm0934.Leave, Txt_gm0933.Leave, Txt_gm0932.Leave, Txt_gm0927.Leave, Txt_gm0941.Leave, Txt_gm0940.Leave, Txt_gm0939.Leave, Txt_gm0938.Leave, Txt_gm0949.Leave, Txt_gm0948.Leave
        Dim iRowIdx As Integer, iColIdx As Integer
        Dim iTxt As TextBox = DirectCast(sender, TextBox)
        ' Mid(name, 7) returns the four digits, for example "0812", and assigning that string to
        ' an Integer converts it implicitly to 812.
        iColIdx = Mid(iTxt.Name, 7)
        ' Int(812 / 100) = 8 gives the row, and 812 - 800 = 12 leaves the column.
        iRowIdx = Int(iColIdx / 100)
        iColIdx -= iRowIdx * 100
        MD_TXT_SEL_FLG = False
        ' Row 8 boxes get plain two-decimal formatting. Row 9 boxes are passed on together with
        ' their column number, and any other row is left unchanged.
        Select Case iRowIdx
            Case 8
                Call Leave_Txt_gm08(iTxt)
            Case 9
                Call Leave_Txt_gm09(iTxt, iColIdx)
        End Select

    End Sub
    ''' <summary>
    ''' Rewrites the text as a number with two decimals.
    ''' </summary>
    Private Sub Leave_Txt_gm08(Txt As TextBox)
        ' Val reads only the leading numeric part and gives 0 for empty or non-numeric text.
        ' "1.5x" becomes "1.50" and "abc" becomes "0.00", so invalid input is replaced instead of
        ' rejected.
        Txt.Text = Format(Val(Txt.Text), "0.00")
    End Sub
End Class
