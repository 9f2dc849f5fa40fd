' Builds and fills the small result grids on the frmRslt form and sets the scale of the graph
' drawn beside them. Each grid is used in two steps. Set_Grid_Gk_FB or Set_Grid_Ky_FB first fixes
' its size, row count and read-only blank cells for an item index. The matching *_Data routine
' then writes fixed row numbers of that grid from the Bn entry chosen by iCmb_FB and from the
' shared Khn values, so the layout step must run first. Each value cell gets OK_Color or NG_Color
' by comparing it with a limit, and cells whose (j, k, m) combination has no result show "───" on
' Rs_Color. Chk_Genk_sg_Ion_max takes the largest dCdd/Cdd value and Khn.Clim and passes the
' resulting bound to Draw_Ion_Cl for the graph in Pic_FB000.
#Region "Imports..."
Option Explicit On

Imports AS_MSGBOX.BOX_ASS
Imports AS_MSGBOX
Imports System.Math
#End Region


Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form

#Region "　フォーム上で使用するグローバル変数"

#End Region

    '*-----------------------------------------------------------------*
    '*　機能：結果-根巻部鉄筋-FB-鉄筋フックのチェック                  *
    '*　戻値：                                                        *
    '*-----------------------------------------------------------------*
    Sub Chk_Genk_sg_Ion_max()
        Dim i As Integer
        ' MdW counts how many of the five check flags are set, the one Gkf flag plus four Gkh
        ' flags. Only whether it is zero matters below.
        Dim MdW As Integer = 0

        '最大、最小、引止め、中間杭の配筋チェック
        If Gkf.Cal_FB_Tg(1) <> 0 Then
            MdW += 1
        End If

        For i = 0 To 3
            If Gkh(i).Cal_HR_Tg(1) <> 0 Then
                MdW += 1
            End If
        Next

        ' When no check is enabled, nothing is computed and the graph bound is left as it was.
        If MdW <> 0 Then
            'FB
            Dim k As Integer
            ' LL starts at 0 and is only raised by values >= LL, so negative values never become
            ' the maximum, and it stays 0 if every value is below 0.
            Dim LL As Double = 0
            Dim Lmin As Double = 0
            ' Every Bn entry is scanned, not just the one picked by iCmb_FB, so the graph scale
            ' stays the same whichever case is displayed.
            For i = 0 To Bn.Length - 1
                For k = 0 To 1
                    For m As Integer = 0 To 1
                        If Bn(i).dCdd(k, m) >= LL Then
                            LL = Bn(i).dCdd(k, m)
                        End If
                    Next
                Next


            Next

            ' A Hek pile adds to LL only when both its CAL_FLG and its Gkh check flag are
            ' non-zero. Its jb count comes from jbNum(2), and a count of 0 skips the inner loop.
            For i = 0 To 3
                If Hek(i).CAL_FLG <> 0 Then
                    If Gkh(i).Cal_HR_Tg(1) <> 0 Then 'チェックしてる杭があるとき
                        For k = 0 To Hek(i).jbNum(2) - 1
                            For m As Integer = 0 To 1
                                If Hek(i).jb(k).Cdd(m) >= LL Then
                                    LL = Hek(i).jb(k).Cdd(m)
                                End If
                            Next m
                        Next k
                    End If
                End If
            Next

            ' Lmin is set to the larger of LL and Clim(i). Each pass recomputes it from scratch,
            ' so the value handed to the graph is the one built from Clim(1).
            For i = 0 To 1
                If LL > Khn.Clim(i) Then
                    Lmin = LL
                Else
                    Lmin = Khn.Clim(i)
                End If
                ' CInt rounds to the nearest whole number, with halves going to the even one. LL =
                ' 12.5 with Clim = 10 gives 12, and 13.5 gives 14.
                Lmin = CInt(Lmin)
                ' If the rounded bound equals the limit itself, one is added so the bound lies
                ' above the limit. LL = 8 and Clim = 10 give 10, then 11.
                If Lmin = Khn.Clim(i) Then
                    Lmin += 1
                End If
            Next

            ' The bound computed above is passed with the picture box Pic_FB000 to Draw_Ion_Cl.
            Call Draw_Ion_Cl.Ion_Graph_Max_Min(Pic_FB000, Lmin)
        End If

    End Sub

    '*-----------------------------------------------------------------*
    '*　機能：結果-根巻部鉄筋-FB-基本データの表示                      *
    '*　戻値：                                                        *
    '*-----------------------------------------------------------------*
    Private Sub Set_Grid_Gk_FB(ByVal Grid As AEC_GRID, ByVal Index As Integer)

        '■項目列の作成

        With Grid
            .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .BorderStyle = BorderStyle.None

            ' This is called before RowCount is set, and the column loop below styles whatever
            ' columns the grid has after it.
            .Set_GridofRowCount_TxtAll(1)

            .ColumnHeadersVisible = False  '項目名の有無
            .RowHeadersVisible = False    '列の有無

            Dim dH As Single = 1
            Dim Wth As Single = 1

            ' Each row count must equal the number of rows the matching data routine writes: 5, 2,
            ' 3, 2, 2, 3, 3, 4, 3, 2 for Index 0 to 9. An Index outside 0 to 9 leaves RowCount
            ' unchanged.
            Select Case Index
                Case 0   'Eg
                    .RowCount = 5
                Case 1   'Eg
                    .RowCount = 2
                Case 2   'Eg
                    .RowCount = 3
                Case 3   'Sg
                    .RowCount = 2
                Case 4   'Sh
                    .RowCount = 2
                Case 5   'Sg
                    .RowCount = 3
                Case 6   'Sg
                    .RowCount = 3

                Case 7   'hg
                    .RowCount = 4
                Case 8   'hg
                    .RowCount = 3

                Case 9   'hg
                    .RowCount = 2

            End Select

            Dim i As Integer
            '■列幅の設定
            Wth = 1
            ' Wth starts at 1 and adds 75 for each column, so a single-column grid becomes 76
            ' wide.
            For i = 0 To .Columns.Count - 1
                .Columns(i).DefaultCellStyle.Font = Include.moFnt
                .Columns(i).Width = 75
                Wth += .Columns(i).Width
            Next

            ' dH starts at 1 and adds 20 for each visible row. Index 0 with 5 rows gives a height
            ' of 101, which fits the grid to its rows without scrolling.
            For i = 0 To .Rows.Count - 1
                .Rows(i).Height = 20
                If .Rows(i).Visible = True Then
                    dH += .Rows(i).Height
                End If
            Next
            .Width = Wth
            .Height = dH

            ' Every cell is reset to an empty, centred, read-only value, so values from a previous
            ' layout do not remain when the data routine writes fewer cells.
            For i = 0 To .Rows.Count - 1
                For k As Integer = 0 To .Columns.Count - 1
                    .Rows(i).Cells(k).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Rows(i).Cells(k).Value = ""
                    .Rows(i).Cells(k).ReadOnly = True 'セルの入力不可
                Next k
            Next i

            ' Setting and then deselecting cell (0,0) removes the default highlight. If the grid
            ' has no such cell or no current row, the exception is swallowed so the layout still
            ' completes.
            Try
                .CurrentCell = Grid(0, 0)
                .CurrentCell.Selected = False   'セルの選択解除
                .CurrentRow.Selected = False    '行の選択解除
            Catch ex As Exception

            End Try
        End With

    End Sub

    '*-----------------------------------------------------------------*
    '*　機能：結果-根巻部鉄筋-FB-基本データの表示値                    *
    '*　戻値：                                                        *
    '*-----------------------------------------------------------------*
    Private Sub Set_Grid_Gk_FB_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal j As Integer, ByVal k As Integer, ByVal m As Integer)

        ' When the check for this Index is off, column 0 of every row shows the "───" placeholder
        ' on Rs_Color instead of a result.
        If Gkf.Cal_FB_Flg(Index) = 0 Then  'チェックしてない杭
            With Grid
                For i0 As Integer = 0 To .Rows.Count - 1
                    .Rows(i0).Cells(0).Value = "───"
                    .Rows(i0).Cells(0).Style.ForeColor = Mj_Color
                    .Rows(i0).Cells(0).Style.BackColor = Rs_Color
                Next
            End With
        Else

            ' Index selects the routine whose row layout matches the RowCount given by
            ' Set_Grid_Gk_FB. Index 9 goes to Set_Grid_Gk_FB_Data_Sg_o.
            Select Case Index
                Case 0   'Eg
                    Call Set_Grid_Gk_FB_Data_Eg_m(Grid, j, k, m)
                Case 1   'Eg
                    Call Set_Grid_Gk_FB_Data_Eg_s1(Grid, j, k, m)
                Case 2   'Eg
                    Call Set_Grid_Gk_FB_Data_Eg_s2(Grid, j, k, m)
                Case 3   'Sg
                    Call Set_Grid_Gk_FB_Data_Sg_m(Grid, j, k, m)
                Case 4   'Sh
                    Call Set_Grid_Gk_FB_Data_Sg_s(Grid, j, k, m)
                Case 5   'Sg
                    Call Set_Grid_Gk_FB_Data_Sg_n(Grid, j, k, m)
                Case 6   'Sg
                    Call Set_Grid_Gk_FB_Data_Sg_c(Grid, j, k, m)
                Case 7   'hg
                    Call Set_Grid_Gk_FB_Data_hg_m(Grid, j, k, m)
                Case 8   'hg
                    Call Set_Grid_Gk_FB_Data_hg_s(Grid, j, k, m)
                Case 9   'Sg
                    Call Set_Grid_Gk_FB_Data_Sg_o(Grid, j, k, m)
            End Select

        End If
        ' Column 0 is locked again after filling, whichever branch ran.
        With Grid
            For i0 As Integer = 0 To .Rows.Count - 1
                .Rows(i0).Cells(0).ReadOnly = True
            Next
        End With
    End Sub

    '*-----------------------------------------------------------------*
    '*　機能：[Eg  f'sao  - m]                                       *
    '*　戻値：                                                        *
    '*-----------------------------------------------------------------*
    Private Sub Set_Grid_Gk_FB_Data_Eg_m(ByVal Grid As AEC_GRID, ByVal j As Integer, ByVal k As Integer, ByVal m As Integer)

        With Grid
            ' All five values come from the Bn entry chosen by iCmb_FB at position (j, k, m) and
            ' are written to column 0 only.
            .Rows(0).Cells(0).Value = Format(Bn(iCmb_FB).Mdeg(j, k, m), "##0.000")
            .Rows(1).Cells(0).Value = Format(Bn(iCmb_FB).Assg(j, k, m), "###0.0")
            .Rows(2).Cells(0).Value = Format(Bn(iCmb_FB).Asng(j, k, m), "###0.0")
            .Rows(3).Cells(0).Value = Format(Bn(iCmb_FB).Mueg(j, k, m), "###0.000")
            .Rows(4).Cells(0).Value = Format(Bn(iCmb_FB).MdMu(j, k, m), "###0.000")

            ' Row 1 passes when Assg is at least Asng. For example, 402.0 against 380.5 is OK, and
            ' 350.0 against 380.5 is NG.
            If Bn(iCmb_FB).Assg(j, k, m) >= Bn(iCmb_FB).Asng(j, k, m) Then
                .Rows(1).Cells(0).Style.ForeColor = Mj_Color
                .Rows(1).Cells(0).Style.BackColor = OK_Color
            Else
                .Rows(1).Cells(0).Style.ForeColor = Mj_Color
                .Rows(1).Cells(0).Style.BackColor = NG_Color
            End If

            ' Row 4 passes when the ratio MdMu is at most 1, so exactly 1.000 counts as OK.
            If Bn(iCmb_FB).MdMu(j, k, m) <= 1 Then
                .Rows(4).Cells(0).Style.ForeColor = Mj_Color
                .Rows(4).Cells(0).Style.BackColor = OK_Color
            Else
                .Rows(4).Cells(0).Style.ForeColor = Mj_Color
                .Rows(4).Cells(0).Style.BackColor = NG_Color
            End If
        End With

    End Sub

    '*-----------------------------------------------------------------*
    '*　機能：[Eg  f'sav  - s1]                                       *
    '*　戻値：                                                        *
    '*-----------------------------------------------------------------*
    Private Sub Set_Grid_Gk_FB_Data_Eg_s1(ByVal Grid As AEC_GRID, ByVal j As Integer, ByVal k As Integer, ByVal m As Integer)

        ' Values are shown only when both k and m are non-zero. Every other combination shows the
        ' placeholder, and the routine returns early.
        If k = 0 Or m = 0 Then
            With Grid
                For i0 As Integer = 0 To .Rows.Count - 1
                    .Rows(i0).Cells(0).Value = "───"
                    .Rows(i0).Cells(0).Style.ForeColor = Mj_Color
                    .Rows(i0).Cells(0).Style.BackColor = Rs_Color
                Next
            End With
            Exit Sub

        Else

            With Grid
                ' These values do not depend on j, k or m, so every combination that gets past the
                ' check shows the same numbers.
                .Rows(0).Cells(0).Value = Format(Bn(iCmb_FB).Pmax(1), "##0.000")
                .Rows(1).Cells(0).Value = Format(Bn(iCmb_FB).Vpcdeg, "###0.000")

                ' Row 1 passes when Pmax(1) does not exceed Vpcdeg.
                If Bn(iCmb_FB).Pmax(1) <= Bn(iCmb_FB).Vpcdeg Then
                    .Rows(1).Cells(0).Style.ForeColor = Mj_Color
                    .Rows(1).Cells(0).Style.BackColor = OK_Color
                Else
                    .Rows(1).Cells(0).Style.ForeColor = Mj_Color
                    .Rows(1).Cells(0).Style.BackColor = NG_Color
                End If
            End With
        End If

    End Sub

    '*-----------------------------------------------------------------*
    '*　機能：[Eg  f'sav  - s2]                                       *
    '*　戻値：                                                        *
    '*-----------------------------------------------------------------*
    Private Sub Set_Grid_Gk_FB_Data_Eg_s2(ByVal Grid As AEC_GRID, ByVal j As Integer, ByVal k As Integer, ByVal m As Integer)

        ' Only k = 0 has values here. Any other k fills every row with the placeholder.
        If k <> 0 Then
            With Grid
                For i0 As Integer = 0 To .Rows.Count - 1
                    .Rows(i0).Cells(0).Value = "───"
                    .Rows(i0).Cells(0).Style.ForeColor = Mj_Color
                    .Rows(i0).Cells(0).Style.BackColor = Rs_Color
                Next
            End With
        Else
            With Grid
                .Rows(0).Cells(0).Value = Format(Bn(iCmb_FB).Sdeg(j, m), "##0.000")
                .Rows(1).Cells(0).Value = Format(Bn(iCmb_FB).Vcdeg(j, m), "###0.000")
                .Rows(2).Cells(0).Value = Format(Bn(iCmb_FB).egVdVcd(j, m), "###0.000")

                ' Row 2 is the ratio egVdVcd, which passes at 1 or below.
                If Bn(iCmb_FB).egVdVcd(j, m) <= 1 Then
                    .Rows(2).Cells(0).Style.ForeColor = Mj_Color
                    .Rows(2).Cells(0).Style.BackColor = OK_Color
                Else
                    .Rows(2).Cells(0).Style.ForeColor = Mj_Color
                    .Rows(2).Cells(0).Style.BackColor = NG_Color
                End If
            End With
        End If

    End Sub

    '*-----------------------------------------------------------------*
    '*　機能：[Sg  o]                                                *
    '*　戻値：                                                        *
    '*-----------------------------------------------------------------*
    Private Sub Set_Grid_Gk_FB_Data_Sg_o(ByVal Grid As AEC_GRID, ByVal j As Integer, ByVal k As Integer, ByVal m As Integer)
        '中間鉄筋データセット
        Dim mjs As Integer

        ' mjs is 1 when Mdsg(j, k) is positive and 0 when it is zero or negative. It selects which
        ' m slot is shown.
        If Bn(iCmb_FB).Mdsg(j, k) > 0 Then
            mjs = 1
        Else
            mjs = 0
        End If

        ' For example, Mdsg = -3.2 gives mjs = 0, so m = 0 shows the values and m = 1 shows the
        ' placeholder.
        If m <> mjs Then
            With Grid
                For i0 As Integer = 0 To .Rows.Count - 1
                    .Rows(i0).Cells(0).Value = "───"
                    .Rows(i0).Cells(0).Style.ForeColor = Mj_Color
                    .Rows(i0).Cells(0).Style.BackColor = Rs_Color
                Next
            End With
        Else
            With Grid
                .Rows(0).Cells(0).Value = Format(Bn(iCmb_FB).SGsc(j, k), "##0.000")
                ' The limit is 0.4 times Khn.Fck, so Fck = 24 gives 9.600. Row 1 shows this limit,
                ' and the pass/fail colour is placed on it.
                .Rows(1).Cells(0).Value = Format(0.4 * Khn.Fck, "##0.000")

                If Bn(iCmb_FB).SGsc(j, k) <= 0.4 * Khn.Fck Then
                    .Rows(1).Cells(0).Style.ForeColor = Mj_Color
                    .Rows(1).Cells(0).Style.BackColor = OK_Color
                Else
                    .Rows(1).Cells(0).Style.ForeColor = Mj_Color
                    .Rows(1).Cells(0).Style.BackColor = NG_Color
                End If
            End With
        End If

    End Sub

    '*-----------------------------------------------------------------*
    '*　機能：[Sg  m]                                                *
    '*　戻値：                                                        *
    '*-----------------------------------------------------------------*
    Private Sub Set_Grid_Gk_FB_Data_Sg_m(ByVal Grid As AEC_GRID, ByVal j As Integer, ByVal k As Integer, ByVal m As Integer)
        '中間鉄筋データセット
        Dim mjs As Integer

        ' This uses the same sign rule on Mdsg(j, k) as Set_Grid_Gk_FB_Data_Sg_o to choose which m
        ' slot gets values.
        If Bn(iCmb_FB).Mdsg(j, k) > 0 Then
            mjs = 1
        Else
            mjs = 0
        End If

        If m <> mjs Then
            With Grid
                For i0 As Integer = 0 To .Rows.Count - 1
                    .Rows(i0).Cells(0).Value = "───"
                    .Rows(i0).Cells(0).Style.ForeColor = Mj_Color
                    .Rows(i0).Cells(0).Style.BackColor = Rs_Color
                Next
            End With
        Else
            With Grid
                .Rows(0).Cells(0).Value = Format(Bn(iCmb_FB).Wlim(j, k), "##0.000")
                .Rows(1).Cells(0).Value = Format(Bn(iCmb_FB).Wlsg(j, k), "##0.000")

                ' Row 1 passes when Wlsg is no larger than its limit Wlim at the same (j, k).
                If Bn(iCmb_FB).Wlsg(j, k) <= Bn(iCmb_FB).Wlim(j, k) Then
                    .Rows(1).Cells(0).Style.ForeColor = Mj_Color
                    .Rows(1).Cells(0).Style.BackColor = OK_Color
                Else
                    .Rows(1).Cells(0).Style.ForeColor = Mj_Color
                    .Rows(1).Cells(0).Style.BackColor = NG_Color
                End If
            End With
        End If

    End Sub

    '*-----------------------------------------------------------------*
    '*　機能：[Sg  s]                                                *
    '*　戻値：                                                        *
    '*-----------------------------------------------------------------*
    Private Sub Set_Grid_Gk_FB_Data_Sg_s(ByVal Grid As AEC_GRID, ByVal j As Integer, ByVal k As Integer, ByVal m As Integer)

        ' Only k = 0 has values, and they are indexed by (j, m).
        If k <> 0 Then
            With Grid
                For i0 As Integer = 0 To .Rows.Count - 1
                    .Rows(i0).Cells(0).Value = "───"
                    .Rows(i0).Cells(0).Style.ForeColor = Mj_Color
                    .Rows(i0).Cells(0).Style.BackColor = Rs_Color
                Next
            End With
        Else
            With Grid
                .Rows(0).Cells(0).Value = Format(Bn(iCmb_FB).Sdsg(j, m), "##0.000")
                .Rows(1).Cells(0).Value = Format(Bn(iCmb_FB).sgVdVcd(j, m), "##0.000")

                ' The pass threshold is fixed at 0.7 here, not 1. For example, 0.650 is OK and
                ' 0.720 is NG.
                If Bn(iCmb_FB).sgVdVcd(j, m) <= 0.7 Then
                    .Rows(1).Cells(0).Style.ForeColor = Mj_Color
                    .Rows(1).Cells(0).Style.BackColor = OK_Color
                Else
                    .Rows(1).Cells(0).Style.ForeColor = Mj_Color
                    .Rows(1).Cells(0).Style.BackColor = NG_Color
                End If

            End With
        End If
    End Sub

    '*-----------------------------------------------------------------*
    '*　機能：[Sg  n]                                                *
    '*　戻値：                                                        *
    '*-----------------------------------------------------------------*
    Private Sub Set_Grid_Gk_FB_Data_Sg_n(ByVal Grid As AEC_GRID, ByVal j As Integer, ByVal k As Integer, ByVal m As Integer)

        With Grid
            ' These values come only from Khn, so j, k and m have no effect and every combination
            ' shows the same three rows.
            .Rows(0).Cells(0).Value = Format(Khn.mdYd, "##0.000")
            .Rows(1).Cells(0).Value = Format(Khn.Ylim(0), "##0.000")
            .Rows(2).Cells(0).Value = Format(Khn.mdYd / Khn.Ylim(0), "##0.000")
            ' Row 2 is mdYd divided by Ylim(0), which passes at 1.0 or below.
            If Khn.mdYd / Khn.Ylim(0) <= 1.0 Then
                .Rows(2).Cells(0).Style.ForeColor = Mj_Color
                .Rows(2).Cells(0).Style.BackColor = OK_Color
            Else
                .Rows(2).Cells(0).Style.ForeColor = Mj_Color
                .Rows(2).Cells(0).Style.BackColor = NG_Color
            End If
        End With
    End Sub

    '*-----------------------------------------------------------------*
    '*　機能：[Sg  c]                                                *
    '*　戻値：                                                        *
    '*-----------------------------------------------------------------*
    Private Sub Set_Grid_Gk_FB_Data_Sg_c(ByVal Grid As AEC_GRID, ByVal j As Integer, ByVal k As Integer, ByVal m As Integer)
        ' Ln is never changed, so row 1 always shows Clim(0).
        Dim Ln As Integer = 0

        ' Only the diagonal k = m with a non-zero dCdd(j, k) has values. Otherwise the grid shows
        ' placeholders, and the graph labels and panel are hidden.
        If k <> m Or Bn(iCmb_FB).dCdd(j, k) = 0 Then
            With Grid
                For i0 As Integer = 0 To .Rows.Count - 1
                    .Rows(i0).Cells(0).Value = "───"
                    .Rows(i0).Cells(0).Style.ForeColor = Mj_Color
                    .Rows(i0).Cells(0).Style.BackColor = Rs_Color
                Next
            End With
            Lbl_FB000.Visible = False
            Lbl_FB001.Visible = False
            Pnl_FB007.Visible = False
        Else

            With Grid
                .Rows(0).Cells(0).Value = Format(Bn(iCmb_FB).dCdd(j, k), "##0.000")
                .Rows(1).Cells(0).Value = Format(Khn.Clim(Ln), "##0.000")
                .Rows(2).Cells(0).Value = Format(Bn(iCmb_FB).CdCi(j, k), "##0.000")

                ' When sw_NCal is 0, the ratio CdCi is coloured by the usual rule of 1 or below.
                ' Otherwise the graph is shown instead, and row 2 stays neutral.
                If Khn.sw_NCal = 0 Then
                    If Bn(iCmb_FB).CdCi(j, k) <= 1 Then
                        .Rows(2).Cells(0).Style.ForeColor = Mj_Color
                        .Rows(2).Cells(0).Style.BackColor = OK_Color
                    Else
                        .Rows(2).Cells(0).Style.ForeColor = Mj_Color
                        .Rows(2).Cells(0).Style.BackColor = NG_Color
                    End If
                Else
                    .Rows(2).Cells(0).Style.ForeColor = Mj_Color
                    .Rows(2).Cells(0).Style.BackColor = Rs_Color
                    Lbl_FB000.Visible = True
                    Lbl_FB001.Visible = True
                    Pnl_FB007.Visible = True
                    ' Disp_Ion_Graph receives ddDd and ddcw at (j, k), and the text it returns
                    ' becomes the label text.
                    Lbl_FB000.Text = Draw_Ion_Cl.Disp_Ion_Graph(Pic_bmFB, Pic_FB000, 0, Bn(iCmb_FB).ddDd(j, k), Bn(iCmb_FB).ddcw(j, k))

                    ' A returned text of "XXX" hides both labels again, while Pnl_FB007 stays
                    ' visible.
                    If Lbl_FB000.Text = "XXX" Then
                        Lbl_FB000.Visible = False
                        Lbl_FB001.Visible = False
                    Else
                        Lbl_FB000.Visible = True
                        Lbl_FB001.Visible = True
                    End If

                End If

            End With

        End If
    End Sub

    '*-----------------------------------------------------------------*
    '*　機能：[hg  m]                                                *
    '*　戻値：                                                        *
    '*-----------------------------------------------------------------*
    Private Sub Set_Grid_Gk_FB_Data_hg_m(ByVal Grid As AEC_GRID, ByVal j As Integer, ByVal k As Integer, ByVal m As Integer)

        ' Only the diagonal k = m has values. Rows 0 to 3 hold two value and ratio pairs.
        If k <> m Then
            With Grid
                For i0 As Integer = 0 To .Rows.Count - 1
                    .Rows(i0).Cells(0).Value = "───"
                    .Rows(i0).Cells(0).Style.ForeColor = Mj_Color
                    .Rows(i0).Cells(0).Style.BackColor = Rs_Color
                Next
            End With
        Else
            With Grid
                .Rows(0).Cells(0).Value = Format(Bn(iCmb_FB).Fsrd(j, k), "##0.000")
                .Rows(1).Cells(0).Value = Format(Bn(iCmb_FB).sgFd(j, k), "##0.000")

                ' sgFd in row 1 and cgFd in row 3 are each coloured by the same rule, passing at 1
                ' or below.
                If Bn(iCmb_FB).sgFd(j, k) <= 1 Then
                    .Rows(1).Cells(0).Style.ForeColor = Mj_Color
                    .Rows(1).Cells(0).Style.BackColor = OK_Color
                Else
                    .Rows(1).Cells(0).Style.ForeColor = Mj_Color
                    .Rows(1).Cells(0).Style.BackColor = NG_Color
                End If

                .Rows(2).Cells(0).Value = Format(Bn(iCmb_FB).Fcrd(j, k), "##0.000")
                .Rows(3).Cells(0).Value = Format(Bn(iCmb_FB).cgFd(j, k), "##0.000")

                If Bn(iCmb_FB).cgFd(j, k) <= 1 Then
                    .Rows(3).Cells(0).Style.ForeColor = Mj_Color
                    .Rows(3).Cells(0).Style.BackColor = OK_Color
                Else
                    .Rows(3).Cells(0).Style.ForeColor = Mj_Color
                    .Rows(3).Cells(0).Style.BackColor = NG_Color
                End If
            End With
        End If
    End Sub

    '*-----------------------------------------------------------------*
    '*　機能：[hg  -s ]- Qa                                            *
    '*　戻値：                                                        *
    '*-----------------------------------------------------------------*
    Private Sub Set_Grid_Gk_FB_Data_hg_s(ByVal Grid As AEC_GRID, ByVal j As Integer, ByVal k As Integer, ByVal m As Integer)

        ' This uses the same rule as Set_Grid_Gk_FB_Data_Eg_s1: values appear only when both k and
        ' m are non-zero.
        If k = 0 Or m = 0 Then
            With Grid
                For i0 As Integer = 0 To .Rows.Count - 1
                    .Rows(i0).Cells(0).Value = "───"
                    .Rows(i0).Cells(0).Style.ForeColor = Mj_Color
                    .Rows(i0).Cells(0).Style.BackColor = Rs_Color
                Next
            End With
            Exit Sub
        Else
            With Grid
                ' This reads Pmax(0), while Set_Grid_Gk_FB_Data_Eg_s1 reads Pmax(1). The values do
                ' not depend on j, k or m.
                .Rows(0).Cells(0).Value = Format(Bn(iCmb_FB).Pmax(0), "##0.000")
                .Rows(1).Cells(0).Value = Format(Bn(iCmb_FB).Vrpdhg, "###0.000")
                .Rows(2).Cells(0).Value = Format(Bn(iCmb_FB).VrdVrpd, "###0.000")

                ' Row 2 is the ratio VrdVrpd, which passes at 1 or below.
                If Bn(iCmb_FB).VrdVrpd <= 1 Then
                    .Rows(2).Cells(0).Style.ForeColor = Mj_Color
                    .Rows(2).Cells(0).Style.BackColor = OK_Color
                Else
                    .Rows(2).Cells(0).Style.ForeColor = Mj_Color
                    .Rows(2).Cells(0).Style.BackColor = NG_Color
                End If

            End With
        End If
    End Sub


    '*-----------------------------------------------------------------*
    '*　機能：結果-杭基礎接合部Ｙｄ      の項目部の設定               *
    '*　戻値：                                                        *
    '*-----------------------------------------------------------------*
    Private Sub Set_Grid_Ky_FB(ByVal Grid As AEC_GRID, ByVal Index As Integer)

        '■項目列の作成

        With Grid
            .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .BorderStyle = BorderStyle.None

            '■列幅の設定
            Dim dH As Single
            Dim Wth As Single
            ' Index 0 has five rows with 70-wide columns, and Index 1 has three rows with 140-wide
            ' columns. Any other Index leaves Wth at 0, which gives the grid zero width.
            Select Case Index
                Case 0   'm
                    .Set_GridofRowCount_TxtAll(4)
                    .RowCount = 5
                    Wth = 1
                    ' Set_Grid_Ky_FB_Data_m writes columns 0 to 3, so an Index 0 grid needs at
                    ' least four columns. Four 70-wide columns give a width of 281.
                    For i As Integer = 0 To .Columns.Count - 1
                        .Columns(i).DefaultCellStyle.Font = Include.moFnt
                        .Columns(i).Width = 70
                        Wth += .Columns(i).Width
                    Next
                Case 1   's
                    .Set_GridofRowCount_TxtAll(2)
                    .RowCount = 3
                    Wth = 1
                    For i As Integer = 0 To .Columns.Count - 1
                        .Columns(i).DefaultCellStyle.Font = Include.moFnt
                        .Columns(i).Width = 140
                        Wth += .Columns(i).Width
                    Next
            End Select

            .ColumnHeadersVisible = False  '項目名の有無
            .RowHeadersVisible = False    '列の有無

            ' Height is 1 plus 20 for each visible row, so 5 rows give 101 and 3 rows give 61.
            dH = 1
            For i As Integer = 0 To .Rows.Count - 1
                .Rows(i).Height = 20
                If .Rows(i).Visible = True Then
                    dH += .Rows(i).Height
                End If
            Next
            .Width = Wth
            .Height = dH

            ' Every cell is cleared and made read-only before the data routine fills it.
            For i As Integer = 0 To .Rows.Count - 1
                For j As Integer = 0 To .Columns.Count - 1
                    .Rows(i).Cells(j).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Rows(i).Cells(j).Value = ""
                    .Rows(i).Cells(j).ReadOnly = True 'セルの入力不可
                Next j
            Next i
            ' Any exception from selecting cell (0,0) or clearing the current row is ignored, so
            ' an empty grid still gets its layout.
            Try
                .CurrentCell = Grid(0, 0)
                .CurrentCell.Selected = False   'セルの選択解除
                .CurrentRow.Selected = False    '行の選択解除
            Catch ex As Exception
            End Try

        End With

    End Sub

    '*-----------------------------------------------------------------*
    '*　機能：結果-杭基礎接合部Ｙｄの項目部の設定値                   *
    '*　戻値：                                                        *
    '*-----------------------------------------------------------------*
    Private Sub Set_Grid_Ky_FB_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal j As Integer, ByVal k As Integer, ByVal m As Integer)

        ' j is not used. Index 0 needs only m, and Index 1 passes k and m on.
        Select Case Index
            Case 0   'm
                Call Set_Grid_Ky_FB_Data_m(Grid, m)
            Case 1   's
                Call Set_Grid_Ky_FB_Data_s(Grid, k, m)
        End Select

    End Sub

    '*-----------------------------------------------------------------*
    '*　機能：[m]                                                    *
    '*　戻値：                                                        *
    '*-----------------------------------------------------------------*
    Private Sub Set_Grid_Ky_FB_Data_m(ByVal Grid As AEC_GRID, ByVal m As Integer)
        With Grid
            For i As Integer = 0 To 1
                For j As Integer = 0 To 1
                    ' The pair (i, j) maps to column i*2 + j, so (0,0), (0,1), (1,0) and (1,1)
                    ' fill columns 0, 1, 2 and 3. Each column holds one Mdeg(i, j, m) case.
                    .Rows(0).Cells(i * 2 + j).Value = Format(Bn(iCmb_FB).Mdeg(i, j, m), "##0.000")
                    .Rows(1).Cells(i * 2 + j).Value = Format(Bn(iCmb_FB).SGpc(i, j, m), "##0.000")
                    ' Rows 2 and 4 repeat the same limits Sgca and SGsa in every column, so each
                    ' stress in the row above can be read against its limit.
                    .Rows(2).Cells(i * 2 + j).Value = Format(Khn.Sgca, "##0.000")
                    .Rows(3).Cells(i * 2 + j).Value = Format(Bn(iCmb_FB).SGps(i, j, m), "##0.000")
                    .Rows(4).Cells(i * 2 + j).Value = Format(Khn.SGsa, "##0.000")

                    ' Row 1 passes when SGpc is within Sgca, and row 3 below passes when SGps is
                    ' within SGsa. Each of the four columns is coloured on its own.
                    If Bn(iCmb_FB).SGpc(i, j, m) <= Khn.Sgca Then
                        .Rows(1).Cells(i * 2 + j).Style.ForeColor = Mj_Color
                        .Rows(1).Cells(i * 2 + j).Style.BackColor = OK_Color
                    Else
                        .Rows(1).Cells(i * 2 + j).Style.ForeColor = Mj_Color
                        .Rows(1).Cells(i * 2 + j).Style.BackColor = NG_Color
                    End If

                    If Bn(iCmb_FB).SGps(i, j, m) <= Khn.SGsa Then
                        .Rows(3).Cells(i * 2 + j).Style.ForeColor = Mj_Color
                        .Rows(3).Cells(i * 2 + j).Style.BackColor = OK_Color
                    Else
                        .Rows(3).Cells(i * 2 + j).Style.ForeColor = Mj_Color
                        .Rows(3).Cells(i * 2 + j).Style.BackColor = NG_Color
                    End If
                Next
            Next
        End With
    End Sub

End Class
