' Handles the control events of the pile data input form. Text boxes are reformatted when they
' lose focus. Combo boxes choose a pile line or a single pile: the handlers store the grids for
' the previous choice and then load the grids for the new one. Buttons copy dimension,
' reinforcement or corrosion data from one pile line or pile to the others, and option and check
' boxes set flags in Blgdata. The navigation buttons only change a combo's SelectedIndex, so the
' SelectedIndexChanged handlers do the grid work. Most handlers read array indices from fixed
' character positions in control names, and they share Moji, KuHNum, kuiNum, KuH_Mj and Kui_Mj.
Imports System.Math
Imports BRIRITRO.Draw_BK
Imports BRIRITRO.Draw_KuiSun
Imports BRIRITRO.Include
Imports BRIRITRO.Include_Pile

Partial Public Class frmM_KuiSun
    Inherits System.Windows.Forms.Form               '選択した杭のデータ入力

    ''' <summary>
    ''' Normalises a text box after editing. Indexes 0 and 3 get two decimals and indexes 1, 2, 4
    ''' and 5 become whole numbers; any other index is left untouched. Val reads only the leading
    ''' number, so "3.5" becomes "3.50" under "0.00", "7.6" becomes "8" under "#0", and text with no
    ''' leading number becomes "0.00" or "0".
    ''' </summary>
    Private Sub Leave_Txt_gm01(ByVal Index As Integer)
        Select Case Index
            Case 0, 3
                Txt_gm01(Index).Text = Format(Val(Txt_gm01(Index).Text), "0.00")
            Case 1, 2, 4, 5
                Txt_gm01(Index).Text = Format(Val(Txt_gm01(Index).Text), "#0")
            Case Else
        End Select

    End Sub

    ''' <summary>
    ''' Handles a change of pile line in one of three combos: 0 is the dimension grid, 1 the
    ''' reinforcement grid and 2 the corrosion grids. The old selection's grid data is taken first,
    ''' while KuHNum and kuiNum still hold the previous numbers. The new number is then parsed and
    ''' the matching grid is filled for it.
    ''' </summary>
    Private Sub Cmb_gm_HoH_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm0100.SelectedIndexChanged, _
                                                                                         Cmb_gm0101.SelectedIndexChanged, _
                                                                                         Cmb_gm0102.SelectedIndexChanged
        Dim xx As Integer
        Dim Cmbx As System.Windows.Forms.ComboBox
        Dim kk As Integer
        ' Only these three names set xx, so an unlisted sender would leave xx at 0.
        Cmbx = sender
        If Cmbx.Name = "Cmb_gm0100" Then
            xx = 0
        ElseIf Cmbx.Name = "Cmb_gm0101" Then
            xx = 1
        ElseIf Cmbx.Name = "Cmb_gm0102" Then
            xx = 2
        End If


        Moji = Cmbx.Text
        ' The get step runs only when the text really changed and a previous text was recorded in
        ' KuH_Mj, so the first selection, with an empty KuH_Mj, skips it.
        If (Moji <> KuH_Mj(xx) And KuH_Mj(xx) <> "") Then
            If (KuHNum(xx) >= 1) Then
                If Kui_P(0) >= KuHNum(xx) Then
                    For kk = 0 To 1
                        ' Both corrosion grids (kk 0 and 1) are read with the line and pile
                        ' numbers of the selection being left.
                        Get_Grid_Fsk_Data(GridofFsk(kk), kk, KuHNum(xx), kuiNum(xx))
                    Next
                    Select Case xx


                        Case 2
                            For kk = 0 To 1
                                Get_Grid_Fsk_Data(GridofFsk(kk), kk, KuHNum(xx), kuiNum(xx))
                            Next
                    End Select
                End If
            End If
        End If

        ' The new line number is characters 9 to 12 of the combo text, trimmed; CInt throws if
        ' they are not numeric. The fallback of 1 is used only when KuHNum is below 1 and also
        ' above Kui_P(0).
        If Kui_P(0) >= KuHNum(xx) Or KuHNum(xx) >= 1 Then
            Moji = Mid(Moji, 9, 4)
            Moji = Trim(Moji)

            KuHNum(xx) = CInt(Moji)
        Else
            KuHNum(xx) = 1
        End If
        Select Case xx
            Case 0
                Set_Sel_CmbP_Index(Sel_CmbP_Index)
                Set_Grid_KuiSun_Data(GridofKuiSun)
            Case 1
                Set_Sel_CmbP_Index(Sel_CmbP_Index)
                Set_Grid_KuiHky_Data(GridofKuiHky)
            Case 2
                ' For the corrosion grids Sel_CmbP_Index is set to -1 instead of calling
                ' Set_Sel_CmbP_Index, and a pile number below 0 exits early. An early exit leaves
                ' KuH_Mj unchanged, so the next change compares against the older text.
                Sel_CmbP_Index = -1
                If kuiNum(xx) >= 0 Then
                    For kk = 0 To 1
                        Set_Grid_Fsk_Data(GridofFsk(kk), kk, KuHNum(xx), kuiNum(xx))
                    Next
                Else
                    Exit Sub
                End If
        End Select
        ' The text is recorded only after the grids are filled, which makes it the "previous"
        ' value for the next change.
        KuH_Mj(xx) = Cmbx.Text

        ' When the pile-position display is switched on and a tab is selected, it is shown and
        ' then either reloaded for the current tab and page or cleared, depending on sw_KntPos.
        If frmMain.MenuItem_Dsp_KuiPos.Checked = True And Sel_TabC_Index >= 0 Then
            frmMain.frmDsp_Show(True, True)
            If sw_KntPos <> 0 Then
                frmBKDsp.Get_KuiPos_Data(Sel_TabC_Index, Sel_TabP_Index)
            Else
                frmBKDsp.Dsp_Clear()

            End If
        End If
        If frmMain.MenuItem_Dsp_Moshiki.Checked = True Then
            frmMain.frmDsp_Show(True, True)
            If sw_KntPos <> 0 Then
                ' The -1, -1 arguments ask for the diagram without a particular column or combo
                ' choice, unlike the cell-click handlers below.
                frmMSK.Get_Sanbashi_Data(Sel_TabC_Index, Sel_TabP_Index, -1, -1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Does the same work as the line handler, but for the single-pile combo of the corrosion
    ''' grids. It uses kuiNum and Kui_Mj with slot 2 and checks the pile count in Kui_P(1) instead
    ''' of Kui_P(0).
    ''' </summary>
    Private Sub Cmb_gmHoT_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm0103.SelectedIndexChanged
        Dim xx As Integer
        Dim Cmbx As System.Windows.Forms.ComboBox
        Dim kk As Integer
        Cmbx = sender
        If Cmbx.Name = "Cmb_gm0103" Then
            xx = 2
        ElseIf Cmbx.Name = "Cmb_gm0501" Then
            xx = 3
        End If
        Moji = Cmbx.Text
        If (Moji <> Kui_Mj(xx) And Kui_Mj(xx) <> "") Then
            If (kuiNum(xx) >= 1) Then
                If Kui_P(1) >= kuiNum(xx) Then
                    Select Case xx

                        Case 2
                            For kk = 0 To 1
                                Get_Grid_Fsk_Data(GridofFsk(kk), kk, KuHNum(xx), kuiNum(xx))
                            Next
                    End Select
                End If
            End If
        End If

        ' As with lines, the pile number comes from characters 9 to 12 of the combo text. The
        ' fallback of 1 applies only when kuiNum is below 1 and above Kui_P(1).
        If Kui_P(1) >= kuiNum(xx) Or kuiNum(xx) >= 1 Then
            Moji = Mid(Moji, 9, 4)
            Moji = Trim(Moji)

            kuiNum(xx) = CInt(Moji)
        Else
            kuiNum(xx) = 1
        End If

        Select Case xx
            Case 2
                ' A line number below 0 leaves the grids untouched and exits before Kui_Mj and the
                ' displays are updated.
                If KuHNum(xx) >= 0 Then
                    For kk = 0 To 1
                        Set_Grid_Fsk_Data(GridofFsk(kk), kk, KuHNum(xx), kuiNum(xx))
                    Next
                Else
                    Exit Sub
                End If
            Case Else
        End Select
        Kui_Mj(xx) = Cmbx.Text
        If frmMain.MenuItem_Dsp_KuiPos.Checked = True And Sel_TabC_Index >= 0 Then
            frmMain.frmDsp_Show(True, True)
            If sw_KntPos <> 0 Then
                frmBKDsp.Get_KuiPos_Data(Sel_TabC_Index, Sel_TabP_Index)
            Else
                frmBKDsp.Dsp_Clear()

            End If
        End If
        If frmMain.MenuItem_Dsp_Moshiki.Checked = True Then
            frmMain.frmDsp_Show(True, True)
            If sw_KntPos <> 0 Then
                frmMSK.Get_Sanbashi_Data(Sel_TabC_Index, Sel_TabP_Index, -1, -1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Copies corrosion data from the chosen pile line to every other pile line. kk comes from the
    ''' button name: "Btn_gm0124" gives 124 - 124 = 0 and "Btn_gm0125" gives 1, which selects the
    ''' corrosion grid to read first.
    ''' </summary>
    Private Sub Btn_gmKuiFsk_HH_Copy(sender As Object, e As EventArgs) Handles Btn_gm0124.Click, Btn_gm0125.Click
        Dim ys As Integer
        Dim xs As Integer
        Dim yy As Integer
        Dim kk As Integer
        kk = Val(Mid(CType(sender, Button).Name, 7)) - 124

        Title = "データのコピー"
        If kk = 0 Then
            Msg = "選択している杭列での腐食データを" & Chr(13) & _
                        "各法線平行方向杭列の腐食データにコピーします。" & Chr(13) & _
                        "よろしいですか？"

        Else
            Msg = "選択している杭列での腐食データを" & Chr(13) & _
                         "各法線平行方向杭列の腐食データにコピーします。" & Chr(13) & _
                         "よろしいですか？"
        End If
        If AS_MSG(Msg, vbQuestion + vbYesNo, Title, Nothing) = vbYes Then

            ' Slot 2 of KuHNum and kuiNum is the corrosion slot. It is refreshed from the two
            ' corrosion combos so the source matches what is shown.
            ys = 2

            Moji = Cmb_gm0102.Text
            Moji = Mid(Moji, 9, 4)
            Moji = Trim(Moji)
            KuHNum(ys) = CInt(Moji)
            Moji = Cmb_gm0103.Text
            Moji = Mid(Moji, 9, 4)
            Moji = Trim(Moji)
            kuiNum(ys) = CInt(Moji)

            ' The grid is taken into the data before copying, so edits not yet stored are included
            ' in what is copied.
            Get_Grid_Fsk_Data(GridofFsk(kk), kk, KuHNum(ys), kuiNum(ys))

            If Blgdata.Kihon.KuiCount(0) > 1 Then
                For xs = 1 To Blgdata.Kihon.KuiCount(0)
                    If xs <> KuHNum(2) Then 'データコピー元以外
                        For yy = 1 To Blgdata.Kihon.KuiCount(1)
                            Pile(xs).KRow(yy).Copy_Pile_FskData(Pile(KuHNum(ys)).KRow(yy))
                        Next

                    End If
                Next


            End If
        End If


    End Sub

    ''' <summary>
    ''' Copies corrosion data from the pile shown to the other piles of the same line. kk is 0 for
    ''' "Btn_gm0134" and 1 for "Btn_gm0135".
    ''' </summary>
    Private Sub Btn_gmKuiFsk_HT_Copy(sender As Object, e As EventArgs) Handles Btn_gm0134.Click, Btn_gm0135.Click
        Dim ys As Integer
        Dim yy As Integer
        Dim kk As Integer
        kk = Val(Mid(CType(sender, Button).Name, 7)) - 134

        Title = "データのコピー"
        If kk = 0 Then
            Msg = "現在表示している杭の腐食データを" & Chr(13) & _
                        "法線直角方向の杭の腐食データにコピーします。" & Chr(13) & _
                        "よろしいですか？"

        Else
            Msg = "現在表示している杭の腐食データを" & Chr(13) & _
                         "法線直角方向の杭の腐食データにコピーします。" & Chr(13) & _
                         "よろしいですか？"
        End If
        If AS_MSG(Msg, vbQuestion + vbYesNo, Title, Nothing) = vbYes Then
            '現在表示の杭標高位置の値に合わせる
            ys = 2      '腐食（孔深さ設定）

            Moji = Cmb_gm0102.Text
            Moji = Mid(Moji, 9, 4)
            Moji = Trim(Moji)
            KuHNum(ys) = CInt(Moji)
            Moji = Cmb_gm0103.Text
            Moji = Mid(Moji, 9, 4)
            Moji = Trim(Moji)
            kuiNum(ys) = CInt(Moji)

            Get_Grid_Fsk_Data(GridofFsk(kk), kk, KuHNum(ys), kuiNum(ys))


            ' The copy needs more than one pile per line and an Np of 0 or more in the source
            ' pile's Fsk entry for grid kk. Inside the shown line, each pile except the source
            ' gets the source pile's data.
            If Blgdata.Kihon.KuiCount(1) > 1 Then
                If Pile(KuHNum(2)).KRow(kuiNum(2)).Fsk(kk).Np >= 0 Then

                    For yy = 1 To Blgdata.Kihon.KuiCount(1)
                        If yy <> kuiNum(2) Then
                            Pile(KuHNum(ys)).KRow(yy).Copy_Pile_FskData(Pile(KuHNum(ys)).KRow(kuiNum(ys)))
                        End If


                    Next

                End If
            End If

        End If

    End Sub


    ''' <summary>
    ''' Handles the four copy check boxes. For "Chk_gm0102", character 8 gives ys = 1 and character
    ''' 10 gives kk = 2. The check state enables panel kk and is stored as 1 or 0 in a copy flag.
    ''' </summary>
    Private Sub Chk_gm0100_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_gm0103.CheckedChanged, _
                                                                                    Chk_gm0102.CheckedChanged, _
                                                                                    Chk_gm0101.CheckedChanged, _
                                                                                    Chk_gm0100.CheckedChanged
        Dim kk As Integer
        Dim ys As Integer
        Dim Txtx As System.Windows.Forms.CheckBox
        Txtx = sender

        ys = Val(Mid(Txtx.Name, 8, 1))
        kk = Val(Mid(Txtx.Name, 10, 1))

        If ys = 1 Then
            Pnl_KC10(kk).Enabled = Chk_KC10(kk).Checked
            Select Case kk
                ' Boxes 0 and 1 set sw_cpy_Kui(0) and sw_cpy_Kui(1). Boxes 2 and 3 set
                ' sw_cpy_Fsk(0) and sw_cpy_Fsk(1) through kk - 2, and also reset Sel_CmbP_Index to
                ' -1.
                Case 0, 1
                    Set_Sel_CmbP_Index(Sel_CmbP_Index)
                    If Chk_KC10(kk).Checked = True Then
                        Blgdata.sw_cpy_Kui(kk) = 1
                    Else
                        Blgdata.sw_cpy_Kui(kk) = 0
                    End If
                Case 2, 3
                    Sel_CmbP_Index = -1
                    If Chk_KC10(kk).Checked = True Then
                        Blgdata.sw_cpy_Fsk(kk - 2) = 1
                    Else
                        Blgdata.sw_cpy_Fsk(kk - 2) = 0
                    End If
            End Select
        End If
        ' Any exception raised while refreshing the displays is caught and ignored, so toggling a
        ' check box never stops on a display error.
        Try
            'データ入力時に画面のグリッドを更新する
            If frmMain.MenuItem_Dsp_KuiPos.Checked = True And Sel_TabC_Index >= 0 Then
                frmMain.frmDsp_Show(True, True)
                If sw_KntPos <> 0 Then
                    frmBKDsp.Get_KuiPos_Data(Sel_TabC_Index, Sel_TabP_Index)
                Else
                    frmBKDsp.Dsp_Clear()

                End If
            End If
            If frmMain.MenuItem_Dsp_Moshiki.Checked = True Then
                frmMain.frmDsp_Show(True, True)
                If sw_KntPos <> 0 Then
                    frmMSK.Get_Sanbashi_Data(Sel_TabC_Index, Sel_TabP_Index, -1, -1)
                End If
            End If


        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The group box follows Opt_gm0100. Sel_Number is 0 only when both Opt_gm0100 and Opt_gm0102
    ''' are checked, and 1 in every other case.
    ''' </summary>
    Private Sub Opt_gm01_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0100.CheckedChanged, Opt_gm0101.CheckedChanged
        Gpb_gm0101.Enabled = Opt_gm0100.Checked
        If Opt_gm0100.Checked = True Then
            If Opt_gm0102.Checked = True Then
                Draw_KuiSun.Sel_Number = 0
            Else
                Draw_KuiSun.Sel_Number = 1
            End If
        Else
            Draw_KuiSun.Sel_Number = 1
        End If
    End Sub


    ''' <summary>
    ''' Sets Sel_Number from Opt_gm0102 alone, without checking Opt_gm0100 as the handler above
    ''' does.
    ''' </summary>
    Private Sub Opt_gm0102_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0103.CheckedChanged, Opt_gm0102.CheckedChanged
        If Opt_gm0102.Checked = True Then
            Draw_KuiSun.Sel_Number = 0
        Else
            Draw_KuiSun.Sel_Number = 1
        End If
    End Sub

    ''' <summary>
    ''' The reinforcement option decides whether the corrosion tab and its buttons, the toolbar
    ''' button and the menu item are usable. It also stores KuiHky as 0 when Opt_gm0104 is checked
    ''' and 1 otherwise.
    ''' </summary>
    Private Sub Opt_gm0104_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0104.CheckedChanged, _
                                                                                    Opt_gm0105.CheckedChanged

        Set_Tab_Hkyo_Fsk_Data(Opt_gm0105.Checked)
        frmMain.Tool_Bt03.Enabled = Opt_gm0105.Checked
        frmMain.MenuItem_Input003.Enabled = Opt_gm0105.Checked
        If Opt_gm0104.Checked Then
            Blgdata.KuiSun.KuiHky = 0
        Else
            Blgdata.KuiSun.KuiHky = 1
        End If
    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++
    '　補強ありの場合タブページEnabled
    '　補強なしの場合タブページdisabled
    '++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub Set_Tab_Hkyo_Fsk_Data(ByVal B As Boolean)

        ' Only the second tab page, index 1, is switched. The group box is hidden as well as
        ' disabled.
        Tab_C001.TabPages(1).Enabled = B    '腐食データEnabeld
        Btn_gm0124.Enabled = B
        Btn_gm0134.Enabled = B
        Gpb_gm0104.Enabled = B
        Gpb_gm0104.Visible = B

    End Sub


    ''' <summary>
    ''' Copies dimension data from the pile line chosen in Cmb_gm0100 to every other line, pile by
    ''' pile. Pile xs of each line takes the data of pile xs of the source line. The grid is not
    ''' read first, so only stored data is copied.
    ''' </summary>
    Private Sub Btn_gm_KuiSun_Copy(sender As Object, e As EventArgs) Handles Btn_gm0104.Click
        Dim ys As Integer
        Dim xs As Integer

        Title = "データのコピー"
        Msg = "選択している杭列での寸法データを" & Chr(13) & _
                        "各法線平行方向杭列の寸法データにコピーします。" & Chr(13) & _
                        "よろしいですか？"

        If AS_MSG(Msg, vbQuestion + vbYesNo, Title, Nothing) = vbYes Then

            Moji = Cmb_gm0100.Text
            Moji = Mid(Moji, 9, 4)
            Moji = Trim(Moji)
            KuHNum(0) = CInt(Moji)
            For ys = 1 To Blgdata.Kihon.KuiCount(0)
                If ys <> KuHNum(0) Then
                    For xs = 1 To Blgdata.Kihon.KuiCount(1)
                        Pile(ys).KRow(xs).Copy_Pile_KuiData(Pile(KuHNum(0)).KRow(xs))

                    Next

                End If
            Next

        End If
    End Sub
    ''' <summary>
    ''' Copies reinforcement data from the line chosen in Cmb_gm0101 to every other line, pile by
    ''' pile. Here the source-line test sits inside the inner loop, but the same piles are copied.
    ''' </summary>
    Private Sub Btn_gmKuiHky_Copy(sender As Object, e As EventArgs) Handles Btn_gm0114.Click
        Dim ys As Integer
        Dim xs As Integer


        Title = "データのコピー"
        Msg = "選択している杭列での補強データを" & Chr(13) & _
                        "各法線平行方向杭列の補強データにコピーします。" & Chr(13) & _
                        "よろしいですか？"

        If AS_MSG(Msg, vbQuestion + vbYesNo, Title, Nothing) = vbYes Then

            Moji = Cmb_gm0101.Text
            Moji = Mid(Moji, 9, 4)
            Moji = Trim(Moji)
            KuHNum(1) = CInt(Moji)
            For ys = 1 To Blgdata.Kihon.KuiCount(0)

                For xs = 1 To Blgdata.Kihon.KuiCount(1)
                    If ys <> KuHNum(1) Then
                        Pile(ys).KRow(xs).Copy_Pile_HkyData(Pile(KuHNum(1)).KRow(xs))
                    End If
                Next
            Next

        End If

    End Sub


    ''' <summary>
    ''' First, previous, next and last buttons for the three line combos. For "Btn_gm0113",
    ''' characters 8 and 9 give 11, which maps to combo 1, and character 10 gives action 3, which is
    ''' "last".
    ''' </summary>
    Private Sub Btn_gm0100_Click(sender As Object, e As EventArgs) Handles Btn_gm0113.Click, _
                                                                           Btn_gm0112.Click, _
                                                                           Btn_gm0111.Click, _
                                                                           Btn_gm0110.Click, Btn_gm0103.Click, Btn_gm0102.Click, Btn_gm0101.Click, Btn_gm0100.Click, _
                                                                           Btn_gm0123.Click, _
                                                                           Btn_gm0122.Click, _
                                                                           Btn_gm0121.Click, _
                                                                           Btn_gm0120.Click
        Dim mm As Integer
        Dim kk As Integer
        Dim Btn As System.Windows.Forms.Button
        Btn = sender

        mm = Val(Mid(Btn.Name, 8, 2))
        kk = Val(Mid(Btn.Name, 10, 1))

        ' "Btn_gm010x" gives 10 and maps to combo 0, and "012x" maps to combo 2. Every handled
        ' name falls into one of the three cases.
        Select Case mm
            Case 10
                mm = 0
            Case 11
                mm = 1
            Case 12
                mm = 2
            Case Else
        End Select
        Dim xx As Integer
        xx = Cmb_HH(mm).SelectedIndex
        Select Case kk
            Case 0      '最初
                xx = 0
            Case 1      '前へ
                xx -= 1
                ' The index is clamped to the item range, so "previous" on the first item and
                ' "next" on the last item leave the selection where it is.
                If xx < 0 Then xx = 0
            Case 2      '次へ
                xx += 1
                If xx >= Cmb_HH(mm).Items.Count Then xx = Cmb_HH(mm).Items.Count - 1
            Case 3      '最後
                xx = Cmb_HH(mm).Items.Count - 1
        End Select
        ' Setting SelectedIndex raises SelectedIndexChanged only when the index actually changes,
        ' and that handler then loads the grids.
        Cmb_HH(mm).SelectedIndex = xx

    End Sub

    ''' <summary>
    ''' Navigation for the single-pile combo Cmb_HT(0). The action is the name's number minus 130,
    ''' so "Btn_gm0132" gives 2, which is "next".
    ''' </summary>
    Private Sub Btn_gm0130_Click(sender As Object, e As EventArgs) Handles Btn_gm0133.Click, _
                                                                           Btn_gm0132.Click, _
                                                                           Btn_gm0130.Click, _
                                                                           Btn_gm0131.Click
        Dim kk As Integer
        Dim SPX As Integer
        kk = Val(Mid(CType(sender, Button).Name, 7))
        SPX = 0
        kk = kk - 130

        Dim xx As Integer
        xx = Cmb_HT(SPX).SelectedIndex
        Select Case kk


            Case 0      '最初
                xx = 0
            Case 1      '前へ
                xx -= 1
                If xx < 0 Then xx = 0
            Case 2      '次へ
                xx += 1
                If xx >= Cmb_HT(SPX).Items.Count Then xx = Cmb_HT(SPX).Items.Count - 1
            Case 3      '最後
                xx = Cmb_HT(SPX).Items.Count - 1
        End Select
        Cmb_HT(SPX).SelectedIndex = xx


    End Sub

    ''' <summary>
    ''' Double-clicking a data cell sets Pil_Tab to 0, for the dimension tab, and Pil_Ret to the
    ''' 1-based column. It then opens the detail dialog modally. Header cells have index -1 and are
    ''' skipped.
    ''' </summary>
    Private Sub GridofKuiSun_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridofKuiSun.CellDoubleClick
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            Pil_Tab = 0   '杭寸法
            Pil_Ret = e.ColumnIndex + 1
            frmKuiSun.ShowDialog()
            frmKuiSun.Dispose()     'Load が新しいフォームで走るように

        End If
    End Sub

    ''' <summary>
    ''' Uses the same dialog as the dimension grid, but with Pil_Tab set to 1 for the reinforcement
    ''' tab.
    ''' </summary>
    Private Sub GridofKuiHky_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridofKuiHky.CellDoubleClick
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            Pil_Tab = 1
            Pil_Ret = e.ColumnIndex + 1
            frmKuiSun.ShowDialog()
            frmKuiSun.Dispose()     'Load が新しいフォームで走るように

        End If
    End Sub


    ''' <summary>
    ''' When a box gets focus, the status bar shows its help text. For "Txt_gm0104", characters 7
    ''' and 8 give tab page 1 and characters 9 and 10 give control 4.
    ''' </summary>
    Private Sub Txt_gm_Enter(sender As Object, e As EventArgs) Handles Txt_gm0104.Enter, _
                                                                       Txt_gm0105.Enter, _
                                                                       Txt_gm0103.Enter, _
                                                                       Txt_gm0102.Enter, _
                                                                       Txt_gm0101.Enter, _
                                                                       Txt_gm0100.Enter

        Dim kk As Integer
        Dim ys As Integer
        Dim Txtx As System.Windows.Forms.TextBox
        Txtx = sender
        kk = Val(Mid(Txtx.Name, 9, 2))  'XXXのコントロール配列番号
        ys = Val(Mid(Txtx.Name, 7, 2))  'XXXのタブページ番号

        ' The flag is cleared so that the first mouse click after entering selects all the text.
        MD_TXT_SEL_FLG = False            'フラグをクリアしておく
        ToolStripStatusLabel1.Text = Disp_Msg(ys, 0, kk)
    End Sub
    Private Sub Txt_gm_MouseDown(sender As Object, e As MouseEventArgs) Handles Txt_gm0104.MouseDown, _
                                                                              Txt_gm0105.MouseDown, _
                                                                              Txt_gm0103.MouseDown, _
                                                                              Txt_gm0102.MouseDown, _
                                                                              Txt_gm0101.MouseDown, _
                                                                              Txt_gm0100.MouseDown
        Dim Txtx As System.Windows.Forms.TextBox
        Txtx = sender

        ' The flag flips on each mouse-down. The first click selects all the text, the second
        ' places the caret normally, and the third selects all again.
        If MD_TXT_SEL_FLG = False Then
            MD_TXT_SEL_FLG = True
        Else
            MD_TXT_SEL_FLG = False
        End If

        If MD_TXT_SEL_FLG = True Then
            Txtx.SelectAll()
        End If
    End Sub

    Private Sub Txt_gm_Leave(sender As Object, e As EventArgs) Handles Txt_gm0104.Leave, _
                                                                       Txt_gm0105.Leave, _
                                                                       Txt_gm0103.Leave, _
                                                                       Txt_gm0102.Leave, _
                                                                       Txt_gm0101.Leave, _
                                                                       Txt_gm0100.Leave


        Dim kk As Integer
        Dim ys As Integer
        Dim Txtx As System.Windows.Forms.TextBox
        Txtx = sender
        ' The name's number is split into page and index, so "Txt_gm0104" gives 104, then ys = 1
        ' and kk = 4, and the value is formatted as a whole number.
        kk = CInt(Mid(Txtx.Name, 7))
        ys = Int(kk / 100)
        kk = kk - ys * 100

        MD_TXT_SEL_FLG = False            'フラグをクリアしておく

        Leave_Txt_gm01(kk)

    End Sub


    ''' <summary>
    ''' When the tab changes, the tab and page indexes are recomputed, the combo selection is
    ''' refreshed, and only the pile-position display is redrawn. Exceptions are ignored, and a
    ''' control with no pages does nothing.
    ''' </summary>
    Private Sub Tab_C_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Tab_C001.SelectedIndexChanged
        Dim Tabx As System.Windows.Forms.TabControl
        Tabx = sender
        If Tabx.TabPages.Count > 0 Then
            Try

                Get_Tab_Index_Data(Tabx.Name, Tabx.SelectedTab.Name)        'Tabコントロールの選択位置を返す
                Set_Sel_CmbP_Index(Sel_CmbP_Index)

                If frmMain.MenuItem_Dsp_KuiPos.Checked = True And Sel_TabC_Index >= 0 Then
                    frmMain.frmDsp_Show(True, True)
                    If sw_KntPos <> 0 Then
                        frmBKDsp.Get_KuiPos_Data(Sel_TabC_Index, Sel_TabP_Index)
                    Else
                        frmBKDsp.Dsp_Clear()

                    End If
                End If

            Catch ex As Exception
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Opens the help program on a topic chosen from the button name. For "Bt_Help011", characters
    ''' 8 and 9 give 1 and character 10 gives 1, so it uses HlpNm(1, 1).
    ''' </summary>
    Private Sub Bt_Help_Click(sender As Object, e As EventArgs) Handles Bt_Help010.Click, _
                                                                       Bt_Help011.Click, _
                                                                       Bt_Help012.Click
        Dim Btn As System.Windows.Forms.Button
        Btn = sender
        Dim mm As Integer
        Dim nn As Integer
        mm = Val(Mid(Btn.Name, 8, 2))
        nn = Val(Mid(Btn.Name, 10, 1))

        System.Diagnostics.Process.Start(HlpEXE, HlpNm(mm, nn))

    End Sub

    Private Sub GridofKuiSun_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridofKuiSun.CellContentClick

    End Sub

    ''' <summary>
    ''' A click on a data cell records the 1-based column in Pil_Ret. If the diagram display is on,
    ''' it shows the diagram for that column and the current combo choice.
    ''' </summary>
    Private Sub GridofKuiHky_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridofKuiHky.CellClick
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then

            Pil_Ret = e.ColumnIndex + 1         '杭列番号
            Try
                '模式図に表示する

                If frmMain.MenuItem_Dsp_Moshiki.Checked = True Then
                    frmMain.frmDsp_Show(True, True)
                    If sw_KntPos <> 0 Then
                        frmMSK.Get_Sanbashi_Data(Sel_TabC_Index, Sel_TabP_Index, e.ColumnIndex + 1, Sel_CmbP_Index)
                    End If
                End If

            Catch ex As Exception
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Same diagram update as the reinforcement grid, but Pil_Ret is not changed here.
    ''' </summary>
    Private Sub GridofKuiSun_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridofKuiSun.CellClick
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            Try
                '模式図に表示する

                If frmMain.MenuItem_Dsp_Moshiki.Checked = True Then
                    frmMain.frmDsp_Show(True, True)
                    If sw_KntPos <> 0 Then
                        frmMSK.Get_Sanbashi_Data(Sel_TabC_Index, Sel_TabP_Index, e.ColumnIndex + 1, Sel_CmbP_Index)
                    End If
                End If

            Catch ex As Exception
            End Try
        End If

    End Sub
End Class
