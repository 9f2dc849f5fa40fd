' Sets up the form's slab load-combination check grids. Set_Control_KMS gathers the designer's
' grids, group boxes, text boxes and labels into indexed arrays, then formats each grid.
' Set_Grid_Combi_Fb lays out the two Fb grids; grid 0 keeps a fifth column and a fourth row that
' grid 1 hides. Get_Grid_Combi_Fb_Data and Set_Grid_Combi_Fb_Data move check states between a grid
' and Blgdata.CbFB as 0/1 flags indexed by row then column, using Kke for p = 0 and Kss otherwise.
Imports BRIRITRO.Include
Partial Public Class frmM_KMSkju
    Inherits System.Windows.Forms.Form

    Private Sub frmM_KMSkju_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' A nonzero sw sets each grid's AEC_CellColorCheckOn to Grid_On_BkColor before the grid is
    ''' formatted. When sw = 0, that property keeps whatever value it already had.
    ''' </summary>
    Public Sub Set_Control_KMS(sw As Integer, Grid_On_BkColor As Color)
        ReDim GridofCombi_FB(1)
        GridofCombi_FB(0) = GridofCombi_Fb00 : GridofCombi_FB(1) = GridofCombi_Fb01

        ReDim Gpb_gm09(4, 1) : ReDim Txt_gm09(3, 3) : ReDim Lbl_gm09A(1, 4) : ReDim Lbl_gm09B(1, 7, 1)

        Gpb_gm09(0, 0) = Gpb_gm0900 : Gpb_gm09(0, 1) = Gpb_gm0901
        Gpb_gm09(1, 0) = Gpb_gm0910 : Gpb_gm09(1, 1) = Gpb_gm0911
        Gpb_gm09(2, 0) = Gpb_gm0920 : Gpb_gm09(2, 1) = Gpb_gm0921
        Gpb_gm09(3, 0) = Gpb_gm0930 : Gpb_gm09(3, 1) = Gpb_gm0931
        Gpb_gm09(4, 0) = Gpb_gm0940 : Gpb_gm09(4, 1) = Gpb_gm0941

        Txt_gm09(0, 0) = Txt_Dm0900 : Txt_gm09(0, 1) = Txt_Dm0901
        Txt_gm09(0, 2) = Txt_Dm0902 : Txt_gm09(0, 3) = Txt_Dm0903
        Txt_gm09(1, 0) = Txt_Dm0910 : Txt_gm09(1, 1) = Txt_Dm0911
        Txt_gm09(1, 2) = Txt_Dm0912 : Txt_gm09(1, 3) = Txt_Dm0913
        Txt_gm09(2, 0) = Txt_Dm0920 : Txt_gm09(2, 1) = Txt_Dm0921
        Txt_gm09(2, 2) = Txt_Dm0922 : Txt_gm09(2, 3) = Txt_Dm0923
        Txt_gm09(3, 0) = Txt_Dm0930 : Txt_gm09(3, 1) = Txt_Dm0931
        Txt_gm09(3, 2) = Txt_Dm0932 : Txt_gm09(3, 3) = Txt_Dm0933

        Lbl_gm09A(0, 0) = Lbl_gm0900 : Lbl_gm09A(0, 1) = Lbl_gm0902
        Lbl_gm09A(0, 2) = Lbl_gm0904 : Lbl_gm09A(0, 3) = Lbl_gm0906
        Lbl_gm09A(0, 4) = Lbl_gm0908 : Lbl_gm09A(1, 0) = Lbl_gm0901
        Lbl_gm09A(1, 1) = Lbl_gm0903 : Lbl_gm09A(1, 2) = Lbl_gm0905
        Lbl_gm09A(1, 3) = Lbl_gm0907 : Lbl_gm09A(1, 4) = Lbl_gm0909

        Lbl_gm09B(0, 0, 0) = Lbl_gm09010 : Lbl_gm09B(0, 1, 0) = Lbl_gm09011
        Lbl_gm09B(0, 2, 0) = Lbl_gm09012 : Lbl_gm09B(0, 3, 0) = Lbl_gm09013
        Lbl_gm09B(0, 4, 0) = Lbl_gm09014 : Lbl_gm09B(0, 5, 0) = Lbl_gm09015
        Lbl_gm09B(0, 6, 0) = Lbl_gm09016 : Lbl_gm09B(0, 7, 0) = Lbl_gm09017
        Lbl_gm09B(0, 0, 1) = Lbl_gm09020 : Lbl_gm09B(0, 1, 1) = Lbl_gm09021
        Lbl_gm09B(0, 2, 1) = Lbl_gm09022 : Lbl_gm09B(0, 3, 1) = Lbl_gm09023
        Lbl_gm09B(0, 4, 1) = Lbl_gm09024 : Lbl_gm09B(0, 5, 1) = Lbl_gm09025
        Lbl_gm09B(0, 6, 1) = Lbl_gm09026 : Lbl_gm09B(0, 7, 1) = Lbl_gm09027
        Lbl_gm09B(1, 0, 0) = Lbl_gm09110 : Lbl_gm09B(1, 1, 0) = Lbl_gm09111
        Lbl_gm09B(1, 2, 0) = Lbl_gm09112 : Lbl_gm09B(1, 3, 0) = Lbl_gm09113
        Lbl_gm09B(1, 4, 0) = Lbl_gm09114 : Lbl_gm09B(1, 5, 0) = Lbl_gm09115
        Lbl_gm09B(1, 6, 0) = Lbl_gm09116 : Lbl_gm09B(1, 7, 0) = Lbl_gm09117
        Lbl_gm09B(1, 0, 1) = Lbl_gm09120 : Lbl_gm09B(1, 1, 1) = Lbl_gm09121
        Lbl_gm09B(1, 2, 1) = Lbl_gm09122 : Lbl_gm09B(1, 3, 1) = Lbl_gm09123
        Lbl_gm09B(1, 4, 1) = Lbl_gm09124 : Lbl_gm09B(1, 5, 1) = Lbl_gm09125
        Lbl_gm09B(1, 6, 1) = Lbl_gm09126 : Lbl_gm09B(1, 7, 1) = Lbl_gm09127

        ' ILst must be set before the loops below, because Set_Grid_Combi_Fb takes its unchecked
        ' and checked images from ILst.Images(0) and ILst.Images(1).
        ILst = ImageList1

        For i As Integer = 0 To 1
            If sw <> 0 Then GridofCombi_FB(i).AEC_CellColorCheckOn = Grid_On_BkColor
            Set_Grid_Combi_Fb(GridofCombi_FB(i), i)
        Next

        ' The Hr grids form four rows of two. Both indices are passed on, so Set_Grid_Combi_Hr
        ' receives each grid's (i, j) position.
        ReDim GridofCombi_Hr(3, 1)
        GridofCombi_Hr(0, 0) = GridofCombi_Hr00 : GridofCombi_Hr(0, 1) = GridofCombi_Hr01
        GridofCombi_Hr(1, 0) = GridofCombi_Hr10 : GridofCombi_Hr(1, 1) = GridofCombi_Hr11
        GridofCombi_Hr(2, 0) = GridofCombi_Hr20 : GridofCombi_Hr(2, 1) = GridofCombi_Hr21
        GridofCombi_Hr(3, 0) = GridofCombi_Hr30 : GridofCombi_Hr(3, 1) = GridofCombi_Hr31

        ReDim Lbl_gmHr2(3)
        Lbl_gmHr2(0) = Lbl_gm0910 : Lbl_gmHr2(1) = Lbl_gm0920
        Lbl_gmHr2(2) = Lbl_gm0930 : Lbl_gmHr2(3) = Lbl_gm0940

        For i As Integer = 0 To 3
            For j As Integer = 0 To 1
                If sw <> 0 Then GridofCombi_Hr(i, j).AEC_CellColorCheckOn = Grid_On_BkColor
                Set_Grid_Combi_Hr(GridofCombi_Hr(i, j), i, j)
            Next
        Next

    End Sub
    ''' <summary>
    ''' p selects the layout. With p = 0 the grid keeps column 4 and four rows; with any other p it
    ''' hides column 4 and keeps three rows.
    ''' </summary>
    Private Sub Set_Grid_Combi_Fb(Grid As AEC_GRID, p As Integer)
        Dim i As Integer, Nh As Single, Nw As Single

        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.RowHeadersVisible = False : Grid.ColumnHeadersVisible = False : Grid.BorderStyle = BorderStyle.None
        Grid.RowHeadersWidth = 72

        ' Nw and Nh start at 1, so the final grid size is one pixel larger than the summed column
        ' widths and row heights.
        Nw = 1 : Nh = 1 : Grid.StandardTab = True

        Grid.Set_GridofRowCount_ImgAll(5, ILst.Images(0))

        ' Each column's name and data property join I_FK, p and the column index with no
        ' separator. For example, p = 1 and i = 2 gives I_FK12.
        For i = 0 To Grid.Columns.Count - 1
            Grid.Columns(i).DataPropertyName = "I_FK" & p & i
            Grid.Columns(i).Name = "I_FK" & p & i
        Next

        Grid.Set_CellTVal(3, 2, "True") : Grid.Set_CellTVal(3, 2, "1")
        Grid.Set_CellTVal(2, 3, "True") : Grid.Set_CellTVal(2, 3, "1")

        If p = 0 Then
            Grid.Columns(4).Visible = True
            Grid.RowCount = 4 '4
        Else
            Grid.Columns(4).Visible = False
            Grid.RowCount = 3 '3
        End If

        For i = 0 To Grid.ColumnCount - 1
            Grid.Img_Val_False(i) = ILst.Images(0) : Grid.Img_Val_True(i) = ILst.Images(1) : Grid.Img_Enb_False(i) = ILst.Images(0)
        Next
        ' This runs after RowCount is trimmed, so only the kept rows add to Nh. For p = 0, Nh = 1
        ' + 4 × 21 = 85; for p = 1, Nh = 1 + 3 × 21 = 64.
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 21
            Grid.Rows(i).HeaderCell.Value = "Case-" & i + 1
            Grid.Rows(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Nh += Grid.Rows(i).Height
        Next

        ' Every column is set to width 131, but only visible columns add to Nw. With five columns,
        ' p = 0 gives 1 + 5 × 131 = 656 and p = 1 gives 1 + 4 × 131 = 525.
        For i = 0 To Grid.Columns.Count - 1
            Grid.Columns(i).Width = 131
            If Grid.Columns(i).Visible Then Nw += Grid.Columns(i).Width
            Grid.AEC_HelpMsgTxt(i, 0) = "床版に作用する荷重の組合せを指定します"
        Next

        ' All columns share one help text, which the grid shows in ToolStripStatusLabel1.
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1 : Grid.AEC_HelpMsgFlag = True

        Grid.Width = Nw : Grid.Height = Nh : Grid.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        Grid.AEC_Gyo_CFlg = True : Grid.AEC_Gyo_Nmax = 6 : Grid.AEC_SelectCellColor_Flg = True
        ' This moves the current cell to the top-left and then clears its selection, so the grid
        ' opens with no highlighted cell or row.
        Grid.CurrentCell = Grid.Item(0, 0) : Grid.CurrentCell.Selected = False : Grid.CurrentRow.Selected = False

    End Sub
    ''' <summary>
    ''' Copies check states into Blgdata.CbFB. The cell at column j, row i is stored in Kke(i, j)
    ''' when p = 0 and in Kss(i, j) otherwise, as 0 when its value is False and 1 for anything else.
    ''' </summary>
    Private Sub Get_Grid_Combi_Fb_Data(Grid As AEC_GRID, p As Integer)

        ' The loops are bounded by the grid's own row and column counts, so the CbFB arrays must
        ' be at least that large. Array entries for rows trimmed by RowCount are never written.
        For i As Integer = 0 To Grid.Rows.Count - 1
            For j As Integer = 0 To Grid.Columns.Count - 1
                If Grid.Columns(j).Visible Then
                    If p = 0 Then '  ACT
                        If Grid.Item(j, i).Value = False Then
                            Blgdata.CbFB.Kke(i, j) = 0
                        Else
                            Blgdata.CbFB.Kke(i, j) = 1
                        End If
                    Else         '   積雪
                        If Grid.Item(j, i).Value = False Then
                            Blgdata.CbFB.Kss(i, j) = 0
                        Else
                            Blgdata.CbFB.Kss(i, j) = 1
                        End If
                    End If
                Else
                    ' A hidden column is stored as 0 whatever its cell holds. For p = 1 this
                    ' writes Kss(i, 4) = 0 on every row.
                    If p = 0 Then '  ACT
                        Blgdata.CbFB.Kke(i, j) = 0
                    Else         '   積雪
                        Blgdata.CbFB.Kss(i, j) = 0
                    End If
                End If
            Next j
        Next i
    End Sub
    ''' <summary>
    ''' Get_Grid_Combi_Fb_Data の逆: p = 0 は CbFB.Kke、それ以外は CbFB.Kss を、行 i・列 j のチェックとして表示する。
    ''' </summary>
    Private Sub Set_Grid_Combi_Fb_Data(Grid As AEC_GRID, p As Integer)
        Grid.Set_CheckData(If(p = 0, Blgdata.CbFB.Kke, Blgdata.CbFB.Kss), 0)
    End Sub
#Region "ツーフィールド"
#End Region

End Class
