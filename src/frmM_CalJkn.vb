' Sets up the combo boxes, check boxes and grids of a calculation settings form, and copies pile
' and load-name values between those grids and shared data. Set_Control_Cal must run first: it
' gathers designer controls into arrays, fills the combos and configures the three grids. The
' KuiSeko Set/Get pair moves eleven values per pile column to and from
' Pile(KuHNum(4)).KRow(...).Seko, both walking the same fixed row order. The CaseName pair does
' the same for Blgdata.Cal.CaseName. The four-argument Set_Grid_KuiSeko shows only the rows for
' one chosen case and resizes the grid to fit them.
Imports BRIRITRO.Include
Imports BRIRITRO.Include_Pile

Partial Public Class frmM_CalJkn
    Inherits System.Windows.Forms.Form

    Private Sub frmM_CalJkn_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Fills a combo with the D-size list and selects the first item. With sw = 0 a "なし" entry is
    ''' inserted first, giving 14 items with "なし" at index 0; any other sw gives 13 items with "D 6"
    ''' at index 0. Code reading SelectedIndex must therefore know which sw was used.
    ''' </summary>
    Private Sub Set_Cmb_TKK(ByVal Cmb As AEC_ComboBox, ByVal sw As Integer)
        Cmb.Items.Clear()
        Cmb.Font = moFnt
        If sw = 0 Then
            Cmb.Items.Add("なし")
        End If
        Cmb.Items.Add("D 6")
        Cmb.Items.Add("D10")
        Cmb.Items.Add("D13")
        Cmb.Items.Add("D16")
        Cmb.Items.Add("D19")
        Cmb.Items.Add("D22")
        Cmb.Items.Add("D25")
        Cmb.Items.Add("D29")
        Cmb.Items.Add("D32")
        Cmb.Items.Add("D35")
        Cmb.Items.Add("D38")
        Cmb.Items.Add("D41")
        Cmb.Items.Add("D51")
        ' Starts every combo on its first item, so the default differs by sw: "なし" for sw = 0, "D
        ' 6" otherwise.
        Cmb.Text = Cmb.Items(0)
    End Sub

    ''' <summary>
    ''' 各種設定画面のコントロールの配列化
    ''' </summary>
    Public Sub Set_Control_Cal()
        ''↓［杭体に発生する断面力の計算結果］
        '帯筋の配列化
        ReDim Cmb_TK08(3)
        Cmb_TK08(0) = Cmb_TK0800
        Cmb_TK08(1) = Cmb_TK0801
        Cmb_TK08(2) = Cmb_TK0802
        Cmb_TK08(3) = Cmb_TK0803
        ' These four combos are filled with sw = 1, so none of them has the "なし" entry.
        For i As Integer = 0 To Cmb_TK08.Length - 1
            Set_Cmb_TKK(Cmb_TK08(i), 1)
        Next

        ' ReDim with upper bound 3 gives four elements (0 to 3), one for each designer control
        ' assigned below.
        ReDim Chk_gm08(3)
        ReDim Btn_gm08(3)
        ReDim Chk_gmBJ(3)
        ReDim Btn_gmBJ(3)
        Chk_gm08(0) = Chk_gm0800
        Chk_gm08(1) = Chk_gm0801
        Chk_gm08(2) = Chk_gm0802
        Chk_gm08(3) = Chk_gm0803
        Chk_gmBJ(0) = Chk_gm0820
        Chk_gmBJ(1) = Chk_gm0821
        Chk_gmBJ(2) = Chk_gm0822
        Chk_gmBJ(3) = Chk_gm0823
        Btn_gm08(0) = Btn_gm0800
        Btn_gm08(1) = Btn_gm0801
        Btn_gm08(2) = Btn_gm0802
        Btn_gm08(3) = Btn_gm0803
        Btn_gmBJ(0) = Btn_gm0880
        Btn_gmBJ(1) = Btn_gm0881
        Btn_gmBJ(2) = Btn_gm0882
        Btn_gmBJ(3) = Btn_gm0883

        ' All eight check boxes in the two groups start checked. The five Chk_gmPt boxes are not
        ' touched here.
        For i As Integer = 0 To 3
            Chk_gm08(i).Checked = True
            Chk_gmBJ(i).Checked = True
        Next

        ReDim Chk_gmPt(4)
        Chk_gmPt(0) = Chk_gm0850
        Chk_gmPt(1) = Chk_gm0851
        Chk_gmPt(2) = Chk_gm0852
        Chk_gmPt(3) = Chk_gm0853
        Chk_gmPt(4) = Chk_gm0854

        ReDim Cmb_gm80(0)
        Cmb_gm80(0) = Cmb_gm0800

        ReDim Chk_KC80(0)
        ReDim Pnl_KC80(0)
        Chk_KC80(0) = Chk_gm0805
        Pnl_KC80(0) = Pnl_gm0800

        '各断面毎のコントロール配列化
        Call Set_Grid_KuiSeko(GridofKuiSeko)
        ' This grid gets row labels for column 0 to 3, so it must have at least four columns.
        Call Set_Grid_CaseName(GridofCaseName)
        Call Set_Grid_TKK(GridofTKK)

        ' Chk_KC80 holds a single element, so this checks only Chk_gm0805.
        For i As Integer = 0 To Chk_KC80.Length - 1
            Chk_KC80(i).Checked = True
        Next

        ' Cmb_HH and Cmb_gm80(0) both refer to the same Cmb_gm0800 control, so a change through
        ' either name affects that one combo.
        Cmb_HH = Cmb_gm0800

    End Sub

    ''' <summary>
    ''' Lays out the pile grid: it fixes the header sizes, sets eleven labelled rows and sets a
    ''' per-row number format in every column that exists after Set_GridofRowCount_TxtAll(20). The
    ''' Data methods later read and write these rows by position only.
    ''' </summary>
    Private Sub Set_Grid_KuiSeko(ByVal Grid As AEC_GRID)
        Dim myFont As New System.Drawing.Font("ＭＳ ゴシック", 11)
        Grid.BorderStyle = BorderStyle.None

        Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing

        Grid.ColumnHeadersHeight = 24
        Grid.RowHeadersWidth = 320

        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect

        Grid.Set_GridofRowCount_TxtAll(20)

        For i As Integer = 0 To Grid.Columns.Count - 1
            Grid.Columns(i).HeaderText = (i + 1) & "列目"
            Grid.Columns(i).DataPropertyName = (i + 1) & "列目"
        Next

        ' Eleven rows must match the eleven labels below, the eleven Set_KetaMoji calls and the
        ' eleven fields copied in Set_/Get_Grid_KuiSeko_Data. Adding a row means changing all four
        ' together.
        Grid.RowCount = 11
        Grid.Font = moFnt
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.RowHeadersDefaultCellStyle.Font = myFont

        Dim irow As Integer = 0
        Dim iColumn As Integer = 0

        irow = 0
        Grid.Rows(irow).HeaderCell.Value = "                 杭先端位置でのN値：N1"
        irow += 1
        Grid.Rows(irow).HeaderCell.Value = "杭先端から4×杭径の範囲内の平均N値：N2"
        irow += 1
        Grid.Rows(irow).HeaderCell.Value = "                        杭の閉塞率：α"
        irow += 1
        Grid.Rows(irow).HeaderCell.Value = "支持層への換算根入れ／杭径：a"
        irow += 1
        Grid.Rows(irow).HeaderCell.Value = "           先端地盤平均N値：N"
        irow += 1
        Grid.Rows(irow).HeaderCell.Value = "先端地盤平均N値：N"
        irow += 1
        Grid.Rows(irow).HeaderCell.Value = "先端地盤平均N値：N"
        irow += 1
        Grid.Rows(irow).HeaderCell.Value = "一軸圧縮強度：qu"
        irow += 1
        Grid.Rows(irow).HeaderCell.Value = "開端杭の閉塞効力：ηu"
        irow += 1
        Grid.Rows(irow).HeaderCell.Value = " 先端地盤抵抗N値：N  "
        irow += 1
        Grid.Rows(irow).HeaderCell.Value = " 先端地盤平均N値：N  "

        ' Each row's format here matches the Format string that Set_Grid_KuiSeko_Data uses for the
        ' same row. For example, row 2 is "0.00" in both places, so loaded text and edited text
        ' display alike.
        For iColumn = 0 To Grid.Columns.Count - 1
            irow = 0
            Grid.Set_KetaMoji(iColumn, irow, "#0.0", True)
            irow += 1
            Grid.Set_KetaMoji(iColumn, irow, "#0.0", True)
            irow += 1
            Grid.Set_KetaMoji(iColumn, irow, "0.00", True)
            irow += 1
            Grid.Set_KetaMoji(iColumn, irow, "#0.00", True)
            irow += 1
            Grid.Set_KetaMoji(iColumn, irow, "##0.0", True)
            irow += 1
            Grid.Set_KetaMoji(iColumn, irow, "##0.0", True)
            irow += 1
            Grid.Set_KetaMoji(iColumn, irow, "##0.0", True)
            irow += 1
            Grid.Set_KetaMoji(iColumn, irow, "#0.00", True)
            irow += 1
            Grid.Set_KetaMoji(iColumn, irow, "#0.00", True)
            irow += 1
            Grid.Set_KetaMoji(iColumn, irow, "##0.0", True)
            irow += 1
            Grid.Set_KetaMoji(iColumn, irow, "##0.0", True)
            ' The help text is set only on row 0 of each column.
            Grid.set_AEC_HelpMsgTxt(iColumn, 0, "打設条件に関する諸元を入力します")
        Next iColumn

        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True
    End Sub

    ''' <summary>
    ''' Shows the rows for one case and sizes the grid to them. Index picks a row group, p picks a
    ''' sub-case when Index is 1, and sw switches rows 0 and 1 on or off for Index 0 and 3. isu is
    ''' the number of rows the height allows for. For example, Index 1 with p 0 gives isu 2 and
    ''' shows rows 3 and 4. Index 1 with p 3 or 4 returns before anything changes. Any other
    ''' unlisted value leaves isu 0 and every row hidden.
    ''' </summary>
    Private Sub Set_Grid_KuiSeko(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal p As Integer, ByVal sw As Boolean)
        Dim isu As Integer
        Grid.BorderStyle = BorderStyle.None

        ' The header sizes are captured before any rows or columns change. They form the base of
        ' the final size.
        Dim W_Width As Single = Grid.RowHeadersWidth
        Dim W_Height As Single = Grid.ColumnHeadersHeight

        Select Case Index
            Case 0, 3
                isu = 3
            Case 1 '杭体杭
                Select Case p
                    Case 3, 4
                        Exit Sub
                    Case 0
                        isu = 2
                    Case 1, 2, 5
                        isu = 1
                End Select
            Case 2
                isu = 2
            Case 4
                isu = 1
        End Select

        Dim iColumn As Integer
        For iColumn = 0 To Grid.Columns.Count - 1
            Grid.Columns(iColumn).Width = 75
        Next

        Dim irow As Integer
        ' Every row is hidden first, so only the rows the second Select turns back on remain
        ' visible.
        For irow = 0 To Grid.RowCount - 1
            Grid.Rows(irow).Height = 21
            Grid.Rows(irow).Visible = False
        Next

        ' The width is always eight 75-pixel columns plus the row header, whatever the real column
        ' count. With a 320 header this gives 320 + 600 = 920. With a 24 header and isu 3, the
        ' height is 24 + 3 × 21 + 18 = 105. Rows(0) is read even when hidden, so the grid needs at
        ' least one row.
        W_Width += (Grid.Columns(0).Width * 8)
        W_Height += (Grid.Rows(0).Height * isu) + 18

        Grid.TopLeftHeaderCell.Value = "法線直角方向　"

        Select Case Index
            Case 0, 3
                ' For Index 0 or 3 with sw False, only row 2 shows. isu stays 3, so the height
                ' still leaves room for three rows.
                Grid.Rows(0).Visible = sw
                Grid.Rows(1).Visible = sw
                Grid.Rows(2).Visible = True
            Case 1 '杭体杭
                Select Case p
                    Case 0
                        Grid.Rows(3).Visible = True
                        Grid.Rows(4).Visible = True
                    Case 1
                        Grid.Rows(5).Visible = True
                    Case 2
                        Grid.Rows(6).Visible = True
                    Case 5
                        Grid.Rows(7).Visible = True
                End Select
            Case 2
                Grid.Rows(8).Visible = True
                Grid.Rows(9).Visible = True
            Case 4
                Grid.Rows(10).Visible = True
        End Select

        Grid.Width = CInt(W_Width)
        Grid.Height = CInt(W_Height)
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
    End Sub

    ''' <summary>
    ''' Loads the pile data into the grid: pile iKui (from 1 to KuiCount(1)) goes into column iKui −
    ''' 1. Rows take p(0..2), q(0..4), r(0..1) and s(0) in that order, as formatted strings. With
    ''' KuiCount(1) = 3, columns 0 to 2 are filled and shown, and columns 3 onward are hidden.
    ''' KuiCount(1) must not exceed the grid's column count.
    ''' </summary>
    Public Sub Set_Grid_KuiSeko_Data(ByVal Grid As AEC_GRID)
        Dim irow As Integer
        Dim iColumn As Integer

        For iKui As Integer = 1 To Blgdata.Kihon.KuiCount(1)
            irow = 0
            iColumn = iKui - 1
            Grid.Columns(iColumn).Visible = True
            Grid.Rows(irow).Cells(iColumn).Value = Format(Pile(KuHNum(4)).KRow(iKui).Seko.p(0), "#0.0")
            irow += 1
            Grid.Rows(irow).Cells(iColumn).Value = Format(Pile(KuHNum(4)).KRow(iKui).Seko.p(1), "#0.0")
            irow += 1
            Grid.Rows(irow).Cells(iColumn).Value = Format(Pile(KuHNum(4)).KRow(iKui).Seko.p(2), "0.00")
            irow += 1
            Grid.Rows(irow).Cells(iColumn).Value = Format(Pile(KuHNum(4)).KRow(iKui).Seko.q(0), "#0.00")
            irow += 1
            Grid.Rows(irow).Cells(iColumn).Value = Format(Pile(KuHNum(4)).KRow(iKui).Seko.q(1), "##0.0")
            irow += 1
            Grid.Rows(irow).Cells(iColumn).Value = Format(Pile(KuHNum(4)).KRow(iKui).Seko.q(2), "##0.0")
            irow += 1
            Grid.Rows(irow).Cells(iColumn).Value = Format(Pile(KuHNum(4)).KRow(iKui).Seko.q(3), "##0.0")
            irow += 1
            Grid.Rows(irow).Cells(iColumn).Value = Format(Pile(KuHNum(4)).KRow(iKui).Seko.q(4), "#0.00")
            irow += 1
            Grid.Rows(irow).Cells(iColumn).Value = Format(Pile(KuHNum(4)).KRow(iKui).Seko.r(0), "#0.00")
            irow += 1
            Grid.Rows(irow).Cells(iColumn).Value = Format(Pile(KuHNum(4)).KRow(iKui).Seko.r(1), "##0.0")
            irow += 1
            Grid.Rows(irow).Cells(iColumn).Value = Format(Pile(KuHNum(4)).KRow(iKui).Seko.s(0), "#0.0")
            irow += 1
        Next

        ' This starts at the first column past the last pile, so unused columns stay hidden. If
        ' KuiCount(1) equals ColumnCount, the loop does nothing.
        For iColumn = Blgdata.Kihon.KuiCount(1) To Grid.ColumnCount - 1
            Grid.Columns(iColumn).Visible = False
        Next

        Grid.Set_GridofCellEditData()
        Grid.Dsp_Grid_IdxC = KuHNum(4)
        Grid.Dsp_Grid_IdxR = 0
        Grid.HighlightGridErrorBackColor()
    End Sub

    ''' <summary>
    ''' Writes the grid back in the same row and field order that Set_Grid_KuiSeko_Data used.
    ''' EndEdit comes first so that a cell still being edited commits its text before it is read.
    ''' Val takes the leading numeric part, so empty or non-numeric text is stored as 0. Only
    ''' columns 0 to KuiCount(1) − 1 are read.
    ''' </summary>
    Public Sub Get_Grid_KuiSeko_Data(ByVal Grid As AEC_GRID)
        Grid.EndEdit()
        With Grid

            Dim irow As Integer
            Dim iColumn As Integer

            For iKui As Integer = 1 To Blgdata.Kihon.KuiCount(1)
                irow = 0
                iColumn = iKui - 1
                Pile(KuHNum(4)).KRow(iKui).Seko.p(0) = Val(.Rows(irow).Cells(iColumn).Value)
                irow += 1
                Pile(KuHNum(4)).KRow(iKui).Seko.p(1) = Val(.Rows(irow).Cells(iColumn).Value)
                irow += 1
                Pile(KuHNum(4)).KRow(iKui).Seko.p(2) = Val(.Rows(irow).Cells(iColumn).Value)
                irow += 1
                Pile(KuHNum(4)).KRow(iKui).Seko.q(0) = Val(.Rows(irow).Cells(iColumn).Value)
                irow += 1
                Pile(KuHNum(4)).KRow(iKui).Seko.q(1) = Val(.Rows(irow).Cells(iColumn).Value)
                irow += 1
                Pile(KuHNum(4)).KRow(iKui).Seko.q(2) = Val(.Rows(irow).Cells(iColumn).Value)
                irow += 1
                Pile(KuHNum(4)).KRow(iKui).Seko.q(3) = Val(.Rows(irow).Cells(iColumn).Value)
                irow += 1
                Pile(KuHNum(4)).KRow(iKui).Seko.q(4) = Val(.Rows(irow).Cells(iColumn).Value)
                irow += 1
                Pile(KuHNum(4)).KRow(iKui).Seko.r(0) = Val(.Rows(irow).Cells(iColumn).Value)
                irow += 1
                Pile(KuHNum(4)).KRow(iKui).Seko.r(1) = Val(.Rows(irow).Cells(iColumn).Value)
                irow += 1
                Pile(KuHNum(4)).KRow(iKui).Seko.s(0) = Val(.Rows(irow).Cells(iColumn).Value)
            Next

        End With
    End Sub

    '---------------------------------------------------------------
    '　荷重名入力
    '---------------------------------------------------------------
    Private Sub Set_Grid_CaseName(ByVal Grid As AEC_GRID)
        ' Builds a load-name grid with five rows, one per load type. Columns are the directions
        ' and are 150 pixels each. The size is computed from all columns, so with four columns it
        ' is 115 + 600 = 715 wide and 24 + 5 × 21 = 129 high.
        Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.ColumnHeadersHeight = 24
        Grid.RowHeadersWidth = 115
        Grid.BorderStyle = BorderStyle.None

        Dim W_Width As Single = Grid.RowHeadersWidth + 0
        Dim W_Height As Single = Grid.ColumnHeadersHeight + 0

        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect

        Grid.Set_GridofRowCount_TxtAll(4)

        ' The row count is set to 5 after Set_GridofRowCount_TxtAll(4) so that all five load-type
        ' header labels below have a row.
        Grid.RowCount = 5
        Grid.StandardTab = True
        For irow As Integer = 0 To Grid.RowCount - 1
            Grid.Rows(irow).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            Grid.Rows(irow).Height = 21
        Next
        For icolumn As Integer = 0 To Grid.Columns.Count - 1
            Grid.Columns(icolumn).Width = 150
            Grid.set_AEC_HelpMsgTxt(icolumn, 0, "梁に作用する各荷重の名称を入力します")
            Grid.Columns(icolumn).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Next

        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True

        W_Width += (Grid.Columns(0).Width * Grid.Columns.Count)
        W_Height += (Grid.Rows(0).Height * Grid.RowCount)

        Grid.Width = CInt(W_Width)
        Grid.Height = CInt(W_Height)


        'ヘッダー荷重名の設定
        Grid.Rows(0).HeaderCell.Value = "  接岸力    "
        Grid.Rows(1).HeaderCell.Value = "  牽引力    "
        Grid.Rows(2).HeaderCell.Value = "  風荷重    "
        Grid.Rows(3).HeaderCell.Value = "  車両荷重  "
        Grid.Rows(4).HeaderCell.Value = "クレーン荷重"
        Grid.Columns(0).HeaderText = "法線平行方向１"
        Grid.Columns(1).HeaderText = "法線平行方向２"
        Grid.Columns(2).HeaderText = "法線直角方向１"
        Grid.Columns(3).HeaderText = "法線直角方向２"

        ' Making cell (0,0) current and then deselecting both that cell and its row leaves the
        ' grid with no highlighted selection when it first appears.
        Try
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
            '初期選択（エラーでも無視）
        End Try
    End Sub

    ''' <summary>
    ''' A column is shown only when its sw_Hr_Cal flag is nonzero; 0 hides it. Names are still
    ''' loaded into hidden columns, so they survive a later Get unchanged except for trimming.
    ''' CaseName is indexed (column, row), the reverse of the grid's Rows(row).Cells(column).
    ''' </summary>
    Private Sub Set_Grid_CaseName_Data(ByVal Grid As AEC_GRID)
        With Grid

            Dim iColumn As Integer
            Dim irow As Integer

            For iColumn = 0 To .Columns.Count - 1
                If Blgdata.Kihon.sw_Hr_Cal(iColumn) = 0 Then   '使用しない
                    .Columns(iColumn).Visible = False
                Else
                    .Columns(iColumn).Visible = True
                End If

                For irow = 0 To .Rows.Count - 1
                    .Rows(irow).Cells(iColumn).Value = Blgdata.Cal.CaseName(iColumn, irow)
                Next

            Next
        End With
    End Sub

    ''' <summary>
    ''' Copies every cell back, including cells in hidden columns, and removes leading and trailing
    ''' spaces with Trim before storing.
    ''' </summary>
    Private Sub Get_Grid_CaseName_Data(ByVal Grid As AEC_GRID)
        With Grid

            Dim iColumn As Integer
            Dim irow As Integer

            For iColumn = 0 To .Columns.Count - 1
                For irow = 0 To .Rows.Count - 1
                    Blgdata.Cal.CaseName(iColumn, irow) = Trim(.Rows(irow).Cells(iColumn).Value)
                Next
            Next
        End With

    End Sub

End Class
