' Checks the floor-slab and joint data in Blgdata against the parallel Chk_Blg and Chk_FBD copies,
' and handles the slab-editing controls on this form. ChkTabData_Jbk returns -1 if any compared
' value differs and 0 otherwise. For changes that affect shape, it also rebuilds the slab data
' through Set_Shoban and Set_SBD_FB_Data before it compares each slab entry listed in FBD. The
' combo, tab and copy-button handlers move values between the grid or controls and the Blgdata
' entry that the FBD index fields point to. Each FBD.STp entry's sww value (0 to 3) picks which
' Blgdata.JBK collection holds that slab.
Option Strict Off
Option Explicit On
Imports AS_MSGBOX
Imports System.IO.Compression

Partial Public Class frmM_JbkFlr
    Inherits System.Windows.Forms.Form

#Region "床版データチェック2"
    ''' <summary>
    ''' Er is set to -1 on any difference and never reset, so one mismatch is enough. fg tracks
    ''' changes to the joint shape (b to e, SH_Ptn); these trigger Set_Knt_Pos. fg is then reused
    ''' for changes that need the slab data rebuilt.
    ''' </summary>
    Public Function ChkTabData_Jbk() As Integer

        Dim i, j As Integer
        Dim Er As Integer = 0   'エラー入力有りの場合　-1 
        Dim fg As Integer       '目視チェック必要有り１、不要でもメッセージは無し
        Dim SBD_Set_Flg As Integer = 0
        fg = 0
        SBD_Set_Flg = 0
        For i = 0 To 1
            ' The a arrays are compared only when both sides have the same count in Num(0) or
            ' Num(2). A count mismatch on its own does not set Er here.
            If (Blgdata.Num(0 + i * 2) = Chk_Blg.Num(0 + i * 2)) Then
                For j = 0 To Blgdata.Num(0 + i * 2) - 1
                    If (Blgdata.JBK.Snp(i).a(j) <> Chk_Blg.JBK.Snp(i).a(j)) Then
                        Er = -1
                        ' A changed a value sets SBD_Set_Flg only when sw_FSPN is nonzero, and
                        ' that flag later decides whether the slab data is rebuilt.
                        If (Blgdata.JBK.sw_FSPN <> 0) Then
                            SBD_Set_Flg = 1
                        End If
                    End If
                Next
            End If

            If (Blgdata.JBK.Snp(i).b <> Chk_Blg.JBK.Snp(i).b) Then
                Er = -1
                fg = 1
            End If
            If (Blgdata.JBK.Snp(i).c <> Chk_Blg.JBK.Snp(i).c) Then
                Er = -1
                fg = 1
            End If
            If (Blgdata.JBK.Snp(i).d <> Chk_Blg.JBK.Snp(i).d) Then
                Er = -1
                fg = 1
            End If
            If (Blgdata.JBK.Snp(i).e <> Chk_Blg.JBK.Snp(i).e) Then
                Er = -1
                fg = 1
            End If
            If (Blgdata.JBK.Snp(i).f <> Chk_Blg.JBK.Snp(i).f) Then
                Er = -1
            End If
            If (Blgdata.JBK.Snp(i).g <> Chk_Blg.JBK.Snp(i).g) Then
                Er = -1
            End If
            For j = 0 To 1
                If (Blgdata.JBK.Snp(i).SH_Ptn(j) <> Chk_Blg.JBK.Snp(i).SH_Ptn(j)) Then
                    Er = -1
                    fg = 1
                End If
            Next
        Next
        If (fg = 1) Then
            frmM_JbkHri.Set_Knt_Pos()
        End If
        ' The earlier fg has already been used for Set_Knt_Pos, so it is overwritten here. From
        ' this point fg means only that the slab data needs rebuilding: a changed a value with
        ' sw_FSPN set, or a changed Bn_Atsu or Bn_Atsu_T.
        fg = SBD_Set_Flg
        If (Blgdata.JBK.Jiju <> Chk_Blg.JBK.Jiju) Then
            Er = -1
        End If
        If (Blgdata.JBK.HosoAtsu <> Chk_Blg.JBK.HosoAtsu) Then
            Er = -1
        End If
        If (Blgdata.JBK.HosoJiju <> Chk_Blg.JBK.HosoJiju) Then
            Er = -1
        End If
        If (Blgdata.JBK.Bn_Atsu <> Chk_Blg.JBK.Bn_Atsu) Then
            Er = -1
            fg = 1
        End If

        For i = 0 To 3
            If (Blgdata.JBK.Bn_Atsu_T(i) <> Chk_Blg.JBK.Bn_Atsu_T(i)) Then
                Er = -1
                fg = 1
            End If
        Next

        If (Blgdata.JBK.W_Atsu <> Chk_Blg.JBK.W_Atsu) Then
            Er = -1
        End If
        If (Blgdata.JBK.W_Jiju <> Chk_Blg.JBK.W_Jiju) Then
            Er = -1
        End If
        If (Blgdata.JBK.WHAtsu <> Chk_Blg.JBK.WHAtsu) Then
            Er = -1
        End If
        If (Blgdata.JBK.WHJiju <> Chk_Blg.JBK.WHJiju) Then
            Er = -1
        End If

        If (Blgdata.JBK.sw_FSPN <> Chk_Blg.JBK.sw_FSPN) Then
            Er = -1
        End If
        If (Blgdata.JBK.sw_SHr_cal <> Chk_Blg.JBK.sw_SHr_cal) Then
            Er = -1
        End If
        If (Blgdata.JBK.sw_FPt_Cal <> Chk_Blg.JBK.sw_FPt_Cal) Then
            Er = -1

        End If
        ' The rebuild runs before the joint loop below, so ChkTabData_FB_Data compares the freshly
        ' rebuilt Blgdata entries with Chk_Blg. It is skipped unless both Num(0) and Num(2) are
        ' positive.
        If (fg = 1) Then
            If (Blgdata.Num(0) > 0 And Blgdata.Num(2) > 0) Then
                Call Set_Shoban.Set_Shoban_Data_Nbu(Blgdata.JBK.sw_FSPN, Blgdata.JBK.Bn_Atsu, 0)
                ' Bn_Atsu_T(2),(3) feed Tb1 and Bn_Atsu_T(0),(1) feed Tb2.
                ' Tab_C_SelectedIndexChanged uses the same pairing with Txt_gm0206/0207 and
                ' Txt_gm0204/0205.
                Call Set_Shoban.Set_Shoban_Data_Tb1(Blgdata.JBK.sw_FSPN, Blgdata.JBK.Bn_Atsu_T(2), Blgdata.JBK.Bn_Atsu_T(3))
                Call Set_Shoban.Set_Shoban_Data_Tb2(Blgdata.JBK.sw_FSPN, Blgdata.JBK.Bn_Atsu_T(0), Blgdata.JBK.Bn_Atsu_T(1))
                Call Set_Shoban.Set_Shoban_Data_Gkk(Blgdata.JBK.sw_FSPN, Blgdata.JBK.Bn_Atsu_T(0), Blgdata.JBK.Bn_Atsu_T(1), Blgdata.JBK.Bn_Atsu_T(2), Blgdata.JBK.Bn_Atsu_T(3))
                ' Set_SBD_FB_Data(1) is called before (0), in the same order as in
                ' Tab_C_SelectedIndexChanged.
                Call Set_SBD_FB_Data(1)
                Call Set_SBD_FB_Data(0)
            End If
        End If

        ' 目地

        For i = 0 To 1
            If (Blgdata.JBK.np_FBn(i) <> Chk_Blg.JBK.np_FBn(i)) Then
                Er = -1
            End If
            If (Blgdata.JBK.np_FBt(i) <> Chk_Blg.JBK.np_FBt(i)) Then
                Er = -1
            End If
        Next

        '床版ジョイント
        If (FBD.Np <> Chk_FBD.Np) Then
            Er = -1
        Else
            For i = 0 To FBD.Np - 1
                If (FBD.STp(i).sww <> Chk_FBD.STp(i).sww) Then
                    Er = -1

                Else
                    ' Each sww case first checks that both sides hold the same lookup indexes, and
                    ' only then fetches the slab at those indexes from Blgdata and Chk_Blg. An sww
                    ' value outside 0 to 3 adds no check.
                    Select Case FBD.STp(i).sww
                        Case 0
                            If (FBD.STp(i).NtNum <> Chk_FBD.STp(i).NtNum) Or (FBD.STp(i).NyNum <> Chk_FBD.STp(i).NyNum) Then
                                Er = -1

                            Else
                                If (ChkTabData_FB_Data(Blgdata.JBK.HSp(FBD.STp(i).NtNum).FBn(FBD.STp(i).NyNum), Chk_Blg.JBK.HSp(FBD.STp(i).NtNum).FBn(FBD.STp(i).NyNum)) <> 0) Then
                                    Er = -1

                                End If
                            End If
                        Case 1
                            If (FBD.STp(i).Th_Hk <> Chk_FBD.STp(i).Th_Hk) Or (FBD.STp(i).ThNum <> Chk_FBD.STp(i).ThNum) Then
                                Er = -1

                            Else
                                If (ChkTabData_FB_Data(Blgdata.JBK.tHH(FBD.STp(i).Th_Hk).FBn(FBD.STp(i).ThNum), Chk_Blg.JBK.tHH(FBD.STp(i).Th_Hk).FBn(FBD.STp(i).ThNum)) <> 0) Then
                                    Er = -1

                                End If
                            End If
                        Case 2
                            If (FBD.STp(i).Tt_Hk <> Chk_FBD.STp(i).Tt_Hk) Or (FBD.STp(i).TtNum <> Chk_FBD.STp(i).TtNum) Then
                                Er = -1

                            Else
                                If (ChkTabData_FB_Data(Blgdata.JBK.tHT(FBD.STp(i).Tt_Hk).FBn(FBD.STp(i).TtNum), Chk_Blg.JBK.tHT(FBD.STp(i).Tt_Hk).FBn(FBD.STp(i).TtNum)) <> 0) Then
                                    Er = -1

                                End If

                            End If
                        Case 3
                            If (FBD.STp(i).GkNum <> Chk_FBD.STp(i).GkNum) Then
                                Er = -1

                            Else
                                If (ChkTabData_FB_Data(Blgdata.JBK.FBgk(FBD.STp(i).GkNum), Chk_Blg.JBK.FBgk(FBD.STp(i).GkNum)) <> 0) Then
                                    Er = -1

                                End If
                            End If
                    End Select
                End If
            Next
        End If

        ChkTabData_Jbk = Er

    End Function
    ''' <summary>
    ''' Returns -1 if any field differs and 0 otherwise. The five Double fields are treated as equal
    ''' within an absolute 0.001. For example, llx 1.2000 against 1.2005 differs by 0.0005 and
    ''' passes, while 1.2000 against 1.2020 fails. Switches and the 2x2x2 arrays (8 cells each in
    ''' Sykn, Fkkn, YKkb, Pich) must match exactly.
    ''' </summary>
    Private Function ChkTabData_FB_Data(ByVal FB As Shoban_Data, ByVal CFB As Shoban_Data) As Integer

        Dim Ert As Integer = 0  'エラー入力有りの場合　-1 
        Dim i, j, k As Integer

        If (Math.Abs(FB.llx - CFB.llx) > 0.001) Then
            Ert = -1
        End If
        If (Math.Abs(FB.lly - CFB.lly) > 0.001) Then
            Ert = -1
        End If
        If (Math.Abs(FB.mdR - CFB.mdR) > 0.001) Then
            Ert = -1
        End If
        If (Math.Abs(FB.Eta - CFB.Eta) > 0.001) Then
            Ert = -1
        End If
        If (Math.Abs(FB.Hhk - CFB.Hhk) > 0.001) Then
            Ert = -1
        End If
        If (FB.sw_H13 <> CFB.sw_H13) Then
            Ert = -1
        End If
        If (FB.sw_TKE <> CFB.sw_TKE) Then
            Ert = -1
        End If
        If (FB.sw_TKs <> CFB.sw_TKs) Then
            Ert = -1
        End If
        For i = 0 To 1
            For j = 0 To 1
                For k = 0 To 1
                    If (FB.Sykn(i, j, k) <> CFB.Sykn(i, j, k)) Then
                        Ert = -1
                    End If
                    If (FB.Fkkn(i, j, k) <> CFB.Fkkn(i, j, k)) Then
                        Ert = -1
                    End If
                    If (FB.YKkb(i, j, k) <> CFB.YKkb(i, j, k)) Then
                        Ert = -1
                    End If
                    If (FB.Pich(i, j, k) <> CFB.Pich(i, j, k)) Then
                        Ert = -1
                    End If
                Next
            Next
        Next

        ChkTabData_FB_Data = Ert

    End Function

#End Region
#Region "床版コンボAボタンクリック処理"

    ''' <summary>
    ''' Redraws the shape for the item already selected when the combo gets focus. SelectedIndex can
    ''' be -1 if nothing is selected, and it is passed on unchanged.
    ''' </summary>
    Private Sub Cmb_gm0200_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_gm0200.Enter
        Dim CmNum As Integer
        Dim Cmb As System.Windows.Forms.ComboBox

        Cmb = CType(sender, System.Windows.Forms.ComboBox)

        Moji = Cmb.Text
        CmNum = Cmb.SelectedIndex

        DrawShoBan_Keijo(Pic_bm(1), Pic_gm(1), CmNum, FBD)

    End Sub
    ''' <summary>
    ''' cmb_FB_Nm still holds the previous index when Get_FB_Data runs, so edits on the slab tab are
    ''' saved before the newly selected slab is loaded by Set_FB_Data. The save is skipped when no
    ''' slab was selected before (-1) or when the same index is picked again.
    ''' </summary>
    Private Sub Cmb_gm0200_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_gm0200.SelectedIndexChanged
        Dim CmNum As Integer
        Dim Cmb As System.Windows.Forms.ComboBox

        Cmb = CType(sender, System.Windows.Forms.ComboBox)

        Moji = Cmb.Text
        CmNum = Cmb.SelectedIndex

        If (Tab_C002.SelectedIndex = 2) Then
            If (CmNum <> cmb_FB_Nm) And (cmb_FB_Nm >= 0) Then
                Call Get_FB_Data(FBD)
            End If
        End If

        cmb_FB_Nm = CmNum


        Call Set_FB_Data(FBD)

        Call DrawShoBan_Keijo(Pic_bm(1), Pic_gm(1), CmNum, FBD)

    End Sub
