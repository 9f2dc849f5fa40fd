' Builds a tabbed result list and fills its grids with pass/fail marks. Set_Control first gathers
' the designer's grids, labels, tab pages and panels into indexed arrays, and Set_Frm_Data and the
' Set_Rslt_Data methods read those arrays, so Set_Control must run first. Each of five slots has
' two grids and two panels: row 0 of Grid_RTList and Pnl_gm is used when Khn.S_Sekkei is nonzero,
' and row 1 when it is zero. Slot 0 holds FB results gated by Khn.KPtn(0), and slots 1 to 4 hold
' HR results for Hek(0) to Hek(3), each gated by its CAL_FLG. The public Set_Rslt_Data_FB and
' Set_Rslt_Data_HR refill one slot with the same S_Sekkei choice.
Partial Public Class frmRTList
    Inherits System.Windows.Forms.Form

#Region "床版"

#End Region

#Region "主桁"

#End Region

#Region "横桁"

#End Region

#Region "検査路"
#End Region

#Region "縦桁"
#End Region

    Private Sub Set_Control()

        ' First index picks the grid set (0 for the Gk grids, 1 for the Ky grids), and the second
        ' picks the slot; slot n also matches Tab_Pg(n) and Pnl_gm(x, n).
        ReDim Grid_RTList(1, 4)
        Grid_RTList(0, 0) = GridofRTList000
        Grid_RTList(1, 0) = GridofRTList100
        Grid_RTList(0, 1) = GridofRTList001
        Grid_RTList(0, 2) = GridofRTList002
        Grid_RTList(0, 3) = GridofRTList003
        Grid_RTList(0, 4) = GridofRTList004
        Grid_RTList(1, 1) = GridofRTList101
        Grid_RTList(1, 2) = GridofRTList102
        Grid_RTList(1, 3) = GridofRTList103
        Grid_RTList(1, 4) = GridofRTList104

        Dim w_i As Integer
        For w_i = 0 To 4
            Set_Grid_Rslt_Gk(Grid_RTList(0, w_i))
            Set_Grid_Rslt_Ky(Grid_RTList(1, w_i))
        Next

        ' Five slots by four labels, one label per caption row in Set_Frm_Data; J is only stepped,
        ' so the trailing increments in each block have no effect.
        ReDim Lbl_gm(4, 3)
        Dim I As Integer = 0
        Dim J As Integer = 0
        Lbl_gm(I, J) = Lbl_gm000
        J += 1
        Lbl_gm(I, J) = Lbl_gm001
        J += 1
        Lbl_gm(I, J) = Lbl_gm002
        J += 1
        Lbl_gm(I, J) = Lbl_gm003
        J += 1

        I = 1
        J = 0
        Lbl_gm(I, J) = Lbl_gm100
        J += 1
        Lbl_gm(I, J) = Lbl_gm101
        J += 1
        Lbl_gm(I, J) = Lbl_gm102
        J += 1
        Lbl_gm(I, J) = Lbl_gm103
        J += 1

        I = 2
        J = 0
        Lbl_gm(I, J) = Lbl_gm200
        J += 1
        Lbl_gm(I, J) = Lbl_gm201
        J += 1
        Lbl_gm(I, J) = Lbl_gm202
        J += 1
        Lbl_gm(I, J) = Lbl_gm203
        J += 1

        I = 3
        J = 0
        Lbl_gm(I, J) = Lbl_gm300
        J += 1
        Lbl_gm(I, J) = Lbl_gm301
        J += 1
        Lbl_gm(I, J) = Lbl_gm302
        J += 1
        Lbl_gm(I, J) = Lbl_gm303
        J += 1

        I = 4
        J = 0
        Lbl_gm(I, J) = Lbl_gm400
        J += 1
        Lbl_gm(I, J) = Lbl_gm401
        J += 1
        Lbl_gm(I, J) = Lbl_gm402
        J += 1
        Lbl_gm(I, J) = Lbl_gm403
        J += 1


        ReDim Tab_Pg(4)
        Tab_Pg(0) = Tab_P000
        Tab_Pg(1) = Tab_P001
        Tab_Pg(2) = Tab_P002
        Tab_Pg(3) = Tab_P003
        Tab_Pg(4) = Tab_P004


        ReDim Pnl_gm(1, 4)
        Pnl_gm(0, 0) = Pnl_gm000
        Pnl_gm(0, 1) = Pnl_gm001
        Pnl_gm(0, 2) = Pnl_gm002
        Pnl_gm(0, 3) = Pnl_gm003
        Pnl_gm(0, 4) = Pnl_gm004
        Pnl_gm(1, 0) = Pnl_gm100
        Pnl_gm(1, 1) = Pnl_gm101
        Pnl_gm(1, 2) = Pnl_gm102
        Pnl_gm(1, 3) = Pnl_gm103
        Pnl_gm(1, 4) = Pnl_gm104

    End Sub
    Private Sub Set_Frm_Data()
        ' Tabs are rebuilt from scratch, so calling this again drops pages whose flags have since
        ' turned zero.
        Tab_C000.TabPages.Clear()
        If Khn.KPtn(0) <> 0 Then
            Tab_C000.TabPages.Add(Tab_Pg(0))
        End If
        Dim w_i As Integer
        ' Hek index w_i maps to tab w_i + 1, because tab 0 is reserved for the FB slot.
        For w_i = 0 To 3
            If Hek(w_i).CAL_FLG <> 0 Then
                Tab_C000.TabPages.Add(Tab_Pg(w_i + 1))
            End If
        Next w_i

        ''網掛けはじめ
        For w_i = 0 To 1
            Dim w_j As Integer
            For w_j = 0 To 4
                ' Every panel of a slot sits at the same spot, so only the one left visible below
                ' shows through.
                Pnl_gm(w_i, w_j).Left = 6
                Pnl_gm(w_i, w_j).Top = 6
                ' S_Sekkei of zero shows the row 1 panels, which matches the Ky grids filled in
                ' that case; any other value shows the row 0 panels beside the Gk grids.
                If Khn.S_Sekkei = 0 Then
                    If w_i = 0 Then
                        Pnl_gm(w_i, w_j).Visible = False
                    Else
                        Pnl_gm(w_i, w_j).Visible = True
                    End If
                Else
                    If w_i = 0 Then
                        Pnl_gm(w_i, w_j).Visible = True
                    Else
                        Pnl_gm(w_i, w_j).Visible = False
                    End If
                End If
            Next
        Next
        ''網掛け終わり

        If Khn.S_Sekkei > 1 Then
            For w_i = 0 To 4
                Lbl_gm(w_i, 0).Text = "断面破壊"
                Lbl_gm(w_i, 1).Text = "使用性"
                Lbl_gm(w_i, 2).Text = "耐久性"
                Lbl_gm(w_i, 3).Text = "疲労破壊"
            Next
        Else
            For w_i = 0 To 4
                Lbl_gm(w_i, 0).Text = "終局限界状態"
                Lbl_gm(w_i, 1).Text = "使用限界状態"
                Lbl_gm(w_i, 2).Text = "性能の経時変化"
                Lbl_gm(w_i, 3).Text = "疲労限界状態"
            Next
        End If

    End Sub
    Private Sub Set_Rslt_Data()

        Dim w_i As Integer

        If Khn.KPtn(0) <> 0 Then
            If Khn.S_Sekkei = 0 Then
                Call Set_Grid_Rslt_FB_Ky_Data(Grid_RTList(1, 0))
            Else
                Call Set_Grid_Rslt_FB_Gk_Data(Grid_RTList(0, 0))
            End If
        End If


        ' HR grids are filled only when KPtn(1) is nonzero, and then only for the Hek entries
        ' whose CAL_FLG also turned their tab on.
        If Khn.KPtn(1) <> 0 Then
            For w_i = 0 To 3
                If Hek(w_i).CAL_FLG <> 0 Then
                    If Khn.S_Sekkei = 0 Then
                        Call Set_Grid_Rslt_HR_Ky_Data(Grid_RTList(1, w_i + 1), w_i)
                    Else
                        Call Set_Grid_Rslt_HR_Gk_Data(Grid_RTList(0, w_i + 1), w_i)
                    End If

                End If
            Next
        End If


    End Sub
    Public Sub Set_Rslt_Data_FB()

        If Khn.S_Sekkei = 0 Then
            Call Set_Grid_Rslt_FB_Ky_Data(Grid_RTList(1, 0))
        Else
            Call Set_Grid_Rslt_FB_Gk_Data(Grid_RTList(0, 0))
        End If

    End Sub
    ''' <summary>
    ''' Parameter i is the Hek index 0 to 3; its grid sits one slot higher because slot 0 holds FB.
    ''' </summary>
    Public Sub Set_Rslt_Data_HR(i As Integer)

        If Khn.S_Sekkei = 0 Then
            Call Set_Grid_Rslt_HR_Ky_Data(Grid_RTList(1, i + 1), i)
        Else
            Call Set_Grid_Rslt_HR_Gk_Data(Grid_RTList(0, i + 1), i)
        End If


    End Sub

    Private Sub Set_Grid_Rslt_Ky(ByVal Grid As AEC_GRID)
        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect
        Grid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Grid.ColumnHeadersVisible = False
        Grid.Set_GridofRowCount_TxtAll(2)
    End Sub
    Private Sub Set_Grid_Rslt_FB_Ky_Data(ByVal Grid As AEC_GRID)

        ' One row per FB item; each row gets a one-based header number and two result cells.
        Grid.RowCount = FILE_IO_FB.BnNum
        Grid.RowHeadersWidth = 161
        Dim Row_H As Single = 1
        ' Grid_H accumulates the width, not the height: 161 for the row headers plus 80 per
        ' column. With two columns that is 321.
        Dim Grid_H As Single = Grid.RowHeadersWidth
        Dim Grid_Row As Integer = Grid.RowCount
        ' At most 14 rows count toward the height, and 17 pixels are added to the width. With 20
        ' rows the width is 338 and Row_H is 1 + 14 × 23 = 323.
        If Grid_Row > 14 Then
            Grid_Row = 14
            Grid_H += 17
        End If

        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Dim i, j As Integer
        For i = 0 To Grid.Columns.Count - 1                                                     ''起動時にデザイナーで設定されている列数でColumns(x)を作成してください。
            Grid.Columns(i).Width = 80
            Grid.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Grid_H += Grid.Columns(i).Width
        Next i

        Dim k, m, n, o As Integer
        For i = 0 To Grid.Rows.Count - 1                    ''起動時にデザイナーで設定されている行数でRows(x)を作成してください。
            Grid.Rows(i).HeaderCell.Value = "床版" & (i + 1).ToString
            ' Columns 0 and 1 are filled, so the grid needs at least two designer columns.
            For k = 0 To 1
                m = 0
                For j = 0 To 1
                    For n = 0 To 1
                        For o = 0 To 1
                            ' Eight checks are summed per column over j, n and o, each 0 or 1; any
                            ' nonzero result makes m nonzero.
                            m += Cal_FB.Chk_KY_FB_Data(i, j, n, o, k)
                        Next
                    Next

                Next
                ' A sum of zero marks the cell ○ on blue; anything else marks it × on red.
                If m = 0 Then
                    Grid.Rows(i).Cells(k).Value = "○"
                    Grid.Rows(i).Cells(k).Style.ForeColor = Color.White
                    Grid.Rows(i).Cells(k).Style.BackColor = Color.DeepSkyBlue
                Else
                    Grid.Rows(i).Cells(k).Value = "×"
                    Grid.Rows(i).Cells(k).Style.ForeColor = Color.White
                    Grid.Rows(i).Cells(k).Style.BackColor = Color.Tomato
                End If
            Next k
        Next i
        ' Only the first Grid_Row rows are set to 23 pixels, and the rest keep the default height.
        ' Row_H starts at 1, so the total is one pixel more than the rows.
        For i = 0 To Grid_Row - 1
            Grid.Rows(i).Height = 23                     ''行の高さ
            Row_H += Grid.Rows(i).Height
        Next

        For i = 0 To Grid.Rows.Count - 1
            For j = 0 To Grid.Columns.Count - 1
                Grid.Rows(i).Cells(j).ReadOnly = True
                Grid.Rows(i).Cells(j).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            Next j
        Next i

        ' The control is sized to its content, so rows past 14 must be reached by scrolling.
        Grid.Width = CInt(Grid_H)
        Grid.Height = CInt(Row_H)

    End Sub
    ''' <summary>
    ''' Unlike Set_Grid_Rslt_Ky, this leaves the selection mode unchanged and passes 10 instead of
    ''' 2.
    ''' </summary>
    Private Sub Set_Grid_Rslt_Gk(ByVal Grid As AEC_GRID)
        Grid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Grid.ColumnHeadersVisible = False
        Grid.Set_GridofRowCount_TxtAll(10)
    End Sub
End Class
