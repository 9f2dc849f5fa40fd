' Lets the user pick a jb entry of FILE_IO_HR.Hek(m_Index) in one of two panels, edit its rebar
' values through an overlay combo or text box placed over a grid cell, and recompute results. A
' digit in each control name, 0 or 1, gives the panel. The selection combo sets the shared iCmb_HR
' and reloads the grids, while a cell click, double-click or digit key records the shared row HGyo
' and column HRet and opens the overlay. On Leave, the overlay writes into jb(iCmb_HR), copies the
' change across the Khn.sw_EDT_HR range, recalculates and redraws, so HGyo, HRet and iCmb_HR must
' already match the edited cell.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms

Partial Public Class frmR_Hr_Page
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills columns 0 and 1 of Grid for jb(iCmb_HR): row 0 Sdeg, row 1 Taul, row 2 the allowed
    ''' value (Tau(0) or Tau(1) scaled by siz), row 3 Aws and row 4 the required area, and colours
    ''' rows 1 and 3 with OK_Color or NG_Color.
    ''' </summary>
    Private Sub Set_Grid_Ky_Hr_Data_s(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal n As Integer)

        Dim i As Integer
        Dim siz, sigm As Double

        ' siz is 1.5 when Seg(i) is 5 or more, or when Seg(i) is 2, 3 or 4 and its matching switch
        ' (sw_Ky_Sgn, sw_Ky_Knn, sw_Ky_Yat) is nonzero, otherwise 1.0. Example: Seg(i) = 3 with
        ' sw_Ky_Knn = 1 and sw_Ky_Sdn = 1 gives 1.5, so a Tau(1) of 0.36 shows 0.540 in row 2.
        For i = 0 To 1
            If FILE_IO_HR.Hek(n).jb(iCmb_HR).Seg(i) >= 5 Then
                siz = 1.5
            ElseIf FILE_IO_HR.Hek(n).jb(iCmb_HR).Seg(i) = 2 And Cal_Common_RT.Khn.sw_Ky_Sgn <> 0 Then
                siz = 1.5
            ElseIf FILE_IO_HR.Hek(n).jb(iCmb_HR).Seg(i) = 3 And Cal_Common_RT.Khn.sw_Ky_Knn <> 0 Then
                siz = 1.5
            ElseIf FILE_IO_HR.Hek(n).jb(iCmb_HR).Seg(i) = 4 And Cal_Common_RT.Khn.sw_Ky_Yat <> 0 Then
                siz = 1.5
            Else
                siz = 1.0#
            End If

            ' A zero sw_Ky_Sdn overrides every case above and keeps siz at 1.0.
            If Cal_Common_RT.Khn.sw_Ky_Sdn = 0 Then
                siz = 1.0#
            End If

            Grid.Rows(0).Cells(i).Value = Format(FILE_IO_HR.Hek(n).jb(iCmb_HR).Sdeg(i), "###0.000")
            Grid.Rows(1).Cells(i).Value = Format(FILE_IO_HR.Hek(n).jb(iCmb_HR).Taul(i), "##0.000")

            ' With HTK.Kei above zero, rows 3 and 4 hold area values; otherwise they show dashes
            ' and only the Tau(0) limit is checked.
            If FILE_IO_HR.Hek(n).jb(iCmb_HR).HTK.Kei > 0 Then
                ' Row 2 starts as the Tau(1) limit and is replaced just below by the Tau(0) limit
                ' when Taul is under that.
                sigm = Cal_Common_RT.Khn.Tau(1) * siz
                Grid.Rows(2).Cells(i).Value = Format(sigm, "##0.000")
                Grid.Rows(3).Cells(i).Value = Format(FILE_IO_HR.Hek(n).jb(iCmb_HR).HTK.Aws, "###0.000")
                If FILE_IO_HR.Hek(n).jb(iCmb_HR).Taul(i) < Cal_Common_RT.Khn.Tau(0) * siz Then
                    Grid.Rows(2).Cells(i).Value = Format(Cal_Common_RT.Khn.Tau(0) * siz, "##0.000")
                    Grid.Rows(1).Cells(i).Style.ForeColor = Mj_Color
                    Grid.Rows(1).Cells(i).Style.BackColor = OK_Color
                ElseIf FILE_IO_HR.Hek(n).jb(iCmb_HR).Taul(i) < Cal_Common_RT.Khn.Tau(1) * siz Then
                    Grid.Rows(1).Cells(i).Style.ForeColor = Mj_Color
                    Grid.Rows(1).Cells(i).Style.BackColor = OK_Color
                Else
                    Grid.Rows(1).Cells(i).Style.ForeColor = Mj_Color
                    Grid.Rows(1).Cells(i).Style.BackColor = NG_Color
                End If
                ' This second test sets the final colours of row 1, whatever the chain above
                ' chose: OK when Taul is strictly below Tau(1)*siz, NG otherwise.
                If FILE_IO_HR.Hek(n).jb(iCmb_HR).Taul(i) < Cal_Common_RT.Khn.Tau(1) * siz Then
                    Grid.Rows(1).Cells(i).Style.ForeColor = Mj_Color
                    Grid.Rows(1).Cells(i).Style.BackColor = OK_Color
                Else
                    Grid.Rows(1).Cells(i).Style.ForeColor = Mj_Color
                    Grid.Rows(1).Cells(i).Style.BackColor = NG_Color
                End If

                ' sw_Ky_HkS chooses whether Awws or Awks goes to row 4 and is compared with Aws;
                ' row 3 is OK only when Aws is strictly greater, so equal values show NG.
                If Cal_Common_RT.Khn.sw_Ky_HkS = 0 Then
                    Grid.Rows(4).Cells(i).Value = Format(FILE_IO_HR.Hek(n).jb(iCmb_HR).Awws(i), "###0.000")
                    If FILE_IO_HR.Hek(n).jb(iCmb_HR).HTK.Aws > FILE_IO_HR.Hek(n).jb(iCmb_HR).Awws(i) Then
                        Grid.Rows(3).Cells(i).Style.ForeColor = Mj_Color
                        Grid.Rows(3).Cells(i).Style.BackColor = OK_Color
                    Else
                        Grid.Rows(3).Cells(i).Style.ForeColor = Mj_Color
                        Grid.Rows(3).Cells(i).Style.BackColor = NG_Color
                    End If
                Else
                    Grid.Rows(4).Cells(i).Value = Format(FILE_IO_HR.Hek(n).jb(iCmb_HR).Awks(i), "###0.000")
                    If FILE_IO_HR.Hek(n).jb(iCmb_HR).HTK.Aws > FILE_IO_HR.Hek(n).jb(iCmb_HR).Awks(i) Then
                        Grid.Rows(3).Cells(i).Style.ForeColor = Mj_Color
                        Grid.Rows(3).Cells(i).Style.BackColor = OK_Color
                    Else
                        Grid.Rows(3).Cells(i).Style.ForeColor = Mj_Color
                        Grid.Rows(3).Cells(i).Style.BackColor = NG_Color
                    End If
                End If
            Else
                sigm = Cal_Common_RT.Khn.Tau(0) * siz
                Grid.Rows(2).Cells(i).Value = Format(sigm, "##0.000")
                Grid.Rows(3).Cells(i).Value = "───"
                Grid.Rows(4).Cells(i).Value = "───"
                ' Strictly below passes, so a Taul equal to the limit shows NG.
                If FILE_IO_HR.Hek(n).jb(iCmb_HR).Taul(i) < Cal_Common_RT.Khn.Tau(0) * siz Then
                    Grid.Rows(1).Cells(i).Style.ForeColor = Mj_Color
                    Grid.Rows(1).Cells(i).Style.BackColor = OK_Color
                Else
                    Grid.Rows(1).Cells(i).Style.ForeColor = Mj_Color
                    Grid.Rows(1).Cells(i).Style.BackColor = NG_Color
                End If

                ' Row 3 gets Rs_Color because no area check is made in this case.
                Grid.Rows(3).Cells(i).Style.ForeColor = Mj_Color
                Grid.Rows(3).Cells(i).Style.BackColor = Rs_Color

            End If
        Next i
    End Sub

    ''' <summary>
    ''' Lists every TKK value in TKK order, so an item index equals a TKK index; a nonzero sw
    ''' appends "なし" at index TKK.Length.
    ''' </summary>
    Private Sub Set_Cmb_TK(ByVal Cmb As ComboBox, ByVal sw As Integer)
        Dim i As Integer
        Cmb.Items.Clear()
        For i = 0 To TKK.Length - 1
            Cmb.Items.Add(ValToStr(TKK(i), "##0", 4))
        Next i
        If sw Then
            Cmb.Items.Add("なし")
        End If
    End Sub

    Private Sub Set_Cmb_Hr(ByVal Cmb As ComboBox, ByVal n As Integer)
        Dim i As Integer

        ' When CAL_FLG is zero the combo is left untouched and keeps whatever items it already
        ' holds.
        If FILE_IO_HR.Hek(n).CAL_FLG = 0 Then Exit Sub

        Cmb.Items.Clear()

        ' Entries below jbNum(0) become support items and entries jbNum(0) to jbNum(2) - 1 become
        ' span items, so the item index is the jb index later used through iCmb_HR.
        For i = 0 To FILE_IO_HR.Hek(n).jbNum(0) - 1
            If FILE_IO_HR.Hek(n).sw_Stn_st = 0 Then
                Cmb.Items.Add("支点部" & ValToStr(i + 1, "#0", 2))
            Else
                ' With sw_Stn_st nonzero the entries come in left/right pairs: i = 0 and 1 both
                ' read 支点部 1 (左側, then 右側), and i = 2 starts 支点部 2.
                If i Mod 2 = 0 Then
                    Cmb.Items.Add("支点部" & ValToStr(Int(i / 2) + 1, "#0", 2) & "  左側")
                Else
                    Cmb.Items.Add("支点部" & ValToStr(Int(i / 2) + 1, "#0", 2) & "  右側")
                End If
            End If
        Next i

        For i = FILE_IO_HR.Hek(n).jbNum(0) To FILE_IO_HR.Hek(n).jbNum(2) - 1
            ' Span items are numbered from 1: with jbNum(0) = 4, entry 4 shows 支間部 1.
            Cmb.Items.Add("支間部" & ValToStr(i + 1 - FILE_IO_HR.Hek(n).jbNum(0), "#0", 2))
        Next i

        ' After Clear nothing is selected, so this is a change; for Cmb_Hr000 or Cmb_Hr100 it
        ' raises Cmb_Hr000_SelectedIndexChanged, which loads the grids.
        Cmb.SelectedIndex = 0

    End Sub

    Private Sub Cmb_Hr000_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_Hr000.SelectedIndexChanged, Cmb_Hr100.SelectedIndexChanged
        Dim i As Integer
        Dim IK As Integer
        Dim Cmb As ComboBox
        Dim nGyo As Integer
        Dim n As Integer
        Dim Sgrid(1) As AEC_GRID

        Cmb = CType(sender, ComboBox)
        ' Character 7 of the name is the panel digit: Cmb_Hr000 gives 0 and Cmb_Hr100 gives 1.
        nGyo = Val(Mid(Cmb.Name, 7, 1))
        n = m_Index

        ' With no items there is no entry to show, so the grids keep their content.
        If Cmb.Items.Count = 0 Then Exit Sub

        Sgrid(0) = GridofTK_Hr(nGyo)
        Sgrid(1) = GridofTK_HrH(nGyo)

        ' iCmb_HR is shared state: every edit and recalculation in this file reads and writes
        ' jb(iCmb_HR).
        iCmb_HR = Cmb.SelectedIndex

        ' The rebar grid's current cell becomes HGyo/HRet, the row and column that later edits and
        ' the Set_Cal_* methods use.
        HGyo = Sgrid(0).CurrentCell.RowIndex
        HRet = Sgrid(0).CurrentCell.ColumnIndex

        Set_Grid_TK_Data_Hr(Sgrid(0), n)
        Set_Grid_TK_Data_Hr_Hky(Sgrid(1), n)

        ' Panel 0 refreshes the GridofGnk_Hr grids and panel 1 the GridofKyy_Hr grids.
        If nGyo = 0 Then
            For i = 0 To GridofGnk_Hr.Length - 1
                Set_Grid_Gk_Hr_Data(GridofGnk_Hr(i), i, n)
            Next i
        Else
            For i = 0 To GridofKyy_Hr.Length - 1
                Set_Grid_Ky_Hr_Data(GridofKyy_Hr(i), i, n)
            Next i
        End If

    End Sub

    ''' <summary>
    ''' The digit at character 7 picks the panel and the digit at character 9 the action, e.g.
    ''' Btn_Hr102 moves panel 1 to the next entry.
    ''' </summary>
    Private Sub Btn_Hr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Hr000.Click, Btn_Hr001.Click, _
    Btn_Hr002.Click, Btn_Hr003.Click, Btn_Hr100.Click, Btn_Hr101.Click, Btn_Hr102.Click, Btn_Hr103.Click

        Dim Btn As System.Windows.Forms.Button
        Dim nZahyo As Integer
        Dim nSgn As Integer
        Dim nSel As Integer

        Btn = CType(sender, System.Windows.Forms.Button)
        nZahyo = Val(Mid(Btn.Name, 7, 1))
        nSgn = Val(Mid(Btn.Name, 9, 1))

        nSel = Cmb_HR_gm(nZahyo).SelectedIndex

        ' Action 0 goes to the first item, 1 to the previous and 2 to the next (both clamped to
        ' the list), and 3 to the last. Example: with 5 items and index 4, action 2 gives 5, which
        ' is clamped back to 4.
        Select Case nSgn
            Case 0
                nSel = 0
            Case 1
                nSel = nSel - 1
                If nSel < 0 Then
                    nSel = 0
                End If
            Case 2
                nSel = nSel + 1
                If nSel > Cmb_HR_gm(nZahyo).Items.Count - 1 Then
                    nSel = Cmb_HR_gm(nZahyo).Items.Count - 1
                End If
            Case 3
                nSel = Cmb_HR_gm(nZahyo).Items.Count - 1
        End Select

        ' A different index raises SelectedIndexChanged and reloads the grids; an unchanged index
        ' reloads nothing.
        Cmb_HR_gm(nZahyo).SelectedIndex = nSel

    End Sub

    ''' <summary>
    ''' Records the clicked cell in HGyo/HRet so the overlay Leave handlers know which row and
    ''' column to write.
    ''' </summary>
    Private Sub GridofTK_Hr_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofTK_Hr000.CellClick, GridofTK_Hr100.CellClick

        Dim Grid As AEC_GRID
        Dim n As Integer

        Grid = CType(sender, AEC_GRID)
        n = Val(Mid(Grid.Name, 12, 1))

        HGyo = Grid.CurrentCell.RowIndex
        HRet = Grid.CurrentCell.ColumnIndex

    End Sub


    Private Sub GridofTK_Hr_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofTK_Hr000.CellDoubleClick, GridofTK_Hr100.CellDoubleClick

        Set_Cmb_And_Txt_EdH(sender)

    End Sub

    ''' <summary>
    ''' Only digits and space open the editor. The typed character is not passed on, so the editor
    ''' opens showing the cell's current value.
    ''' </summary>
    Private Sub GridofTK_Hr000_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GridofTK_Hr000.KeyPress, GridofTK_Hr100.KeyPress

        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> " "c Then Exit Sub
        Set_Cmb_And_Txt_EdH(sender)

    End Sub


    ''' <summary>
    ''' Places an editor over Grid's current cell: rows 1, 3 and 5 get the combo Cmb_EdH(n), rows 0,
    ''' 2, 4 and 6 the text box Txt_EdH(n), and other rows nothing. Character 12 of the grid name
    ''' gives n, so GridofTK_Hr100 gives 1.
    ''' </summary>
    Private Sub Set_Cmb_And_Txt_EdH(ByVal sender As Object)

        Dim Grid As AEC_GRID
        Dim n As Integer
        Dim i As Integer
        Dim nHiru As Integer

        Dim Y As Single
        Dim X As Single
        Dim str As String

        Grid = CType(sender, AEC_GRID)

        n = Val(Mid(Grid.Name, 12, 1))
        ' HGyo/HRet are set here as well, because a key press can open the editor without a prior
        ' click.
        HGyo = Grid.CurrentCell.RowIndex
        HRet = Grid.CurrentCell.ColumnIndex

        str = Grid.CurrentCell.Value

        ' X and Y add the widths of the columns before HRet and the heights of the rows before
        ' HGyo, starting below the column header. Example: HRet = 2 with columns 60 and 70 wide
        ' gives X = Grid.Left + 130.
        X = Grid.Left
        Y = Grid.Top + Grid.ColumnHeadersHeight

        For i = 0 To HRet - 1
            X = X + Grid.Columns(i).Width
        Next i

        For i = 0 To HGyo - 1
            Y = Y + Grid.Rows(i).Height
        Next i

        Select Case HGyo
            Case 1, 3, 5
                ' Looks for the item whose numeric value equals the cell's; when none matches, the
                ' loop ends with i equal to Items.Count and the combo stays hidden.
                For i = 0 To Cmb_EdH(n).Items.Count - 1
                    If Val(str) = Val(Cmb_EdH(n).Items(i)) Then Exit For
                Next i

                If i < Cmb_EdH(n).Items.Count Then
                    Cmb_EdH(n).Text = CStr(Cmb_EdH(n).Items(i))
                    Cmb_EdH(n).Left = X
                    Cmb_EdH(n).Top = Y
                    Cmb_EdH(n).Width = Grid.Columns(HRet).Width
                    Cmb_EdH(n).Visible = True
                    Cmb_EdH(n).Focus()
                End If
            Case 0, 2, 4, 6
                Txt_EdH(n).Left = X
                Txt_EdH(n).Top = Y
                Txt_EdH(n).Width = Grid.Columns(HRet).Width
                Txt_EdH(n).Text = str
                Txt_EdH(n).Visible = True
                Txt_EdH(n).Focus()

            Case Else

        End Select
    End Sub

    ''' <summary>
    ''' Enter hides the combo and returns focus to the grid; the value is saved by Cmb_EdH000_Leave
    ''' as focus leaves the combo. Character 8 of the name gives the panel.
    ''' </summary>
    Private Sub Cmb_EdH000_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb_EdH000.KeyPress, Cmb_EdH100.KeyPress

        Dim n As Integer
        Dim Cmb As AEC_ComboBox

        Cmb = CType(sender, AEC_ComboBox)
        n = Val(Mid(Cmb.Name, 8, 1))

        If e.KeyChar <> Chr(13) Then Exit Sub

        Cmb.Visible = False
        GridofTK_Hr(n).Focus()

    End Sub

    ''' <summary>
    ''' Writes the overlay combo's diameter into jb(iCmb_HR) at column HRet and layer Hdan, then
    ''' recomputes. This runs on every Leave, so it rewrites and recalculates even when the
    ''' selection did not change.
    ''' </summary>
    Private Sub Cmb_EdH000_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_EdH000.Leave, Cmb_EdH100.Leave

        Dim E_flg As Integer

        Dim n As Integer
        Dim Cmb As AEC_ComboBox
        Dim IK As Integer
        Dim iChoku As Integer
        Dim Hdan As Integer
        Dim YY As Integer

        Cmb = CType(sender, AEC_ComboBox)
        n = Val(Mid(Cmb.Name, 8, 1))

        IK = m_Index
        iChoku = HRet              '直線部
        ' Combo rows 1, 3 and 5 map to layers 0, 1 and 2; for example (3 - 1) / 2 = 1.
        Hdan = (HGyo - 1) / 2      '段

        Cmb.Visible = False

        FILE_IO_HR.Hek(IK).jb(iCmb_HR).DKEI(iChoku, Hdan) = Val(Cmb.Text)
        ' DKED is derived from DKEI through Set_KTK, so the two are always written together.
        FILE_IO_HR.Hek(IK).jb(iCmb_HR).DKED(iChoku, Hdan) = Set_KTK(FILE_IO_HR.Hek(IK).jb(iCmb_HR).DKEI(iChoku, Hdan))

        ' E_flg = 2 makes Set_Cal_Shgn_Hr copy this layer's diameter to the other entries in
        ' range.
        E_flg = 2

        Set_Cal_Shgn_Hr(IK, E_flg, 0)        '鉄筋情報再計算

        ' Panel 0 is recalculated by Set_Cal_Genk_Hr and panel 1 by Set_Cal_Kyoy_Hr; both run
        ' after Set_Cal_Shgn_Hr.
        If n = 0 Then
            Set_Cal_Genk_Hr(IK)
        Else
            Set_Cal_Kyoy_Hr(IK)
        End If

        ' When Dlg_RT_Flg is set, frmRTList's results for record IK are refreshed too.
        If Dlg_RT_Flg Then
            frmRTList.Set_Rslt_Data_HR(IK)
        End If

    End Sub

    ''' <summary>
    ''' As with the combo, Enter hides the box and refocuses the grid, and Txt_EdH000_Leave does the
    ''' save.
    ''' </summary>
    Private Sub Txt_EdH000_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_EdH000.KeyPress, Txt_EdH100.KeyPress

        Dim n As Integer

        Dim TBox As TextBox

        TBox = CType(sender, TextBox)
        n = Val(Mid(TBox.Name, 8, 1))

        If e.KeyChar <> Chr(13) Then Exit Sub

        TBox.Visible = False
        GridofTK_Hr(n).Focus()
    End Sub

    ''' <summary>
    ''' Writes the text box value: row 0 sets ddy for column HRet, and rows 2, 4 and 6 set the bar
    ''' count TKDN of layers 0, 1 and 2. Layers stay packed from slot 0, with TKDan as their count.
    ''' </summary>
    Private Sub Txt_EdH000_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_EdH000.Leave, Txt_EdH100.Leave
        Dim n As Integer

        Dim IK As Integer
        Dim iKekJ As Integer
        Dim iChoku As Integer
        Dim Hdan As Integer
        Dim E_flg As Integer
        Dim i As Integer
        Dim W_Suu As Double
        Dim W_Suu1 As Integer
        Dim W_Tdan As Integer
        Dim W_Tkei(2) As Double
        Dim W_Tkno(2) As Double
        Dim W_flg As Integer
        Dim W_Old As Integer

        Dim YY As Integer

        Dim TBox As TextBox

        TBox = CType(sender, TextBox)
        TBox.Visible = False
        n = Val(Mid(TBox.Name, 8, 1))

        IK = m_Index
        iKekJ = HRet              '直線部
        ' Rows 2, 4 and 6 map to layers 0, 1 and 2; for row 0 this gives -1, which that case never
        ' reads.
        Hdan = (HGyo - 2) / 2

        W_Suu = Val(TBox.Text)

        Select Case HGyo
            Case 0        '境界部
                E_flg = 0
                ' Zero or negative values are refused before anything is stored. The box is
                ' already hidden, so the typed text is dropped.
                If W_Suu <= 0 Then
                    AS_MSG("適切な値を入力して下さい", MsgBoxStyle.OkOnly, "メッセージ", Nothing)
                    Exit Sub
                End If
                FILE_IO_HR.Hek(IK).jb(iCmb_HR).ddy(HRet) = W_Suu
            Case 2, 4, 6
                E_flg = 1
                W_flg = 0
                If W_Suu < 0 Then
                    AS_MSG("適切な値を入力して下さい", MsgBoxStyle.OkOnly, "メッセージ", Nothing)
                    Exit Sub
                ElseIf W_Suu = 0 Then
                    W_Old = FILE_IO_HR.Hek(IK).jb(iCmb_HR).TKDN(iKekJ, Hdan)
                    FILE_IO_HR.Hek(IK).jb(iCmb_HR).TKDN(iKekJ, Hdan) = W_Suu
                    W_Suu1 = 0
                    For i = 0 To FILE_IO_HR.Hek(IK).jb(iCmb_HR).TKDan(iKekJ) - 1
                        If FILE_IO_HR.Hek(IK).jb(iCmb_HR).TKDN(iKekJ, i) > 0 Then
                            W_Tkno(W_Suu1) = FILE_IO_HR.Hek(IK).jb(iCmb_HR).TKDN(iKekJ, i)
                            W_Tkei(W_Suu1) = FILE_IO_HR.Hek(IK).jb(iCmb_HR).DKEI(iKekJ, i)
                            W_Suu1 = W_Suu1 + 1
                        End If
                    Next i

                    ' At least one layer must remain, so clearing the last one restores its old
                    ' count and stops.
                    If W_Suu1 = 0 Then
                        FILE_IO_HR.Hek(IK).jb(iCmb_HR).TKDN(iKekJ, Hdan) = W_Old
                        AS_MSG("鉄筋段数をゼロにすることはできません", MsgBoxStyle.OkOnly, "メッセージ", Nothing)
                        Exit Sub
                    End If

                    ' W_flg = 1 tells Set_Cal_Shgn_Hr the layer count changed, so whole layer sets
                    ' are copied instead of a single count.
                    If FILE_IO_HR.Hek(IK).jb(iCmb_HR).TKDan(iKekJ) <> W_Suu1 Then
                        W_flg = 1
                    End If

                    FILE_IO_HR.Hek(IK).jb(iCmb_HR).TKDan(iKekJ) = W_Suu1

                    ' All three slots are cleared first, so every slot past the new count holds
                    ' zero.
                    For i = 0 To 2
                        FILE_IO_HR.Hek(IK).jb(iCmb_HR).TKDN(iKekJ, i) = 0
                        FILE_IO_HR.Hek(IK).jb(iCmb_HR).DKEI(iKekJ, i) = 0
                        FILE_IO_HR.Hek(IK).jb(iCmb_HR).DKED(iKekJ, i) = 0
                    Next i

                    For i = 0 To W_Suu1 - 1
                        FILE_IO_HR.Hek(IK).jb(iCmb_HR).TKDN(iKekJ, i) = W_Tkno(i)
                        FILE_IO_HR.Hek(IK).jb(iCmb_HR).DKEI(iKekJ, i) = W_Tkei(i)
                        FILE_IO_HR.Hek(IK).jb(iCmb_HR).DKED(iKekJ, i) = Set_KTK(W_Tkei(i))
                    Next i
                Else
                    FILE_IO_HR.Hek(IK).jb(iCmb_HR).TKDN(iKekJ, Hdan) = W_Suu
                    W_Suu1 = 0
                    ' All three slots are scanned, not only the first TKDan, so a count typed into
                    ' an unused layer adds it. Example: TKDan = 1 and a count in row 6 fill slots
                    ' 0 and 2, which are packed into slots 0 and 1 with TKDan = 2.
                    For i = 0 To 2
                        If FILE_IO_HR.Hek(IK).jb(iCmb_HR).TKDN(iKekJ, i) > 0 Then
                            W_Tkno(W_Suu1) = FILE_IO_HR.Hek(IK).jb(iCmb_HR).TKDN(iKekJ, i)
                            W_Tkei(W_Suu1) = FILE_IO_HR.Hek(IK).jb(iCmb_HR).DKEI(iKekJ, i)
                            W_Suu1 = W_Suu1 + 1
                        End If
                    Next i

                    If FILE_IO_HR.Hek(IK).jb(iCmb_HR).TKDan(iKekJ) <> W_Suu1 Then
                        W_flg = 1
                    End If

                    FILE_IO_HR.Hek(IK).jb(iCmb_HR).TKDan(iKekJ) = W_Suu1

                    For i = 0 To 2
                        FILE_IO_HR.Hek(IK).jb(iCmb_HR).TKDN(iKekJ, i) = 0
                        FILE_IO_HR.Hek(IK).jb(iCmb_HR).DKEI(iKekJ, i) = 0
                        FILE_IO_HR.Hek(IK).jb(iCmb_HR).DKED(iKekJ, i) = 0
                    Next i

                    For i = 0 To W_Suu1 - 1
                        FILE_IO_HR.Hek(IK).jb(iCmb_HR).TKDN(iKekJ, i) = W_Tkno(i)
                        FILE_IO_HR.Hek(IK).jb(iCmb_HR).DKEI(iKekJ, i) = W_Tkei(i)
                        ' A layer added without a diameter takes TKK(Khn.sw_min_TK(1)) as its
                        ' default.
                        If FILE_IO_HR.Hek(IK).jb(iCmb_HR).DKEI(iKekJ, i) = 0 Then
                            FILE_IO_HR.Hek(IK).jb(iCmb_HR).DKEI(iKekJ, i) = TKK(Khn.sw_min_TK(1))
                        End If
                        FILE_IO_HR.Hek(IK).jb(iCmb_HR).DKED(iKekJ, i) = Set_KTK(FILE_IO_HR.Hek(IK).jb(iCmb_HR).DKEI(iKekJ, i))
                    Next i
                End If
        End Select

        Set_Cal_Shgn_Hr(IK, E_flg, W_flg)        '鉄筋情報再計算

        If n = 0 Then
            Set_Cal_Genk_Hr(IK)
        Else
            Set_Cal_Kyoy_Hr(IK)
        End If

        If Dlg_RT_Flg Then
            frmRTList.Set_Rslt_Data_HR(IK)
        End If

    End Sub

    ''' <summary>
    ''' Copies HTK.Kei from jb(iCmb_HR) to the other entries in the sw_EDT_HR range and reruns
    ''' Cal_HTK_As on each, the current entry included. With sw_EDT_HR = 2 only the current entry is
    ''' recomputed; with any value outside 0 to 2 both bounds stay 0 and nothing runs.
    ''' </summary>
    Private Sub Set_Cal_Shgn_Hr(ByVal n As Integer)
        Dim StHiru As Integer
        Dim EndHiru As Integer
        Dim i As Integer

        ' Mode 0 covers entries 0 to jbNum(2) - 1; mode 1 covers the support group (below
        ' jbNum(0)) or the span group, whichever holds iCmb_HR.
        Select Case Khn.sw_EDT_HR
            Case 0                                    '全ての支間に適用
                StHiru = 0
                EndHiru = FILE_IO_HR.Hek(n).jbNum(2)
            Case 1
                If iCmb_HR < FILE_IO_HR.Hek(n).jbNum(0) Then
                    StHiru = 0
                    EndHiru = FILE_IO_HR.Hek(n).jbNum(0)
                Else
                    StHiru = FILE_IO_HR.Hek(n).jbNum(0)
                    EndHiru = FILE_IO_HR.Hek(n).jbNum(2)
                End If
            Case 2
                FILE_IO_HR.Hek(n).jb(iCmb_HR).Cal_HTK_As(Khn.S_Sekkei, Khn.sw_Keta_TKK, Khn.sw_KyAHkS)
                Exit Sub
        End Select

        For i = StHiru To EndHiru - 1
            If i <> iCmb_HR Then
                FILE_IO_HR.Hek(n).jb(i).HTK.Kei = FILE_IO_HR.Hek(n).jb(iCmb_HR).HTK.Kei
            End If
            FILE_IO_HR.Hek(n).jb(i).Cal_HTK_As(Khn.S_Sekkei, Khn.sw_Keta_TKK, Khn.sw_KyAHkS)
        Next i

    End Sub

    ''' <summary>
    ''' Copies one edited column-HRet value from jb(iCmb_HR) to the other entries in the sw_EDT_HR
    ''' range. sw 0 copies ddy, 1 a bar count and 2 a diameter, and sww = 1 marks a changed layer
    ''' count.
    ''' </summary>
    Private Sub Set_Cal_Shgn_Hr(ByVal n As Integer, ByVal sw As Integer, ByVal sww As Integer)

        Dim i As Integer
        Dim StHiru As Integer
        Dim EndHiru As Integer
        Dim Hdan As Integer
        Dim Hin As Integer
        Dim Htd As Integer

        Select Case Khn.sw_EDT_HR
            Case 0                                    '全ての支間に適用
                StHiru = 0
                EndHiru = FILE_IO_HR.Hek(n).jbNum(2)
            Case 1
                If iCmb_HR < FILE_IO_HR.Hek(n).jbNum(0) Then
                    StHiru = 0
                    EndHiru = FILE_IO_HR.Hek(n).jbNum(0)
                Else
                    StHiru = FILE_IO_HR.Hek(n).jbNum(0)
                    EndHiru = FILE_IO_HR.Hek(n).jbNum(2)
                End If
            Case 2
                FILE_IO_HR.Hek(n).jb(iCmb_HR).Cal_Hr_Shgn_Data(HRet)
                Exit Sub
        End Select

        For i = StHiru To EndHiru - 1
            If i <> iCmb_HR Then
                If sw = 0 Then
                    FILE_IO_HR.Hek(n).jb(i).ddy(HRet) = FILE_IO_HR.Hek(n).jb(iCmb_HR).ddy(HRet)
                ElseIf sw = 1 Then
                    ' Without a count change, only the edited layer's count is copied, and only
                    ' into entries that already have that layer; rows 2, 4 and 6 give Hdan 0, 1
                    ' and 2.
                    If sww = 0 Then
                        Hdan = HGyo / 2 - 1
                        If Hdan <= FILE_IO_HR.Hek(n).jb(i).TKDan(HRet) - 1 Then
                            FILE_IO_HR.Hek(n).jb(i).TKDN(HRet, Hdan) = FILE_IO_HR.Hek(n).jb(iCmb_HR).TKDN(HRet, Hdan)
                        End If
                    Else
                        ' After a count change, the target's layers are replaced by copies of the
                        ' current entry's TKDan layers, with missing diameters defaulting to
                        ' TKK(Khn.sw_min_TK(1)).
                        For Hin = 0 To 2
                            FILE_IO_HR.Hek(n).jb(i).TKDN(HRet, Hin) = 0
                            FILE_IO_HR.Hek(n).jb(i).DKEI(HRet, Hin) = 0
                            FILE_IO_HR.Hek(n).jb(i).DKED(HRet, Hin) = 0
                        Next Hin

                        Htd = FILE_IO_HR.Hek(n).jb(iCmb_HR).TKDan(HRet)

                        For Hin = 0 To Htd - 1
                            FILE_IO_HR.Hek(n).jb(i).TKDN(HRet, Hin) = FILE_IO_HR.Hek(n).jb(iCmb_HR).TKDN(HRet, Hin)
                            FILE_IO_HR.Hek(n).jb(i).DKEI(HRet, Hin) = FILE_IO_HR.Hek(n).jb(iCmb_HR).DKEI(HRet, Hin)
                            If FILE_IO_HR.Hek(n).jb(i).DKEI(HRet, Hin) = 0 Then
                                FILE_IO_HR.Hek(n).jb(i).DKEI(HRet, Hin) = TKK(Khn.sw_min_TK(1))
                            End If
                            FILE_IO_HR.Hek(n).jb(i).DKED(HRet, Hin) = Set_KTK(FILE_IO_HR.Hek(n).jb(i).DKEI(HRet, Hin))
                        Next Hin
                        FILE_IO_HR.Hek(n).jb(i).TKDan(HRet) = Htd
                    End If
                ElseIf sw = 2 Then
                    ' Diameter rows 1, 3 and 5 give layers 0, 1 and 2; entries lacking that layer
                    ' are skipped.
                    Hdan = (HGyo - 1) / 2
                    If Hdan <= FILE_IO_HR.Hek(n).jb(i).TKDan(HRet) - 1 Then
                        FILE_IO_HR.Hek(n).jb(i).DKEI(HRet, Hdan) = FILE_IO_HR.Hek(n).jb(iCmb_HR).DKEI(HRet, Hdan)
                        FILE_IO_HR.Hek(n).jb(i).DKED(HRet, Hdan) = Set_KTK(FILE_IO_HR.Hek(n).jb(i).DKEI(HRet, Hdan))
                    End If
                End If
            End If
            ' Cal_Hr_Shgn_Data runs for every entry in range, jb(iCmb_HR) included, and only for
            ' column HRet.
            FILE_IO_HR.Hek(n).jb(i).Cal_Hr_Shgn_Data(HRet)
        Next i

    End Sub

    ''' <summary>
    ''' Recomputes panel 0 results for each entry in the sw_EDT_HR range: Cal_Genk_HR_eg, then
    ''' Cal_Genk_HR_sg for column HRet, then Cal_Genk_HR_hg for iTb 0 and 1. Mode 2 handles only
    ''' jb(iCmb_HR) and jumps straight to the redraw.
    ''' </summary>
    Private Sub Set_Cal_Genk_Hr(ByVal n As Integer)
        Dim StHiru As Integer
        Dim EndHiru As Integer
        Dim iTb As Integer
        Dim i As Integer

        Select Case Khn.sw_EDT_HR
            Case 0
                StHiru = 0
                EndHiru = FILE_IO_HR.Hek(n).jbNum(2)
            Case 1
                If iCmb_HR < FILE_IO_HR.Hek(n).jbNum(0) Then
                    StHiru = 0
                    EndHiru = FILE_IO_HR.Hek(n).jbNum(0)
                Else
                    StHiru = FILE_IO_HR.Hek(n).jbNum(0)
                    EndHiru = FILE_IO_HR.Hek(n).jbNum(2)
                End If
            Case 2
                i = iCmb_HR
                Cal_HR.Cal_Genk_HR_eg(i, HRet, n)

                Cal_HR.Cal_Genk_HR_sg(i, HRet, n)

                For iTb = 0 To 1
                    Cal_HR.Cal_Genk_HR_hg(i, iTb, n)
                Next iTb
                GoTo Set_Data
        End Select

        For i = StHiru To EndHiru - 1
            Cal_HR.Cal_Genk_HR_eg(i, HRet, n)

            Cal_HR.Cal_Genk_HR_sg(i, HRet, n)

            For iTb = 0 To 1
                Cal_HR.Cal_Genk_HR_hg(i, iTb, n)
            Next iTb
        Next i

Set_Data:
        ' The panel 0 grids are redrawn in every mode, including after the mode 2 jump.
        Set_Grid_TK_Data_Hr(GridofTK_Hr(0), n)
        Set_Grid_TK_Data_Hr_Hky(GridofTK_HrH(0), n)

        For i = 0 To GridofGnk_Hr.Length - 1
            Set_Grid_Gk_Hr_Data(GridofGnk_Hr(i), i, n)
        Next i

    End Sub

End Class