#End Region

#Region "床版コンボCボタンクリック処理"
    ''' <summary>
    ''' FB_Edt_Flg is 1 only while Set_FB_Edt fills the controls, then reset to 0. The copy buttons
    ''' are then enabled for the kind (sww) of the chosen FBE entry, and the drawing is labelled
    ''' with the combo item text.
    ''' </summary>
    Private Sub Cmb_gm0201_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_gm0201.SelectedIndexChanged
        Dim CmNum As Integer
        Dim Cmb As System.Windows.Forms.ComboBox

        Cmb = CType(sender, System.Windows.Forms.ComboBox)

        Moji = Cmb.Text
        CmNum = Cmb.SelectedIndex

        FB_Edt_Flg = 1
        cmb_FBeNm = CmNum

        Call Set_FB_Edt(FBE)
        FB_Edt_Flg = 0
        Call FB_Dsw_Copy_Button_Enabled(FBE.STp(cmb_FBeNm).sww)
        Call DrawShoBan_Data(Pic_bm(2), Pic_gm(2), cmb_FBeNm, Cmb.Items(cmb_FBeNm), FBE)


    End Sub

#End Region
#Region "全体処理ボタン押下処理"
    ''' <summary>
    ''' One handler serves four navigation buttons. The number comes from the name after its sixth
    ''' character. For example, "Btn_gm0202" gives Mid = "0202", so 202 - 200 = 2, which means next.
    ''' Case 0 is first, 1 is previous (clamped at 0), 2 is next (clamped at the last index) and 3
    ''' is last.
    ''' </summary>
    Private Sub Btn_gm0200_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0200.Click, Btn_gm0201.Click, Btn_gm0202.Click, Btn_gm0203.Click
        Dim bNum As Integer
        Dim Btn As System.Windows.Forms.Button
        Dim cNum As Integer
        Dim cNumMax As Integer

        Btn = CType(sender, System.Windows.Forms.Button)

        bNum = Val(Mid(Btn.Name, 7)) - 200

        cNum = Cmb_gm0200.SelectedIndex

        cNumMax = Cmb_gm0200.Items.Count - 1
        Select Case bNum
            Case 0
                cNum = 0
            Case 1
                cNum = cNum - 1
                If (cNum < 0) Then
                    cNum = 0
                End If
            Case 2
                cNum = cNum + 1
                If (cNum > cNumMax) Then
                    cNum = cNumMax
                End If
            Case 3
                cNum = cNumMax
        End Select
        ' Assigning a new SelectedIndex raises Cmb_gm0200_SelectedIndexChanged, which saves and
        ' loads the slab data.
        Cmb_gm0200.SelectedIndex = cNum

    End Sub

#End Region

#Region "床版のコピー"

    ''' <summary>
    ''' Copies the values being edited into FB through Get_FB_Edt_Data.
    ''' </summary>
    Private Sub Copy_FB_Dsw_Data(ByRef FB As Shoban_Data)
        Call Get_FB_Edt_Data(FB)
    End Sub
    ''' <summary>
    ''' Writes the form's current slab settings into FB. The grid holds four rows per i (Sykn, Fkkn,
    ''' YKkb, Pich at i*4+0 to 3) and column k + j*2. For example, i=1, j=1, k=0 reads rows 4 to 7
    ''' in column 2.
    ''' </summary>
    Private Sub Copy_FB_Shgn_Data(ByRef FB As Shoban_Data)
        Dim i, j, k As Integer

        If (Chk_gm0200.Checked = False) Then
            FB.sw_TKE = 0
        Else
            FB.sw_TKE = 1
        End If
        If (Chk_gm0201.Checked = False) Then
            FB.sw_H13 = 0
        Else
            FB.sw_H13 = 1
        End If
        If (Opt_gm0214.Checked = True) Then
            FB.sw_TKs = 0
        Else
            FB.sw_TKs = 1
        End If
        FB.Hhk = Val(Txt_gm0213.Text)
        FB.Eta = Val(Txt_gm0214.Text)
        For i = 0 To 1
            For j = 0 To 1
                For k = 0 To 1
                    ' The two combo-backed rows are read only when sw_TKE is set. Sykn stores the
                    ' matched item index plus 1, while Fkkn stores the index itself. If the cell
                    ' text matches no item, the existing value is left as it was.
                    If (FB.sw_TKE <> 0) Then
                        Dim ii As Integer
                        For ii = 0 To Cmb_TK30(0).Items.Count - 1
                            If (GridofFB_Edit.Rows(0 + i * 4).Cells(k + j * 2).Value = Cmb_TK30(0).Items(ii)) Then
                                FB.Sykn(i, j, k) = ii + 1
                                Exit For
                            End If
                        Next

                        For ii = 0 To Cmb_TK30(1).Items.Count - 1
                            If (GridofFB_Edit.Rows(1 + i * 4).Cells(k + j * 2).Value = Cmb_TK30(1).Items(ii)) Then
                                FB.Fkkn(i, j, k) = ii
                                Exit For
                            End If
                        Next
                    End If
                    ' YKkb and Pich are always read with Val, so text with no leading number
                    ' becomes 0.
                    FB.YKkb(i, j, k) = Val(GridofFB_Edit.Rows(2 + i * 4).Cells(k + j * 2).Value)
                    FB.Pich(i, j, k) = Val(GridofFB_Edit.Rows(3 + i * 4).Cells(k + j * 2).Value)

                Next
            Next
        Next


    End Sub
    ''' <summary>
    ''' After confirmation, copies the displayed settings into every slab entry. The sww value picks
    ''' the Blgdata collection and the FBD index fields pick the element, the same way as in
    ''' ChkTabData_Jbk. Because FB is ByRef, each call writes directly into that entry.
    ''' </summary>
    Private Sub Btn_gm0204_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0204.Click '全部床版データコピー
        Dim i As Integer

        Title = "データのコピー"
        Msg = "全床版データを現在表示している床版データでコピーします。" & vbCr & "よろしいですか？"
        If (AS_MSG(Msg, vbYesNo Or vbQuestion, Title, Nothing) = vbYes) Then
            For i = 0 To FBD.Np - 1
                If (FBD.STp(i).sww = 0) Then    '床版ジョイントのとき
                    Call Copy_FB_Shgn_Data(Blgdata.JBK.HSp(FBD.STp(i).NtNum).FBn(FBD.STp(i).NyNum))
                Else
                    If (FBD.STp(i).sww = 1) Then    '張出し床版・標準部のとき
                        Call Copy_FB_Shgn_Data(Blgdata.JBK.tHH(FBD.STp(i).Th_Hk).FBn(FBD.STp(i).ThNum))
                    Else
                        If (FBD.STp(i).sww = 2) Then    '張出し床版・端版部のとき
                            Call Copy_FB_Shgn_Data(Blgdata.JBK.tHT(FBD.STp(i).Tt_Hk).FBn(FBD.STp(i).TtNum))
                        Else
                            If (FBD.STp(i).sww = 3) Then    '床版・隅角部部のとき
                                Call Copy_FB_Shgn_Data(Blgdata.JBK.FBgk(FBD.STp(i).GkNum))
                            End If
                        End If
                    End If
                End If
            Next

        End If
    End Sub
    ''' <summary>
    ''' Same as the all-slab copy, but only for entries with sww = 0.
    ''' </summary>
    Private Sub Btn_gm0205_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0205.Click '内側床版データコピー
        Dim i As Integer

        Title = "データのコピー"
        Msg = "内部での床版データを現在表示している床版データでコピーします。" & vbCr & "よろしいですか？"
        If (AS_MSG(Msg, vbYesNo Or vbQuestion, Title, Nothing) = vbYes) Then
            For i = 0 To FBD.Np - 1
                If (FBD.STp(i).sww = 0) Then    '床版ジョイントのとき
                    Call Copy_FB_Shgn_Data(Blgdata.JBK.HSp(FBD.STp(i).NtNum).FBn(FBD.STp(i).NyNum))
                End If
            Next

        End If
    End Sub
    ''' <summary>
    ''' Copies only into entries with sww = 1 (tHH).
    ''' </summary>
    Private Sub Btn_gm0206_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0206.Click  '法線平行方向－端部での床版データコピー
        Dim i As Integer

        Title = "データのコピー"
        Msg = "法線平行方向－端部での床版データを現在表示している床版データでコピーします。" & vbCr & "よろしいですか？"
        If (AS_MSG(Msg, vbYesNo Or vbQuestion, Title, Nothing) = vbYes) Then
            For i = 0 To FBD.Np - 1
                If (FBD.STp(i).sww = 1) Then    '張出し部・標準部のとき
                    Call Copy_FB_Shgn_Data(Blgdata.JBK.tHH(FBD.STp(i).Th_Hk).FBn(FBD.STp(i).ThNum))
                End If
            Next

        End If
    End Sub
    ''' <summary>
    ''' Copies only into entries with sww = 2 (tHT).
    ''' </summary>
    Private Sub Btn_gm0207_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0207.Click  '法線直角方向－端部での床版データコピー
        Dim i As Integer

        Title = "データのコピー"
        Msg = "法線直角方向－端部での床版データを現在表示している床版データでコピーします。" & vbCr & "よろしいですか？"
        If (AS_MSG(Msg, vbYesNo Or vbQuestion, Title, Nothing) = vbYes) Then
            For i = 0 To FBD.Np - 1
                If (FBD.STp(i).sww = 2) Then    '張出し部・端方形のとき
                    Call Copy_FB_Shgn_Data(Blgdata.JBK.tHT(FBD.STp(i).Tt_Hk).FBn(FBD.STp(i).TtNum))
                End If
            Next

        End If
    End Sub

    ''' <summary>
    ''' Copies only into entries with sww = 3 (FBgk).
    ''' </summary>
    Private Sub Btn_gm0208_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0208.Click      '隅角部床版データコピー
        Dim i As Integer

        Title = "データのコピー"
        Msg = "隅角部での床版データを現在表示している床版データでコピーします。" & vbCr & "よろしいですか？"
        If (AS_MSG(Msg, vbYesNo Or vbQuestion, Title, Nothing) = vbYes) Then
            For i = 0 To FBD.Np - 1
                If (FBD.STp(i).sww = 3) Then    '床版・隅角部部のとき
                    Call Copy_FB_Shgn_Data(Blgdata.JBK.FBgk(FBD.STp(i).GkNum))
                End If
            Next

        End If
    End Sub

