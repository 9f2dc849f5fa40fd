' Fills the result grids of this form with one symbol per check: ○ on blue when it passes, × on
' red when it fails, and ─ on white when the check is switched off. A pass is a zero sum of the
' values returned by the Cal_FB or Cal_HR check functions; column index 5 of the ten-check grids
' instead compares Khn.mdYd with a Ylim entry. Each fill routine also sizes its grid so at most 14
' rows show at once, and makes every cell read-only and centred. Loading fills the form and sets
' Dlg_RT_Flg to 1, and closing sets it back to 0.
Option Strict Off
Option Explicit On

Imports System.Math
Partial Public Class frmRTList
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills a grid with one row per 床版 (BnNum rows) and ten checks per row, using Gkf.Cal_FB_Flg
    ''' to decide which checks are shown. The grid must have at least ten columns, because the
    ''' column index k goes up to 9.
    ''' </summary>
    Private Sub Set_Grid_Rslt_FB_Gk_Data(ByVal Grid As AEC_GRID)

        Grid.RowCount = BnNum
        Dim sp, i, j, k, m, n As Integer
        Dim chk As Integer
        Dim wdt As Single, hgt As Single
        Dim crows As Integer

        '安全率表示
        For i = 0 To Grid.Rows.Count - 1
            grid.Rows(i).HeaderCell.Value = "床版" & (i + 1).ToString
            ' The check index j is mapped to a column k so that check 9 lands in column 3. Checks
            ' 0–2 go to columns 0–2 and checks 3–8 move one place right, to columns 4–9. For
            ' example, j = 4 goes to k = 5.
            For j = 0 To 9
                Select Case j
                    Case 0 To 2
                        k = j
                    Case 3 To 8
                        k = j + 1
                    Case 9
                        k = 3
                End Select
                ' A zero flag means the check is not performed, so the cell shows ─ no matter what
                ' the check functions would return.
                If Gkf.Cal_FB_Flg(j) <> 0 Then
                    If j = 5 Then
                        ' This ratio does not depend on the row i, so every row gets the same mark
                        ' in this column. A ratio of exactly 1.0 still passes. This grid uses
                        ' Ylim(0), while the HR grid uses Ylim(n + 1).
                        If Cal_Common_RT.Khn.mdYd / Cal_Common_RT.Khn.Ylim(0) <= 1.0F Then
                            Grid.Rows(i).Cells(k).Value = "○"
                            Grid.Rows(i).Cells(k).Style.ForeColor = Color.White
                            Grid.Rows(i).Cells(k).Style.BackColor = Color.DeepSkyBlue    '薄青  'RoyalBlue　　濃い青
                        Else
                            Grid.Rows(i).Cells(k).Value = "×"
                            Grid.Rows(i).Cells(k).Style.ForeColor = Color.White
                            Grid.Rows(i).Cells(k).Style.BackColor = Color.Tomato    '赤　'PeachPuff　薄いオレンジ
                        End If
                    Else
                        ' The check value is summed over all eight combinations of m, n and sp
                        ' (each 0 or 1). Any single nonzero result turns the cell into ×.
                        chk = 0
                        For m = 0 To 1
                            For n = 0 To 1
                                For sp = 0 To 1
                                    chk += Cal_FB.Chk_GK_FB_Data(i, m, n, sp, j)
                                Next
                            Next
                        Next
                        If chk = 0 Then
                            Grid.Rows(i).Cells(k).Value = "○"
                            Grid.Rows(i).Cells(k).Style.ForeColor = Color.White
                            Grid.Rows(i).Cells(k).Style.BackColor = Color.DeepSkyBlue
                        Else
                            Grid.Rows(i).Cells(k).Value = "×"
                            Grid.Rows(i).Cells(k).Style.ForeColor = Color.White
                            Grid.Rows(i).Cells(k).Style.BackColor = Color.Tomato
                        End If
                    End If
                Else
                    Grid.Rows(i).Cells(k).Value = "─"
                    Grid.Rows(i).Cells(k).Style.ForeColor = Color.Black
                    Grid.Rows(i).Cells(k).Style.BackColor = Color.White
                End If
            Next
        Next

        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect

        ' The row header width is fixed at 161, and the grid width is built up from it. The
        ' trailing comment gives the sum of its parts as 156, which is then rounded up to 161.
        Grid.RowHeadersWidth = 161   '23+ 10 +( 60 *2) + 23=156　→161
        hgt = 1.0F
        wdt = CSng(Grid.RowHeadersWidth)


        crows = Grid.RowCount
        ' Only 14 rows are counted toward the grid height. When there are more rows, the width
        ' grows by 17. For example, with 20 rows and 10 columns the width is 161 + 17 + 10 × 66 =
        ' 838.
        If crows > 14 Then
            crows = 14
            wdt = wdt + 17

        End If
        For i = 0 To Grid.Columns.Count - 1
            Grid.Columns(i).Width = 66
            wdt = wdt + Grid.Columns(i).Width
        Next

        ' Only the first crows rows get an explicit height of 23. The height starts at 1, so 14
        ' rows give 1 + 14 × 23 = 323.
        For i = 0 To crows - 1
            grid.Rows(i).Height = 23
            hgt = hgt + Grid.Rows(i).Height
        Next
        ' Every cell is locked read-only, so the user can select cells but cannot edit them.
        For i = 0 To Grid.Rows.Count - 1
            For j = 0 To Grid.Columns.Count - 1
                grid.Rows(i).Cells(j).ReadOnly = True
                grid.Rows(i).Cells(j).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            Next
        Next


        ' The totals are Single values and are converted with CInt only here, when the final size
        ' is set.
        Grid.Width = CInt(wdt)
        Grid.Height = CInt(hgt)

    End Sub


    ''' <summary>
    ''' Fills the grid for HR index n with one row per Hek(n).jbNum(2) entry and exactly two check
    ''' columns. It has no ─ case, so every cell shows either ○ or ×.
    ''' </summary>
    Private Sub Set_Grid_Rslt_HR_Ky_Data(ByVal Grid As AEC_GRID, ByVal n As Integer)

        Grid.RowCount = Hek(n).jbNum(2)
        Dim i, j, k As Integer
        Dim chk As Integer = 0
        Dim hgt, wdt As Single


        Grid.RowHeadersWidth = 161   '23+ 10 +( 60 *2) + 23=156　→161
        hgt = 1.0F
        wdt = CSng(Grid.RowHeadersWidth)


        Dim crows As Integer
        crows = Grid.RowCount
        If crows > 14 Then
            crows = 14
            wdt = wdt + 17

        End If
        ' The columns are 80 wide here, compared with 66 in the ten-check grids, and sorting is
        ' disabled so the row order stays matched to the headers.
        For i = 0 To Grid.Columns.Count - 1
            Grid.Columns(i).Width = 80
            wdt = wdt + Grid.Columns(i).Width
            Grid.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


        '安全率表示

        For i = 0 To Grid.Rows.Count - 1

            ' The first jbNum(0) rows are 支点部 rows, and the rest are 支間部 rows. When sw_Stn_st is
            ' nonzero, the support rows come in left/right pairs.
            If i < Hek(n).jbNum(0) Then
                If Hek(n).sw_Stn_st = 0 Then
                    Grid.Rows(i).HeaderCell.Value = "支点部" & (i + 1).ToString
                Else
                    ' Paired numbering works like this: i = 0 gives 支点部1 左側, i = 1 gives 支点部1 右側,
                    ' and i = 2 gives 支点部2 左側.
                    If i Mod 2 = 0 Then
                        Grid.Rows(i).HeaderCell.Value = "支点部" & (Int(i / 2) + 1).ToString & "　左側"
                    Else
                        Grid.Rows(i).HeaderCell.Value = "支点部" & (Int(i / 2) + 1).ToString & "　右側"
                    End If
                End If
            Else
                ' The span rows restart their numbering at 1. For example, with jbNum(0) = 4, row
                ' i = 4 is labelled 支間部1.
                Grid.Rows(i).HeaderCell.Value = "支間部" & (i + 1 - Hek(n).jbNum(0)).ToString
            End If


            For j = 0 To 1
                Select Case j
                    Case 0
                        chk = 0
                        For k = 0 To 1
                            ' Column 0 sums Chk_KY_Hr_Data for k = 0 and k = 1.
                            chk = chk + Cal_HR.Chk_KY_Hr_Data(i, k, n, j)
                        Next
                    Case 1
                        chk = 0
                        For k = 0 To 1
                            chk = chk + Cal_HR.Chk_KY_Hr_Data(i, k, n, j)
                        Next
                        ' Column 1 uses the same sum and also adds Chk_Ky_Hr_Hky_Data. A failure
                        ' in either part marks the cell ×.
                        chk = chk + Cal_HR.Chk_Ky_Hr_Hky_Data(i, n)   '横リブ配置位置は同じケース 
                End Select

                If chk = 0 Then
                    Grid.Rows(i).Cells(j).Value = "○"
                    Grid.Rows(i).Cells(j).Style.ForeColor = Color.White
                    Grid.Rows(i).Cells(j).Style.BackColor = Color.DeepSkyBlue    '薄青  'RoyalBlue　　濃い青
                Else
                    Grid.Rows(i).Cells(j).Value = "×"
                    Grid.Rows(i).Cells(j).Style.ForeColor = Color.White
                    Grid.Rows(i).Cells(j).Style.BackColor = Color.Tomato    '赤　'PeachPuff　薄いオレンジ
                End If

            Next
        Next

        ' The sizing works the same way as in the other routines: at most 14 rows of height 23 are
        ' added to a starting height of 1.
        For i = 0 To crows - 1
            grid.Rows(i).Height = 23
            hgt = hgt + Grid.Rows(i).Height
        Next
        For i = 0 To Grid.Rows.Count - 1
            For j = 0 To Grid.Columns.Count - 1
                grid.Rows(i).Cells(j).ReadOnly = True
                grid.Rows(i).Cells(j).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            Next
        Next


        Grid.Width = CInt(wdt)
        Grid.Height = CInt(hgt)

    End Sub

    ''' <summary>
    ''' Fills the ten-check grid for HR index n. It combines the 支点部/支間部 row headers with the same
    ''' check-to-column mapping as the 床版 grid, and takes its on/off switches from
    ''' Gkh(n).Cal_HR_Flg.
    ''' </summary>
    Private Sub Set_Grid_Rslt_HR_Gk_Data(ByVal Grid As AEC_GRID, ByVal n As Integer)

        Grid.RowCount = Hek(n).jbNum(2)
        Dim j, k, m As Integer
        Dim i As Integer
        Dim chk As Integer
        Dim wdt As Single, hgt As Single

        Grid.RowHeadersWidth = 161   '23+ 10 +( 60 *2) + 23=156　→161
        hgt = 1.0F
        wdt = CSng(Grid.RowHeadersWidth)

        Dim crows As Integer
        crows = Grid.RowCount
        If crows > 14 Then
            crows = 14
            wdt = wdt + 17

        End If
        ' The columns are 66 wide and cannot be sorted. Ten columns with no overflow give a width
        ' of 161 + 660 = 821.
        For j = 0 To Grid.Columns.Count - 1
            Grid.Columns(j).Width = 66
            wdt = wdt + Grid.Columns(j).Width
            Grid.Columns(j).SortMode = DataGridViewColumnSortMode.NotSortable
        Next


        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        '安全率表示
        For i = 0 To Grid.Rows.Count - 1

            If i < Hek(n).jbNum(0) Then
                If Hek(n).sw_Stn_st = 0 Then
                    Grid.Rows(i).HeaderCell.Value = "支点部" & (i + 1).ToString
                Else
                    If i Mod 2 = 0 Then
                        Grid.Rows(i).HeaderCell.Value = "支点部" & (Int(i / 2) + 1).ToString & "　左側"
                    Else
                        Grid.Rows(i).HeaderCell.Value = "支点部" & (Int(i / 2) + 1).ToString & "　右側"
                    End If
                End If
            Else
                Grid.Rows(i).HeaderCell.Value = "支間部" & (i + 1 - Hek(n).jbNum(0)).ToString
            End If


            For j = 0 To 9
                Select Case j
                    Case 0 To 2
                        k = j
                    Case 3 To 8
                        k = j + 1
                    Case 9
                        k = 3
                End Select
                If Gkh(n).Cal_HR_Flg(j) <> 0 Then '照査する場合のみ表示

                    If j = 5 Then
                        ' The ratio uses the Ylim entry one past n, because index 0 is the one the
                        ' 床版 grid uses. Like the 床版 check, it gives the same mark in every row.
                        If Cal_Common_RT.Khn.mdYd / Cal_Common_RT.Khn.Ylim(n + 1) <= 1.0F Then
                            Grid.Rows(i).Cells(k).Value = "○"
                            Grid.Rows(i).Cells(k).Style.ForeColor = Color.White
                            Grid.Rows(i).Cells(k).Style.BackColor = Color.DeepSkyBlue    '薄青  'RoyalBlue　　濃い青
                        Else
                            Grid.Rows(i).Cells(k).Value = "×"
                            Grid.Rows(i).Cells(k).Style.ForeColor = Color.White
                            Grid.Rows(i).Cells(k).Style.BackColor = Color.Tomato    '赤　'PeachPuff　薄いオレンジ
                        End If

                    Else

                        chk = 0

                        ' The check value is summed over only two cases, m = 0 and m = 1.
                        For m = 0 To 1

                            chk = chk + Cal_HR.Chk_Gk_Hr_Data_RT(i, m, n, j)

                        Next


                        If chk = 0 Then
                            Grid.Rows(i).Cells(k).Value = "○"
                            Grid.Rows(i).Cells(k).Style.ForeColor = Color.White
                            Grid.Rows(i).Cells(k).Style.BackColor = Color.DeepSkyBlue    '薄青  'RoyalBlue　　濃い青
                        Else
                            Grid.Rows(i).Cells(k).Value = "×"
                            Grid.Rows(i).Cells(k).Style.ForeColor = Color.White
                            Grid.Rows(i).Cells(k).Style.BackColor = Color.Tomato    '赤　'PeachPuff　薄いオレンジ
                        End If
                    End If
                Else
                    Grid.Rows(i).Cells(k).Value = "─"
                    Grid.Rows(i).Cells(k).Style.ForeColor = Color.Black
                    Grid.Rows(i).Cells(k).Style.BackColor = Color.White
                End If
            Next

        Next
        For i = 0 To crows - 1
            Grid.Rows(i).Height = 23
            hgt = hgt + Grid.Rows(i).Height
        Next
        For i = 0 To Grid.Rows.Count - 1
            For j = 0 To Grid.Columns.Count - 1
                Grid.Rows(i).Cells(j).ReadOnly = True
                Grid.Rows(i).Cells(j).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            Next
        Next

        Grid.Width = CInt(wdt)
        Grid.Height = CInt(hgt)

        ' Focus is put on the first cell and then both that cell and its row are deselected, so no
        ' highlight shows when the grid opens. Any exception from these steps is discarded, so the
        ' routine still finishes.
        Try
            Grid.CurrentCell = Grid.Item(0, 0)                '1
            Grid.CurrentCell.Selected = False                 '2

            Grid.CurrentRow.Selected = False                  '3
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Set_Control runs after InitializeComponent, so the designer-created controls already exist
    ''' when it is called.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Set_Control()
    End Sub

    Private Sub frmRTList_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' The flag is reset here, so it reads 0 once the form is closing, whether it closes
        ' through OK or any other way.
        Dlg_RT_Flg = 0

    End Sub

    ''' <summary>
    ''' The form data is set first and the results second. Dlg_RT_Flg becomes 1 only after both
    ''' calls return without an exception.
    ''' </summary>
    Private Sub frmRTList_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call Set_Frm_Data() '（レイアウト・表示・データ）
        Call Set_Rslt_Data()
        Dlg_RT_Flg = 1

    End Sub

    Private Sub Bt_OK_Click(sender As Object, e As EventArgs) Handles Bt_OK.Click
        ' Close raises FormClosing, and that handler is what resets Dlg_RT_Flg.
        Me.Close()
    End Sub
End Class
