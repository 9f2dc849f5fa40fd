' Fills the form's result grids and sets their layout. Each Set_Grid_Gk_Hr_Data_* method writes
' one check for result set Hek(n).jb(iCmb_HR) into fixed rows; most of them fill two columns from
' index 0 and 1 of the matching arrays. Judged cells are painted OK_Color or NG_Color by comparing
' a value against its limit. Cells that are not judged get Rs_Color or keep their style, and
' dashes mark rows that do not apply to the branch taken. Set_Grid_Ky_Hr builds the rows, sizes
' and blank read-only cells for Index 0 or 1, and must run before Set_Grid_Ky_Hr_Data, which calls
' the matching filler. The fillers address rows by position, so the grid must already have every
' row they touch.
Imports GARDENIA.Grid_TextBox.Grid_TextBox_Common
Imports GARDENIA.Grid_TextBox
Imports GARDENIA.Grid_TextBox.GARDENIA_ROW_HeaderText
Partial Public Class frmR_Hr_Page
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills rows 0 to 4 in both columns and judges only row 1 (As against Asdn) and row 4 (the
    ''' ratio MdMu). Both tests are strict, so equality fails: Asdn = Ass, or MdMu = 1.000, paints
    ''' NG_Color.
    ''' </summary>
    Private Sub Set_Grid_Gk_Hr_Data_Eg_m(Grid As AEC_GRID, Index As Integer, n As Integer)
        '-------------------------
        '曲げひび割れは無視するが
        '応力度だけは表示する
        '-------------------------
        For i As Integer = 0 To 2 - 1
            ' The format ##0.000 always gives three decimals and at least one integer digit, so
            ' 0.5 shows as 0.500 and 123.4567 shows as 123.457.
            Grid.Rows(0).Cells(i).Value = Format(Hek(n).jb(iCmb_HR).Mdeg(i), "##0.000")
            ' The format ###0.0 keeps one decimal, but the test below uses the unrounded values.
            ' Ass 12.34 and Asdn 12.31 both show 12.3, yet the cell still passes.
            Grid.Rows(1).Cells(i).Value = Format(Hek(n).jb(iCmb_HR).Ass(i), "###0.0")
            Grid.Rows(2).Cells(i).Value = Format(Hek(n).jb(iCmb_HR).Asdn(i), "###0.0") '必要鉄筋量
            Grid.Rows(3).Cells(i).Value = Format(Hek(n).jb(iCmb_HR).Mueg(i), "##0.000")
            Grid.Rows(4).Cells(i).Value = Format(Hek(n).jb(iCmb_HR).MdMu(i), "##0.000")
            If Hek(n).jb(iCmb_HR).Asdn(i) < Hek(n).jb(iCmb_HR).Ass(i) Then
                Grid.Rows(1).Cells(i).Style.ForeColor = Mj_Color
                Grid.Rows(1).Cells(i).Style.BackColor = OK_Color
            Else
                Grid.Rows(1).Cells(i).Style.ForeColor = Mj_Color
                Grid.Rows(1).Cells(i).Style.BackColor = NG_Color
            End If
            If Hek(n).jb(iCmb_HR).MdMu(i) < 1.0 Then
                Grid.Rows(4).Cells(i).Style.ForeColor = Mj_Color
                Grid.Rows(4).Cells(i).Style.BackColor = OK_Color
            Else
                Grid.Rows(4).Cells(i).Style.ForeColor = Mj_Color
                Grid.Rows(4).Cells(i).Style.BackColor = NG_Color
            End If
        Next
    End Sub
    ''' <summary>
    ''' Fills rows 0 to 4 and judges only row 4, the ratio VdVyd. It passes only when strictly below
    ''' 1.0, so 0.999 is OK and 1.000 is NG.
    ''' </summary>
    Private Sub Set_Grid_Gk_Hr_Data_Eg_s1(Grid As AEC_GRID, Index As Integer, n As Integer)

        '-------------------------
        '曲げひび割れは無視するが
        '応力度だけは表示する
        '-------------------------
        For i As Integer = 0 To 2 - 1
            Grid.Rows(0).Cells(i).Value = Format(Hek(n).jb(iCmb_HR).Sdeg(i), "##0.000")
            Grid.Rows(1).Cells(i).Value = Format(Hek(n).jb(iCmb_HR).Vcdeg(i), "##0.000")
            Grid.Rows(2).Cells(i).Value = Format(Hek(n).jb(iCmb_HR).Vsdeg(i), "##0.000")
            Grid.Rows(3).Cells(i).Value = Format(Hek(n).jb(iCmb_HR).Vydeg(i), "##0.000")
            Grid.Rows(4).Cells(i).Value = Format(Hek(n).jb(iCmb_HR).VdVyd(i), "##0.000")
            If Hek(n).jb(iCmb_HR).VdVyd(i) < 1.0 Then
                Grid.Rows(4).Cells(i).Style.ForeColor = Mj_Color
                Grid.Rows(4).Cells(i).Style.BackColor = OK_Color
            Else
                Grid.Rows(4).Cells(i).Style.ForeColor = Mj_Color
                Grid.Rows(4).Cells(i).Style.BackColor = NG_Color
            End If

        Next

    End Sub
    ''' <summary>
    ''' Two-row variant: row 0 shows Vwdeg and row 1 shows the ratio VdVwd, judged by the same
    ''' strict below-1.0 rule.
    ''' </summary>
    Private Sub Set_Grid_Gk_Hr_Data_Eg_s2(Grid As AEC_GRID, Index As Integer, n As Integer)

        '-------------------------
        '曲げひび割れは無視するが
        '応力度だけは表示する
        '-------------------------
        For i As Integer = 0 To 2 - 1
            Grid.Rows(0).Cells(i).Value = Format(Hek(n).jb(iCmb_HR).Vwdeg(i), "##0.000")
            Grid.Rows(1).Cells(i).Value = Format(Hek(n).jb(iCmb_HR).VdVwd(i), "##0.000")
            If Hek(n).jb(iCmb_HR).VdVwd(i) < 1.0 Then
                Grid.Rows(1).Cells(i).Style.ForeColor = Mj_Color
                Grid.Rows(1).Cells(i).Style.BackColor = OK_Color
            Else
                Grid.Rows(1).Cells(i).Style.ForeColor = Mj_Color
                Grid.Rows(1).Cells(i).Style.BackColor = NG_Color
            End If
        Next

    End Sub
    ''' <summary>
    ''' Row 1 shows the limit Fck × 0.4 rather than SGsc, and row 1 is the cell that carries the
    ''' colour. For example, Fck = 24 shows 9.600, and SGsc = 9.6 fails because the test is strict.
    ''' </summary>
    Private Sub Set_Grid_Gk_Hr_Data_Sg_o(Grid As AEC_GRID, Index As Integer, n As Integer)

        For i As Integer = 0 To 2 - 1
            Grid.Rows(0).Cells(i).Value = Format(Hek(n).jb(iCmb_HR).SGsc(i), "##0.000")
            Grid.Rows(1).Cells(i).Value = Format(Khn.Fck * 0.4, "##0.000")
            If Hek(n).jb(iCmb_HR).SGsc(i) < Khn.Fck * 0.4 Then
                Grid.Rows(1).Cells(i).Style.ForeColor = Mj_Color
                Grid.Rows(1).Cells(i).Style.BackColor = OK_Color
            Else
                Grid.Rows(1).Cells(i).Style.ForeColor = Mj_Color
                Grid.Rows(1).Cells(i).Style.BackColor = NG_Color
            End If
        Next
    End Sub
    ''' <summary>
    ''' Row 1 passes only while dwsg is strictly below wlim. With wlim and dwsg both 0.200, it is
    ''' painted NG_Color.
    ''' </summary>
    Private Sub Set_Grid_Gk_Hr_Data_Sg_m(Grid As AEC_GRID, Index As Integer, n As Integer)
        '----------------------------------------------------------
        'ひび割れ向け押抜きせん断の場合と異なりたわみだけになっている
        '----------------------------------------------------------
        For i As Integer = 0 To 2 - 1
            Grid.Rows(0).Cells(i).Value = Format(Hek(n).jb(iCmb_HR).wlim(i), "##0.000")
            Grid.Rows(1).Cells(i).Value = Format(Hek(n).jb(iCmb_HR).dwsg(i), "##0.000")
            If Hek(n).jb(iCmb_HR).dwsg(i) < Hek(n).jb(iCmb_HR).wlim(i) Then
                Grid.Rows(1).Cells(i).Style.ForeColor = Mj_Color
                Grid.Rows(1).Cells(i).Style.BackColor = OK_Color
            Else
                Grid.Rows(1).Cells(i).Style.ForeColor = Mj_Color
                Grid.Rows(1).Cells(i).Style.BackColor = NG_Color
            End If
        Next
    End Sub
    ''' <summary>
    ''' For each column j, the first test asks whether 0.7 × Vcdsg exceeds Sdsg. Vcdsg 100 and Sdsg
    ''' 65 give 70 &gt; 65, so row 0 passes and rows 1 and 2 are dashed in Rs_Color.
    ''' </summary>
    Private Sub Set_Grid_Gk_Hr_Data_Sg_s(Grid As AEC_GRID, Index As Integer, n As Integer)
        For j As Integer = 0 To 2 - 1
            If Hek(n).jb(iCmb_HR).Vcdsg(j) * 0.7 > Hek(n).jb(iCmb_HR).Sdsg(j) Then
                Grid.Rows(0).Cells(j).Value = "可"
                Grid.Rows(0).Cells(j).Style.ForeColor = Mj_Color
                Grid.Rows(0).Cells(j).Style.BackColor = OK_Color
                For k As Integer = 1 To 3 - 1
                    Grid.Rows(k).Cells(j).Value = "───"
                    Grid.Rows(k).Cells(j).Style.ForeColor = Mj_Color
                    Grid.Rows(k).Cells(j).Style.BackColor = Rs_Color
                Next
            Else
                ' When the first test fails, HTK.Kei > 0 decides whether Sgwds is shown and
                ' compared with m_dTKsg. Otherwise rows 1 and 2 are dashed.
                Grid.Rows(0).Cells(j).Value = "不可"
                If Hek(n).jb(iCmb_HR).HTK.Kei > 0 Then
                    Grid.Rows(1).Cells(j).Value = Format(Hek(n).jb(iCmb_HR).Sgwds(j), "##0.0")
                    Grid.Rows(2).Cells(j).Value = Format(Khn.m_dTKsg, "##0.0")

                    Grid.Rows(0).Cells(j).Style.ForeColor = Mj_Color
                    Grid.Rows(0).Cells(j).Style.BackColor = Rs_Color
                    ' This test is strict like the others, so Sgwds equal to m_dTKsg is painted
                    ' NG_Color.
                    If Hek(n).jb(iCmb_HR).Sgwds(j) < Khn.m_dTKsg Then
                        Grid.Rows(2).Cells(j).Style.ForeColor = Mj_Color
                        Grid.Rows(2).Cells(j).Style.BackColor = OK_Color
                    Else
                        Grid.Rows(2).Cells(j).Style.ForeColor = Mj_Color
                        Grid.Rows(2).Cells(j).Style.BackColor = NG_Color
                    End If
                Else
                    Grid.Rows(1).Cells(j).Style.ForeColor = Mj_Color
                    Grid.Rows(1).Cells(j).Style.BackColor = NG_Color
                    For k As Integer = 1 To 3 - 1
                        Grid.Rows(k).Cells(j).Value = "───"
                        Grid.Rows(k).Cells(j).Style.ForeColor = Mj_Color
                        Grid.Rows(k).Cells(j).Style.BackColor = Rs_Color
                    Next
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Writes only column 0 and colours nothing. Here mn is an index one past n into Khn.Ylim, not
    ''' a factor. Row 2 is the quotient of the raw values, so it may differ from dividing the two
    ''' rounded cells above it.
    ''' </summary>
    Private Sub Set_Grid_Gk_Hr_Data_Sg_n(Grid As AEC_GRID, Index As Integer, n As Integer)
        Dim mn As Integer = n + 1
        Grid.Rows(0).Cells(0).Value = Format(Khn.mdYd, "##0.000")
        Grid.Rows(1).Cells(0).Value = Format(Khn.Ylim(mn), "##0.000")
        Grid.Rows(2).Cells(0).Value = Format(Khn.mdYd / Khn.Ylim(mn), "##0.000")
    End Sub
    ''' <summary>
    ''' Writes only column 0 and always reads slot 1 of Cdd, Clim, CdClim, Ddd and Cjkg, whatever n
    ''' is. sw_NCal chooses between a plain ratio check and the graph view.
    ''' </summary>
    Private Sub Set_Grid_Gk_Hr_Data_Sg_c(Grid As AEC_GRID, Index As Integer, n As Integer)
        '-------------------------
        'Cd
        '-------------------------
        Dim iCmb_NCld As Integer
        Dim iCmb_N As Integer
        iCmb_NCld = 1
        iCmb_N = 1
        Grid.Rows(0).Cells(0).Value = Format(Hek(n).jb(iCmb_HR).Cdd(iCmb_NCld), "##0.000")
        Grid.Rows(1).Cells(0).Value = Format(Khn.Clim(iCmb_N), "##0.000")
        Grid.Rows(2).Cells(0).Value = Format(Hek(n).jb(iCmb_HR).CdClim(iCmb_NCld), "##0.000")
        ' With sw_NCal = 0, the graph labels and panel are hidden and the ratio passes at or below
        ' 1. Unlike the strict tests elsewhere, CdClim = 1.000 is OK here.
        If Khn.sw_NCal = 0 Then
            Lbl_Cdm(0).Visible = False
            Lbl_Cdm(1).Visible = False
            Pnl_Cdm.Visible = False
            If Hek(n).jb(iCmb_HR).CdClim(iCmb_NCld) <= 1 Then
                Grid.Rows(2).Cells(0).Style.ForeColor = Mj_Color
                Grid.Rows(2).Cells(0).Style.BackColor = OK_Color
            Else
                Grid.Rows(2).Cells(0).Style.ForeColor = Mj_Color
                Grid.Rows(2).Cells(0).Style.BackColor = NG_Color
            End If
        Else
            ' With any other sw_NCal value, the ratio is left unjudged in Rs_Color and the panel
            ' is shown.
            Grid.Rows(2).Cells(0).Style.ForeColor = Mj_Color
            Grid.Rows(2).Cells(0).Style.BackColor = Rs_Color
            Lbl_Cdm(0).Visible = True
            Lbl_Cdm(1).Visible = True
            Pnl_Cdm.Visible = True
            ' Disp_Ion_Graph receives the two picture boxes and the slot-1 values, and its return
            ' value becomes the label text. A return of "XXX" hides both labels, but Pnl_Cdm stays
            ' visible.
            Lbl_Cdm(0).Text = Disp_Ion_Graph(Pic_bmHR, Pic_gmHR, 1, Hek(n).jb(iCmb_HR).Ddd(iCmb_NCld), Hek(n).jb(iCmb_HR).Cjkg(iCmb_NCld))
            If CStr(Lbl_Cdm(0).Text) = "XXX" Then
                Lbl_Cdm(0).Visible = False
                Lbl_Cdm(1).Visible = False
            Else
                Lbl_Cdm(0).Visible = True
                Lbl_Cdm(1).Visible = True
            End If

        End If

    End Sub

    '----画面起動時呼び出し　曲げひび割れはいらないが他のグリッドに関数があるためここにも必要
    Private Sub Set_Grid_Gk_Hr_Data_Hg_m(Grid As AEC_GRID, Index As Integer, n As Integer)

        ' Rows 0 and 2 are only shown. Rows 1 and 3 hold ratios judged inclusively, so 1.000 still
        ' passes.
        For i As Integer = 0 To 2 - 1
            Grid.Rows(0).Cells(i).Value = Format(Hek(n).jb(iCmb_HR).Fsrd(i), "##0.000")
            Grid.Rows(1).Cells(i).Value = Format(Hek(n).jb(iCmb_HR).hgSgFsrd(i), "##0.000")
            Grid.Rows(2).Cells(i).Value = Format(Hek(n).jb(iCmb_HR).Fcrd(i), "##0.000")
            Grid.Rows(3).Cells(i).Value = Format(Hek(n).jb(iCmb_HR).hgSgFcrd(i), "##0.000")
            If Hek(n).jb(iCmb_HR).hgSgFsrd(i) <= 1.0 Then
                Grid.Rows(1).Cells(i).Style.ForeColor = Mj_Color
                Grid.Rows(1).Cells(i).Style.BackColor = OK_Color
            Else
                Grid.Rows(1).Cells(i).Style.ForeColor = Mj_Color
                Grid.Rows(1).Cells(i).Style.BackColor = NG_Color
            End If
            If Hek(n).jb(iCmb_HR).hgSgFcrd(i) <= 1.0 Then
                Grid.Rows(3).Cells(i).Style.ForeColor = Mj_Color
                Grid.Rows(3).Cells(i).Style.BackColor = OK_Color
            Else
                Grid.Rows(3).Cells(i).Style.ForeColor = Mj_Color
                Grid.Rows(3).Cells(i).Style.BackColor = NG_Color
            End If
        Next
    End Sub

    '----画面起動時呼び出し　曲げひび割れはいらないが他のグリッドに関数があるためここにも必要
    Private Sub Set_Grid_Gk_Hr_Data_Hg_s(Grid As AEC_GRID, Index As Integer, n As Integer)

        ' For each column, HTK.Kei > 0 selects which pair of rows is filled: rows 2 and 3 for
        ' Fwsrd and its ratio, or rows 0 and 1 for Vrcdhg and its ratio. The other pair is dashed,
        ' so this grid needs at least four rows.
        For i As Integer = 0 To 2 - 1
            If Hek(n).jb(iCmb_HR).HTK.Kei > 0 Then
                For j As Integer = 0 To 2 - 1
                    Grid.Rows(j).Cells(i).Value = "───"
                    Grid.Rows(j).Cells(i).Style.ForeColor = Mj_Color
                    Grid.Rows(j).Cells(i).Style.BackColor = Rs_Color
                Next
                Grid.Rows(2).Cells(i).Value = Format(Hek(n).jb(iCmb_HR).Fwsrd(i), "##0.000")
                Grid.Rows(3).Cells(i).Value = Format(Hek(n).jb(iCmb_HR).hgSgFwsrd(i), "##0.000")
                ' Inclusive test: hgSgFwsrd = 1.000 passes.
                If Hek(n).jb(iCmb_HR).hgSgFwsrd(i) <= 1.0 Then
                    Grid.Rows(3).Cells(i).Style.ForeColor = Mj_Color
                    Grid.Rows(3).Cells(i).Style.BackColor = OK_Color
                Else
                    Grid.Rows(3).Cells(i).Style.ForeColor = Mj_Color
                    Grid.Rows(3).Cells(i).Style.BackColor = NG_Color
                End If

            Else
                Grid.Rows(0).Cells(i).Value = Format(Hek(n).jb(iCmb_HR).Vrcdhg(i), "##0.000")
                Grid.Rows(1).Cells(i).Value = Format(Hek(n).jb(iCmb_HR).hgVrdVrcd(i), "##0.000")
                If Hek(n).jb(iCmb_HR).hgVrdVrcd(i) <= 1.0 Then
                    Grid.Rows(1).Cells(i).Style.ForeColor = Mj_Color
                    Grid.Rows(1).Cells(i).Style.BackColor = OK_Color
                Else
                    Grid.Rows(1).Cells(i).Style.ForeColor = Mj_Color
                    Grid.Rows(1).Cells(i).Style.BackColor = NG_Color
                End If
                For j As Integer = 2 To 4 - 1
                    Grid.Rows(j).Cells(i).Value = "───"
                    Grid.Rows(j).Cells(i).Style.ForeColor = Mj_Color
                    Grid.Rows(j).Cells(i).Style.BackColor = Rs_Color
                Next
            End If
        Next
    End Sub
    ''' <summary>
    ''' Sets up the grid shape before any data is written. Index 0 gives the 7-row flexure layout
    ''' and Index 1 the 5-row shear layout. Any other Index leaves RowCount as it was but still
    ''' sizes and blanks the existing rows.
    ''' </summary>
    Private Sub Set_Grid_Ky_Hr(Grid As AEC_GRID, Index As Integer)

        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.Set_GridofRowCount_TxtAll(2)
        Dim i, j As Integer
        Dim iWidth, iHeigth As Single

        Select Case Index
            Case 0
                ' The header texts below must stay in step with the row positions that
                ' Set_Grid_Ky_Hr_Data_m writes to.
                Grid.RowCount = 7
                Grid.TopLeftHeaderCell.Value = "曲げに対する検討"
                Grid.Rows(0).HeaderCell.Value = "モーメント M (kN・m)"
                Grid.Rows(1).HeaderCell.Value = "鉄筋量    As "
                Grid.Rows(2).HeaderCell.Value = "必要鉄筋量Asn"
                Grid.Rows(3).HeaderCell.Value = "応力度 σc"
                Grid.Rows(4).HeaderCell.Value = "許容応力度 σca"
                Grid.Rows(5).HeaderCell.Value = "応力度 σs"
                Grid.Rows(6).HeaderCell.Value = "許容応力度 σsa"
            Case 1
                Grid.RowCount = 5
                Grid.TopLeftHeaderCell.Value = "せん断に対する検討"
                Grid.Rows(0).HeaderCell.Value = "せん断力 S (kN)"
                Grid.Rows(1).HeaderCell.Value = "応力度 τ"
                Grid.Rows(2).HeaderCell.Value = "許容応力度 τa"
                Grid.Rows(3).HeaderCell.Value = "補強筋鉄筋量Aws"
                Grid.Rows(4).HeaderCell.Value = "必要鉄筋量 Awsn"

        End Select

        Grid.BorderStyle = BorderStyle.None
        ' Header sizes and texts are set, but both headers are hidden further down, so they do not
        ' enter the width and height sums.
        Grid.RowHeadersWidth = 150
        Grid.ColumnHeadersHeight = 20

        ' Columns 0 and 1 are assumed to exist; the fillers write into exactly these two.
        Grid.Columns(0).Width = 80
        Grid.Columns(1).Width = 80
        Grid.Columns(0).HeaderText = "上側"
        Grid.Columns(1).HeaderText = "下側"
        Grid.ColumnHeadersVisible = False
        Grid.RowHeadersVisible = False
        ' The width starts at 1, so the control is one pixel wider than its columns: with two
        ' 80-wide columns the width is 161.
        iWidth = 1
        For i = 0 To Grid.ColumnCount - 1
            Grid.Columns(i).DefaultCellStyle.Font = moFnt
            iWidth = iWidth + Grid.Columns(i).Width
        Next
        'TxtBoxのサイズを変更
        'すべての行
        iHeigth = 1
        ' Every row is fixed at 20, so 7 rows give a height of 141 and 5 rows give 101.
        For i = 0 To Grid.Rows.Count - 1
            Grid.Rows(i).Height = 20
            iHeigth = iHeigth + Grid.Rows(i).Height
        Next
        Grid.Width = iWidth
        Grid.Height = iHeigth
        'すべての列
        'TxtBoxをセット
        For i = 0 To Grid.Rows.Count - 1
            'グリッドセル…と言うかDataGridViewTextBoxCellの設定
            For j = 0 To Grid.Columns.Count - 1
                ' Every cell starts empty and read-only, so any row a filler does not reach stays
                ' blank.
                Grid.Rows(i).Cells(j).ReadOnly = True
                Grid.Rows(i).Cells(j).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                Grid.Rows(i).Cells(j).Value = ""
            Next
        Next
        ' Selecting cell (0,0) and then clearing both the cell and row selection leaves a current
        ' cell with nothing highlighted. Any exception here, such as one from a grid with no rows,
        ' is caught so the layout step still ends normally.
        Try
            'グリッドの最初のセルを選択する
            Grid.CurrentCell = Grid(0, 0)
            'バグだわ。これは。
            '何故かセルは選択できて無い状態なってしまうので
            Grid.CurrentCell.Selected = False
            'なぜか選択されてしまううので
            Grid.CurrentRow.Selected = False
            Exit Sub
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Calls the flexure or shear filler by Index, then marks every cell read-only again. Index
    ''' must match the one passed to Set_Grid_Ky_Hr, or the filler may address rows that do not
    ''' exist.
    ''' </summary>
    Private Sub Set_Grid_Ky_Hr_Data(Grid As AEC_GRID, Index As Integer, n As Integer)
        Select Case Index
            Case 0
                Set_Grid_Ky_Hr_Data_m(Grid, Index, n)
            Case 1
                Set_Grid_Ky_Hr_Data_s(Grid, Index, n)
        End Select
        '読み取り専用にする
        For i As Integer = 0 To Grid.Rows.Count - 1
            For j As Integer = 0 To Grid.Columns.Count - 1
                Grid.Rows(i).Cells(j).ReadOnly = True
            Next
        Next
    End Sub

    ''' <summary>
    ''' Fills the 7-row flexure layout in both columns. Rows 1, 3 and 5 are judged, and the
    ''' allowable stresses in rows 4 and 6 are scaled by mn.
    ''' </summary>
    Private Sub Set_Grid_Ky_Hr_Data_m(Grid As AEC_GRID, Index As Integer, n As Integer)

        Dim mn As Double
        For i As Integer = 0 To 2 - 1
            'ヒットタイプNo.5.6.7.9　の場合　割増係数をつけて対策引き下げないと矛盾
            If Hek(n).jb(iCmb_HR).Meg(i) >= 5 Then
                mn = 1.5
            ElseIf Hek(n).jb(iCmb_HR).Meg(i) = 2 And Khn.sw_Ky_Sgn <> 0 Then
                mn = 1.5
            ElseIf Hek(n).jb(iCmb_HR).Meg(i) = 3 And Khn.sw_Ky_Knn <> 0 Then
                mn = 1.5
            ElseIf Hek(n).jb(iCmb_HR).Meg(i) = 4 And Khn.sw_Ky_Yat <> 0 Then
                mn = 1.5
            Else
                mn = 1
            End If

            Grid.Rows(0).Cells(i).Value = Format(Hek(n).jb(iCmb_HR).Mdeg(i), "###0.000")
            Grid.Rows(1).Cells(i).Value = Format(Hek(n).jb(iCmb_HR).Ass(i), "###0.0")
            Grid.Rows(2).Cells(i).Value = Format(Hek(n).jb(iCmb_HR).Asdn(i), "###0.0")
            Grid.Rows(3).Cells(i).Value = Format(Hek(n).jb(iCmb_HR).SGcc(i), "##0.000")
            ' The same limit × mn product is used for display here and for the test below, so the
            ' shown limit is exactly what the stress is compared against.
            Grid.Rows(4).Cells(i).Value = Format(Khn.Sgca * mn, "##0.000")
            Grid.Rows(5).Cells(i).Value = Format(Hek(n).jb(iCmb_HR).SGss(i), "##0.000")
            Grid.Rows(6).Cells(i).Value = Format(Khn.SGsa * mn, "##0.000")
            '---グリッド塗りつぶし
            If Hek(n).jb(iCmb_HR).Asdn(i) < Hek(n).jb(iCmb_HR).Ass(i) Then
                Grid.Rows(1).Cells(i).Style.ForeColor = Mj_Color
                Grid.Rows(1).Cells(i).Style.BackColor = OK_Color
            Else
                Grid.Rows(1).Cells(i).Style.ForeColor = Mj_Color
                Grid.Rows(1).Cells(i).Style.BackColor = NG_Color
            End If
            ' Strict test: SGcc 12 against a scaled limit of 12.000 is painted NG_Color.
            If Hek(n).jb(iCmb_HR).SGcc(i) < Khn.Sgca * mn Then
                Grid.Rows(3).Cells(i).Style.ForeColor = Mj_Color
                Grid.Rows(3).Cells(i).Style.BackColor = OK_Color
            Else

                Grid.Rows(3).Cells(i).Style.ForeColor = Mj_Color
                Grid.Rows(3).Cells(i).Style.BackColor = NG_Color
            End If
            ' Steel stress is judged the same way as concrete, against SGsa × mn, with equality
            ' failing.
            If Hek(n).jb(iCmb_HR).SGss(i) < Khn.SGsa * mn Then
                Grid.Rows(5).Cells(i).Style.ForeColor = Mj_Color
                Grid.Rows(5).Cells(i).Style.BackColor = OK_Color
            Else
                Grid.Rows(5).Cells(i).Style.ForeColor = Mj_Color
                Grid.Rows(5).Cells(i).Style.BackColor = NG_Color
            End If
        Next
    End Sub
End Class
