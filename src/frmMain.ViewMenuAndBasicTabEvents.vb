' Handles events on the main form: checking and formatting the basic-condition text boxes, editing
' the two pile-position grids, redrawing pictures from the combos and options, the view menus that
' open or close the list and schematic windows, help buttons, and two BackgroundWorker routines
' that run report programs or read calculation results. The grids keep a distance per row in step
' with the cumulative position arrays T_Pos and Y_Pos. CellClick, CellEndEdit and CellEnter store
' the 1-based current row in T_RealP or Y_RealP, and CellLeave later reads it. Display refreshes
' depend on the menu Checked flags and on Sel_TabC_Index/Sel_TabP_Index.
Imports System.ComponentModel
Imports System.Threading

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '********************************************************************************
    '*  機能        : 条件データのチェック処理   　Txt_Gm00(00～19)
    '********************************************************************************
    Private Sub Txt_gm_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                Txt_gm0001.Leave, Txt_gm0002.Leave, Txt_gm0003.Leave, Txt_gm0004.Leave, _
                Txt_gm0005.Leave, Txt_gm0006.Leave, Txt_gm0007.Leave, Txt_gm0008.Leave, Txt_gm0009.Leave, _
                Txt_gm0010.Leave, Txt_gm0011.Leave, Txt_gm0012.Leave, Txt_gm0013.Leave, Txt_gm0014.Leave, _
                Txt_gm0015.Leave, Txt_gm0016.Leave, Txt_gm0017.Leave, Txt_gm0018.Leave, Txt_gm0019.Leave

        Dim Txt_gm As TextBox
        Dim Temp As Integer
        Dim TabP_Index As Integer
        Dim TabC_Index As Integer

        Txt_gm = CType(sender, System.Windows.Forms.TextBox)

        ' "Txt_gm" is six characters, so the text from the seventh character on is the number,
        ' e.g. "Txt_gm0012" gives "0012", which is 12.
        Temp = CInt(Mid(Txt_gm.Name, 7))

        ' The hundreds give the tab page and the rest gives the box on that page, e.g. 12 gives
        ' page 0 and box 12.
        TabP_Index = Int(Temp / 100)

        TabC_Index = Temp - (TabP_Index * 100)

        MD_TXT_SEL_FLG = False

        Select Case TabP_Index

            Case 0

                Select Case TabC_Index

                    Case 0 To 9, 12 To 19
                        ' Boxes 10 and 11 are left out here because they hold pile counts, not
                        ' values to format.
                        Leave_Txt_gm00(TabC_Index)


                    Case 10, 11
                        ' Box 10 maps to 0 and box 11 maps to 1.
                        Set_KuiCount_Data(TabC_Index - 10)

                End Select

            Case 1

            Case 2

                Select Case TabC_Index
                    Case 3
                        ' Val reads only the leading number, so "12abc" stores 12 and text with no
                        ' leading number stores 0.
                        Blgdata.JBK.Bn_Atsu = Val(Txt_gm.Text)

                    Case 4 To 7
                        Blgdata.JBK.Bn_Atsu_T(TabC_Index - 4) = Val(Txt_gm.Text)

                End Select

            Case 3
            Case 4
            Case 5
            Case 6
            Case 7
            Case 8
            Case 9
        End Select

    End Sub

    '********************************************************************************
    '*  機能        : 条件データ(1～9,12,13,14,15～18,19)の値そのままでは、他の処理結果を
    '*                得る場合に不適切な時にそのままとする値にする
    '********************************************************************************
    Private Sub Leave_Txt_gm00(ByVal Index As Integer)

        '数値データの場合
        If IsNumeric(Txt_gm00(Index).Text) = False Then
            ' A non-numeric entry is replaced first, so the checks and formatting below always
            ' work on a number.
            Txt_gm00(Index).Text = "0"                                                    '０にする
            AS_MSG_BOX.AS_MSG("適切な値を入力して下さい", MsgBoxStyle.Exclamation, "注意", Nothing)       '警告メッセージ
        End If

        ' Boxes 12 and above, and boxes 1 and 2 below, must not be negative; a negative entry is
        ' reset to "0" with the same warning.
        If Index >= 12 Then
            If Val(Txt_gm00(Index).Text) < 0.0 Then
                Txt_gm00(Index).Text = "0"                                                '０にする
                AS_MSG_BOX.AS_MSG("適切な値を入力して下さい", MsgBoxStyle.Exclamation, "注意", Nothing)       '警告メッセージ
            End If
        End If
        If (Index = 1) Or (Index = 2) Then
            If Val(Txt_gm00(Index).Text) < 0.0 Then
                Txt_gm00(Index).Text = "0"                                                '０にする
                AS_MSG_BOX.AS_MSG("適切な値を入力して下さい", MsgBoxStyle.Exclamation, "注意", Nothing)       '警告メッセージ
            End If
        End If

        ' Index 0 and any index not listed keep their text unchanged, e.g. "2.5" becomes "2.500"
        ' for box 3 and "2.5" for box 14.
        Select Case Index
            Case 1 To 9, 12, 13
                Txt_gm00(Index).Text = Format(Val(Txt_gm00(Index).Text), "#0.000")

            Case 14, 17 To 19
                Txt_gm00(Index).Text = Format(Val(Txt_gm00(Index).Text), "#0.0")

            Case 15, 16
                Txt_gm00(Index).Text = Format(Val(Txt_gm00(Index).Text), "##0.000")

            Case Else

        End Select

        ' A change to the length, width or opening refreshes the shared size values and the
        ' drawing before the pile counts are reset.
        If Index = 1 Or Index = 2 Or Index = 5 Then

            cLength = Val(Txt_gm0001.Text)
            cWidth = Val(Txt_gm0002.Text)
            W_Wide = Val(Txt_gm0005.Text)
            ' The frame is redrawn with the new sizes before the list windows are refreshed, so
            ' the windows show the updated shape.
            DrawBlock_Knt_Pos(Pic_bm(0), Pic_gm(0), frmM_JbkHri.Cmb_gm030, frmM_JbkHri.Chk_gm030, 1, 1, 33.0!, 7.0!)

            '一覧表表示
            If MenuItem_Dsp_KuiPos.Checked = True And Sel_TabC_Index >= 0 Then
                frmDsp_Show(True, True)
            End If
            If MenuItem_Dsp_Moshiki.Checked = True Then
                frmDsp_Show(True, True)
            End If
            ' Both pile counts are set only when length and width are both positive; with either
            ' at 0 the counts stay as they were.
            If (Val(Txt_gm0001.Text) > 0 And Val(Txt_gm0002.Text) > 0) Then
                Call Set_KuiCount_Data(0)                                                                       '配列本数設定
                Call Set_KuiCount_Data(1)                                                                       '配列本数設定
            End If
            Call Chk_Sanbashi_Tab_Data()
        End If


    End Sub

    '********************************************************************************
    '*  機能        : 　全体形状タブのTextの有効無効を設定
    '********************************************************************************
    Private Sub Txt_gm0001_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                                    Txt_gm0001.TextChanged, Txt_gm0002.TextChanged, Txt_gm0005.TextChanged

        ' The second page of the overall-shape tab can be used only when length and width are both
        ' above 0, e.g. 10 and 0 disables it.
        If (Val(Txt_gm0001.Text) > 0 And Val(Txt_gm0002.Text) > 0) Then
            Tab_gm(0).TabPages(1).Enabled = True
        Else
            Tab_gm(0).TabPages(1).Enabled = False
        End If
        ' These values are refreshed on every keystroke, so drawings made before the box loses
        ' focus already use the typed sizes.
        cLength = Val(Txt_gm0001.Text)                                 '全長
        cWidth = Val(Txt_gm0002.Text)                               '全幅
        W_Wide = Val(Txt_gm0005.Text)                                   '開き寸法

    End Sub


    '********************************************************************************
    '*  機能        : 一次杭位置表セルをクリックした処理
    '********************************************************************************
    Private Sub GridofPile0_CellClick(ByVal sender As Object, _
                                      ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles _
                GridofPile0.CellClick, GridofPile1.CellClick

        ' This local variable has the same name as the grid control and hides it inside this
        ' method, so the array GridofPile(Index) is used to reach the grid.
        Dim GridofPile0 As AEC_GRID
        Dim Index As Integer

        '変更されたグリッド
        GridofPile0 = CType(sender, AEC_GRID)

        ' "GridofPile" is ten characters, so the eleventh character is the grid number:
        ' "GridofPile1" gives 1.
        Index = Val(Mid(GridofPile0.Name, 11))

        If Index = 0 Then '座標
            ' RowIndex starts at 0 and the stored row starts at 1, so the first row gives T_RealP
            ' = 1.
            T_RealP = GridofPile(Index).CurrentCell.RowIndex + 1
        Else '基礎梁方向
            Y_RealP = GridofPile(Index).CurrentCell.RowIndex + 1

        End If
    End Sub

    '********************************************************************************
    '*  機能  : セル編集完了イベント処理
    '********************************************************************************
    Private Sub GridofPile0_CellEndEdit(ByVal sender As Object, _
                                        ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles _
                GridofPile0.CellEndEdit, GridofPile1.CellEndEdit

        Dim GridofPile0 As AEC_GRID
        Dim Index As Integer

        '変更されたグリッド
        GridofPile0 = CType(sender, AEC_GRID)

        Index = Val(Mid(GridofPile0.Name, 11))

        If Index = 0 Then '座標
            ' Setting the row again after an edit keeps T_RealP and Y_RealP correct for the
            ' CellLeave that follows.
            T_RealP = GridofPile(Index).CurrentCell.RowIndex + 1
        Else '基礎梁方向
            Y_RealP = GridofPile(Index).CurrentCell.RowIndex + 1

        End If
    End Sub

    '********************************************************************************
    '*  機能  : セルにフォーカスが移った時　杭位置を描画
    '********************************************************************************
    Private Shadows Sub GridofPile0_CellEnter(ByVal sender As Object, _
                                              ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles _
            GridofPile0.CellEnter, GridofPile1.CellEnter

        Dim GridofPile0 As AEC_GRID
        Dim Index As Integer

        '変更されたグリッド
        GridofPile0 = CType(sender, AEC_GRID)
        Index = Val(Mid(GridofPile0.Name, 11))

        'フレームを書く
        DrawBlock_Knt_Pos(Pic_bm(0), Pic_gm(0), frmM_JbkHri.Cmb_gm030, frmM_JbkHri.Chk_gm030, 1, 1, 33.0!, 7.0!)

        If Index = 0 Then '座標
            '全長、全幅寸法を書く
            T_RealP = GridofPile(Index).CurrentCell.RowIndex + 1
            ' A 0 for the other axis draws only the dimensions along the grid being edited.
            Draw_BK.DrawKuiSunpo(T_RealP, 0, Pic_bm(0), Pic_gm(0))
        Else '基礎梁方向
            '全長、全幅寸法を書く
            Y_RealP = GridofPile(Index).CurrentCell.RowIndex + 1
            Draw_BK.DrawKuiSunpo(0, Y_RealP, Pic_bm(0), Pic_gm(0))
        End If

        DrawC_KuiPos(Index, Pic_bm(0))             '杭位置

        '一覧表表示
        If MenuItem_Dsp_KuiPos.Checked = True And Sel_TabC_Index >= 0 Then
            ' The list window is refreshed only when its menu is checked and a tab is selected.
            ' With sw_KntPos at 0 the list is cleared instead of loaded.
            frmDsp_Show(True, True)                                                                     '一覧表
            If sw_KntPos <> 0 Then
                frmBKDsp.Get_KuiPos_Data(Sel_TabC_Index, Sel_TabP_Index)                                '杭位置
            Else
                frmBKDsp.Dsp_Clear()                                                                    'クリア
            End If
        End If
        If MenuItem_Dsp_Moshiki.Checked = True Then
            frmDsp_Show(True, True)                                                                     '一覧表
            If sw_KntPos <> 0 Then
                ' Passes -1 for the last two arguments, as the schematic menu handler does.
                frmMSK.Get_Sanbashi_Data(Sel_TabC_Index, Sel_TabP_Index, -1, -1)                        '杭位置
            End If
        End If
    End Sub
    '********************************************************************************
    '*  機能  : 一次杭位置表から他の場所に移った時　新しい値に変換
    '********************************************************************************
    Private Shadows Sub GridofPile0_CellLeave(ByVal sender As Object, _
                                              ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles _
    GridofPile0.CellLeave, GridofPile1.CellLeave

        Dim GridofPile0 As AEC_GRID
        Dim Index As Integer

        '変更されたグリッド
        GridofPile0 = CType(sender, AEC_GRID)
        Index = Val(Mid(GridofPile0.Name, 11))
        ' A grid with no piles has no positions to check.
        If Kui_P(Index) = 0 Then Exit Sub

        '位置が変更されたか
        If Index = 0 Then
            '座標の時
            Moji = Val(GridofPile(Index).Rows(T_RealP - 1).Cells(0).EditedFormattedValue)
            ' Row r holds T_Pos(r) - T_Pos(r-1). A distance is rejected if it is negative or if it
            ' moves past the next position by 0.001 or more. And binds tighter than Or, so the
            ' tolerance applies only to the upper bound. Example: with T_Pos 0, 2, 5 and row 1,
            ' entering 6 gives 0+6 > 5 and |5-0-6| = 1, so it is rejected with "0～5".
            If Val(Moji) < 0 Or _
                        T_Pos(T_RealP - 1) > T_Pos(T_RealP - 1) + Val(Moji) Or _
                        T_Pos(T_RealP + 1) < T_Pos(T_RealP - 1) + Val(Moji) And Math.Abs(T_Pos(T_RealP + 1) - T_Pos(T_RealP - 1) - Val(Moji)) >= 0.001 Then
                ' The lower bound always works out to 0, and the upper bound is the gap to the
                ' next position.
                Moji = CStr(T_Pos(T_RealP - 1) - T_Pos(T_RealP - 1)) + "～" + CStr(T_Pos(T_RealP + 1) - T_Pos(T_RealP - 1)) + "の範囲で入力して下さい"
                AS_MSG_BOX.AS_MSG(Moji, MsgBoxStyle.OkOnly, "メッセージ", Nothing)
                ' CellEndEdit has already run (Mono), so the stored distance is put back here,
                ' e.g. T_Pos(2)=3.2, T_Pos(1)=2.0 gives "1.200".
                GridofPile(Index).Rows(T_RealP - 1).Cells(0).Value = Format(T_Pos(T_RealP) - T_Pos(T_RealP - 1), "#0.000")
                GridofPile(Index).Focus()
                Exit Sub
            End If
            ' The first row is compared only with the next position, the last row only with the
            ' previous one, and middle rows with both. Comparing with the previous position means
            ' a distance of 0 counts as a duplicate.
            If T_RealP = 1 Then 'クリックしたのが最初？
                If T_Pos(T_RealP + 1) = T_Pos(T_RealP - 1) + Val(Moji) Then '新しい値と次の値が等しいとエラー
                    Jufuku(0) = 1
                End If
            ElseIf T_RealP = Kui_P(0) Then 'クリックしたのが最後？
                If T_Pos(T_RealP - 1) = T_Pos(T_RealP - 1) + Val(Moji) Then  '新しい値と前の値が等しいとエラー
                    Jufuku(0) = 1
                End If
            Else '中間
                If T_Pos(T_RealP - 1) = (T_Pos(T_RealP - 1) + Val(Moji)) Or _
                        T_Pos(T_RealP + 1) = T_Pos(T_RealP - 1) + Val(Moji) Then  '新しい値と前または次の値が等しいとエラー
                    Jufuku(0) = 1
                End If
            End If

            ' The flag is cleared after the warning, so the next leave starts without a duplicate.
            If Jufuku(0) = 1 Then  '新しい値と重複した時
                Moji = "同じ位置に配置することはできません"
                AS_MSG_BOX.AS_MSG(Moji, MsgBoxStyle.OkOnly, "メッセージ", Nothing)
                GridofPile(Index).Rows(T_RealP - 1).Cells(0).Value = Format(T_Pos(T_RealP) - T_Pos(T_RealP - 1), "#0.000")
                GridofPile(Index).Focus()
                Jufuku(0) = 0
                Exit Sub
            End If
            '距離の表を書く
            GridofPile(Index).Rows(T_RealP - 1).Cells(0).Value = Format(Val(Moji), "#0.000")
            '位置の更新
            T_Pos(T_RealP) = T_Pos(T_RealP - 1) + Val(Moji)
            '次の行の値を変更
            If T_RealP < GridofPile(Index).RowCount Then GridofPile(Index).Rows(T_RealP).Cells(0).Value = Format(T_Pos(T_RealP + 1) - T_Pos(T_RealP), "#0.000")

        Else

            '基礎梁方向の時
            Moji = Val(GridofPile(Index).Rows(Y_RealP - 1).Cells(0).EditedFormattedValue)
            ' Uses the same range rule as the coordinate grid, but focus is not returned to the
            ' grid.
            If Val(Moji) < 0 Or _
                Y_Pos(Y_RealP - 1) > Y_Pos(Y_RealP - 1) + Val(Moji) Or _
                Y_Pos(Y_RealP + 1) < Y_Pos(Y_RealP - 1) + Val(Moji) And Math.Abs(Y_Pos(Y_RealP + 1) - Y_Pos(Y_RealP - 1) - Val(Moji)) >= 0.001 Then
                Moji = CStr(Y_Pos(Y_RealP - 1) - Y_Pos(Y_RealP - 1)) + "～" + CStr(Y_Pos(Y_RealP + 1) - Y_Pos(Y_RealP - 1)) + "の範囲で入力して下さい"
                AS_MSG_BOX.AS_MSG(Moji, MsgBoxStyle.OkOnly, "メッセージ", Nothing)
                GridofPile(Index).Rows(Y_RealP - 1).Cells(0).Value = Format(Y_Pos(Y_RealP) - Y_Pos(Y_RealP - 1), "#0.000")
                Exit Sub
            End If

            ' Here a duplicate only sets Jufuku(1); no message is shown, and the value is still
            ' stored below.
            If Jufuku(0) = 0 And Jufuku(1) = 0 Then                     '重複があるかを調べていないとき
                If Y_Pos(Y_RealP - 1) = (Y_Pos(Y_RealP - 1) + Val(Moji)) Or _
                        Y_Pos(Y_RealP + 1) = Y_Pos(Y_RealP - 1) + Val(Moji) Then  '新しい値と前または次の値が等しいとエラー
                    Jufuku(1) = 1
                End If
            End If

            '距離の表を書く
            GridofPile(Index).Rows(Y_RealP - 1).Cells(0).Value = Format(Val(Moji), "#0.000")

            '位置の更新
            Y_Pos(Y_RealP) = Y_Pos(Y_RealP - 1) + Val(Moji)
            If Y_RealP < GridofPile(Index).RowCount Then GridofPile(Index).Rows(Y_RealP).Cells(0).Value = Format(Y_Pos(Y_RealP + 1) - Y_Pos(Y_RealP), "#0.000")

        End If
        ' After either grid changes, the drawing and the open windows are refreshed, and then
        ' Set_Knt_Pos is called on frmM_JbkHri.
        DrawBlock_Knt_Pos(Pic_bm(0), Pic_gm(0), frmM_JbkHri.Cmb_gm030, frmM_JbkHri.Chk_gm030, 1, 1, 33.0!, 7.0!)

        '一覧表表示
        If MenuItem_Dsp_KuiPos.Checked = True And Sel_TabC_Index >= 0 Then frmDsp_Show(True, True) '一覧表
        If MenuItem_Dsp_Moshiki.Checked = True Then frmDsp_Show(True, True)

        frmM_JbkHri.Set_Knt_Pos()                                       '杭位置の設定

    End Sub

    '********************************************************************************
    '*  機能        : 杭頭条件・杭先端条件
    '********************************************************************************
    Private Sub Cmb_gm0001_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                Cmb_gm0001.Enter, Cmb_gm0002.Enter

        Dim Tmp As Integer
        Dim ComboBox0 As ComboBox

        ComboBox0 = CType(sender, ComboBox)

        ' "Cmb_gm0002" gives "0002", which is 2; 1 is the pile-head combo and the other is the
        ' pile-tip combo.
        Tmp = Val(Mid(ComboBox0.Name, 7))

        If Tmp = 1 Then                                                             '杭頭条件
            ' -1 is passed for the condition that is not being shown.
            Call Draw_BK.DrawKetsugo_Joken(Pic_bm(1), Pic_gm(1), ComboBox0.SelectedIndex, -1)
        Else                                                                        '杭先端条件
            Call Draw_BK.DrawKetsugo_Joken(Pic_bm(1), Pic_gm(1), -1, ComboBox0.SelectedIndex)
        End If

    End Sub

    '********************************************************************************
    '*  機能        : 杭頭条件・杭先端条件
    '********************************************************************************
    Private Sub Cmb_gm0001_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                                    Cmb_gm0001.SelectedIndexChanged, Cmb_gm0002.SelectedIndexChanged

        Dim Tmp As Integer
        Dim ComboBox0 As ComboBox

        ComboBox0 = CType(sender, ComboBox)

        Tmp = Val(Mid(ComboBox0.Name, 7))

        If Tmp = 1 Then
            ' Uses the same drawing as on Enter, so the picture matches the combo both when it
            ' gets focus and when it changes.
            Call Draw_BK.DrawKetsugo_Joken(Pic_bm(1), Pic_gm(1), ComboBox0.SelectedIndex, -1)
        Else
            Call Draw_BK.DrawKetsugo_Joken(Pic_bm(1), Pic_gm(1), -1, ComboBox0.SelectedIndex)
        End If

    End Sub

    '********************************************************************************
    '*  機能        : 鉛直地震時必要
    '********************************************************************************
    Private Sub Opt_gm0008_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_gm0009.CheckedChanged, Opt_gm0008.CheckedChanged
        '杭先端条件

        Gpb_gm0008.Enabled = Opt_gm0008.Checked
        ' The group box is usable only with Opt_gm0008 checked, while the tip combo and its label
        ' are usable only with Opt_gm0009 checked.
        Cmb_gm0002.Enabled = Opt_gm0009.Checked
        Label12.Enabled = Opt_gm0009.Checked

    End Sub

    '********************************************************************************
    '*  機能        : 設計時状態
    '********************************************************************************
    Private Sub Chk_gm0001_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_gm0001.CheckedChanged
        'オプション処理 
        Call Chk_Sanbashi_Tab_Data()

    End Sub

    '********************************************************************************
    '*　　機能: 許容応力度または降伏応力度のどちらかを作用させる
    '********************************************************************************
    Private Sub Opt_gm0000_CheckedChanged(ByVal sender As Object, _
                                      ByVal e As System.EventArgs) Handles Opt_gm0000.CheckedChanged, Opt_gm0001.CheckedChanged, Opt_gm0002.CheckedChanged

        ' PHまたは、杭先端
        If Opt_gm0000.Checked = True Then                              'PH
            ' Only Opt_gm0000 gives sw_Gnk = 0; either of the other two options gives 1.
            sw_Gnk = 0
            Label34.Text = "許容応力度"
        Else                                                        '杭先端
            sw_Gnk = 1
            Label34.Text = "降伏応力度"
        End If
        ' The strength box and its labels can be edited only when Opt_gm0000 is checked.
        Txt_gm0019.Enabled = Opt_gm0000.Checked             '杭先端耐力
        Label34.Enabled = Opt_gm0000.Checked
        Label36.Enabled = Opt_gm0000.Checked
        Call Chk_Sanbashi_Tab_Data()


    End Sub

    '********************************************************************************
    '*   機能      : 全体形状のタブでフォーカスを他に移した時
    '********************************************************************************
    Private Shadows Sub Tab_C000_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tab_C000.SelectedIndexChanged

        '全体形状の時
        If Tab_gm(0).SelectedIndex = 2 Then
            ' On page 2, the opening group can be used only when the opening width is above 0;
            ' text that is not a number counts as 0.
            If Val(Txt_gm0005.Text) <= 0 Then
                Gpb_gm0007.Enabled = False                              '開き寸法なし
            Else
                Gpb_gm0007.Enabled = True                               '開き寸法あり
            End If
        End If
    End Sub

    '********************************************************************************
    '*   機能      : フォーカスを他に移した時　杭位置　杭座標
    '********************************************************************************
    Private Shadows Sub Tab_C_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        Tab_C000.SelectedIndexChanged, Tab_C007.SelectedIndexChanged

        Dim Tab As TabControl

        Tab = CType(sender, TabControl)

        ' Without this guard, SelectedTab is Nothing on a tab control with no pages.
        If Tab.TabPages.Count > 0 Then
            ' Get_Tab_Index_Data is called with the control name and the selected page name before
            ' the Sel_ indices are read below.
            Get_Tab_Index_Data(Tab.Name, Tab.SelectedTab.Name)

            If MenuItem_Dsp_KuiPos.Checked = True And Sel_TabC_Index >= 0 Then
                frmDsp_Show(True, True)                                                                     '一覧表
                If sw_KntPos <> 0 Then
                    frmBKDsp.Get_KuiPos_Data(Sel_TabC_Index, Sel_TabP_Index)                                '杭位置
                Else
                    frmBKDsp.Dsp_Clear()                                                                    'クリア
                End If
            End If

        End If

    End Sub

#Region "【コマンドライン用】帳票プレビュー処理"
    '********************************************************************************
    '*  機能      : ProgressDialog.runWorkerAsync　を実行時、最初に呼ばれる処理
    '********************************************************************************
    Private Sub ProgressDialog_DoWork(ByVal sender As Object, _
                                     ByVal e As System.ComponentModel.DoWorkEventArgs)

        ' This runs on the worker thread, so progress is sent through ReportProgress instead of
        ' touching controls.
        Dim backgroundWorker As BackgroundWorker = CType(sender, BackgroundWorker)
        Dim Process As Process
        Dim Ptn As Integer

        Ptn = 0

        backgroundWorker.ReportProgress(0, "帳票作成中")
        '柱脚チェックシートの実行
        Process = Process.Start("RCChkList.exe")
        ' Each program is waited for before the next one starts, so the reports run one after
        ' another.
        Process.WaitForExit()
        Process.Close()
        Process.Dispose()
        Thread.Sleep(100)
        ' Progress goes 0, 1, 2 for the first programs, then i + 3 for the four loop passes,
        ' ending at 6.
        backgroundWorker.ReportProgress(1, "帳票作成中")

        Process = Process.Start("RCPrint_FB.exe")
        Process.WaitForExit()
        Process.Close()
        Process.Dispose()
        Thread.Sleep(100)
        backgroundWorker.ReportProgress(2, "帳票作成中")

        ' When KPtn(1) is 0 the loop is skipped and progress jumps straight to 6.
        If Blgdata.Kihon.KPtn(1) = 0 Then
            backgroundWorker.ReportProgress(6, "帳票作成中")
        Else

            For i As Integer = 0 To 3
                '柱脚データの読み込み
                Call FILE_IO_HR.Read_HRpData(i)
                ' A report is printed only when both the saved switch and the loaded data mark the
                ' entry as calculated.
                If Blgdata.Kihon.sw_Hr_Cal(i) <> 0 And FILE_IO_HR.Hek(i).CAL_FLG <> 0 Then
                    '帳票フラグの作成
                    Call File_IO.Print_PLT_HR_FLG(i, Ptn)
                    ' Ptn counts only printed entries, so the flags are numbered in order: if only
                    ' entries 1 and 3 print, they get 0 and 1.
                    Ptn += 1
                    Process = Process.Start("RCPrint_HR.exe")

                    Process.WaitForExit()
                    Process.Close()
                    Process.Dispose()
                End If
                Thread.Sleep(100)
                backgroundWorker.ReportProgress(i + 3, "帳票作成中")
            Next
        End If
        Thread.Sleep(100)

        ' 6 matches the last progress step.
        e.Result = 6

    End Sub
#End Region

#Region "計算結果を画面表示する場合"
    '********************************************************************************
    '*  機能      :  計算終了後計算結果を読込む場合
    '*  Description: Loads Calculation Result
    '********************************************************************************
    Private Sub ProgressDialog_DoWork_Disp_Rslt(ByVal sender As Object, _
                                                ByVal e As System.ComponentModel.DoWorkEventArgs)

        '計算書の計算結果表を作成
        Dim backgroundWorker As BackgroundWorker = CType(sender, BackgroundWorker)


        backgroundWorker.ReportProgress(0, "計算結果読込中")
        ' The working drive and folder are set so the relative file names below resolve under
        ' RCJ_PATH.
        ChDrive(RCJ_PATH)
        ChDir(RCJ_PATH)

        ' Any earlier result file is deleted before Run_RCFileCreate(1) runs. This and the
        ' deletion are outside the Try, so their errors are not turned into 999.
        If Dir("RCJ_WIN_SI.CAL") <> "" Then Kill("RCJ_WIN_SI.CAL")
        Run_RCFileCreate(1)
        Thread.Sleep(1)
        backgroundWorker.ReportProgress(1, "計算結果読込中")
        Try
            '共通で作成するファイルの読込
            Call Cal_Common_RT.Read_CalShgn()
            Call Cal_Common_RT.Read_EDT_HR()
            Thread.Sleep(1)
            backgroundWorker.ReportProgress(2, "計算結果読込中")
            '杭基礎リアルタイムの読込
            Call FILE_IO_FB.Read_Rslt_FB()
            Thread.Sleep(1)
            backgroundWorker.ReportProgress(3, "計算結果読込中")
            '柱脚リアルタイムの読込
            For i As Integer = 0 To 3
                Call FILE_IO_HR.Read_Rslt_HR(i)
                Thread.Sleep(1)
                ' Progress 3 is reported twice, once after the pile result and once for the first
                ' loop pass.
                backgroundWorker.ReportProgress(i + 3, "計算結果読込中")
            Next
            e.Result = 6
        Catch ex As Exception
            ' Any read failure gives 999 in place of 6, so the completion handler can tell the two
            ' results apart.
            e.Result = 999
        End Try

    End Sub
#End Region

#Region "ヘルプけんの設定"

    Private Sub Bt_Help_Click(ByVal sender As Object, _
                               ByVal e As System.EventArgs) Handles _
                               Bt_Help000.Click, _
                               Bt_Help001.Click, _
                               Bt_Help002.Click, _
                               Bt_Help070.Click

        Dim N_S As Integer, B_P As Integer
        Dim Button1 As Button


        Button1 = CType(sender, Button)

        ' Characters 8–9 and 10 of the name pick the help entry, e.g. "Bt_Help070" gives 7 and 0,
        ' and "Bt_Help001" gives 0 and 1.
        N_S = Val(Mid(Button1.Name, 8, 2))
        B_P = Val(Mid(Button1.Name, 10, 1))

        Process.Start(HlpEXE, HlpNm(N_S, B_P))

    End Sub

#End Region

    Private Sub frmMain_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The splash form is disposed once the main form is first shown.
        frmSplash.Dispose()
    End Sub

#Region "表示メニュー"
    '表示 (杭一覧表)
    Private Sub MenuItem_Dsp_KuiPos_Click(ByVal sender As System.Object, _
                                          ByVal e As System.EventArgs) Handles MenuItem_Dsp_KuiPos.Click

        ' Click only flips Checked; the work happens in CheckedChanged, so the toolbar button
        ' follows the same path.
        MenuItem_Dsp_KuiPos.Checked = Not (MenuItem_Dsp_KuiPos.Checked)

    End Sub

    Private Sub MenuItem_Dsp_KuiPos_CheckedChanged(sender As Object, e As EventArgs) Handles MenuItem_Dsp_KuiPos.CheckedChanged
        If MenuItem_Dsp_KuiPos.Checked = False Then
            ' The list form is closed only when its open flag is set.
            If frmBKDsp_Flg <> 0 Then frmBKDsp.Close()                '閉じる
        Else
            frmDsp_Show(True, True)                                                                     '一覧表
            If Sel_TabC_Index >= 0 Then
                If sw_KntPos <> 0 Then
                    frmBKDsp.Get_KuiPos_Data(Sel_TabC_Index, Sel_TabP_Index)                                '杭位置
                Else
                    frmBKDsp.Dsp_Clear()                                                                    'クリア
                End If
            End If
        End If

    End Sub

    '表示 (模式図)
    Private Sub MenuItem_Dsp_Moshiki_Click(ByVal sender As System.Object,
                                           ByVal e As System.EventArgs) Handles MenuItem_Dsp_Moshiki.Click

        MenuItem_Dsp_Moshiki.Checked = Not (MenuItem_Dsp_Moshiki.Checked)

    End Sub

    Private Sub MenuItem_Dsp_Moshiki_CheckedChanged(sender As Object, e As EventArgs) Handles MenuItem_Dsp_Moshiki.CheckedChanged
        ' Unlike the list menu, the schematic is loaded without checking Sel_TabC_Index.
        If MenuItem_Dsp_Moshiki.Checked = False Then
            If frmMSK_Flg <> 0 Then frmMSK.Close()                '閉じる
        Else
            frmDsp_Show(True, True)                                                                     '一覧表
            If sw_KntPos <> 0 Then
                frmMSK.Get_Sanbashi_Data(Sel_TabC_Index, Sel_TabP_Index, -1, -1)                        '杭位置
            End If
        End If
    End Sub

    '表示 (杭一覧表)
    Private Sub MenuItem_Dsp_KuiPos_Dt_Click(ByVal sender As System.Object,
            ByVal e As System.EventArgs) Handles _
            MenuItem_Dsp_KuiPos_00.Click,
            MenuItem_Dsp_KuiPos_01.Click,
            MenuItem_Dsp_KuiPos_02.Click,
            MenuItem_Dsp_KuiPos_03.Click

        Dim Index As Integer                                                            'タブのインデックス
        Dim i As Integer

        ' Characters 21–22 of the name are the tab number, e.g. "MenuItem_Dsp_KuiPos_03" gives 3.
        Index = Val(Mid(CType(sender, ToolStripMenuItem).Name, 21, 2))

        ' Works like a radio group that can also be cleared: the other items are unchecked and the
        ' clicked item flips, so at most one stays checked.
        For i = 0 To 3
            If i <> Index Then
                Dsp_KuiPos_Dt(i).Checked = False
            Else
                Dsp_KuiPos_Dt(i).Checked = Not (Dsp_KuiPos_Dt(i).Checked)
            End If
        Next

        If MenuItem_Dsp_KuiPos.Checked = True And Sel_TabC_Index >= 0 Then
            frmDsp_Show(True, True)
        End If

    End Sub

    Private Sub MenuItem_Dsp_Moshiki_00_Click(sender As Object, e As EventArgs) Handles MenuItem_Dsp_Moshiki_00.Click, MenuItem_Dsp_Moshiki_01.Click, MenuItem_Dsp_Moshiki_02.Click, MenuItem_Dsp_Moshiki_03.Click
        Dim Index As Integer                                                            'タブのインデックス
        Dim i As Integer

        ' "Moshiki_" is one character longer than "KuiPos_", so the number starts at character 22,
        ' e.g. "MenuItem_Dsp_Moshiki_03" gives 3.
        Index = Val(Mid(CType(sender, ToolStripMenuItem).Name, 22, 2))

        For i = 0 To 3
            If i <> Index Then
                Dsp_Mosiki_Dt(i).Checked = False
            Else
                Dsp_Mosiki_Dt(i).Checked = Not (Dsp_Mosiki_Dt(i).Checked)
            End If
        Next

        If MenuItem_Dsp_Moshiki.Checked = True And Sel_TabC_Index >= 0 Then
            frmDsp_Show(True, True)
        End If

    End Sub
#End Region

#Region "基礎メニュー"
    Private Sub MenuItem_FAQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_FAQ.Click
        Dim Url As String

        Url = "https://www.vendor.example/products/k15/faq.htm"

        ' ShellExecute with "open" passes the address to the system's default handler, which opens
        ' the page.
        Call ShellExecute(GetDesktopWindow(), "open", Url, Nothing, Nothing, 5)

    End Sub

    Private Sub MenuItem_User_Page_Click(sender As Object, e As EventArgs) Handles MenuItem_User_Page.Click
        Dim Url As String
        Dim UserId As String
        Dim Password As String
        Dim Tmp As String

        ChDrive(RCJ_PATH)
        ChDir(RCJ_PATH)

        UserId = g_UserID
        Password = g_UserPass


        ' The stored ID and password are escaped for use as query values; If(..., "") turns
        ' Nothing into an empty string before escaping.
        Tmp = "?imp_Login_ID=" & Uri.EscapeDataString(If(UserId, "")) & "&imp_PassWord=" & Uri.EscapeDataString(If(Password, "")) & "&auto"
        ' If either value is empty, or Nothing (which VB treats as ""), the query is dropped and
        ' the plain login page opens.
        If UserId = "" Or Password = "" Then Tmp = ""
        Url = "https://license.vendor.example/user/login.jsp" & Tmp

        Call ShellExecute(GetDesktopWindow(), "open", Url, Nothing, Nothing, 5)
    End Sub

    Private Sub Tool_Ds00_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tool_Ds00.Click

        ' Flipping Checked here runs the same CheckedChanged handler as the menu item does.
        Me.MenuItem_Dsp_KuiPos.Checked = Not (MenuItem_Dsp_KuiPos.Checked)

    End Sub

    Private Sub Tool_Ds01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tool_Ds01.Click

        Me.MenuItem_Dsp_Moshiki.Checked = Not (MenuItem_Dsp_Moshiki.Checked)
    End Sub

#End Region

End Class