#End Region

    Private Sub GridofSHrJoken_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofSHrJoken.CellContentClick

    End Sub

    Private Sub GridofGKbJoken_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofGKbJoken.CellContentClick

    End Sub


    ''' <summary>
    ''' Sets sw_TKE on the slab currently selected through cmb_FB_Nm, then refreshes the edit grid
    ''' so the combo-backed rows reflect the new switch.
    ''' </summary>
    Private Sub Chk_gm0200_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_gm0200.CheckedChanged
        If (FBD.STp(cmb_FB_Nm).sww = 0) Then
            CheckedChanged_sw_TKE(Blgdata.JBK.HSp(FBD.STp(cmb_FB_Nm).NtNum).FBn(FBD.STp(cmb_FB_Nm).NyNum), Chk_gm0200.Checked)
        ElseIf (FBD.STp(cmb_FB_Nm).sww = 1) Then    '張出し床版・標準部のとき
            CheckedChanged_sw_TKE(Blgdata.JBK.tHH(FBD.STp(cmb_FB_Nm).Th_Hk).FBn(FBD.STp(cmb_FB_Nm).ThNum), Chk_gm0200.Checked)
        ElseIf (FBD.STp(cmb_FB_Nm).sww = 2) Then    '張出し床版・端方形のとき
            CheckedChanged_sw_TKE(Blgdata.JBK.tHT(FBD.STp(cmb_FB_Nm).Tt_Hk).FBn(FBD.STp(cmb_FB_Nm).TtNum), Chk_gm0200.Checked)
        ElseIf (FBD.STp(cmb_FB_Nm).sww = 3) Then    '床版・隅角部部のとき
            CheckedChanged_sw_TKE(Blgdata.JBK.FBgk(FBD.STp(cmb_FB_Nm).GkNum), Chk_gm0200.Checked)
        End If
        Call Set_Grid_FB_Edit_Data(GridofFB_Edit, 1, FBD)
    End Sub
    Private Sub CheckedChanged_sw_TKE(ByRef FB As Shoban_Data, ByVal Chked As Boolean)

        If Chked = False Then
            FB.sw_TKE = 0
        Else
            FB.sw_TKE = 1
        End If


    End Sub

    ''' <summary>
    ''' Pressing Enter hides and disables the in-place combo and moves focus back to the grid.
    ''' Losing focus raises the Leave handlers below, which write the chosen text into the cell.
    ''' </summary>
    Private Sub Cmb_TK0200_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb_TK0200.KeyPress, Cmb_TK0201.KeyPress

        Dim TCmb As AEC_ComboBox
        TCmb = CType(sender, AEC_ComboBox)

        If e.KeyChar = ChrW(Keys.Return) Then

            TCmb.Visible = False
            TCmb.Enabled = False
            GridofFB_Edit.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Writes Cmb_TK30(0)'s text into the grid cell at row TGyo, column TRet, which are shared
    ''' fields set elsewhere.
    ''' </summary>
    Private Sub Cmb_TK0200_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_TK0200.Leave
        Dim TCmb As AEC_ComboBox
        TCmb = CType(sender, AEC_ComboBox)
        TCmb.Visible = False
        TCmb.Enabled = False
        GridofFB_Edit.Rows(TGyo).Cells(TRet).Value = Cmb_TK30(0).Text

    End Sub

    ''' <summary>
    ''' Same as above, but for the second in-place combo, Cmb_TK30(1).
    ''' </summary>
    Private Sub Cmb_TK0201_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_TK0201.Leave
        Dim TCmb As AEC_ComboBox
        TCmb = CType(sender, AEC_ComboBox)
        TCmb.Visible = False
        TCmb.Enabled = False
        GridofFB_Edit.Rows(TGyo).Cells(TRet).Value = Cmb_TK30(1).Text

    End Sub

    ''' <summary>
    ''' Btn_gm020(0) copies to all slabs and Btn_gm020(1 to 4) copy to sww kinds 0 to 3. With one
    ''' entry or none, all buttons are off. Otherwise a kind-specific button is on only if that kind
    ''' has two or more entries. For example, sww values {0,0,1} give counts 2,1,0,0, so buttons 2,
    ''' 3 and 4 are disabled. Every sww must be 0 to 3 to index sw_cnt.
    ''' </summary>
    Private Sub FB_Shgn_Copy_Button_Enabled()

        Dim i As Integer
        Dim sw_cnt(3) As Integer

        If (FBD.Np <= 1) Then

            For i = 0 To Btn_gm020.Length - 1
                Btn_gm020(i).Enabled = False
            Next

            Exit Sub
        End If

        For i = 0 To sw_cnt.Length - 1
            sw_cnt(i) = 0
        Next

        For i = 0 To Btn_gm020.Length - 1
            Btn_gm020(i).Enabled = True
        Next

        For i = 0 To FBD.Np - 1
            sw_cnt(FBD.STp(i).sww) += 1
        Next

        For i = 0 To sw_cnt.Length - 1
            If (sw_cnt(i) <= 1) Then
                Btn_gm020(i + 1).Enabled = False
            End If
        Next


    End Sub

    ''' <summary>
    ''' Starts with every button disabled, then counts FBE entries by kind. Only the button for the
    ''' given sww (index sww+1) is enabled, and only if that kind has more than one entry. Kind 0
    ''' also enables button 0.
    ''' </summary>
    Private Sub FB_Dsw_Copy_Button_Enabled(ByVal sww As Integer)

        Dim i As Integer
        Dim sw_cnt(3) As Integer

        For i = 0 To sw_cnt.Length - 1
            sw_cnt(i) = 0
        Next

        For i = 0 To Btn_gm021.Length - 1
            Btn_gm021(i).Enabled = False
        Next

        For i = 0 To FBE.Np - 1
            sw_cnt(FBE.STp(i).sww) += 1
        Next
        If (sw_cnt(sww) > 1) Then
            Btn_gm021(sww + 1).Enabled = True
            If (sww = 0) Then
                Btn_gm021(sww).Enabled = True
            End If
        End If


    End Sub
    ''' <summary>
    ''' Tab_Sel_Index(2) holds the tab that was showing before this change. Leaving tab 0 saves the
    ''' joint grids and option choices, rebuilds the slab data from the text boxes, and refills both
    ''' slab combos. Leaving any tab other than 1 saves the slab edits instead.
    ''' </summary>
    Private Sub Tab_C_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tab_C002.SelectedIndexChanged
        Dim i, j, k As Integer

        If (Tab_Sel_Index(2) = 0) Then  '移動前のタブが目地設定の時　目地の取得を行う
            For i = 0 To 1          '交番・格子切り替え
                Call Get_Grid_JBKSun_0_Data(GridofJBK_Sun0(i), i)

                For j = 0 To 1      '目地種別切り替え
                    For k = 0 To 2  '間詰目地:0間隔目地：1その他：2
                        ' The index k of the checked option in each group becomes SH_Ptn(j). If
                        ' none is checked, SH_Ptn(j) keeps its old value.
                        If (Opt_gm02(i, j, k).Checked = True) Then

                            Blgdata.JBK.Snp(i).SH_Ptn(j) = k
                            Exit For
                        End If

                    Next
                Next

            Next

            ' Opt_gm0213.Checked is passed where ChkTabData_Jbk passes sw_FSPN. Txt_gm0203 gives
            ' the value for Nbu.
            Call Set_Shoban.Set_Shoban_Data_Nbu(Opt_gm0213.Checked, Val(Txt_gm0203.Text), 0)
            Call Set_Shoban.Set_Shoban_Data_Tb1(Opt_gm0213.Checked, Val(Txt_gm0206.Text), Val(Txt_gm0207.Text))
            Call Set_Shoban.Set_Shoban_Data_Tb2(Opt_gm0213.Checked, Val(Txt_gm0204.Text), Val(Txt_gm0205.Text))
            Call Set_Shoban.Set_Shoban_Data_Gkk(Opt_gm0213.Checked, Val(Txt_gm0204.Text), Val(Txt_gm0205.Text), Val(Txt_gm0206.Text), Val(Txt_gm0207.Text))

            Call Set_SBD_FB_Data(1)         '内部版　張出し板イメージ取得データ
            Call Set_SBD_FB_Data(0)         '内部版　橋格子桁端部取得データ

            Call Set_Cmb_gm_FB(Cmb_gm0201, cmb_FBeNm, FBE, 1)
            Call Set_Cmb_gm_FB(Cmb_gm0200, cmb_FB_Nm, FBD, 0)

        Else
            If (Tab_Sel_Index(2) <> 1) Then
                If (cmb_FB_Nm >= 0) Then
                    Call Get_FB_Data(FBD)

                End If

            End If

        End If

        ' Exit Sub here skips the last line, so Tab_Sel_Index(2) keeps its earlier value when
        ' there are no slab entries. The page is enabled only when KPtn(0) is nonzero.
        If (Tab_C002.SelectedIndex = 2) Then
            If (FBD.Np = 0) Then
                Tab_C002.TabPages(2).Enabled = False
                Exit Sub

            End If
            If (Blgdata.Kihon.KPtn(0) = 0) Then
                Tab_C002.TabPages(2).Enabled = False
            Else
                Tab_C002.TabPages(2).Enabled = True

            End If
            Call FB_Shgn_Copy_Button_Enabled()

        End If

        Tab_Sel_Index(2) = Tab_C002.SelectedIndex

    End Sub


#Region "目地の名称処理"

    ''' <summary>
    ''' The radio name gives 0 to 11 the same way as the navigation buttons. Indexes 0 to 5 belong
    ''' to set 0 and 6 to 11 to set 1. For each of that set's two joint kinds, the index of the
    ''' checked option (0 to 2) is passed to the drawing. If several are checked, the last one wins.
    ''' </summary>
    Private Sub Opt_gm0200_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm0200.CheckedChanged, Opt_gm0201.CheckedChanged, Opt_gm0202.CheckedChanged, Opt_gm0203.CheckedChanged, Opt_gm0204.CheckedChanged, Opt_gm0205.CheckedChanged, Opt_gm0206.CheckedChanged, Opt_gm0207.CheckedChanged, Opt_gm0208.CheckedChanged, Opt_gm0209.CheckedChanged, Opt_gm0210.CheckedChanged, Opt_gm0211.CheckedChanged
        Dim SPhNo As Integer
        Dim SPtNo(1, 1) As Integer
        Dim SPat As Integer
        Dim i, j, k As Integer
        Dim bNum As Integer
        Dim Rad As System.Windows.Forms.RadioButton
        Dim Mst, Shs As Integer

        For i = 0 To 1
            For j = 0 To 1
                SPtNo(i, j) = 0

            Next
        Next

        Rad = CType(sender, System.Windows.Forms.RadioButton)

        bNum = Val(Mid(Rad.Name, 7)) - 200
        If (0 <= bNum) And (bNum <= 5) Then
            SPhNo = 0
        ElseIf (6 <= bNum) And (bNum <= 11) Then
            SPhNo = 1
        End If

        For i = 0 To 1
            For j = 0 To 2
                If (Opt_gm02(SPhNo, i, j).Checked = True) Then
                    SPtNo(SPhNo, i) = j
                End If
            Next
        Next


        Call DrawJobuko_Keijo(Pic_bm(0), Pic_gm(0), SPhNo, SPtNo(SPhNo, 0), SPtNo(SPhNo, 1))

    End Sub




    ''' <summary>
    ''' Same steps as the CheckedChanged handler, so the drawing also refreshes when a radio button
    ''' only gets focus.
    ''' </summary>
    Private Sub Opt_gm0200_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_gm0200.Enter, Opt_gm0201.Enter, Opt_gm0202.Enter, Opt_gm0203.Enter, Opt_gm0204.Enter, Opt_gm0205.Enter, Opt_gm0206.Enter, Opt_gm0207.Enter, Opt_gm0208.Enter, Opt_gm0209.Enter, Opt_gm0210.Enter, Opt_gm0211.Enter
        Dim SPhNo As Integer
        Dim SPtNo(1, 1) As Integer
        Dim SPat As Integer
        Dim i, j, k As Integer
        Dim bNum As Integer
        Dim Rad As System.Windows.Forms.RadioButton


        For i = 0 To 1
            For j = 0 To 1
                SPtNo(i, j) = 0

            Next
        Next

        Rad = CType(sender, System.Windows.Forms.RadioButton)

        bNum = Val(Mid(Rad.Name, 7)) - 200
        If (0 <= bNum) And (bNum <= 5) Then
            SPhNo = 0
        ElseIf (6 <= bNum) And (bNum <= 11) Then
            SPhNo = 1
        End If

        For i = 0 To 1
            For j = 0 To 2
                If (Opt_gm02(SPhNo, i, j).Checked = True) Then
                    SPtNo(SPhNo, i) = j
                End If
            Next
        Next

        Call DrawJobuko_Keijo(Pic_bm(0), Pic_gm(0), SPhNo, SPtNo(SPhNo, 0), SPtNo(SPhNo, 1))
    End Sub


#End Region

End Class
