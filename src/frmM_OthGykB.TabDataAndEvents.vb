' Moves one tab's data between the shared Blgdata model and the form's controls, and redraws a
' section diagram from the two DKJ grids. SetTabData_Gyk fills the text boxes, check boxes,
' section combo and grids from Blgdata for a given Index and then draws; GetTabData_Gyk reads the
' same controls back. The combo selection chooses which GKJ entry the two DKJ grids show. On each
' change the handler first saves the grids into the previously loaded entry (CmbN), then loads the
' new one, so CmbN and Moji must always describe what the grids currently hold. Grid 0 edits the
' np rows of Xi, Xj, Qi and Qj, and grid 1 edits the ns rows of Ys, Vs and Hs.
Partial Public Class frmM_OthGykB
    Inherits System.Windows.Forms.Form

    '★Gridの初期設定を行う
    Private Sub Set_Grid_DKJ_Width(ByVal Grid As AEC_GRID, ByVal Lbl As Label, ByVal sw As Integer)
        ' The width is the row header plus every visible column plus a fixed 17; for example, a
        ' header of 40 and three visible columns of 60 give 237.
        Dim total_w As Single = Grid.RowHeadersWidth + 0

        ' Any sw other than 0 hides column 2 and its label, so the grid shrinks by that column's
        ' width.
        If sw = 0 Then
            Grid.Columns(2).Visible = True
            Lbl.Visible = True
        Else
            Grid.Columns(2).Visible = False
            Lbl.Visible = False
        End If

        For i As Integer = 0 To Grid.Columns.Count - 1
            If Grid.Columns(i).Visible Then
                total_w += Grid.Columns(i).Width
            End If
        Next
        Grid.Width = total_w + 17
    End Sub

    '★入力データをGridに書き出す（Ｇｒｉｄに表示する）
    Private Sub Set_Grid_DKJ_Data(ByVal Grid As AEC_GRID, ByVal sw As Integer, ByVal Index As Integer, ByVal p As Integer)
        Dim n As Integer
        ' Which array set is shown depends on sw, and n comes from np or ns; the grid must already
        ' have at least n rows, and rows are numbered from 1 with three decimals per value.
        Select Case sw
            Case 0
                n = Blgdata.DKJ(Index).GKJ(p).np
                For i As Integer = 0 To n - 1
                    Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
                    Grid.Rows(i).Cells(0).Value = Format(Blgdata.DKJ(Index).GKJ(p).Xi(i), "##0.000")
                    Grid.Rows(i).Cells(1).Value = Format(Blgdata.DKJ(Index).GKJ(p).Xj(i), "##0.000")
                    Grid.Rows(i).Cells(2).Value = Format(Blgdata.DKJ(Index).GKJ(p).Qi(i), "##0.000")
                    Grid.Rows(i).Cells(3).Value = Format(Blgdata.DKJ(Index).GKJ(p).Qj(i), "##0.000")

                Next

            Case Else
                n = Blgdata.DKJ(Index).GKJ(p).ns
                For i As Integer = 0 To n - 1
                    Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
                    Grid.Rows(i).Cells(0).Value = Format(Blgdata.DKJ(Index).GKJ(p).Ys(i), "##0.000")
                    Grid.Rows(i).Cells(1).Value = Format(Blgdata.DKJ(Index).GKJ(p).Vs(i), "##0.000")
                    Grid.Rows(i).Cells(2).Value = Format(Blgdata.DKJ(Index).GKJ(p).Hs(i), "##0.000")
                Next
        End Select
        ' Rows from n down are blanked so values left from the previously shown entry do not
        ' remain; the blank first cell at row n is also where Get_Grid_DKJ_Data stops reading.
        For i As Integer = n To Grid.Rows.Count - 1
            Grid.Rows(i).HeaderCell.Value = ""
            For j As Integer = 0 To Grid.Columns.Count - 1
                Grid.Rows(i).Cells(j).Value = ""
            Next
        Next

    End Sub

    '★Gridに入力されているデータを配列にセットする
    Private Sub Get_Grid_DKJ_Data(ByVal Grid As AEC_GRID, ByVal sw As Integer, ByVal Index As Integer, ByVal p As Integer)
        Dim n As Integer
        Select Case sw
            Case 0
                ' The first row whose first cell is empty ends the list; rows below it are not
                ' read. With no empty row, the list holds as many rows as the arrays do.
                n = Math.Min(Grid.Rows.Count, Blgdata.DKJ(Index).GKJ(p).Xi.Length)
                For i As Integer = 0 To Grid.Rows.Count - 1
                    If Grid.Rows(i).Cells(0).Value = "" Or Grid.Rows(i).Cells(0).Value = "" Then
                        n = i
                        Exit For
                    End If
                Next

                ' The count is stored first; array slots past n keep their old values but fall
                ' outside the count. Val turns non-numeric text into 0.
                Blgdata.DKJ(Index).GKJ(p).np = n
                For i As Integer = 0 To n - 1
                    Blgdata.DKJ(Index).GKJ(p).Xi(i) = Val(Grid.Rows(i).Cells(0).Value)
                    Blgdata.DKJ(Index).GKJ(p).Xj(i) = Val(Grid.Rows(i).Cells(1).Value)
                    Blgdata.DKJ(Index).GKJ(p).Qi(i) = Val(Grid.Rows(i).Cells(2).Value)
                    Blgdata.DKJ(Index).GKJ(p).Qj(i) = Val(Grid.Rows(i).Cells(3).Value)
                Next

            Case Else
                ' For sw other than 0 the same rule applies, capped by the length of Ys and
                ' written to ns.
                n = Math.Min(Grid.Rows.Count, Blgdata.DKJ(Index).GKJ(p).Ys.Length)
                For i As Integer = 0 To Grid.Rows.Count - 1
                    If Grid.Rows(i).Cells(0).Value = "" Then
                        n = i
                        Exit For
                    End If
                Next
                Blgdata.DKJ(Index).GKJ(p).ns = n
                For i As Integer = 0 To n - 1
                    Blgdata.DKJ(Index).GKJ(p).Ys(i) = Val(Grid.Rows(i).Cells(0).Value)
                    Blgdata.DKJ(Index).GKJ(p).Vs(i) = Val(Grid.Rows(i).Cells(1).Value)
                    Blgdata.DKJ(Index).GKJ(p).Hs(i) = Val(Grid.Rows(i).Cells(2).Value)
                Next
        End Select
    End Sub

    '★表示データを実体に転送する（Red_Check）
    Public Sub GetTabData_Gyk(ByVal Index As Integer)
        Dim k As Integer, K1 As Integer, K2 As Integer

        ' For each of the four pairs, the name goes to KT_Name and the check box is stored as 1 if
        ' checked and 0 if not.
        K1 = 0
        K2 = 3
        For k = K1 To K2
            Blgdata.GPw.KT_Name(Index, k) = Txt_KN06(k).Text
            If Chk_Gyk(k).Checked = False Then
                Blgdata.JBK.RC(Index).sw_GYK_st(k) = 0       '工作有無のセット
            Else
                Blgdata.JBK.RC(Index).sw_GYK_st(k) = 1
            End If
        Next

        K1 = 0
        K2 = 1
        ' For k = 0 and 1, DKJ grid k is read with sw = k into the entry selected in the combo;
        ' other entries were already saved when the combo selection changed.
        For k = K1 To K2
            Get_Grid_DMN_Data(GridofDMN(k), Index, k)
            Get_Grid_DKJ_Data(GridofDKJ(k), k, Index, Cmb_gm0600.SelectedIndex)
        Next

        Get_Grid_MGK_Data(GridofMGK00, Index)

        ' Txt_gp06(0) to (3) map in order to FKaju(Index,0,0), (0,1), (1,0) and (1,1).
        Blgdata.GPw.FKaju(Index, 0, 0) = Val(Txt_gp06(0).Text)
        Blgdata.GPw.FKaju(Index, 0, 1) = Val(Txt_gp06(1).Text)
        Blgdata.GPw.FKaju(Index, 1, 0) = Val(Txt_gp06(2).Text)
        Blgdata.GPw.FKaju(Index, 1, 1) = Val(Txt_gp06(3).Text)
        ' Setgn and Kenin exist only for Index 2 and 3, stored at positions 0 and 1.
        Select Case Index
            Case 2, 3
                Blgdata.GPw.Setgn(Index - 2) = Val(Txt_gp06(4).Text)
                Blgdata.GPw.Kenin(Index - 2) = Val(Txt_gp06(5).Text)
        End Select

    End Sub

    '★画面の設定を行う
    Public Sub SetTabData_Gyk(ByVal Index As Integer)

        Dim DKJ As Double

        ' The effective flag keeps sw_JBK_PIN only when sw_PIN_JKN is 0: with sw_JBK_PIN = 1 and
        ' sw_PIN_JKN = 1 it becomes 0. It later sets grid 1's column 2 and is passed to the
        ' drawing.
        sw_JBK_PIN = Blgdata.JBK.sw_JBK_PIN(Index)

        If sw_JBK_PIN <> 0 Then
            If Blgdata.JBK.sw_PIN_JKN(Index) <> 0 Then
                sw_JBK_PIN = 0
            End If
        End If

        If sw_GYK_HR = 0 Then     '堤防としてパラメータ計算を行わない
            Gpb_gm0618.Visible = False
            Opt_gm0612.Visible = False
        End If

        ' Opt_Gyk(1) is enabled under the same condition that keeps the effective flag nonzero.
        If Blgdata.JBK.sw_JBK_PIN(Index) = 0 Then
            Opt_Gyk(1).Enabled = False
        Else
            If Blgdata.JBK.sw_PIN_JKN(Index) = 0 Then
                Opt_Gyk(1).Enabled = True
            Else
                Opt_Gyk(1).Enabled = False
            End If
        End If

        For j As Integer = 0 To 3
            Txt_KN06(j).Text = Blgdata.GPw.KT_Name(Index, j)

            Select Case Blgdata.JBK.RC(Index).sw_GYK_st(j)
                Case 0
                    Chk_Gyk(j).Checked = False
                Case Else
                    Chk_Gyk(j).Checked = True
            End Select
        Next

        ' Set_Cmb_DKJ has just set CmbN to -1, so any selection-change event raised here loads
        ' entry 0 without saving the grids into an entry.
        Set_Cmb_DKJ(Cmb_gm0600, Index)
        Cmb_gm0600.SelectedIndex = 0

        For i As Integer = 0 To 1

            ' Grid 0 always shows column 2; grid 1 shows it only when the effective flag is 0.
            ' Label1 ends up following grid 1, because that call comes last.
            If i = 0 Then
                Set_Grid_DKJ_Width(GridofDKJ(i), Label1, 0)
            Else
                Set_Grid_DKJ_Width(GridofDKJ(i), Label1, sw_JBK_PIN)
            End If
            Set_Grid_DMN_Data(GridofDMN(i), Index, i)
            Set_Grid_DKJ_Data(GridofDKJ(i), i, Index, Cmb_gm0600.SelectedIndex)
        Next

        Set_Grid_MGK_Data(GridofMGK00, Index)

        ' Index 0 and 1 use B_Length as the drawing scale and other values use B_Width, the same
        ' choice Draw_DKJ makes.
        Select Case Index
            Case 0, 1
                DKJ = Blgdata.Kihon.B_Length

            Case Else
                DKJ = Blgdata.Kihon.B_Width

        End Select

        DDK.Draw_DKJ_Scl(Pic_gm, DKJ)
        Draw_DKJ(Index, sw_JBK_PIN)
        Txt_gp06(0).Text = Format(Blgdata.GPw.FKaju(Index, 0, 0), "##0.000")
        Txt_gp06(1).Text = Format(Blgdata.GPw.FKaju(Index, 0, 1), "##0.000")
        Txt_gp06(2).Text = Format(Blgdata.GPw.FKaju(Index, 1, 0), "##0.000")
        Txt_gp06(3).Text = Format(Blgdata.GPw.FKaju(Index, 1, 1), "##0.000")

        Select Case Index
            Case 2, 3
                Txt_gp06(4).Text = Format(Blgdata.GPw.Setgn(Index - 2), "##0.000")
                Txt_gp06(5).Text = Format(Blgdata.GPw.Kenin(Index - 2), "##0.000")

        End Select
    End Sub

    '=======ここからイベントの処理=============================

    '■ラジオボタンが押されたら、所属グループボックスを表示
    Private Sub Opt_gm0610_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm0611.CheckedChanged, Opt_gm0610.CheckedChanged, Opt_gm0612.CheckedChanged
        Dim i As Integer, j As Integer
        Dim Ropt As RadioButton
        Ropt = CType(sender, RadioButton)

        ' The tenth character of the button name picks the panel: for Opt_gm0611 it is "1", so
        ' Gpb_Gyk(1). All three panels are hidden first, and one is shown only if that button is
        ' checked.
        j = Val(Mid(Ropt.Name, 10, 1))
        For i = 0 To 2
            Gpb_Gyk(i).Visible = False
        Next

        If Opt_Gyk(j).Checked = True Then
            Gpb_Gyk(j).Visible = True
        End If

    End Sub

    '■断面選択コンボリストが変更された
    Private Sub Cmb_gm0600_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_gm0600.SelectedIndexChanged
        Dim j As Integer

        '---------- 前のコンボボックスの状態をセーブ -------------
        If Cmb_gm0600.Text <> Moji And CmbN >= 0 Then
            For j = 0 To 1
                Get_Grid_DKJ_Data(GridofDKJ(j), j, P_Index, CmbN)
            Next
        End If
        CmbN = Cmb_gm0600.SelectedIndex
        '---------- 新しいコンボボックスの状態をセット -------------
        For j = 0 To 1
            Set_Grid_DKJ_Data(GridofDKJ(j), j, P_Index, CmbN)
        Next

        ' Moji records the text of the entry now shown, for the comparison at the next change.
        Moji = Cmb_gm0600.Text

        Draw_DKJ(P_Index, sw_JBK_PIN)
    End Sub

    '*************************************************
    '　緩傾斜堤のコンボリストを作る
    '*************************************************
    Private Sub Set_Cmb_DKJ(ByVal Cmb As ComboBox, ByVal Index As Integer)
        Dim p As String

        CmbN = -1
        Moji = ""
        Cmb.Items.Clear()
        ' Adds eight items, two directions per number, so item k is number k\2+1, with the first
        ' direction at even k; for Index 0 or 1, item 3 is "No.02(右→左)".
        For i As Integer = 0 To 3
            p = "No.0" & CStr(i + 1)
            Select Case Index
                Case 0, 1
                    Cmb.Items.Add(p & "(左→右)")
                    Cmb.Items.Add(p & "(右→左)")
                Case 2, 3
                    Cmb.Items.Add(p & "(海→陸)")
                    Cmb.Items.Add(p & "(陸→海)")
            End Select
        Next
        Cmb.Text = Cmb.Items(0)
        Cmb_Flg = 0
    End Sub

    Private Sub Draw_DKJ(ByVal Index As Integer, ByVal RHsw As Integer)
        ' The range is computed from the grid contents rather than from Blgdata, so edits not yet
        ' saved are drawn. Invalidate then has Pic_gm repaint.
        DDK.RCJ_GPow_MIN_MAX(Index, Cmb_gm0600.SelectedIndex, GridofDKJ(0), GridofDKJ(1))

        Select Case Index
            Case 0, 1
                DDK.Draw_DKJ_Data(Pic_gm, Pic_bm, Blgdata.Kihon.B_Length, Index, GridofDKJ(0), GridofDKJ(1), Cmb_gm0600, RHsw)
            Case Else
                DDK.Draw_DKJ_Data(Pic_gm, Pic_bm, Blgdata.Kihon.B_Width, Index, GridofDKJ(0), GridofDKJ(1), Cmb_gm0600, RHsw)
        End Select

        Pic_gm.Invalidate()
    End Sub

    Private Sub GridofDKJ00_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofDKJ00.CellEndEdit, GridofDKJ01.CellEndEdit
        Draw_DKJ(P_Index, sw_JBK_PIN)
    End Sub

    Private Sub GridofDKJ00_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofDKJ00.CellValueChanged, GridofDKJ01.CellValueChanged
        Dim Grid As AEC_GRID

        Grid = CType(sender, AEC_GRID)
        Dim cts As DataGridViewCell

        ' A redraw happens only when there is a current cell with no pending edit. Any exception
        ' from it is caught and discarded, so editing continues.
        Try
            cts = Grid.CurrentCell
            If IsNothing(cts) = False Then
                If Not Grid.IsCurrentCellDirty Then
                    Draw_DKJ(P_Index, sw_JBK_PIN)
                End If
            End If
        Catch ex As Exception
            Dim s As String = ex.Message
        End Try
    End Sub

    '▼ナビゲート(最初に戻る）
    Private Sub Btn_gm0600_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0600.Click
        Dim i As Integer
        i = 0
        Cmb_gm0600.SelectedIndex = i
    End Sub
    '▼ナビゲート(前へ）
    Private Sub Btn_gm0601_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0601.Click
        Dim i As Integer
        i = Cmb_gm0600.SelectedIndex
        i = i - 1
        ' Stops at the first entry. Setting SelectedIndex runs the combo handler, which saves and
        ' loads the grids.
        If i < 0 Then i = 0
        Cmb_gm0600.SelectedIndex = i
    End Sub
    '▼ナビゲート(次へ）
    Private Sub Btn_gm0602_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0602.Click
        Dim i As Integer
        i = Cmb_gm0600.SelectedIndex
        i = i + 1
        ' Stops at the last entry; setting the same index again does not raise a change.
        If i > Cmb_gm0600.Items.Count - 1 Then i = Cmb_gm0600.Items.Count - 1
        Cmb_gm0600.SelectedIndex = i
    End Sub
    '▼ナビゲート(最後へ）
    Private Sub Btn_gm0603_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0603.Click
        Dim i As Integer
        i = Cmb_gm0600.Items.Count - 1
        Cmb_gm0600.SelectedIndex = i
    End Sub

    Private Sub Chk_gm0610_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_gm0610.CheckedChanged, Chk_gm0611.CheckedChanged, Chk_gm0612.CheckedChanged, Chk_gm0613.CheckedChanged
        Dim Rchk As CheckBox
        Rchk = CType(sender, CheckBox)

        If Rchk.Checked = True Then
            Rchk.BackColor = Color.LightBlue
        Else
            Rchk.BackColor = Color.Transparent
        End If
    End Sub

    Private Sub Bt_Help061_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Help061.Click
        Dim Rbt As Button
        Dim ID As Integer, juni As Integer
        Rbt = CType(sender, Button)
        ' ID comes from characters 8–9 of the button name and juni from character 10: "Bt_Help061"
        ' gives ID 6 and juni 1. HlpNm(6,1) is then passed as the argument to HlpEXE.
        ID = Val(Mid(Rbt.Name, 8, 2))
        juni = Val(Mid(Rbt.Name, 10, 1))
        Process.Start(HlpEXE, HlpNm(ID, juni))


    End Sub
End Class
