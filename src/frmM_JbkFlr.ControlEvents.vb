' Drives the preview pictures and the data entry for the floor-slab calculation-method page of
' this form. Mouse-enter, focus and cell events read the radio-button arrays, and each one redraws
' one preview pair chosen from its sender's name. The pairs are Pic_bm/Pic_gm 0 for the slab plan,
' 1 for the selected shape and 2 for span or calculation data. Radio and text-box changes write
' back into Blgdata.JBK and the shared FBE/FBD structures, then rebuild the combo boxes and
' pictures. The text-box handlers share MD_TXT_SEL_FLG, which Enter and Leave reset so that
' MouseDown can alternate select-all behaviour.
Option Strict Off
Option Explicit On

Imports AS_MSGBOX.AS_MSG_BOX

Imports System.Windows.Forms

Partial Public Class frmM_JbkFlr
    Inherits System.Windows.Forms.Form
    '＊＊＊　1.計算方法別データ入力に関する項目　＊＊＊

    Private Sub Gpb_gm0200_MouseEnter(ByVal sender As Object, _
                      ByVal e As System.EventArgs) _
       Handles Gpb_gm0200.MouseEnter, Gpb_gm0201.MouseEnter, _
  Gpb_gm0202.MouseEnter, Gpb_gm0203.MouseEnter, _
  Gpb_gm0204.MouseEnter, Gpb_gm0205.MouseEnter, _
  Gpb_gm0206.MouseEnter
        ' Fires for the seven plan group boxes and redraws preview pair 0 for whichever box the
        ' pointer entered.
        Dim Gp As GroupBox = CType(sender, GroupBox)
        Dim Inx As Integer
        ' Pst(i, J) holds which of the three Opt_gm02(i, J, *) options is checked for each of the
        ' two plan rows and two directions.
        Dim Pst(1, 1) As Integer
        Dim i As Integer
        Dim J As Integer
        Dim L As Integer
        '床版伏図　選択状態取得
        For i = 0 To 1
            For J = 0 To 1
                Pst(i, J) = 0
            Next J
        Next i
        ' If several options in a triple were checked, the highest L would win. If none is
        ' checked, the entry keeps the 0 set just above.
        For i = 0 To 1
            For J = 0 To 1
                For L = 0 To 2
                    If (Opt_gm02(i, J, L).Checked = True) Then
                        Pst(i, J) = L
                    End If
                Next L
            Next J
        Next i

        ' Mid$(Name, 7) keeps the four trailing digits, so "Gpb_gm0203" gives Val("0203") = 203,
        ' and subtracting 200 gives Inx = 3.
        Inx = Val(Mid$(Gp.Name, 7)) - 200
        With Me
            Select Case Inx
                Case 0, 1
                    ' Inx 0 or 1 selects the plan row, and that row's two stored option choices
                    ' become the shape arguments.
                    DrawJobuko_Keijo(.Pic_bm(0), .Pic_gm(0), Inx, Pst(Inx, 0), Pst(Inx, 1))
                Case 2
                    ' The final argument 0 gives the overall view. Enter_Txt_gm02 passes 1 upward
                    ' to highlight a single item.
                    DrawBlock_Dmn(.Pic_bm(0), .Pic_gm(0), 0)
                Case 3 To 5
                    DrawShoBan_Pos(.Pic_bm(0), .Pic_gm(0), 0)
                Case 6
                    ' The joint drawing also takes the numeric value currently typed in
                    ' Txt_gm0210. Val returns 0 for text that is empty or not numeric.
                    DrawJointBan(.Pic_bm(0), .Pic_gm(0), 0, Val(.Txt_gm0210.Text))
            End Select
        End With
    End Sub

    Private Sub Gpb_gm0210_MouseEnter(ByVal sender As Object, _
                      ByVal e As System.EventArgs) _
