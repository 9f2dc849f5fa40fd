' Compares the working building data in Blgdata against the snapshot in Chk_Blg to detect edits,
' and drives the beam reinforcement grids and the combo boxes that edit their cells. The combo
' overlays work in three steps: a double-click or digit key on an editable cell records the cell
' in TGyo/TRet, then places the combo exactly over that cell, then the combo's Leave handler
' writes its text back to that cell. When a cell edit ends, blank or non-positive rows are
' compacted upward, column 1 is locked again and the beam picture is redrawn. P_Index picks the
' member being edited, and cmb_HR_Nm remembers the previously selected position so its grid data
' can be read back before the next one is loaded.
Option Strict Off
Option Explicit On

Partial Public Class frmM_JbkHriB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns 0 when every compared field of Blgdata equals the one in Chk_Blg and -1 otherwise.
    ''' It never exits early; ret only ever moves from 0 to -1. Whenever an element count differs,
    ''' that difference sets -1 and the elements behind the count are not compared, so neither
    ''' side's arrays are read past the shorter count.
    ''' </summary>
    Function ChkTabData_Hri() As Integer

        Dim i As Integer, j As Integer, k As Integer, k2 As Integer
        Dim ret As Integer

        ret = 0
        ' The Kihon arrays compared here have two entries each, indices 0 and 1.
        For i = 0 To 1
            If Blgdata.Kihon.HoH(i) <> Chk_Blg.Kihon.HoH(i) Then
                ret = -1
            End If
            If Blgdata.Kihon.Jishin_HH(i) <> Chk_Blg.Kihon.Jishin_HH(i) Then
                ret = -1
            End If
            If Blgdata.Kihon.HoT(i) <> Chk_Blg.Kihon.HoT(i) Then
                ret = -1
            End If
            If Blgdata.Kihon.Jishin_HT(i) <> Chk_Blg.Kihon.Jishin_HT(i) Then
                ret = -1
            End If
        Next

        If Blgdata.JBK.sw_JBKD <> Chk_Blg.JBK.sw_JBKD Then
            ret = -1
        End If
        If Blgdata.JBK.sw_ShoSB <> Chk_Blg.JBK.sw_ShoSB Then
            ret = -1
        End If

        '継手位置と継ぎ手仕様
        For i = 0 To 3
            If Blgdata.JBK.sw_JBK_PIN(i) <> Chk_Blg.JBK.sw_JBK_PIN(i) Then
                ret = -1
            End If
            If Blgdata.JBK.sw_PIN_JKN(i) <> Chk_Blg.JBK.sw_PIN_JKN(i) Then
                ret = -1
            End If
        Next
        If Blgdata.JBK.sw_BTN_Jsn <> Chk_Blg.JBK.sw_BTN_Jsn Then
            ret = -1
        End If
        If Blgdata.JBK.sw_ShrTb_TbHH <> Chk_Blg.JBK.sw_ShrTb_TbHH Then
            ret = -1
        End If
        If Blgdata.JBK.sw_ShrTb_JsnW <> Chk_Blg.JBK.sw_ShrTb_JsnW Then
            ret = -1
        End If

        ' Four RC members, indices 0 to 3, are each compared in full inside this loop.
        For i = 0 To 3
            If Blgdata.Kihon.sw_Hr_Cal(i) <> Chk_Blg.Kihon.sw_Hr_Cal(i) Then
                ret = -1
            End If

            '幾何データ
            If Blgdata.JBK.RC(i).sw_HKs_sg <> Chk_Blg.JBK.RC(i).sw_HKs_sg Then
                ret = -1
            End If
            If Blgdata.JBK.RC(i).sw_HKs_hg <> Chk_Blg.JBK.RC(i).sw_HKs_hg Then
                ret = -1
            End If
            If Blgdata.JBK.RC(i).sw_Stn_St <> Chk_Blg.JBK.RC(i).sw_Stn_St Then
                ret = -1
            End If
            If Blgdata.JBK.RC(i).sw_Stn_ds <> Chk_Blg.JBK.RC(i).sw_Stn_ds Then
                ret = -1
            End If
            '鉄筋情報
            If Blgdata.JBK.RC(i).ShBAtsu <> Chk_Blg.JBK.RC(i).ShBAtsu Then
                ret = -1
            End If
            If Blgdata.JBK.RC(i).ykk_Tgn <> Chk_Blg.JBK.RC(i).ykk_Tgn Then
                ret = -1
            End If
            If Blgdata.JBK.RC(i).sw_TKK <> Chk_Blg.JBK.RC(i).sw_TKK Then
                ret = -1
            End If
            If Blgdata.JBK.RC(i).sw_J_Cal <> Chk_Blg.JBK.RC(i).sw_J_Cal Then
                ret = -1
            End If
            For j = 0 To 1
                If Blgdata.JBK.RC(i).TBKj(j) <> Chk_Blg.JBK.RC(i).TBKj(j) Then
                    ret = -1
                End If
                If Blgdata.JBK.RC(i).SWKj(j) <> Chk_Blg.JBK.RC(i).SWKj(j) Then
                    ret = -1
                End If
            Next j
            ' The section count np is checked first. The L, B and H arrays are walked only when
            ' both sides agree, e.g. np = 3 on both sides compares indices 0 to 2.
            If Blgdata.JBK.RC(i).np <> Chk_Blg.JBK.RC(i).np Then
                ret = -1
            Else
                For j = 0 To Blgdata.JBK.RC(i).np - 1
                    If Blgdata.JBK.RC(i).L(j) <> Chk_Blg.JBK.RC(i).L(j) Then
                        ret = -1
                    End If
                    If Blgdata.JBK.RC(i).B(j) <> Chk_Blg.JBK.RC(i).B(j) Then
                        ret = -1
                    End If
                    If Blgdata.JBK.RC(i).H(j) <> Chk_Blg.JBK.RC(i).H(j) Then
                        ret = -1
                    End If
                Next
            End If
            If Blgdata.JBK.RC(i).ns <> Chk_Blg.JBK.RC(i).ns Then
                ret = -1
            Else
                For j = 0 To Blgdata.JBK.RC(i).ns - 1
                    If Blgdata.JBK.RC(i).Pos(j) <> Chk_Blg.JBK.RC(i).Pos(j) Then
                        ret = -1
                    End If
                    If Blgdata.JBK.RC(i).Sgj(j) <> Chk_Blg.JBK.RC(i).Sgj(j) Then
                        ret = -1
                    End If
                Next
            End If


            ' Per-member arrays are sized from Num(i). For Num = 3, KTKj is compared at 0..2,
            ' SBswL/SBswR at 0..3 (Num+1 entries) and Hr at 0..7 (3*Num-1 entries).
            If Blgdata.Num(i) = Chk_Blg.Num(i) Then
                '上下段
                For j = 0 To Blgdata.Num(i) - 1
                    If Blgdata.JBK.RC(i).KTKj(j) <> Chk_Blg.JBK.RC(i).KTKj(j) Then
                        ret = -1
                    End If
                Next
                For j = 0 To Blgdata.Num(i)
                    If Blgdata.JBK.RC(i).SBswL(j) <> Chk_Blg.JBK.RC(i).SBswL(j) Then
                        ret = -1
                    End If
                    If Blgdata.JBK.RC(i).SBswR(j) <> Chk_Blg.JBK.RC(i).SBswR(j) Then
                        ret = -1
                    End If
                Next

                ''上下段
                For j = 0 To Blgdata.Num(i) * 3 - 2

                    For k2 = 0 To 1
                        If Blgdata.JBK.RC(i).Hr(j).TKDan(k2) <> Chk_Blg.JBK.RC(i).Hr(j).TKDan(k2) Then
                            ret = -1
                        Else
                            ' TKDN is compared only up to the TKDan count that was just found
                            ' equal on both sides.
                            For k = 0 To Blgdata.JBK.RC(i).Hr(j).TKDan(k2) - 1
                                '主筋納め本数
                                If Blgdata.JBK.RC(i).Hr(j).TKDN(k2, k) <> Chk_Blg.JBK.RC(i).Hr(j).TKDN(k2, k) Then
                                    ret = -1
                                End If
                                '主筋納め段
                                If Blgdata.JBK.RC(i).sw_TKK = Chk_Blg.JBK.RC(i).sw_TKK And Blgdata.JBK.RC(i).sw_TKK <> 0 Then
                                    ' TKKN is compared only when sw_TKK matches on both sides and
                                    ' is nonzero. A sw_TKK mismatch has already set -1 in the
                                    ' sw_TKK check above.
                                    If Blgdata.JBK.RC(i).Hr(j).TKKN(k2, k) <> Chk_Blg.JBK.RC(i).Hr(j).TKKN(k2, k) Then
                                        ret = -1
                                    End If
                                End If

                            Next k
                        End If

                        '幅止め縦拘束間隔
                        If Blgdata.JBK.RC(i).Hr(j).ykBh(k2) <> Chk_Blg.JBK.RC(i).Hr(j).ykBh(k2) Then
                            ret = -1
                        End If
                        '重ねフック継手位置
                        If Blgdata.JBK.RC(i).Hr(j).jkTK(k2) <> Chk_Blg.JBK.RC(i).Hr(j).jkTK(k2) Then
                            ret = -1
                        End If
                        '継手本数
                        If Blgdata.JBK.RC(i).Hr(j).jkBh(k2) <> Chk_Blg.JBK.RC(i).Hr(j).jkBh(k2) Then
                            ret = -1
                        End If
                        '開口サイズ
                        If Blgdata.JBK.RC(i).Hr(j).HKsm(k2) <> Chk_Blg.JBK.RC(i).Hr(j).HKsm(k2) Then
                            ret = -1
                        End If
                        If Blgdata.JBK.RC(i).Hr(j).HKss(k2) <> Chk_Blg.JBK.RC(i).Hr(j).HKss(k2) Then
                            ret = -1
                        End If
                        '仮想梁せい代表位置
                        If Blgdata.JBK.RC(i).Hr(j).Stn_Pos <> Chk_Blg.JBK.RC(i).Hr(j).Stn_Pos Then
                            ret = -1
                        End If
                        '断面計算用梁せい
                        If Blgdata.JBK.RC(i).Hr(j).TGKs_bz <> Chk_Blg.JBK.RC(i).Hr(j).TGKs_bz Then
                            ret = -1
                        End If
                    Next k2

                    '配筋標記作成方法[ハンチタイプ]
                    If Blgdata.JBK.RC(i).Hr(j).HTK.TKei <> Chk_Blg.JBK.RC(i).Hr(j).HTK.TKei Then
                        ret = -1
                    End If
                    '配筋標記作成方法[角度]
                    If Blgdata.JBK.RC(i).Hr(j).HTK.Angl <> Chk_Blg.JBK.RC(i).Hr(j).HTK.Angl Then
                        ret = -1
                    End If
                    '配筋標記作成方法[ハンチピッチ]
                    If Blgdata.JBK.RC(i).Hr(j).HTK.Pich <> Chk_Blg.JBK.RC(i).Hr(j).HTK.Pich Then
                        ret = -1
                    End If
                    '配筋標記作成方法[カプラー位置]
                    If Blgdata.JBK.RC(i).Hr(j).HTK.Cple <> Chk_Blg.JBK.RC(i).Hr(j).HTK.Cple Then
                        ret = -1
                    End If
                Next j
            End If
        Next i

        ' The result is -1 if any comparison above failed, otherwise 0.
        ChkTabData_Hri = ret

    End Function

    ''' <summary>
    ''' Only a double-click on cell (0,0) opens Cmb_HTK40. The combo shows the item equal to the
    ''' cell text and is laid over the cell by adding widths and heights to the grid's origin.
    ''' </summary>
    Private Sub GridofSdn_Hky00_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridofSdn_Hky00.CellDoubleClick
        Dim p As AEC_GRID = sender
        Dim i As Integer
        Dim s As String
        Dim Index As Integer
        Dim GyoIndex As Integer, RetIndex As Integer
        Dim Left As Integer, Top As Integer

        Index = P_Index

        'クリックされたセルのインデックスを得る
        GyoIndex = p.CurrentCell.RowIndex
        RetIndex = p.CurrentCell.ColumnIndex
        '選択されたセルならば、セルに合わせてコンボの表示位置を決定する
        '開始部については、常に(0, 0)セルに配置する
        If GyoIndex = 0 And RetIndex = 0 Then
            '配置の基準を決定する
            '開始部
            Left = p.Left + p.RowHeadersWidth
            Top = p.Top

            s = p.CurrentCell.Value
            For i = 0 To Cmb_HTK40.Items.Count - 1
                If s = Cmb_HTK40.Items.Item(i) Then
                    Exit For
                End If
            Next
            ' When no item matched, the loop leaves i equal to Items.Count, so the first item is
            ' used instead. This assumes the list holds at least one item.
            If i = Cmb_HTK40.Items.Count Then
                i = 0
            End If
            Cmb_HTK40.Text = Cmb_HTK40.Items.Item(i)


            ' For cell (0,0) these loops add nothing, so the combo sits at the grid's left edge
            ' plus the row-header width, level with the grid's top.
            For i = 0 To RetIndex - 1
                Left = Left + p.Columns.Item(i).Width
            Next
            For i = 0 To GyoIndex - 1
                Top = Top + p.Rows.Item(i).Height
            Next
            'コンボの配置
            Cmb_HTK40.Left = Left
            Cmb_HTK40.Top = Top
            Cmb_HTK40.Width = p.Columns.Item(RetIndex).Width

            Cmb_HTK40.Visible = True
            Cmb_HTK40.Enabled = True

            Cmb_HTK40.Focus()
        End If

    End Sub

    ''' <summary>
    ''' After any value change, cell (0,0) is made read-only again, so it keeps being changed
    ''' through the combo rather than by typing.
    ''' </summary>
    Private Sub GridofSdn_Hky00_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles GridofSdn_Hky00.CellValueChanged
        Dim g As AEC_GRID
        g = sender
        g.Rows.Item(0).Cells(0).ReadOnly = True

    End Sub

    '' Set_Cmb_gm_Hr[2014/06/30] [ADD BEG]
    Private Sub Set_Cmb_gm_Hr(ByVal Index As Integer, b As Boolean)
        ' Rebuilds the Cmb_gm_Hr list from Blgdata.Num(Index). It adds one item per entry when b
        ' is False, or two items (left and right) per entry when b is True, then Num-1 items of
        ' the second group. For Num = 3 that gives 3+2 = 5 items, or 6+2 = 8 items, which matches
        ' the 2*Num-1 and 3*Num-1 lengths checked in Cmb_gm0310_SelectedIndexChanged.
        Dim ITM As String
        Dim i As Integer

        Cmb_gm_Hr.Items.Clear()

        If Not b Then
            For i = 0 To Blgdata.Num(Index) - 1
                ITM = "支点部" & StrTool.ValToStr((i + 1), "#0", 3)
                Cmb_gm_Hr.Items.Add(ITM)
            Next i
        Else
            For i = 0 To Blgdata.Num(Index) - 1

                ITM = "支点部" & StrTool.ValToStr((i + 1), "#0", 3) & "－左側"
                Cmb_gm_Hr.Items.Add(ITM)

                ITM = "支点部" & StrTool.ValToStr((i + 1), "#0", 3) & "－右側"
                Cmb_gm_Hr.Items.Add(ITM)

            Next i
        End If

        For i = 0 To Blgdata.Num(Index) - 2

            ITM = "支間部" & StrTool.ValToStr((i + 1), "#0", 3)
            Cmb_gm_Hr.Items.Add(ITM)
        Next i

        ' The first item is selected, so Num(Index) must be at least 1 for the list to have an
        ' item 0.
        Cmb_gm_Hr.Text = Cmb_gm_Hr.Items(0)

    End Sub


    ''' <summary>
    ''' Handles a new position selection. It saves the grid for the old position, resizes
    ''' HRNm(Index).p to the current layout, then loads the grid for the new position.
    ''' </summary>
    Private Sub Cmb_gm0310_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm0310.SelectedIndexChanged
        Dim cmb As ComboBox
        Dim Index As Integer
        Dim k As Integer

        Dim t As Integer

        cmb = sender

        Index = P_Index
        k = cmb.SelectedIndex

        ' t becomes 1 when the length of p no longer fits the checkbox state. With Num = 4 the
        ' expected length is 11 when Chk_gm033 is checked and 7 when it is not.
        t = 0
        If Chk_gm033.Checked Then
            If HRNm(Index).p.Length <> Blgdata.Num(Index) * 3 - 1 Then
                t = 1
            End If
        Else
            If HRNm(Index).p.Length <> Blgdata.Num(Index) * 2 - 1 Then
                t = 1
            End If
        End If

        ' The grid is read back while cmb_HR_Nm(Index) still holds the previous selection and
        ' before Set_p_Num resizes p. A negative stored index means nothing has been loaded yet,
        ' so nothing is saved.
        If (k <> cmb_HR_Nm(Index) Or t <> 0) And cmb_HR_Nm(Index) >= 0 Then
            Get_Grid_Hr_TKKSgn_Data(Index)
        End If
        Call HRNm(Index).Set_p_Num(Blgdata.Num(Index), Chk_gm033.Checked)

        ' The new index is recorded only after the save, so the next change saves under this
        ' selection.
        cmb_HR_Nm(Index) = k
        Set_Grid_Hr_TKKSgn_Data(Index)


    End Sub

    ''' <summary>
    ''' Toggles sw_TKK for the current member between 0 and 1. Then it refreshes both reinforcement
    ''' grids and redraws the beam.
    ''' </summary>
    Private Sub Chk_gm0310_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_gm0310.CheckedChanged

        Dim Chk As CheckBox
        Dim Index As Integer
        Dim i As Integer

        Chk = sender
        Index = P_Index

        If Not Chk.Checked Then
            Blgdata.JBK.RC(Index).sw_TKK = 0
        Else
            Blgdata.JBK.RC(Index).sw_TKK = 1
        End If

        ' For each of the two grids, the current grid contents are read into the data first and
        ' then written back with the new sw_TKK setting. This order keeps edits already typed into
        ' the grid.
        For i = 0 To 1

            ' RC梁主筋情報_配筋ハンチ部分データの読込み
            Call Get_Grid_TKNum_Hr_Data(GridofTKNm_Hr(i), Index, i)

            ' RC梁主筋情報_配筋ハンチ部分データの設定
            Call Set_Grid_TKNum_Hr_Data(GridofTKNm_Hr(i), Index, i, 0)

        Next i

        Call Draw_BK.DrawHari(Pic_bm, Pic_gm, GridofTKNm_Hr(0), GridofTKNm_Hr(1), Cmb_gm_Hr.Text)

    End Sub

    ''' <summary>
    ''' k is the digit at character 13 of the grid's name and picks the matching grid and Cmb_TKK40
    ''' combo. The combo opens only when sw_TKK is on, column 1 was clicked and column 0 of that row
    ''' holds a positive number.
    ''' </summary>
    Private Sub GridofTKNum_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridofTKNum01.CellDoubleClick, GridofTKNum00.CellDoubleClick
        Dim p As AEC_GRID = sender
        Dim Index As Integer
        Dim j As Integer
        Dim s As String
        Dim Left As Single, Top As Single, k As Integer


        Index = P_Index

        k = Val(Mid(p.Name, 13, 1))

        ' sw_TKK is an Integer used as a condition under Option Strict Off, so any nonzero value
        ' counts as on.
        If Blgdata.JBK.RC(Index).sw_TKK Then

            If e.ColumnIndex = 1 Then
                If (p.CurrentCell.Value <> "──" _
                    Or p.CurrentCell.Value <> "") _
                     And Val(p.Rows(e.RowIndex).Cells(0).Value) > 0 Then

                    s = p.CurrentCell.Value
                    For j = 0 To Cmb_TKK40(k).Items.Count - 1
                        If s = Cmb_TKK40(k).Items.Item(j) Then
                            Exit For
                        End If
                    Next
                    If j = Cmb_TKK40(k).Items.Count Then
                        j = 0
                    End If

                    Cmb_TKK40(k).Text = Cmb_TKK40(k).Items.Item(j)

                    'クリックされたセルのインデックスを得る
                    TGyo = p.CurrentCell.RowIndex
                    TRet = p.CurrentCell.ColumnIndex
                    '選択されたセルならば、セルに合わせてコンボの表示位置を決定する
                    With p
                        '配置の基準を決定する
                        '開始部
                        Left = .Left + .RowHeadersWidth
                        Top = .Top

                        For j = 0 To TRet - 1
                            Left = Left + .Columns.Item(j).Width
                        Next j
                        For j = 0 To TGyo - 1
                            Top = Top + .Rows.Item(j).Height
                        Next j
                        'コンボの配置
                        Cmb_TKK40(k).Left = Left
                        Cmb_TKK40(k).Top = Top
                        Cmb_TKK40(k).Width = .Columns.Item(TRet).Width

                        Cmb_TKK40(k).Visible = True
                        Cmb_TKK40(k).Enabled = True

                        Cmb_TKK40(k).Focus()

                    End With
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the same combo overlay as a double-click. It reacts to a digit or space typed while
    ''' column 1 is current, under the same sw_TKK and positive column-0 conditions. The key itself
    ''' is not marked handled.
    ''' </summary>
    Private Sub GridofTKNum_KeyPress(sender As Object, e As KeyPressEventArgs) Handles GridofTKNum01.KeyPress, GridofTKNum00.KeyPress
        Dim p As AEC_GRID = sender
        Dim Index As Integer
        Dim i As Integer
        Dim s As String
        Dim Left As Single, Top As Single, k As Integer


        Index = P_Index

        k = Val(Mid(p.Name, 13, 1))

        If Blgdata.JBK.RC(Index).sw_TKK Then

            If (e.KeyChar >= "0"c And e.KeyChar <= "9"c Or e.KeyChar = " "c) AndAlso
                p.CurrentCell.ColumnIndex = 1 Then

                If (p.CurrentCell.Value <> "──" _
                    Or p.CurrentCell.Value <> "") _
                    And Val(p.Rows(p.CurrentCell.RowIndex).Cells(0).Value) > 0 Then

                    s = p.CurrentCell.Value
                    For i = 0 To Cmb_TKK40(k).Items.Count - 1
                        If s = Cmb_TKK40(k).Items.Item(i) Then
                            Exit For
                        End If
                    Next
                    If i = Cmb_TKK40(k).Items.Count Then
                        i = 0
                    End If

                    Cmb_TKK40(k).Text = Cmb_TKK40(k).Items.Item(i)

                    '選択中のセルのインデックスを得る
                    TGyo = p.CurrentCell.RowIndex
                    TRet = p.CurrentCell.ColumnIndex
                    '選択されたセルならば、セルに合わせてコンボの表示位置を決定する
                    With p
                        '配置の基準を決定する
                        '開始部
                        Left = .Left + .RowHeadersWidth
                        Top = .Top

                        For i = 0 To TRet - 1
                            Left = Left + .Columns.Item(i).Width
                        Next i
                        For i = 0 To TGyo - 1
                            Top = Top + .Rows.Item(i).Height
                        Next i
                        'コンボの配置
                        Cmb_TKK40(k).Left = Left
                        Cmb_TKK40(k).Top = Top
                        Cmb_TKK40(k).Width = .Columns.Item(TRet).Width

                        Cmb_TKK40(k).Visible = True
                        Cmb_TKK40(k).Enabled = True

                        Cmb_TKK40(k).Focus()

                    End With
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Enter hides and disables the combo and returns focus to its grid. k comes from the name text
    ''' starting at character 10, minus 1; for Cmb_TK0312 that text is "2", so k = 1.
    ''' </summary>
    Private Sub Cmb_TK0311_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Cmb_TK0312.KeyPress, Cmb_TK0311.KeyPress
        Dim c As AEC_ComboBox = sender
        Dim Index As Integer
        Dim k As Integer

        Index = P_Index

        k = CInt(Val(Mid(c.Name, 10)) - 1)

        If e.KeyChar = Chr(13) Then
            c.Visible = False
            c.Enabled = False

            GridofTKNm_Hr(k).Focus()

        End If
    End Sub

    ''' <summary>
    ''' Hides the combo and copies its text into the grid cell recorded in TGyo/TRet. Those fields
    ''' must have been set by the double-click or key-press handler for this grid.
    ''' </summary>
    Private Sub Cmb_TK0311_Leave(sender As Object, e As EventArgs) Handles Cmb_TK0312.Leave, Cmb_TK0311.Leave
        Dim c As AEC_ComboBox = sender

        Dim Index As Integer
        Dim k As Integer

        Index = P_Index

        k = CInt(Val(Mid(c.Name, 10)) - 1)


        c.Visible = False
        c.Enabled = False


        ' The text is taken from Cmb_TKK40(k), the combo placed by the grid handlers, and written
        ' into grid k at the stored row and column.
        GridofTKNm_Hr(k).Rows(TGyo).Cells(TRet).Value = Cmb_TKK40(k).Text

    End Sub

    ''' <summary>
    ''' When an edit ends, the grid rows are compacted, column 1 is locked on every row and the beam
    ''' is redrawn from both grids.
    ''' </summary>
    Private Sub GridofTKNum00_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GridofTKNum01.CellEndEdit, GridofTKNum00.CellEndEdit

        Dim g As AEC_GRID = sender
        Dim Index As Integer
        Dim k As Integer, i As Integer

        Index = P_Index
        k = Val(Mid(g.Name, 13, 1))


        Call Set_Grid_TKNum_Hr_Data_Sort(g, Index, k, e.RowIndex)

        For i = 0 To g.Rows.Count - 1
            g.Rows(i).Cells(1).ReadOnly = True
        Next

        Call Draw_BK.DrawHari(Pic_bm, Pic_gm, GridofTKNm_Hr(0), GridofTKNm_Hr(1), Cmb_gm_Hr.Text)


    End Sub


    ''' <summary>
    ''' Compacts grid p so that rows with a positive column-0 value are moved up over gaps. Rows are
    ''' moved in GridofTKNm_Hr(p), while header numbers and locks are applied to Grid.
    ''' </summary>
    Private Sub Set_Grid_TKNum_Hr_Data_Sort(Grid As AEC_GRID, Index As Integer, p As Integer, RowIndex As Integer)
        Dim i As Integer, j As Integer
        Dim NullGyo As Integer
        ' InputGrid starts with one slot and is grown with ReDim Preserve as gap rows are found.
        Dim InputGrid() As Integer = {0}
        Dim InputNum As Integer

        InputNum = 0
        ' NullGyo ends as the count of rows before the run of trailing zero or blank rows. With
        ' column-0 values 2, 0, 3, 0, 0, 0 it is 3.
        NullGyo = GridofTKNm_Hr(p).Rows.Count
        For i = GridofTKNm_Hr(p).Rows.Count - 1 To 0 Step -1
            If Val(GridofTKNm_Hr(p).Rows(i).Cells(0).Value) <> 0 Then
                Exit For
            End If
            NullGyo = NullGyo - 1
        Next i

        ' Gap rows inside that range are collected; in the example InputGrid = {1}.
        For i = 0 To NullGyo - 1
            If Val(GridofTKNm_Hr(p).Rows(i).Cells(0).Value) <= 0 Then
                ReDim Preserve InputGrid(InputNum)
                InputGrid(InputNum) = i
                InputNum = InputNum + 1
            End If
        Next

        ' Trailing rows with no positive value are cleared in both columns.
        For i = NullGyo To GridofTKNm_Hr(p).RowCount - 1
            If Val(GridofTKNm_Hr(p).Rows(i).Cells(0).Value) <= 0 Then
                GridofTKNm_Hr(p).Rows(i).Cells(0).Value = ""
                GridofTKNm_Hr(p).Rows(i).Cells(1).Value = ""
            End If

        Next

        If InputNum > 0 Then

            ' Gaps are closed from the last to the first, so earlier indices in InputGrid still
            ' point at unshifted rows. In the example row 1 takes row 2's values and row 2 takes
            ' the already blank row 3, leaving 2, 3 and then blanks.
            For i = InputNum - 1 To 0 Step -1
                For j = InputGrid(i) To NullGyo - 1
                    ' On the last grid row there is no row below to copy from, so it is blanked
                    ' instead.
                    If j <> GridofTKNm_Hr(p).Rows.Count - 1 Then
                        GridofTKNm_Hr(p).Rows(j).Cells(0).Value = GridofTKNm_Hr(p).Rows(j + 1).Cells(0).Value
                        GridofTKNm_Hr(p).Rows(j).Cells(1).Value = GridofTKNm_Hr(p).Rows(j + 1).Cells(1).Value
                    Else
                        GridofTKNm_Hr(p).Rows(j).Cells(0).Value = ""
                        GridofTKNm_Hr(p).Rows(j).Cells(1).Value = ""
                    End If
                Next j
            Next i

            ' Non-empty rows get the header 1, 2, ... by position. This and the column-1 lock run
            ' only when at least one gap was closed.
            For i = 0 To Grid.Rows.Count - 1
                If Grid.Rows(i).Cells(0).Value <> "" Then
                    Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
                Else
                    Grid.Rows(i).HeaderCell.Value = ""
                End If
            Next

            For i = 0 To Grid.Rows.Count - 1
                Grid.Rows(i).Cells(1).ReadOnly = True
            Next
        End If


    End Sub

    ''' <summary>
    ''' When a positive count is typed into column 0 and column 1 is still blank, column 1 is filled
    ''' in automatically. It gets "──" when sw_TKK is 0, or otherwise the Cmb_TKK40(k) item whose
    ''' index is stored in TKKN of the current Hr entry.
    ''' </summary>
    Private Sub GridofTKNum00_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles GridofTKNum01.CellValueChanged, GridofTKNum00.CellValueChanged
        Dim Grid As AEC_GRID, Index As Integer
        Dim i As Integer, n As Integer, k As Integer

        Grid = sender
        Index = P_Index

        If Grid.ColumnCount = 0 Or Grid.RowCount = 0 Then
            Exit Sub
        End If


        ' HRNm(Index).p is built by Set_p_Num; until then there is no position to map, so nothing
        ' is filled in.
        If HRNm(Index).p Is Nothing Then
            Exit Sub
        End If

        k = Val(Mid(Grid.Name, 13, 1))
        ' n maps the stored combo selection to an index into Hr. cmb_HR_Nm(Index) must therefore
        ' be a valid index into p whenever a cell changes.
        n = HRNm(Index).p(cmb_HR_Nm(Index))

        If e.ColumnIndex = 0 And e.RowIndex >= 0 Then

            If Val(Grid.Rows(e.RowIndex).Cells(0).Value) > 0 And Grid.Rows(e.RowIndex).Cells(1).Value = "" Then

                'データ自動設定OK　090219
                If Blgdata.JBK.RC(Index).sw_TKK = 0 Then

                    Grid.Rows(e.RowIndex).Cells(1).Value = "──"

                Else
                    '主筋納め段
                    Grid.Rows(e.RowIndex).Cells(1).Value _
                        = Cmb_TKK40(k).Items(Blgdata.JBK.RC(Index).Hr(n).TKKN(k, e.RowIndex))
                End If

            End If

        End If

        ' Column 1 is locked on every row after any change, so it is changed only through the
        ' combo overlay.
        For i = 0 To Grid.Rows.Count - 1
            Grid.Rows(i).Cells(1).ReadOnly = True
        Next

    End Sub


    ''' <summary>
    ''' The digit at character 10 of the button name picks the action on Cmb_gm_Hr. 0 selects the
    ''' first item, 1 the previous item, 2 the next item and 3 the last item. Previous and next are
    ''' clamped to the list; with 5 items at index 4, "next" stays at 4.
    ''' </summary>
    Private Sub Btn_gm0310_Click(sender As Object, e As EventArgs) Handles Btn_gm0310.Click, Btn_gm0311.Click, Btn_gm0312.Click, Btn_gm0313.Click
        Dim i As Integer
        Dim n As Integer

        Dim b As Button = sender
        Dim Index As Integer

        Index = P_Index

        i = CInt(Val(Mid(b.Name, 10, 1)))
        n = Cmb_gm_Hr.SelectedIndex

        Select Case i
            Case 0
                n = 0
            Case 1
                n = n - 1
                If n < 0 Then
                    n = 0
                End If
            Case 2
                n = n + 1
                If n >= Cmb_gm_Hr.Items.Count Then
                    n = Cmb_gm_Hr.Items.Count - 1
                End If
            Case 3
                n = Cmb_gm_Hr.Items.Count - 1
        End Select
        ' Setting SelectedIndex to a different value raises the combo's SelectedIndexChanged
        ' event, so any handler attached to Cmb_gm_Hr runs from here.
        Cmb_gm_Hr.SelectedIndex = n

    End Sub

End Class
