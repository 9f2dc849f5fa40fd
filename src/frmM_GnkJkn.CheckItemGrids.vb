' Partial form class that lays out the check-box grids of one settings tab and moves values
' between the tab's controls and Blgdata.Gnk. Each Set_Grid_* method sizes a grid to its content,
' names its rows and columns, and sets check images and help texts. Each matching Get_Grid_*_Data
' writes every cell back as 0 or 1, and each Set_Grid_*_Data passes the same array and a row
' offset to Set_CheckData. GetTabData_Gnk collects the whole tab, calling the four Get methods.
' Cal_Eg is shared by two grids: the slab grid writes row 0 and the beam grid rows 1 to 4. A
' layout method must run before its Get method, because the Get loops follow the row and column
' counts the layout leaves behind.
Partial Public Class frmM_GnkJkn
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Lays out the one-row slab grid with three check columns. The header code indexes columns 0
    ''' to 2, so at least three columns must exist by then; the first argument of
    ''' Set_GridofRowCount_ImgAll is 3 here. With three columns the grid is 145 + 3 × 75 = 370 wide
    ''' and 40 + 21 = 61 high.
    ''' </summary>
    Private Sub Set_Grid_Gnk_Eg_Fb(ByVal Grid As AEC_GRID)
        With Grid
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            .RowHeadersDefaultCellStyle.Alignment = (DataGridViewContentAlignment.MiddleCenter)
            .ColumnHeadersDefaultCellStyle.Alignment = (DataGridViewContentAlignment.MiddleCenter)

            ' Two 20-pixel text lines of header. The grids whose headers are split with vbCr use 3
            ' * 20 - 2 instead.
            .ColumnHeadersHeight = 2 * 20
            .RowHeadersWidth = 145
            .StandardTab = True
            .BorderStyle = BorderStyle.None

            Dim i As Integer
            ' Sizes start from the header extents and grow by each row and column below, so the
            ' control ends up exactly as large as its cells.
            Dim GridWidth As Single = .RowHeadersWidth + 0
            Dim GridHeight As Single = .ColumnHeadersHeight + 0

            ' Whole-row selection from the row header applies only to this grid; the other grids
            ' in the file use CellSelect.
            .SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
            .Set_GridofRowCount_ImgAll(3, ImageList1.Images(0))
            ' Every column gets image 0 for unchecked and disabled and image 1 for checked. The
            ' loop runs over ColumnCount, so columns must already exist here.
            For i = 0 To .ColumnCount - 1
                .Img_Val_False(i) = ImageList1.Images(0)
                .Img_Val_True(i) = ImageList1.Images(1)
                .Img_Enb_False(i) = ImageList1.Images(0)
            Next i

            'Data Row 
            .RowCount = 1
            ' Each data row is 21 pixels, and that height is added to the running grid height.
            For i = 0 To .RowCount - 1
                .Rows(i).Height = 21
                GridHeight = GridHeight + .Rows(i).Height
            Next i

            ' Each column is 75 pixels and centred, and that width is added to the running grid
            ' width.
            For i = 0 To .Columns.Count - 1
                .Columns(i).Width = 75
                GridWidth = GridWidth + .Columns(i).Width

                .Columns(i).DefaultCellStyle.Alignment = (DataGridViewContentAlignment.MiddleCenter)
            Next i
            ' The grid is sized to its summed content so it shows no scroll bars or empty space.
            .Width = GridWidth
            .Height = GridHeight

            .Rows(0).HeaderCell.Value = "床版"
            .Columns(0).HeaderText = "曲げ"
            .Columns(1).HeaderText = "押し抜きせん断"
            .Columns(2).HeaderText = "せん断"

            ' One help text per column, each given with 0 as the second argument; the status label
            ' set below is the message target.
            .set_AEC_HelpMsgTxt(0, 0, "床版－終局限界状態での曲げに対する検討を行うかどうかを選択します")
            .set_AEC_HelpMsgTxt(1, 0, "床版－終局限界状態での押し抜きせん断に対する検討を行うかどうかを選択します")
            .set_AEC_HelpMsgTxt(2, 0, "床版－終局限界状態でのせん断に対する検討を行うかどうかを選択します")

            .AEC_HelpMsgCtl = ToolStripStatusLabel1
            .AEC_HelpMsgFlag = True
            .AEC_Gyo_CFlg = True    'チェックボックスの場合True
            .AEC_SelectCellColor_Flg = True

            ' Item takes column first, then row. The current cell is placed at the top-left, then
            ' the cell and row are deselected so nothing shows highlighted when the tab opens.
            .CurrentCell = .Item(0, 0)
            .CurrentCell.Selected = False
            .CurrentRow.Selected = False
        End With
    End Sub
    ''' <summary>
    ''' Reads only row 0 into Cal_Eg row 0. CBool turns an empty (Nothing) cell into False, so it
    ''' stores 0. Example: columns 0 and 2 checked give Cal_Eg(0,0)=1, Cal_Eg(0,1)=0, Cal_Eg(0,2)=1.
    ''' </summary>
    Private Sub Get_Grid_Gnk_Eg_Fb_Data(ByVal Grid As AEC_GRID)
        With Grid
            Dim j As Integer

            For j = 0 To .Columns.Count - 1
                If CBool(.Item(j, 0).Value) = False Then
                    Blgdata.Gnk.Cal_Eg(0, j) = 0
                Else
                    Blgdata.Gnk.Cal_Eg(0, j) = 1
                End If
            Next j
        End With
    End Sub
    ''' <summary>
    ''' Get_Grid_Gnk_Eg_Fb_Data の逆: Cal_Eg の 0 行目 (床版) を床版グリッドのチェックに写します。0 は
    ''' チェックなし、それ以外はチェックありです。
    ''' </summary>
    Private Sub Set_Grid_Gnk_Eg_Fb_Data(ByVal Grid As AEC_GRID)
        Call Grid.Set_CheckData(Blgdata.Gnk.Cal_Eg, 0)
    End Sub
    ''' <summary>
    ''' Lays out the beam grid: four direction rows by three check columns. With three columns it is
    ''' 370 wide and 40 + 4 × 21 = 124 high.
    ''' </summary>
    Private Sub Set_Grid_Gnk_Eg_Hr(ByVal Grid As AEC_GRID)
        With Grid
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            .RowHeadersDefaultCellStyle.Alignment = (DataGridViewContentAlignment.MiddleCenter)
            .ColumnHeadersDefaultCellStyle.Alignment = (DataGridViewContentAlignment.MiddleCenter)

            .ColumnHeadersHeight = 2 * 20
            .RowHeadersWidth = 145
            .StandardTab = True
            .BorderStyle = BorderStyle.None

            Dim i As Integer
            Dim GridWidth As Single = .RowHeadersWidth + 0
            Dim GridHeight As Single = .ColumnHeadersHeight + 0

            ' Single cells are selected here, unlike the row-header selection of the slab grid.
            .SelectionMode = DataGridViewSelectionMode.CellSelect
            .Set_GridofRowCount_ImgAll(3, ImageList1.Images(0))
            For i = 0 To .ColumnCount - 1
                .Img_Val_False(i) = ImageList1.Images(0)
                .Img_Val_True(i) = ImageList1.Images(1)
                .Img_Enb_False(i) = ImageList1.Images(0)
            Next i

            'Data Row 
            .RowCount = 4
            For i = 0 To .RowCount - 1
                .Rows(i).Height = 21
                GridHeight = GridHeight + .Rows(i).Height
            Next i

            For i = 0 To .Columns.Count - 1
                .Columns(i).Width = 75
                GridWidth = GridWidth + .Columns(i).Width
                .Columns(i).DefaultCellStyle.Alignment = (DataGridViewContentAlignment.MiddleCenter)
            Next i
            .Width = GridWidth
            .Height = GridHeight

            .Rows(0).HeaderCell.Value = "法線平行方向１"
            .Rows(1).HeaderCell.Value = "法線平行方向２"
            .Rows(2).HeaderCell.Value = "法線直角方向１"
            .Rows(3).HeaderCell.Value = "法線直角方向２"

            .Columns(0).HeaderText = "曲げ"
            .Columns(1).HeaderText = "せん断"
            .Columns(2).HeaderText = "斜め圧縮破壊"

            ' DataPropertyName repeats each header text as the column's property name.
            .Columns(0).DataPropertyName = "曲げ"
            .Columns(1).DataPropertyName = "せん断"
            .Columns(2).DataPropertyName = "斜め圧縮破壊"

            .set_AEC_HelpMsgTxt(0, 0, "梁－終局限界状態での曲げに対する検討を行うかどうかを選択します")
            .set_AEC_HelpMsgTxt(1, 0, "梁－終局限界状態でのせん断に対する検討を行うかどうかを選択します")
            .set_AEC_HelpMsgTxt(2, 0, "梁－終局限界状態での斜め圧縮破壊に対する検討を行うかどうかを選択します")

            .AEC_HelpMsgCtl = ToolStripStatusLabel1
            .AEC_HelpMsgFlag = True
            .AEC_Gyo_CFlg = True    'チェックボックスの場合True
            .AEC_SelectCellColor_Flg = True

            ' Same start state as the slab grid: current cell at the top-left with nothing
            ' highlighted.
            .CurrentCell = .Item(0, 0)
            .CurrentCell.Selected = False
            .CurrentRow.Selected = False
        End With
    End Sub
    ''' <summary>
    ''' Grid row i is stored in Cal_Eg row i + 1, because row 0 belongs to the slab grid. Example:
    ''' row 2 (法線直角方向１), column 1 checked sets Cal_Eg(3,1)=1. The loop follows Rows.Count, so with
    ''' the four rows set by the layout it fills Cal_Eg rows 1 to 4.
    ''' </summary>
    Private Sub Get_Grid_Gnk_EG_Hr_Data(ByVal Grid As AEC_GRID)
        With Grid
            Dim i As Integer
            Dim j As Integer

            For i = 0 To .Rows.Count - 1
                For j = 0 To .Columns.Count - 1
                    If CBool(.Item(j, i).Value) = False Then
                        Blgdata.Gnk.Cal_Eg(i + 1, j) = 0
                    Else
                        Blgdata.Gnk.Cal_Eg(i + 1, j) = 1
                    End If
                Next j
            Next i
        End With
    End Sub
    ''' <summary>
    ''' Get_Grid_Gnk_EG_Hr_Data の逆: 梁の行は Cal_Eg の 1 行下 (i + 1) から読みます。
    ''' </summary>
    Private Sub Set_Grid_Gnk_Eg_Hr_Data(ByVal Grid As AEC_GRID)
        Call Grid.Set_CheckData(Blgdata.Gnk.Cal_Eg, 1)
    End Sub
    ''' <summary>
    ''' Lays out a five-row grid (slab plus the four beam directions) with three two-line headers.
    ''' Header height is 58, so the height is 58 + 5 × 21 = 163; with three columns the width is
    ''' 370.
    ''' </summary>
    Private Sub Set_Grid_Gnk_Sg(ByVal Grid As AEC_GRID)
        With Grid
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            .RowHeadersDefaultCellStyle.Alignment = (DataGridViewContentAlignment.MiddleCenter)
            .ColumnHeadersDefaultCellStyle.Alignment = (DataGridViewContentAlignment.MiddleCenter)

            .ColumnHeadersHeight = 3 * 20 - 2
            .RowHeadersWidth = 145
            .StandardTab = True
            .BorderStyle = BorderStyle.None

            Dim i As Integer
            Dim GridWidth As Single = .RowHeadersWidth + 0
            Dim GridHeight As Single = .ColumnHeadersHeight + 0

            .SelectionMode = DataGridViewSelectionMode.CellSelect
            .Set_GridofRowCount_ImgAll(3, ImageList1.Images(0))
            For i = 0 To .ColumnCount - 1
                .Img_Val_False(i) = ImageList1.Images(0)
                .Img_Val_True(i) = ImageList1.Images(1)
                .Img_Enb_False(i) = ImageList1.Images(0)
            Next i

            'Data Row 
            .RowCount = 5
            For i = 0 To .RowCount - 1
                .Rows(i).Height = 21
                GridHeight = GridHeight + .Rows(i).Height
            Next i

            For i = 0 To .Columns.Count - 1
                .Columns(i).Width = 75
                GridWidth = GridWidth + .Columns(i).Width
                .Columns(i).DefaultCellStyle.Alignment = (DataGridViewContentAlignment.MiddleCenter)
            Next i
            .Width = GridWidth
            .Height = GridHeight

            ' Clears the corner cell above the row headers.
            .TopLeftHeaderCell.Value = ""
            .Rows(0).HeaderCell.Value = "床版"
            .Rows(1).HeaderCell.Value = "法線平行方向１"
            .Rows(2).HeaderCell.Value = "法線平行方向２"
            .Rows(3).HeaderCell.Value = "法線直角方向１"
            .Rows(4).HeaderCell.Value = "法線直角方向２"

            ' vbCr breaks each header into two lines, which is why this grid uses the taller
            ' header.
            .Columns(0).HeaderText = "曲げ" & vbCr & "圧縮"
            .Columns(1).HeaderText = "曲げ" & vbCr & "ひび割れ"
            .Columns(2).HeaderText = "せん断" & vbCr & "ひび割れ"

            .Columns(0).DataPropertyName = "曲げ圧縮"
            .Columns(1).DataPropertyName = "曲げひび割れ"
            .Columns(2).DataPropertyName = "せん断ひび割れ"

            .set_AEC_HelpMsgTxt(0, 0, "使用限界状態－曲げ圧縮に対する検討を行うかどうかを選択します")
            .set_AEC_HelpMsgTxt(1, 0, "使用限界状態－曲げひび割れに対する検討を行うかどうかを選択します")
            .set_AEC_HelpMsgTxt(2, 0, "使用限界状態－せん断ひび割れに対する検討を行うかどうかを選択します")

            .AEC_HelpMsgCtl = ToolStripStatusLabel1
            .AEC_HelpMsgFlag = True
            .AEC_Gyo_CFlg = True    'チェックボックスの場合True
            .AEC_SelectCellColor_Flg = True

            .CurrentCell = .Item(0, 0)
            .CurrentCell.Selected = False
            .CurrentRow.Selected = False
        End With
    End Sub
    ''' <summary>
    ''' Row and column go straight to the same Cal_Sg indices, because slab and beam rows share this
    ''' one grid. Unchecked or empty cells store 0.
    ''' </summary>
    Private Sub Get_Grid_Gnk_Sg_Data(ByVal Grid As AEC_GRID)
        With Grid
            Dim i As Integer
            Dim j As Integer

            For i = 0 To .Rows.Count - 1
                For j = 0 To .Columns.Count - 1
                    If CBool(.Item(j, i).Value) = False Then
                        Blgdata.Gnk.Cal_Sg(i, j) = 0
                    Else
                        Blgdata.Gnk.Cal_Sg(i, j) = 1
                    End If
                Next j
            Next i
        End With
    End Sub
    ''' <summary>
    ''' Get_Grid_Gnk_Sg_Data の逆: Cal_Sg の同じ行・列をチェックに写します。
    ''' </summary>
    Private Sub Set_Grid_Gnk_Sg_Data(ByVal Grid As AEC_GRID)
        Call Grid.Set_CheckData(Blgdata.Gnk.Cal_Sg, 0)
    End Sub
    ''' <summary>
    ''' Same five rows as the grid above, but with two columns. Width 145 + 2 × 75 = 295, height 58
    ''' + 105 = 163.
    ''' </summary>
    Private Sub Set_Grid_Gnk_Tg(ByVal Grid As AEC_GRID)
        With Grid
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            .RowHeadersDefaultCellStyle.Alignment = (DataGridViewContentAlignment.MiddleCenter)
            .ColumnHeadersDefaultCellStyle.Alignment = (DataGridViewContentAlignment.MiddleCenter)

            .ColumnHeadersHeight = 3 * 20 - 2
            .RowHeadersWidth = 145
            .StandardTab = True
            .BorderStyle = BorderStyle.None

            Dim i As Integer
            Dim GridWidth As Single = .RowHeadersWidth + 0
            Dim GridHeight As Single = .ColumnHeadersHeight + 0

            .SelectionMode = DataGridViewSelectionMode.CellSelect
            ' Passes 2 here, where the three-column grids pass 3.
            .Set_GridofRowCount_ImgAll(2, ImageList1.Images(0))
            For i = 0 To .ColumnCount - 1
                .Img_Val_False(i) = ImageList1.Images(0)
                .Img_Val_True(i) = ImageList1.Images(1)
                .Img_Enb_False(i) = ImageList1.Images(0)
            Next i

            'Data Row 
            .RowCount = 5
            For i = 0 To .RowCount - 1
                .Rows(i).Height = 21
                GridHeight = GridHeight + .Rows(i).Height
            Next i

            For i = 0 To .Columns.Count - 1
                .Columns(i).Width = 75
                GridWidth = GridWidth + .Columns(i).Width
                .Columns(i).DefaultCellStyle.Alignment = (DataGridViewContentAlignment.MiddleCenter)
            Next i
            .Width = GridWidth
            .Height = GridHeight

            .TopLeftHeaderCell.Value = ""
            .Rows(0).HeaderCell.Value = "床版"
            .Rows(1).HeaderCell.Value = "法線平行方向１"
            .Rows(2).HeaderCell.Value = "法線平行方向２"
            .Rows(3).HeaderCell.Value = "法線直角方向１"
            .Rows(4).HeaderCell.Value = "法線直角方向２"

            .Columns(0).HeaderText = "中性化"
            ' This header has three lines split by vbCr and fits within the 58-pixel header
            ' height.
            .Columns(1).HeaderText = "塩化物" & vbCr & "イオン" & vbCr & "濃度"

            .Columns(0).DataPropertyName = "中性化"
            .Columns(1).DataPropertyName = "塩化物イオン濃度"

            .set_AEC_HelpMsgTxt(0, 0, "使用限界状態－中性化に対する検討を行うかどうかを選択します")
            .set_AEC_HelpMsgTxt(1, 0, "使用限界状態－塩化物イオン濃度に対する検討を行うかどうかを選択します")

            .AEC_HelpMsgCtl = ToolStripStatusLabel1
            .AEC_HelpMsgFlag = True
            .AEC_Gyo_CFlg = True    'チェックボックスの場合True
            .AEC_SelectCellColor_Flg = True

            .CurrentCell = .Item(0, 0)
            .CurrentCell.Selected = False
            .CurrentRow.Selected = False
        End With
    End Sub
    ''' <summary>
    ''' Copies each cell to the same position in Cal_Tg as 0 or 1. Row 0 is the slab row.
    ''' </summary>
    Private Sub Get_Grid_Gnk_Tg_Data(ByVal Grid As AEC_GRID)
        With Grid
            Dim i As Integer
            Dim j As Integer

            For i = 0 To .Rows.Count - 1
                For j = 0 To .Columns.Count - 1
                    If CBool(.Item(j, i).Value) = False Then
                        Blgdata.Gnk.Cal_Tg(i, j) = 0
                    Else
                        Blgdata.Gnk.Cal_Tg(i, j) = 1
                    End If
                Next j
            Next i
        End With
    End Sub
    ''' <summary>
    ''' Get_Grid_Gnk_Tg_Data の逆です。
    ''' </summary>
    Private Sub Set_Grid_Gnk_Tg_Data(ByVal Grid As AEC_GRID)
        Call Grid.Set_CheckData(Blgdata.Gnk.Cal_Tg, 0)
    End Sub

    ''' <summary>
    ''' Five rows by two columns with single-line headers, so the header is only 40 high. The height
    ''' is 40 + 5 × 21 = 145 and the width is 295.
    ''' </summary>
    Private Sub Set_Grid_Gnk_Hg(ByVal Grid As AEC_GRID)
        With Grid
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            .RowHeadersDefaultCellStyle.Alignment = (DataGridViewContentAlignment.MiddleCenter)
            .ColumnHeadersDefaultCellStyle.Alignment = (DataGridViewContentAlignment.MiddleCenter)

            .ColumnHeadersHeight = 2 * 20
            .RowHeadersWidth = 145
            .StandardTab = True
            .BorderStyle = BorderStyle.None

            Dim i As Integer
            Dim GridWidth As Single = .RowHeadersWidth + 0
            Dim GridHeight As Single = .ColumnHeadersHeight + 0

            .SelectionMode = DataGridViewSelectionMode.CellSelect
            .Set_GridofRowCount_ImgAll(2, ImageList1.Images(0))
            For i = 0 To .ColumnCount - 1
                .Img_Val_False(i) = ImageList1.Images(0)
                .Img_Val_True(i) = ImageList1.Images(1)
                .Img_Enb_False(i) = ImageList1.Images(0)
            Next i

            'Data Row 
            .RowCount = 5
            For i = 0 To .RowCount - 1
                .Rows(i).Height = 21
                GridHeight = GridHeight + .Rows(i).Height
            Next i

            For i = 0 To .Columns.Count - 1
                .Columns(i).Width = 75
                GridWidth = GridWidth + .Columns(i).Width
                .Columns(i).DefaultCellStyle.Alignment = (DataGridViewContentAlignment.MiddleCenter)
            Next i
            .Width = GridWidth
            .Height = GridHeight

            .TopLeftHeaderCell.Value = ""
            .Rows(0).HeaderCell.Value = "床版"
            .Rows(1).HeaderCell.Value = "法線平行方向１"
            .Rows(2).HeaderCell.Value = "法線平行方向２"
            .Rows(3).HeaderCell.Value = "法線直角方向１"
            .Rows(4).HeaderCell.Value = "法線直角方向２"

            .Columns(0).HeaderText = "曲げ"
            .Columns(1).HeaderText = "せん断"

            .Columns(0).DataPropertyName = "曲げ"
            .Columns(1).DataPropertyName = "せん断"

            .set_AEC_HelpMsgTxt(0, 0, "疲労限界状態－曲げに対する検討を行うかどうかを選択します")
            .set_AEC_HelpMsgTxt(1, 0, "疲労限界状態－せん断に対する検討を行うかどうかを選択します")


            .AEC_HelpMsgCtl = ToolStripStatusLabel1
            .AEC_HelpMsgFlag = True
            .AEC_Gyo_CFlg = True    'チェックボックスの場合True
            .AEC_SelectCellColor_Flg = True

            ' Same start state as the other grids: current cell set, then deselected.
            .CurrentCell = .Item(0, 0)
            .CurrentCell.Selected = False
            .CurrentRow.Selected = False
        End With
    End Sub
    ''' <summary>
    ''' Copies each cell to the same position in Cal_Hg as 0 or 1, row 0 being the slab row.
    ''' </summary>
    Private Sub Get_Grid_Gnk_HG_Data(ByVal Grid As AEC_GRID)
        With Grid
            Dim i As Integer
            Dim j As Integer

            For i = 0 To .Rows.Count - 1
                For j = 0 To .Columns.Count - 1
                    If CBool(.Item(j, i).Value) = False Then
                        Blgdata.Gnk.Cal_Hg(i, j) = 0
                    Else
                        Blgdata.Gnk.Cal_Hg(i, j) = 1
                    End If
                Next j
            Next i
        End With
    End Sub

    ''' <summary>
    ''' Get_Grid_Gnk_HG_Data の逆です。
    ''' </summary>
    Private Sub Set_Grid_Gnk_Hg_Data(ByVal Grid As AEC_GRID)
        Call Grid.Set_CheckData(Blgdata.Gnk.Cal_Hg, 0)
    End Sub


    ''' <summary>
    ''' Copies every input on the tab into Blgdata. Val reads the leading number of a text and gives
    ''' 0 for empty or non-numeric text; for example, "1.2a" becomes 1.2. The first loop reads
    ''' Txt_Gf as 14 × 4 with the first index outer, then Txt_Gb as 3 × 4, Txt_Gm as 2 × 3, and 7
    ''' Txt_Gi boxes.
    ''' </summary>
    Public Sub GetTabData_Gnk()
        Dim i As Integer
        Dim j As Integer

        For j = 0 To 13
            For i = 0 To 3
                Blgdata.Gnk.GanmaF(j, i) = Val(Txt_Gf(j, i).Text)
            Next i
        Next j
        For j = 0 To 2
            For i = 0 To 3
                Blgdata.Gnk.GanmaB(j, i) = Val(Txt_Gb(j, i).Text)
            Next i
        Next j
        For j = 0 To 1
            For i = 0 To 2
                Blgdata.Gnk.GanmaM(j, i) = Val(Txt_Gm(j, i).Text)
            Next i
        Next j
        For j = 0 To 6
            Blgdata.Gnk.GanmaI(j) = Val(Txt_Gi(j).Text)
        Next j

        ' Both grids write into Cal_Eg, on different rows (slab row 0, beam rows 1 to 4), so both
        ' calls are needed to fill the array.
        Get_Grid_Gnk_Eg_Fb_Data(GridofGnkEg_Fb)
        Get_Grid_Gnk_EG_Hr_Data(GridofGnkEg_Hr)

        ' This value goes to KuiSun, not Gnk, at index 1.
        Blgdata.KuiSun.Taiyo_Nensu(1) = Val(Txt_gm0947.Text)

        ' Each two-way switch stores 0 when the named option button is checked and 1 otherwise.
        If Opt_gm0910.Checked = True Then
            Blgdata.Gnk.sw_Wlim = 0
        Else
            Blgdata.Gnk.sw_Wlim = 1
        End If
        If Opt_gm0928.Checked = True Then
            Blgdata.Gnk.sw_SelKBR = 0
        Else
            Blgdata.Gnk.sw_SelKBR = 1
        End If
        If Opt_gm0930.Checked = True Then
            Blgdata.Gnk.sw_FB_osd = 0
        Else
            Blgdata.Gnk.sw_FB_osd = 1
        End If

        ' Wlim is filled as a 2 × 2 table from four consecutive text boxes.
        Blgdata.Gnk.Wlim(0, 0) = Val(Txt_gm0900.Text)
        Blgdata.Gnk.Wlim(0, 1) = Val(Txt_gm0901.Text)
        Blgdata.Gnk.Wlim(1, 0) = Val(Txt_gm0902.Text)
        Blgdata.Gnk.Wlim(1, 1) = Val(Txt_gm0903.Text)
        Blgdata.Gnk.EpF(0) = Val(Txt_gm0904.Text)
        Blgdata.Gnk.EpF(1) = Val(Txt_gm0905.Text)

        Blgdata.Gnk.TKsg = Val(Txt_gm0906.Text)
        Blgdata.Gnk.mdK2 = Val(Txt_gm0907.Text)

        ' The combo positions are stored as is; SelectedIndex is -1 when nothing is selected.
        Blgdata.Gnk.k2_mrm = Cmb_gm1100.SelectedIndex
        Blgdata.Gnk.k3_mrm = Cmb_gm1101.SelectedIndex

        ' Txt_gm11 is read at i + j. j restarts at 8 on each pass and steps by 2, so each field
        ' uses a pair of neighbouring boxes, one per index. For i = 0 the boxes are 8, 10, …, 20
        ' and for i = 1 they are 9, 11, …, 21.
        For i = 0 To 1
            j = 8
            Blgdata.Gnk.Cb_C(i) = Val(Txt_gm11(i + j).Text)

            j = j + 2
            Blgdata.Gnk.Cb_Sk(i) = Val(Txt_gm11(i + j).Text)

            j = j + 2
            Blgdata.Gnk.W_B(i) = Val(Txt_gm11(i + j).Text)

            j = j + 2
            Blgdata.Gnk.Ganmacb(i) = Val(Txt_gm11(i + j).Text)

            j = j + 2
            Blgdata.Gnk.Betae(i) = Val(Txt_gm11(i + j).Text)

            j = j + 2
            Blgdata.Gnk.Ganmae(i) = Val(Txt_gm11(i + j).Text)

            j = j + 2
            Blgdata.Gnk.Cb_Ck(i) = Val(Txt_gm11(i + j).Text)
        Next i

        ' The second block continues at box 22 with twelve paired fields. i = 0 reads 22, 24, …,
        ' 44 and i = 1 reads 23, 25, …, 45.
        For i = 0 To 1
            j = 22
            Blgdata.Gnk.W_C(i) = Val(Txt_gm11(i + j).Text)

            j = j + 2
            Blgdata.Gnk.Clim(i) = Val(Txt_gm11(i + j).Text)

            j = j + 2
            Blgdata.Gnk.C0(i) = Val(Txt_gm11(i + j).Text)

            j = j + 2
            Blgdata.Gnk.Ci(i) = Val(Txt_gm11(i + j).Text)

            j = j + 2
            Blgdata.Gnk.D0(i) = Val(Txt_gm11(i + j).Text)

            j = j + 2
            Blgdata.Gnk.Dk(i) = Val(Txt_gm11(i + j).Text)

            j = j + 2
            Blgdata.Gnk.Kk_a(i) = Val(Txt_gm11(i + j).Text)

            j = j + 2
            Blgdata.Gnk.Ganmasp(i) = Val(Txt_gm11(i + j).Text)

            j = j + 2
            Blgdata.Gnk.C_ep(i) = Val(Txt_gm11(i + j).Text)

            j = j + 2
            Blgdata.Gnk.Depd(i) = Val(Txt_gm11(i + j).Text)

            j = j + 2
            Blgdata.Gnk.C__F(i) = Val(Txt_gm11(i + j).Text)

            j = j + 2
            Blgdata.Gnk.D_Fd(i) = Val(Txt_gm11(i + j).Text)
        Next i

        Blgdata.Gnk.Ganmacl = Val(Txt_gm0946.Text)


        ' Same 0-when-checked rule for the calculation switches.
        If Opt_gm0912.Checked = True Then
            Blgdata.Gnk.SW_CAL = 0
        Else
            Blgdata.Gnk.SW_CAL = 1
        End If
        If Opt_gm0914.Checked = True Then
            Blgdata.Gnk.SW_DDCAL = 0
        Else
            Blgdata.Gnk.SW_DDCAL = 1
        End If
        ' The two SW_Ckval entries come from separate option groups, 0916 for index 0 and 0932 for
        ' index 1.
        If Opt_gm0916.Checked = True Then
            Blgdata.Gnk.SW_Ckval(0) = 0
        Else
            Blgdata.Gnk.SW_Ckval(0) = 1
        End If
        If Opt_gm0932.Checked = True Then
            Blgdata.Gnk.SW_Ckval(1) = 0
        Else
            Blgdata.Gnk.SW_Ckval(1) = 1
        End If
        If Opt_gm0918.Checked = True Then
            Blgdata.Gnk.SW_DKCAL = 0
        Else
            Blgdata.Gnk.SW_DKCAL = 1
        End If

        ' Check boxes map unchecked to 0 and checked to 1: two flags for FB from 0900 and 0901,
        ' and two for HR from 0902 and 0903.
        If Chk_gm0900.Checked = False Then
            Blgdata.Gnk.sw_HkyCl_FB(0) = 0
        Else
            Blgdata.Gnk.sw_HkyCl_FB(0) = 1
        End If
        If Chk_gm0901.Checked = False Then
            Blgdata.Gnk.sw_HkyCl_FB(1) = 0
        Else
            Blgdata.Gnk.sw_HkyCl_FB(1) = 1
        End If
        If Chk_gm0902.Checked = False Then
            Blgdata.Gnk.sw_HkyCl_HR(0) = 0
        Else
            Blgdata.Gnk.sw_HkyCl_HR(0) = 1
        End If
        If Chk_gm0903.Checked = False Then
            Blgdata.Gnk.sw_HkyCl_HR(1) = 0
        Else
            Blgdata.Gnk.sw_HkyCl_HR(1) = 1
        End If


        ' Serviceability grids: the three-column Cal_Sg and the two-column Cal_Tg, each five rows.
        Get_Grid_Gnk_Sg_Data(GridofGnkSg)
        Get_Grid_Gnk_Tg_Data(GridofGnkTg)

        If Opt_gm0920.Checked = True Then
            Blgdata.Gnk.sw_TKK = 0
        Else
            Blgdata.Gnk.sw_TKK = 1
        End If

        ' Only the first button of each of the three Opt_gmHR groups is read. When it is checked
        ' the switch is 0; otherwise it is 1.
        For j = 0 To 2
            If Opt_gmHR(j, 0).Checked = True Then
                Blgdata.Gnk.sw_Cmve(j) = 0
            Else
                Blgdata.Gnk.sw_Cmve(j) = 1
            End If
        Next j

        Blgdata.Gnk.SumKm(0) = Val(Txt_gm0948.Text)
        Blgdata.Gnk.SumKm(1) = Val(Txt_gm0949.Text)

        ' The fatigue grid is read last, into Cal_Hg.
        Get_Grid_Gnk_HG_Data(GridofGnkHg)
    End Sub


End Class