Handles Gpb_gm0210.MouseEnter, Gpb_gm0211.MouseEnter, _
  Gpb_gm0212.MouseEnter, Gpb_gm0217.MouseEnter, _
  Gpb_gm0218.MouseEnter, Gpb_gm0219.MouseEnter, _
  Gpb_gm0220.MouseEnter
        Dim Gp As GroupBox = CType(sender, GroupBox)
        Dim Inx As Integer

        ' "Gpb_gm0217" gives 217 - 210 = 7, so this handler sees Inx values 0, 1, 2, 7, 8, 9 and
        ' 10.
        Inx = Val(Mid$(Gp.Name, 7)) - 210
        With Me
            Select Case Inx
                Case 0, 7, 8
                    ' Shape preview in pair 1, using the plan combo's selected index and the FBD
                    ' data.
                    DrawShoBan_Keijo(.Pic_bm(1), .Pic_gm(1), .Cmb_gm0200.SelectedIndex, FBD)
                Case 1
                    DrawShoBan_Span(.Pic_bm(2), .Pic_gm(2), .Opt_gm0213.Checked)
                ' Inx 3 to 6 falls into this empty case, so nothing is redrawn for it.
                Case 3 To 6
                Case 2, 9, 10
                    ' Data preview in pair 2 for the entry cmb_FBeNm of the edit combo, drawn from
                    ' FBE.
                    DrawShoBan_Data(.Pic_bm(2), .Pic_gm(2), cmb_FBeNm, .Cmb_gm0201.Items(cmb_FBeNm), FBE)
            End Select
        End With

    End Sub
    
    Private Sub GridofJBKSun0_CellEnter(ByVal sender As Object, _
                     ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
Handles _
    GridofJBKSun0.CellEnter, GridofJBKSun1.CellEnter, _
    GridofJBKSun2.CellEnter, GridofJBKSun3.CellEnter
        Dim Grd As GARDENIA_GRID = CType(sender, GARDENIA_GRID)
        ' Mid(Name, 13) is the digit after "GridofJBKSun", so the four grids give indexes 0 to 3.
        Dim Index As Integer = Val(Mid(Grd.Name, 13))
        ' The array starts at zero, and the loop below overwrites only the entries that have a
        ' checked option.
        Dim Pst(1, 1) As Integer
        Dim i As Integer
        Dim S As Integer
        Dim J As Integer

        '床版伏図　選択状態取得
        For i = 0 To 1
            For J = 0 To 1
                For S = 0 To 2
                    If (Opt_gm02(i, J, S).Checked = True) Then
                        Pst(i, J) = S
                    End If
                Next S
            Next J
        Next i

        ' Grids 0 and 1 belong to plan row 0, and grids 2 and 3 belong to plan row 1.
        If Index = 0 Or Index = 1 Then
            i = 0
        Else
            i = 1
        End If

        DrawJobuko_Keijo(Pic_bm(0), Pic_gm(0), i, Pst(i, 0), Pst(i, 1))
    End Sub

    ''' <summary>
    ''' Both radio buttons raise CheckedChanged on a switch, one unchecking and one checking, so
    ''' this recomputation runs twice. Each run reads Opt_gm0213.Checked, so both runs produce the
    ''' same result.
    ''' </summary>
    Private Sub Opt_gm0212_CheckedChanged(ByVal sender As Object, _
                      ByVal e As System.EventArgs) _
        Handles Opt_gm0212.CheckedChanged, Opt_gm0213.CheckedChanged
        With Me
            ' Txt_gm0203 goes to the Nbu routine. Txt_gm0206/0207 go to Tb1, Txt_gm0204/0205 go to
            ' Tb2, and all four go to Gkk.
            Set_Shoban_Data_Nbu(.Opt_gm0213.Checked, Val(.Txt_gm0203.Text), 0)
            Set_Shoban_Data_Tb1(.Opt_gm0213.Checked, _
               Val(.Txt_gm0206.Text), Val(.Txt_gm0207.Text))
            Set_Shoban_Data_Tb2(.Opt_gm0213.Checked, _
               Val(.Txt_gm0204.Text), Val(.Txt_gm0205.Text))
            Set_Shoban_Data_Gkk(.Opt_gm0213.Checked, _
               Val(.Txt_gm0204.Text), Val(.Txt_gm0205.Text), _
               Val(.Txt_gm0206.Text), Val(.Txt_gm0207.Text))

            ' Set_SBD_FB_Data runs for 1 and then 0 before the two combo boxes are refilled, so
            ' each combo is rebuilt after its FBE or FBD data has been reset.
            Set_SBD_FB_Data(1)
            Set_SBD_FB_Data(0)
            Call Set_Cmb_gm_FB(.Cmb_gm0201, cmb_FBeNm, FBE, 1)
            Call Set_Cmb_gm_FB(.Cmb_gm0200, cmb_FB_Nm, FBD, 0)
            Call DrawShoBan_Span(.Pic_bm(2), .Pic_gm(2), .Opt_gm0213.Checked)
        End With
    End Sub
    Private Sub Opt_gm0212_Enter(ByVal sender As Object, _
                      ByVal e As System.EventArgs) _
        Handles Opt_gm0212.Enter, Opt_gm0213.Enter
        With Me
            ' Entering either option only redraws the span preview, without recomputing anything.
            Call DrawShoBan_Span(.Pic_bm(2), .Pic_gm(2), .Opt_gm0213.Checked)
        End With
    End Sub
    ''' <summary>
    ''' Double-clicking a cell in rows 0, 1, 4 or 5 lays a picker combo over that cell, but only
    ''' while Chk_gm0200 is checked. Cells showing "───" are skipped.
    ''' </summary>
    Private Sub GridofFB_Edit_CellDoubleClick(ByVal sender As Object, _
                      ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
                      Handles GridofFB_Edit.CellDoubleClick
        Dim Grd As GARDENIA_GRID = CType(sender, GARDENIA_GRID)
        Dim Index As Integer
        Dim i As Integer

        Dim St As String
        Dim Xp As Single
        Dim Yp As Single

        With Me
            If .Chk_gm0200.Checked = True Then
                Select Case e.RowIndex
                    Case 0, 1, 4, 5
                        If Grd.CurrentCell.Value <> "───" Then
                            St = Grd.CurrentCell.Value
                            ' Rows 0 and 4 use picker Cmb_TK30(0), and rows 1 and 5 use
                            ' Cmb_TK30(1).
                            If e.RowIndex = 0 Or e.RowIndex = 4 Then
                                Index = 0
                            Else
                                Index = 1
                            End If
                            ' This finds the picker item equal to the cell text. When nothing
                            ' matches, the loop leaves i equal to Items.Count.
                            For i = 0 To CInt(.Cmb_TK30(Index).Items.Count - 1)
                                If St = .Cmb_TK30(Index).Items(i) Then Exit For
                            Next i
                            ' A cell value missing from the list falls back to the picker's first
                            ' item.
                            If i = CInt(.Cmb_TK30(Index).Items.Count) Then
                                i = 0
                            End If

                            .Cmb_TK30(Index).Text = .Cmb_TK30(Index).Items(i)
                            With Grd.CurrentCell
                                ' The cell's row and column go into the form fields TGyo and TRet,
                                ' which stay set after this handler returns.
                                TGyo = .RowIndex
                                TRet = .ColumnIndex
                                Xp = Grd.Left
                                Yp = Grd.Top

                                ' The overlay position is the grid origin plus the widths of the
                                ' columns to the left and the heights of the rows above. For
                                ' example, on column 2 with widths 60 and 80 and row 0, it is Left
                                ' + 140 and Top.
                                For i = 0 To TRet - 1
                                    Xp = Xp + Grd.Columns(i).Width
                                Next i
                                For i = 0 To TGyo - 1
                                    Yp = Yp + Grd.Rows(i).Height
                                Next i

                            End With

                            .Cmb_TK30(Index).Left = Xp
                            .Cmb_TK30(Index).Top = Yp
                            ' The picker takes the column's width so that it covers exactly the
                            ' cell it edits.
                            .Cmb_TK30(Index).Width = Grd.Columns(TRet).Width
                            .Cmb_TK30(Index).Visible = True
                            .Cmb_TK30(Index).Enabled = True
                            .Cmb_TK30(Index).Focus()
                        End If
                End Select
            End If
        End With

    End Sub

    ''' <summary>
    ''' Same overlay as the double-click handler, but opened by typing a digit or a space. It reads
    ''' rows from CurrentCell and does not look at Chk_gm0200.
    ''' </summary>
    Private Sub GridofFB_Edit_KeyPress(ByVal sender As Object, _
                      ByVal e As System.Windows.Forms.KeyPressEventArgs) _
Handles GridofFB_Edit.KeyPress
        Dim Grd As GARDENIA_GRID = CType(sender, GARDENIA_GRID)
        Dim Index As Integer
        Dim i As Integer

        Dim St As String
        Dim Xp As Single
        Dim Yp As Single

        With Me
            If ((e.KeyChar >= "0"c And e.KeyChar <= "9"c) Or _
            e.KeyChar = " "c) Then
                Select Case Grd.CurrentCell.RowIndex
                    Case 0, 1, 4, 5
                        ' Cells showing "───" in the editable rows get no picker.
                        If Grd.CurrentCell.Value <> "───" Then
                            St = Grd.CurrentCell.Value
                            If Grd.CurrentCell.RowIndex = 0 Or _
                             Grd.CurrentCell.RowIndex = 4 Then
                                Index = 0
                            Else
                                Index = 1
                            End If
                            For i = 0 To CInt(.Cmb_TK30(Index).Items.Count - 1)

                                If St = .Cmb_TK30(Index).Items(i) Then Exit For
                            Next i
                            ' An unmatched cell value leaves i at Items.Count, which is reset to
                            ' the first item.
                            If i = CInt(.Cmb_TK30(Index).Items.Count) Then
                                i = 0
                            End If

                            .Cmb_TK30(Index).Text = .Cmb_TK30(Index).Items(i)
                            With Grd.CurrentCell
                                TGyo = .RowIndex
                                TRet = .ColumnIndex
                                Xp = Grd.Left
                                Yp = Grd.Top

                                ' Same geometry as the double-click handler: the offset is summed
                                ' from the visible column widths and row heights before the
                                ' current cell.
                                For i = 0 To TRet - 1
                                    Xp = Xp + Grd.Columns(i).Width
                                Next i
                                For i = 0 To TGyo - 1
                                    Yp = Yp + Grd.Rows(i).Height
                                Next i
                            End With

                            .Cmb_TK30(Index).Left = Xp
                            .Cmb_TK30(Index).Top = Yp
                            .Cmb_TK30(Index).Width = Grd.Columns(TRet).Width
                            .Cmb_TK30(Index).Visible = True
                            .Cmb_TK30(Index).Enabled = True
                            .Cmb_TK30(Index).Focus()
                        End If
                End Select
            End If
        End With

    End Sub
    ''' <summary>
    ''' Hovering over or entering either condition grid redraws the calculation-data preview for the
    ''' current FBE entry.
    ''' </summary>
    Private Sub GridofJoken_MouseEnter(ByVal sender As Object, _
                     ByVal e As System.EventArgs) _
         Handles GridofSHrJoken.MouseEnter, GridofGKbJoken.MouseEnter, _
         GridofSHrJoken.Enter, GridofGKbJoken.Enter
        With Me
            Call DrawShoBan_Data(.Pic_bm(2), .Pic_gm(2), cmb_FBeNm, .Cmb_gm0201.Items(cmb_FBeNm), FBE)
        End With
    End Sub
    ''' <summary>
    ''' Hovering over or entering the edit grid redraws the shape preview for the current plan
    ''' selection.
    ''' </summary>
    Private Sub GridofFB_Edit_MouseEnter(ByVal sender As Object, _
                 ByVal e As System.EventArgs) _
     Handles GridofFB_Edit.MouseEnter, GridofFB_Edit.Enter
        With Me
            Call DrawShoBan_Keijo(.Pic_bm(1), .Pic_gm(1), .Cmb_gm0200.SelectedIndex, FBD)
        End With
    End Sub

    ''' <summary>
    ''' The four buttons move Cmb_gm0201 to the first, previous, next or last entry, with the offset
    ''' Inx 0 to 3 taken from the name digits as in the group-box handlers.
    ''' </summary>
    Private Sub Btn_gm0210_Click(ByVal sender As Object, _
                    ByVal e As System.EventArgs) _
     Handles Btn_gm0210.Click, Btn_gm0211.Click, _
    Btn_gm0212.Click, Btn_gm0213.Click
        Dim Bt As Button = CType(sender, Button)
        Dim Inx As Integer
        Dim Index As Integer
        Dim J As Integer

        Inx = Val(Mid$(Bt.Name, 7)) - 210
        With Me
            Index = .Cmb_gm0201.SelectedIndex
            ' J is the last valid index. Previous and next clamp to 0..J rather than wrapping. For
            ' example, with 5 items at index 4, "next" gives 5, which is clamped back to 4.
            J = .Cmb_gm0201.Items.Count - 1
            Select Case Inx
                Case 0
                    Index = 0
                Case 1
                    Index = Index - 1
                    If Index < 0 Then Index = 0
                Case 2
                    Index = Index + 1
                    If Index > J Then Index = J
                Case 3
                    Index = J
            End Select
            ' Setting SelectedIndex raises the combo's own selection events, even when the index
            ' does not change.
            .Cmb_gm0201.SelectedIndex = Index
        End With
    End Sub


    Private Sub Opt_gm0220_CheckedChanged(ByVal sender As Object, _
                      ByVal e As System.EventArgs) _
   Handles Opt_gm0220.CheckedChanged, Opt_gm0221.CheckedChanged, _
           Opt_gm0222.CheckedChanged, Opt_gm0223.CheckedChanged, _
           Opt_gm0224.CheckedChanged
        Dim Opt As RadioButton = CType(sender, RadioButton)

        With Me
            ' FB_Edt_Flg must be 0 here, since other code sets it to hold off this reload.
            If FB_Edt_Flg = 0 Then
                ' Only the newly checked radio button acts, so a switch loads FBE once rather than
                ' once per button.
                If Opt.Checked = True Then
                    Get_FB_Edt(FBE)
                End If
            End If
        End With
    End Sub


    Private Sub Btn_gm0220_Click(ByVal sender As Object, _
ByVal e As System.EventArgs) Handles Btn_gm0220.Click
        With Me
            ' Title and Msg are form-level fields that are filled in before each AS_MSG
            ' confirmation.
            Title = "データのコピー"
            Msg = "全床版の計算方法を現在表示している床" & _
                  "版の計算方法でコピーします。" & vbCr & _
                  "よろしいですか？"
            If AS_MSG(Msg, MsgBoxStyle.YesNo Or _
                      MsgBoxStyle.Question, _
                             Title, Nothing) = MsgBoxResult.Yes Then
                Dim i As Integer
                ' Each FBE.STp entry records in sww which store the slab lives in: 0 is HSp/FBn by
                ' NtNum/NyNum, 1 is tHH by Th_Hk/ThNum, 2 is tHT by Tt_Hk/TtNum, and 3 is FBgk by
                ' GkNum. That slab's data is passed to Copy_FB_Dsw_Data.
                For i = 0 To FBE.Np - 1
                    Select Case FBE.STp(i).sww
                        Case 0
                            Copy_FB_Dsw_Data( _
                                Blgdata.JBK.HSp(FBE.STp(i).NtNum). _
                                                FBn(FBE.STp(i).NyNum))
                        Case 1
                            Copy_FB_Dsw_Data(Blgdata.JBK.tHH(FBE.STp(i).Th_Hk). _
                                                FBn(FBE.STp(i).ThNum))
                        Case 2
                            Copy_FB_Dsw_Data(Blgdata.JBK.tHT(FBE.STp(i).Tt_Hk). _
                                                FBn(FBE.STp(i).TtNum))
                        Case 3
                            Copy_FB_Dsw_Data(Blgdata.JBK.FBgk(FBE.STp(i).GkNum))
                    End Select

                Next i
                ' After copying, the data preview is redrawn so it shows the shared method.
                DrawShoBan_Data(.Pic_bm(2), .Pic_gm(2), cmb_FBeNm, .Cmb_gm0201.Items(cmb_FBeNm), FBE)
            End If
        End With

    End Sub

    ''' <summary>
    ''' Same copy as Btn_gm0220, limited to entries with sww 0, which the message calls the interior
    ''' slabs.
    ''' </summary>
    Private Sub Btn_gm0221_Click(ByVal sender As Object, _
ByVal e As System.EventArgs) Handles Btn_gm0221.Click
        With Me
            Title = "データのコピー"
            Msg = "内部での床版の計算方法を現在表示している床" & _
                  "版の計算方法でコピーします。" & vbCr & _
                  "よろしいですか？"
            If AS_MSG(Msg, MsgBoxStyle.YesNo Or _
                      MsgBoxStyle.Question, _
                             Title, Nothing) = MsgBoxResult.Yes Then
                Dim i As Integer
                ' Entries with sww 1 to 3 are left untouched.
                For i = 0 To FBE.Np - 1
                    Select Case FBE.STp(i).sww
                        Case 0
                            Copy_FB_Dsw_Data( _
                                Blgdata.JBK.HSp(FBE.STp(i).NtNum). _
                                                FBn(FBE.STp(i).NyNum))

                    End Select

                Next i
                DrawShoBan_Data(.Pic_bm(2), .Pic_gm(2), cmb_FBeNm, .Cmb_gm0201.Items(cmb_FBeNm), FBE)
            End If
        End With

    End Sub

    ''' <summary>
    ''' Same copy, limited to sww 1, the end slabs parallel to the normal line in the message.
    ''' </summary>
    Private Sub Btn_gm0222_Click(ByVal sender As Object, _
ByVal e As System.EventArgs) Handles Btn_gm0222.Click
        With Me
            Title = "データのコピー"
            Msg = "法線平行方向－端部での床版の計算方法を現在表示して" & _
                  "いる床版の計算方法でコピーします。" & vbCr & _
                  "よろしいですか？"
            If AS_MSG(Msg, MsgBoxStyle.YesNo Or _
                      MsgBoxStyle.Question, _
                             Title, Nothing) = MsgBoxResult.Yes Then
                Dim i As Integer
                ' Only sww 1 entries are copied, through tHH.
                For i = 0 To FBE.Np - 1
                    Select Case FBE.STp(i).sww
                        Case 1
                            Copy_FB_Dsw_Data(Blgdata.JBK.tHH(FBE.STp(i).Th_Hk). _
                                                FBn(FBE.STp(i).ThNum))

                    End Select

                Next i
                DrawShoBan_Data(.Pic_bm(2), .Pic_gm(2), cmb_FBeNm, .Cmb_gm0201.Items(cmb_FBeNm), FBE)
            End If
        End With

    End Sub

    ''' <summary>
    ''' Same copy, limited to sww 2, the end slabs perpendicular to the normal line in the message.
    ''' </summary>
    Private Sub Btn_gm0223_Click(ByVal sender As Object, _
ByVal e As System.EventArgs) Handles Btn_gm0223.Click
        With Me
            Title = "データのコピー"
            Msg = "法線直角方向－端部での床版の計算方法を現在表示して" & _
                  "いる床版の計算方法でコピーします。" & vbCr & _
                  "よろしいですか？"
            If AS_MSG(Msg, MsgBoxStyle.YesNo Or _
                      MsgBoxStyle.Question, _
                             Title, Nothing) = MsgBoxResult.Yes Then
                Dim i As Integer
                ' Only sww 2 entries are copied, through tHT.
                For i = 0 To FBE.Np - 1
                    Select Case FBE.STp(i).sww
                        Case 2
                            Copy_FB_Dsw_Data(Blgdata.JBK.tHT(FBE.STp(i).Tt_Hk). _
                                                FBn(FBE.STp(i).TtNum))

                    End Select

                Next i
                DrawShoBan_Data(.Pic_bm(2), .Pic_gm(2), cmb_FBeNm, .Cmb_gm0201.Items(cmb_FBeNm), FBE)
            End If
        End With

    End Sub


    Private Sub Txt_gm0200_TextChanged(ByVal sender As System.Object, _
ByVal e As System.EventArgs) Handles Txt_gm0200.TextChanged

    End Sub

    ''' <summary>
    ''' Same copy, limited to sww 3, the corner slabs in the message.
    ''' </summary>
    Private Sub Btn_gm0224_Click(ByVal sender As Object, _
ByVal e As System.EventArgs) Handles Btn_gm0224.Click
        With Me
            Title = "データのコピー"
            Msg = "隅角部での床版の計算方法を現在表示している床" & _
                  "版の計算方法でコピーします。" & vbCr & _
                  "よろしいですか？"
            If AS_MSG(Msg, MsgBoxStyle.YesNo Or _
                      MsgBoxStyle.Question, _
                             Title, Nothing) = MsgBoxResult.Yes Then
                Dim i As Integer
                ' Only sww 3 entries are copied, through FBgk.
                For i = 0 To FBE.Np - 1
                    Select Case FBE.STp(i).sww
                        Case 3
                            Copy_FB_Dsw_Data(Blgdata.JBK.FBgk(FBE.STp(i).GkNum))

                    End Select

                Next i
                DrawShoBan_Data(.Pic_bm(2), .Pic_gm(2), cmb_FBeNm, .Cmb_gm0201.Items(cmb_FBeNm), FBE)
            End If
        End With

    End Sub

    ''' <summary>
    ''' Every click flips MD_TXT_SEL_FLG, and only the clicks that set it to True select all the
    ''' text. After Enter resets the flag, click 1 selects all, click 2 leaves the caret where it
    ''' was clicked, and click 3 selects all again.
    ''' </summary>
    Private Sub Txt_gm0200_MouseDown(ByVal sender As Object, _
                 ByVal e As System.Windows.Forms.MouseEventArgs) _
                 Handles Txt_gm0200.MouseDown, Txt_gm0201.MouseDown, _
                         Txt_gm0202.MouseDown, Txt_gm0203.MouseDown, _
                         Txt_gm0204.MouseDown, Txt_gm0205.MouseDown, _
                         Txt_gm0206.MouseDown, Txt_gm0207.MouseDown, _
                         Txt_gm0208.MouseDown, Txt_gm0209.MouseDown, _
                         Txt_gm0210.MouseDown, Txt_gm0211.MouseDown, _
                         Txt_gm0212.MouseDown, Txt_gm0213.MouseDown, _
                         Txt_gm0214.MouseDown

        Dim Txt As TextBox = CType(sender, TextBox)
        If MD_TXT_SEL_FLG = False Then
            MD_TXT_SEL_FLG = True
        Else
            MD_TXT_SEL_FLG = False
        End If

        If MD_TXT_SEL_FLG = True Then
            Txt.SelectAll()
        End If
    End Sub


    Private Sub Txt_gm0200_Enter(ByVal sender As Object, _
                  ByVal e As System.EventArgs) _
                  Handles Txt_gm0200.Enter, Txt_gm0201.Enter, _
                          Txt_gm0202.Enter, Txt_gm0203.Enter, _
                          Txt_gm0204.Enter, Txt_gm0205.Enter, _
                          Txt_gm0206.Enter, Txt_gm0207.Enter, _
                          Txt_gm0208.Enter, Txt_gm0209.Enter, _
                          Txt_gm0210.Enter, Txt_gm0211.Enter, _
                          Txt_gm0212.Enter, Txt_gm0213.Enter, _
                          Txt_gm0214.Enter
        Dim Txt As TextBox = CType(sender, TextBox)
        Dim Index As Integer
        Dim InxAA As Integer


        ' For "Txt_gm0203", characters 9 and 10 give Index 3 and characters 7 and 8 give InxAA 2.
        ' Every box handled here has group 02, so Enter_Txt_gm02 always runs.
        Index = Val(Mid$(Txt.Name, 9, 2))
        InxAA = Val(Mid$(Txt.Name, 7, 2))

        ' The reset means the first click after focus arrives always selects the whole text.
        MD_TXT_SEL_FLG = False

        If InxAA = 2 Then
            Call Enter_Txt_gm02(Index)
        End If

        With Me
            ' Section 0 of the status-bar messages is used for text boxes. The check boxes use
            ' section 3.
            .ToolStripStatusLabel1.Text = Disp_Msg(InxAA, 0, Index)

        End With

    End Sub
    Private Sub Txt_gm0200_Leave(ByVal sender As Object, _
                      ByVal e As System.EventArgs) _
                      Handles Txt_gm0200.Leave, Txt_gm0201.Leave, _
                      Txt_gm0202.Leave, Txt_gm0203.Leave, _
                      Txt_gm0204.Leave, Txt_gm0205.Leave, _
                      Txt_gm0206.Leave, Txt_gm0207.Leave, _
                      Txt_gm0208.Leave, Txt_gm0209.Leave, _
                      Txt_gm0210.Leave, Txt_gm0211.Leave, _
                      Txt_gm0212.Leave, Txt_gm0213.Leave, _
                      Txt_gm0214.Leave
        Dim Txt As TextBox = CType(sender, TextBox)
        Dim Index As Integer
        Dim InxAA As Integer

        ' Here the split is done numerically: "0205" gives 205, Int(2.05) = 2 for InxAA, and 205 -
        ' 200 = 5 for Index.
        Index = CInt(Mid$(Txt.Name, 7))
        InxAA = Int(Index / 100)
        Index = Index - InxAA * 100
        MD_TXT_SEL_FLG = False


        Select Case Index
            Case 3
                ' Box 3 stores a single value in Bn_Atsu, and boxes 4 to 7 fill Bn_Atsu_T(0) to
                ' (3). Both are stored from the raw text before it is reformatted.
                Blgdata.JBK.Bn_Atsu = Val(Txt.Text)

            Case 4 To 7
                Blgdata.JBK.Bn_Atsu_T(Index - 4) = Val(Txt.Text)

        End Select


        ' Formatting runs last, so the value written to Blgdata comes from the raw text rather
        ' than the rounded display.
        Call Leave_Txt_gm02(Index)
    End Sub
    ''' <summary>
    ''' This rewrites the box text through Val and Format. Text that is not numeric becomes 0.0 or
    ''' 0.000, and box 12 is not reformatted at all.
    ''' </summary>
    Private Sub Leave_Txt_gm02(ByVal Index As Integer)
        Select Case Index
            Case 0, 2, 9, 11, 13, 14
                'データ入力窓の表示　(高さ)
                Txt_gm02(Index).Text = Format(Val(Txt_gm02(Index).Text), "#0.0")
            Case 1, 3 To 8, 10
                'データ入力窓の表示　(厚さ)
                Txt_gm02(Index).Text = Format(Val(Txt_gm02(Index).Text), "#0.000")
        End Select

    End Sub
    ''' <summary>
    ''' The item argument is shifted so that the group-box hover's 0 stays free. Boxes 0–2 draw
    ''' dimensions 1–3, boxes 3–7 draw slab positions 0–4, and boxes 8–11 draw joints 1–4. Boxes
    ''' 12–14 draw nothing.
    ''' </summary>
    Private Sub Enter_Txt_gm02(ByVal Index As Integer)
        '入力窓に対応するスパンの表示
        Select Case Index
            ' < スパン関連項目入力窓 >
            Case 0 To 2
                Call DrawBlock_Dmn(Pic_bm(0), Pic_gm(0), Index + 1)
            Case 3 To 7
                Call DrawShoBan_Pos(Pic_bm(0), Pic_gm(0), Index - 3)

            Case 8 To 11
                Call DrawJointBan(Pic_bm(0), Pic_gm(0), Index - 7, _
                                  Val(Txt_gm0210.Text))

        End Select
    End Sub

    Private Sub FrmM_JbkFlr_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Chk_gm_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Chk_gm0200.Enter, Chk_gm0201.Enter
        Dim CHK As CheckBox = CType(sender, CheckBox)
        Dim Index As Integer
        Dim KIN As Integer

        ' "Chk_gm0201" gives KIN 2 from characters 7–8 and Index 1 from characters 9–10.
        KIN = Val(Mid$(CHK.Name, 7, 2))
        Index = Val(Mid$(CHK.Name, 9, 2))

        With Me
            .ToolStripStatusLabel1.Text = Disp_Msg(KIN, 3, Index)
        End With
    End Sub


    Private Sub GridofFB_Edit_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofFB_Edit.CellContentClick

    End Sub

    ''' <summary>
    ''' Either option of the pair updates the caption of Opt_gmFB(4). The Opt_gm0230 state decides
    ''' which caption is shown.
    ''' </summary>
    Private Sub Opt_gm0229_CheckedChanged(ByVal sender As Object, _
 ByVal e As System.EventArgs) Handles Opt_gm0229.CheckedChanged, _
 Opt_gm0230.CheckedChanged
        With Me
            Call Opt_PLt_Cal_Checked(.Opt_gm0230.Checked)
        End With
    End Sub
    ''' <summary>
    ''' B False shows the cantilever caption, and B True shows the caption for a slab with two edges
    ''' fixed and two free.
    ''' </summary>
    Private Sub Opt_PLt_Cal_Checked(ByVal B As Boolean)
        With Me
            If B = False Then
                .Opt_gmFB(4).Text = "片持ち梁"

            Else
                .Opt_gmFB(4).Text = "二辺固定二辺自由版"
            End If

        End With
    End Sub
    ''' <summary>
    ''' For "Bt_Help021", characters 8–9 give Kin 2 and character 10 gives Index 1. HlpNm(Kin,
    ''' Index) then chooses the argument passed to HlpEXE.
    ''' </summary>
    Private Sub Bt_Help_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
              Handles Bt_Help020.Click, Bt_Help021.Click, Bt_Help022.Click

        Dim Bt As Button = CType(sender, Button)

        Dim Kin As Integer
        Dim Index As Integer

        Kin = CInt(Val(Mid$(Bt.Name, 8, 2)))
        Index = CInt(Val(Mid$(Bt.Name, 10, 1)))

        ' Process.Start launches HlpEXE as a separate process and returns without waiting for it.
        Diagnostics.Process.Start(HlpEXE, HlpNm(Kin, Index))


    End Sub

End Class
