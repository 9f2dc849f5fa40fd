Public Class frmKuiNum
    Public Sub New()
        InitializeComponent()
        ' The grid layout is built here in the constructor, before Load runs, so the 20 default
        ' rows exist when Set_Grid_KuiNum_Data fills and resizes them.
        Call Set_Grid_KuiNum(GridofKuiNum)
    End Sub
    Private Sub frmKuiNum_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' S_K_Index picks the caption and, in the data methods, the pile array. A value outside 0
        ' to 3 leaves the label text unchanged.
        Select Case S_K_Index
            Case 0
                Lbl_gm.Text = "法線平行方向１"
            Case 1
                Lbl_gm.Text = "法線平行方向２"
            Case 2
                Lbl_gm.Text = "法線直角方向１"
            Case 3
                Lbl_gm.Text = "法線直角方向２"
        End Select
        Call Set_Grid_KuiNum_Data(GridofKuiNum)
    End Sub
    Private Sub Set_Grid_KuiNum(ByVal Grid As AEC_GRID)
        Dim ColW As Single
        Dim RowH As Single

        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.ColumnHeadersHeight = 25
        Grid.RowHeadersWidth = 88
        Grid.StandardTab = True
        Grid.BorderStyle = BorderStyle.None

        ColW = Grid.RowHeadersWidth
        RowH = Grid.ColumnHeadersHeight + 0
        Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        ' Twenty rows is the baseline size. Set_Grid_KuiNum_Data raises RowCount only when the
        ' pile count exceeds 20, and never lowers it.
        Grid.RowCount = 20
        Grid.Columns(0).HeaderCell.Value = "杭本数" : Grid.Columns(0).Width = 88
        Grid.Columns(0).DefaultCellStyle.Font = moFnt
        ' Uses the same "##0.000" pattern that Set_Grid_KuiNum_Data passes to Format, so loaded
        ' and typed values share one display form.
        Grid.Set_KetaMoji(0, "##0.000", True) '2007/05/07
        Dim I As Integer
        For I = 0 To Grid.RowCount - 1
            Grid.Rows(I).Height = 21
            Grid.Rows(I).HeaderCell.Value = CStr(I + 1)
        Next
        ' Height is the 25 header plus 20 rows of 21, i.e. 445; width is 88 + 88 = 176, matching
        ' the designer size.
        RowH = RowH + Grid.Rows(0).Height * 20
        ColW = ColW + Grid.Columns(0).Width

        RowH = RowH
        Grid.Width = ColW
        Grid.Height = RowH
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.Set_CellColorSelected(Color.White, Color.Navy)
        ' Any error while clearing the initial selection is ignored.
        Try
            ' Making cell (0,0) current and then deselecting it and its row opens the grid with no
            ' highlighted cell.
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Set_Grid_KuiNum_Data(ByVal Grid As AEC_GRID)
        Dim ColW As Single : ColW = Grid.RowHeadersWidth
        ColW = ColW + Grid.Columns(0).Width
        ' Fol is extra width, added only when more than 20 rows are needed. The grid height stays
        ' at the 20-row size set earlier.
        Dim Fol As Single : Fol = 0
        '19以上対応
        Dim N As Integer
        Dim NK As Integer
        ' Indexes 0 and 1 use the KNHH/KSHH arrays, and 2 and 3 use KNHT/KSHT with NK shifted down
        ' by 2 (index 3 gives NK = 1). Any other index leaves N at 0, so every row is hidden.
        Select Case S_K_Index
            Case 0, 1
                NK = S_K_Index - 0
                N = Blgdata.Cal.KNHH(NK)
            Case 2, 3
                NK = S_K_Index - 2
                N = Blgdata.Cal.KNHT(NK)
        End Select
        ' With N of 20 or less, RowCount stays 20. For example, N = 5 fills rows 1 to 5 and the
        ' hiding loop below hides the other 15.
        If N > 20 Then
            Fol = 17
            Grid.RowCount = N
        End If
        Dim I As Integer
        For I = 0 To N - 1
            Select Case S_K_Index
                Case 0, 1
                    ' Format turns a stored 3 into "3.000" for display.
                    Grid.Rows(I).Cells(0).Value _
                    = Format(Blgdata.Cal.KSHH(NK, I), "##0.000")
                Case 2, 3
                    Grid.Rows(I).Cells(0).Value _
                    = Format(Blgdata.Cal.KSHT(NK, I), "##0.000")
            End Select
            ' Rows added when RowCount grew past 20 get the same height and 1-based header as the
            ' original rows here.
            Grid.Rows(I).Height = 21 : Grid.Rows(I).HeaderCell.Value = CStr(I + 1)
            Grid.Rows(I).Visible = True
        Next
        ' Rows past the pile count are hidden, so only rows 0 to N-1 can be edited.
        For I = N To Grid.Rows.Count - 1
            Grid.Rows(I).Visible = False
        Next
        Dim GridW As Single : GridW = ColW + Fol
        Grid.Width = GridW
        ' For example, 176 + 42 = 218, or 193 + 42 when N exceeds 20.
        Me.Width = Grid.Width + 42 '容量混基礎用の横幅合致
    End Sub
    Private Sub Get_Grid_KuiNum_Data(ByVal Grid As AEC_GRID)
        Dim I As Integer
        '20以上対応
        Dim N As Integer
        Dim NK As Integer
        ' This uses the same index-to-array mapping as Set_Grid_KuiNum_Data, so each visible row
        ' is written back to the element it was read from.
        Select Case S_K_Index
            Case 0, 1
                NK = S_K_Index - 0
                N = Blgdata.Cal.KNHH(NK)
            Case 2, 3
                NK = S_K_Index - 2
                N = Blgdata.Cal.KNHT(NK)
        End Select
        For I = 0 To N - 1
            Select Case S_K_Index
                Case 0, 1
                    ' Val reads the leading number in the cell text. A cell whose text does not
                    ' start with a number stores 0.
                    Blgdata.Cal.KSHH(NK, I) = Val(Grid.Rows(I).Cells(0).Value)
                Case 2, 3
                    Blgdata.Cal.KSHT(NK, I) = Val(Grid.Rows(I).Cells(0).Value)
            End Select
        Next
    End Sub
    Private Sub Bt_OK_Click(sender As Object, e As EventArgs) Handles Bt_OK.Click
        '念のため
        Call Get_Grid_KuiNum_Data(GridofKuiNum)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without writing back, so Blgdata keeps its earlier values.
    ''' </summary>
    Private Sub Bt_Cancel_Click(sender As Object, e As EventArgs) Handles Bt_Cancel.Click
        Me.Close()
    End Sub
End Class
