''' <summary>
''' Edits one record, Include.Blgdata.TK(Include.TKN), in a dialog with two tabs. Each tab carries
''' its own copy of the name, the two lengths, the rated load and the series, beside a five-column
''' point grid, a two-column direct-input grid and two auto-calculation grids. The constructor runs
''' Set_Control, which gathers designer controls into arrays, lays out the grids and registers
''' highlight keys with Include.SER(ps). Load then copies the record into Include.TKD and fills
''' every control through Set_TK_Data. Most edits stay in the controls until Get_TK_Data copies them
''' back, which OK, Save and the reverse button do; Cancel copies Include.TKD back over the record.
''' Focus, cell and option events redraw four picture boxes through the Draw_ routines.
''' </summary>
Public Class frmTKList
    ''' <summary>
    ''' Opt_gm, Grp_gm, Pnl_gm and Pnl_gp are two-slot arrays filled in Set_Control. Slot 0 goes
    ''' with the auto-calculation option and slot 1 with direct input, and Set_Opt_TK_Data shows
    ''' only the slots whose option is checked.
    ''' </summary>
    Private Opt_gm As RadioButton()
    Private Grp_gm As GroupBox()
    Private Pnl_gm As Panel()
    Private Pnl_gp As Panel()
    ''' <summary>
    ''' Indexed (tab, field). Row 0 holds the 床版 tab's boxes and row 1 the 梁 tab's; field 0 is the
    ''' name, 1 and 2 the two lengths, 3 the rated load. Tab changes copy one row into the other so
    ''' Get_TK_Data can read whichever tab is selected.
    ''' </summary>
    Private Txt_gmB(,) As TextBox
    ''' <summary>
    ''' Same row order as Txt_gmB; both combos hold the series list, and the selected index is
    ''' stored as Sers.
    ''' </summary>
    Private Cmb_gmB() As ComboBox
    ''' <summary>
    ''' Slot i is the auto-calculation grid for TKp(i) and is drawn into picture box i; slot 0 shows
    ''' only the position column.
    ''' </summary>
    Private GridofTKLst() As GARDENIA_GRID
    ''' <summary>
    ''' Pic_bm(i) draws into the bitmap that Set_Control attaches to Pic_gm(i). Slots 0 and 1 serve
    ''' the two auto-calculation grids, slot 2 the direct-input grid and the pattern drawings, slot
    ''' 3 the five-column grid and its option drawings.
    ''' </summary>
    Private Pic_bm() As Graphics
    Private Pic_gm() As PictureBox
    ''' <summary>
    ''' Text of Cmb_gm002 at its last selection change. The change handler uses it to find which
    ''' list the grid was showing, so that list can be saved before the grid is refilled; empty
    ''' means nothing is saved.
    ''' </summary>
    Dim TKMoji As String
    ''' <summary>
    ''' Index into Include.SER used by every binding, highlight and error check on this form.
    ''' </summary>
    Dim ps As Integer = 2
    ''' <summary>
    ''' Reads designer controls, so it must run after InitializeComponent; nearly every later
    ''' handler indexes the arrays it fills.
    ''' </summary>
    Private Sub Set_Control()
        TKMoji = ""

        ReDim Pic_bm(3)
        ReDim Pic_gm(3)
        Pic_gm(0) = Pic_gp00
        Pic_gm(1) = Pic_gp01
        Pic_gm(2) = Pic_gm00
        Pic_gm(3) = Pic_gh00

        ' Each picture box gets a bitmap the size of its client area, and drawing goes through a
        ' Graphics on that bitmap, so the picture stays when the box repaints; a box resized later
        ' keeps the old bitmap size.
        For i As Integer = 0 To (Pic_gm.Length - 1)
            Pic_gm(i).Image = New Bitmap(Pic_gm(i).ClientRectangle.Width, Pic_gm(i).ClientRectangle.Height)
            Pic_bm(i) = Graphics.FromImage(Pic_gm(i).Image)
        Next

        ReDim Opt_gm(1)
        ReDim Grp_gm(1)
        ReDim Pnl_gm(1)
        ReDim Pnl_gp(1)

        'オプション　設定
        Opt_gm(0) = Opt_gm002   '自動計算
        Opt_gm(1) = Opt_gm003   '直接入力
        Grp_gm(0) = Grp_gm00
        Grp_gm(1) = Grp_gm01

        Pnl_gm(0) = Pnl_gm00
        Pnl_gm(1) = Pnl_gm01

        Pnl_gp(0) = Pnl_gp00
        Pnl_gp(1) = Pnl_gp01
        ' Nothing else in this form shows GroupBox5 again, so Opt_gm011/Opt_gm012 keep whatever
        ' Set_TK_Data checks and sw_CalFBT goes back to the record unchanged.
        GroupBox5.Enabled = False
        GroupBox5.Visible = False

        ReDim Txt_gmB(1, 3)
        '床版データ
        Txt_gmB(0, 0) = Txt_gm000
        Txt_gmB(0, 1) = Txt_gm001
        Txt_gmB(0, 2) = Txt_gm002
        Txt_gmB(0, 3) = Txt_gm003

        '梁データ
        Txt_gmB(1, 0) = Txt_gm004
        Txt_gmB(1, 1) = Txt_gm005
        Txt_gmB(1, 2) = Txt_gm006

        Txt_gmB(1, 3) = Txt_gm007
        For i As Integer = 0 To 1
            ' j starts at 1, so column 0, the name box on each tab, keeps its designer font.
            For j As Integer = 1 To 3
                Txt_gmB(i, j).Font = moFnt
            Next
        Next
        Txt_gm008.Font = moFnt
        Txt_gm009.Font = moFnt
        Txt_gm010.Font = moFnt
        Txt_gm011.Font = moFnt

        ReDim Cmb_gmB(1)
        '系列設定
        Cmb_gmB(0) = Cmb_gm000
        Cmb_gmB(1) = Cmb_gm001
        For i As Integer = 0 To 1
            ' DropDownList allows no free text, so the shown text can only be one of the
            ' Set_Cmb_Srs_List items.
            Cmb_gmB(i).DropDownStyle = ComboBoxStyle.DropDownList
            Call Set_Cmb_Srs_List(Cmb_gmB(i))
        Next
        Call Set_Grid_TKLst_FB(GridofTKLstFB)
        Call Set_Grid_TKLst_Hr(GridofTKLstHr)

        ReDim GridofTKLst(1)
        GridofTKLst(0) = GridofTKLst00
        GridofTKLst(1) = GridofTKLst01
        For i As Integer = 0 To GridofTKLst.Length - 1
            Call Set_Grid_TKLst_Hr_C(GridofTKLst(i), i)
        Next

        ' Cmb_gm002's index picks which TKh list the direct-input grid shows and which TK_leng
        ' value Bt_Rvs_Click measures from.
        Call Set_Cmb_HK_List(Cmb_gm002)
        ' Sets panel visibility from the calculation options before data is loaded; Set_TK_Data
        ' sets the options again from the record.
        Call Set_Opt_TK_Data()

        ' Add data bindings after that everything is set 
        Me.RegisterBindings()
    End Sub
    ''' <summary>
    ''' The names given here are the keys that Set_TK_Data later passes to HighlightError and the
    ''' grid highlight calls, so a renamed key must change in both places.
    ''' </summary>
    Private Sub RegisterBindings()
        Include.SER(ps).Ecd.Set_PropertyControlMap("定格荷重1", Txt_gmB(0, 3))

        Include.SER(ps).Ecd.Set_PropertyControlMap("定格荷重2", Txt_gmB(1, 3))

        ' Create data bindings
        Include.SER(ps).Ecd.RegisterInputHandlers()

        Include.SER(ps).Egd.Set_Property_Grid_Map("梁作用", GridofTKLstHr)
        Include.SER(ps).Egd.Set_Property_Grid_Map("梁作用計算1", GridofTKLst00)
        Include.SER(ps).Egd.Set_Property_Grid_Map("梁作用計算2", GridofTKLst01)
    End Sub
    ''' <summary>
    ''' Lays out the five-column grid with 50 rows and sizes the control to show ten of them. Width
    ''' is 50 header + 5×75 columns + 17 = 442 pixels; height is 40 header + 10×21 rows = 250
    ''' pixels.
    ''' </summary>
    Private Sub Set_Grid_TKLst_FB(ByVal Grid As GARDENIA_GRID)

        Call Grid.Set_GridofRowCount_TxtAll(5)
        Grid.RowCount = 50

        Dim i As Integer
        Dim w As Integer
        Dim h As Integer

        For i = 0 To Grid.ColumnCount - 1
            Grid.Columns(i).Width = 75
        Next

        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 16
        Next

        ''JBK 標準仕様の処理を流用
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.StandardTab = True
        Grid.ColumnHeadersHeight = 40

        Grid.TopLeftHeaderCell.Value = "No"
        Grid.Columns(0).HeaderText = "x方向位置(m)"
        Grid.Columns(1).HeaderText = "y方向位置(m)"
        Grid.Columns(2).HeaderText = "x方向 幅(m)"
        Grid.Columns(3).HeaderText = "y方向 幅(m)"
        Grid.Columns(4).HeaderText = "作用荷重(kN)"

        Grid.BorderStyle = BorderStyle.None

        Grid.RowHeadersWidth = 50
        w = Grid.RowHeadersWidth
        For i = 0 To Grid.ColumnCount - 1
            Grid.Columns(i).DefaultCellStyle.Font = moFnt
            ' Set_KetaMoji gets a three-decimal pattern, like the Format calls that fill the
            ' cells.
            Grid.Set_KetaMoji(i, "#0.000", True)
            w = w + Grid.Columns(i).Width
        Next

        h = Grid.ColumnHeadersHeight
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 21
        Next
        For i = 0 To 9
            h = h + Grid.Rows(i).Height
        Next

        w = w + 17

        Grid.GARDENIA_LineMenuFlag = True
        Grid.Width = w + 0
        Grid.Height = h + 0
        ' Making cell (0,0) current and then clearing its selection leaves a current cell but no
        ' highlighted row when the grid first shows.
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
        Grid.GARDENIA_LineNoFlag = True

        Grid.GARDENIA_EnterFlg = True    ' True:エンターキーの使用
    End Sub
    ''' <summary>
    ''' Writes the record's TKs points as three-decimal text (1.5 shows as "1.500"), then blanks
    ''' every later row so nothing from an earlier load stays. Ns must not exceed the 50 rows made
    ''' in Set_Grid_TKLst_FB, or Grid.Rows(i) is out of range.
    ''' </summary>
    Private Sub Set_Grid_TKLst_FB_Data(ByVal Grid As GARDENIA_GRID)

        Dim i As Integer
        Dim j As Integer

        For i = 0 To Include.Blgdata.TK(Include.TKN).TKs.Ns - 1
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
            Grid.Rows(i).Cells(0).Value = Format(Include.Blgdata.TK(Include.TKN).TKs.ddx(i), "##0.000")
            Grid.Rows(i).Cells(1).Value = Format(Include.Blgdata.TK(Include.TKN).TKs.ddy(i), "##0.000")
            Grid.Rows(i).Cells(2).Value = Format(Include.Blgdata.TK(Include.TKN).TKs.wdx(i), "##0.000")
            Grid.Rows(i).Cells(3).Value = Format(Include.Blgdata.TK(Include.TKN).TKs.wdy(i), "##0.000")
            Grid.Rows(i).Cells(4).Value = Format(Include.Blgdata.TK(Include.TKN).TKs.dpp(i), "##0.000")
        Next

        For i = Include.Blgdata.TK(Include.TKN).TKs.Ns To Grid.Rows.Count - 1
            Grid.Rows(i).HeaderCell.Value = ""
            For j = 0 To Grid.Columns.Count - 1
                Grid.Rows(i).Cells(j).Value = ""
            Next
        Next
        Grid.GARDENIA_RowCount = Include.Blgdata.TK(Include.TKN).TKs.Ns
    End Sub
    ''' <summary>
    ''' Counts filled rows from the top and stops at the first row with any of its five cells blank;
    ''' only that leading block is stored. With rows 0 and 1 complete, row 2 missing a width and row
    ''' 3 complete, Ns becomes 2 and row 3 is lost. Val reads each cell's leading number, so "abc"
    ''' stores 0.
    ''' </summary>
    Private Sub Get_Grid_TKLst_FB_Data(ByVal Grid As GARDENIA_GRID)

        Dim i As Integer
        Dim j As Integer = 0


        For i = 0 To Grid.Rows.Count - 1
            If Grid.Rows(i).Cells(0).Value <> "" And Grid.Rows(i).Cells(1).Value <> "" And Grid.Rows(i).Cells(2).Value <> "" And Grid.Rows(i).Cells(3).Value <> "" And Grid.Rows(i).Cells(4).Value <> "" Then
                j = j + 1
            Else
                Exit For
            End If
        Next

        Include.Blgdata.TK(Include.TKN).TKs.Ns = j
        For i = 0 To Include.Blgdata.TK(Include.TKN).TKs.Ns - 1
            Include.Blgdata.TK(Include.TKN).TKs.ddx(i) = Val(Grid.Rows(i).Cells(0).Value)
            Include.Blgdata.TK(Include.TKN).TKs.ddy(i) = Val(Grid.Rows(i).Cells(1).Value)
            Include.Blgdata.TK(Include.TKN).TKs.wdx(i) = Val(Grid.Rows(i).Cells(2).Value)
            Include.Blgdata.TK(Include.TKN).TKs.wdy(i) = Val(Grid.Rows(i).Cells(3).Value)
            Include.Blgdata.TK(Include.TKN).TKs.dpp(i) = Val(Grid.Rows(i).Cells(4).Value)
        Next
    End Sub
    ''' <summary>
    ''' Same layout as the five-column grid but with position and load columns. The DataPropertyName
    ''' values are the column keys that error highlighting looks up ("作用位置" in Set_TK_Data). Only
    ''' visible columns count toward the width: 50 + 2×75 + 17 = 217 pixels.
    ''' </summary>
    Private Sub Set_Grid_TKLst_Hr(ByVal Grid As GARDENIA_GRID)

        Call Grid.Set_GridofRowCount_TxtAll(2)

        Grid.RowCount = 50

        Dim i As Integer
        Dim w As Integer
        Dim h As Integer

        For i = 0 To Grid.ColumnCount - 1
            Grid.Columns(i).Width = 75
        Next

        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 21
        Next

        Grid.BorderStyle = BorderStyle.None

        ''JBK 標準仕様の処理を流用

        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.StandardTab = True
        Grid.ColumnHeadersHeight = 40

        Grid.TopLeftHeaderCell.Value = "No"
        Grid.Columns(0).HeaderText = "作用位置(m)"
        Grid.Columns(1).HeaderText = "作用荷重(kN)"

        Grid.Columns(0).DataPropertyName = "作用位置"
        Grid.Columns(1).DataPropertyName = "作用荷重"

        Grid.Set_KetaMoji(0, "#0.000", True)
        Grid.Set_KetaMoji(1, "#0.000", True)

        Grid.RowHeadersWidth = 50
        w = Grid.RowHeadersWidth
        For i = 0 To Grid.ColumnCount - 1
            Grid.Columns(i).DefaultCellStyle.Font = moFnt
            If Grid.Columns(i).Visible = True Then
                w = w + Grid.Columns(i).Width
            End If
        Next

        h = Grid.ColumnHeadersHeight
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 21
        Next

        For i = 0 To 9
            h = h + Grid.Rows(i).Height
        Next

        w = w + 17

        Grid.GARDENIA_LineMenuFlag = True
        Grid.Width = w + 0
        Grid.Height = h + 0
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
        Grid.GARDENIA_LineNoFlag = True

        Grid.GARDENIA_EnterFlg = True    ' True:エンターキーの使用
    End Sub
    ''' <summary>
    ''' Index is the Cmb_gm002 selection and picks which TKh list fills the grid. It is also handed
    ''' to the grid as Dsp_Grid_IdxC before the error colouring is reapplied, where the
    ''' auto-calculation grids pass 0.
    ''' </summary>
    Private Sub Set_Grid_TKLst_Hr_Data(ByVal Grid As GARDENIA_GRID, ByVal Index As Integer)

        Dim i As Integer

        For i = 0 To Include.Blgdata.TK(Include.TKN).TKh(Index).Ns - 1
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
            Grid.Rows(i).Cells(0).Value = Format(Include.Blgdata.TK(Include.TKN).TKh(Index).DDx(i), "##0.000")
            Grid.Rows(i).Cells(1).Value = Format(Include.Blgdata.TK(Include.TKN).TKh(Index).Dpp(i), "##0.000")
        Next

        For i = Include.Blgdata.TK(Include.TKN).TKh(Index).Ns To Grid.Rows.Count - 1
            Grid.Rows(i).HeaderCell.Value = ""
            Grid.Rows(i).Cells(0).Value = ""
            Grid.Rows(i).Cells(1).Value = ""
        Next
        Grid.GARDENIA_RowCount = Include.Blgdata.TK(Include.TKN).TKh(Index).Ns

        Grid.Set_GridofCellEditData()
        Grid.Dsp_Grid_IdxC = Index
        Grid.Dsp_Grid_IdxR = 0
        Grid.HighlightGridErrorBackColor()
    End Sub
    ''' <summary>
    ''' Stores the grid into TKh(Index) by the same top-down rule: counting stops at the first row
    ''' with a blank position or load. Callers must pass the index the grid was filled with, which
    ''' is why Cmb_gm002_SelectedIndexChanged passes the previous selection.
    ''' </summary>
    Private Sub Get_Grid_TKLst_Hr_Data(ByVal Grid As GARDENIA_GRID, ByVal Index As Integer)

        Dim i As Integer
        Dim j As Integer = 0

        For i = 0 To Grid.Rows.Count - 1
            If Grid.Rows(i).Cells(0).Value <> "" And Grid.Rows(i).Cells(1).Value <> "" Then
                j = j + 1
            Else
                Exit For
            End If
        Next
        Include.Blgdata.TK(Include.TKN).TKh(Index).Ns = j
        For i = 0 To Include.Blgdata.TK(Include.TKN).TKh(Index).Ns - 1
            Include.Blgdata.TK(Include.TKN).TKh(Index).DDx(i) = Val(Grid.Rows(i).Cells(0).Value)
            Include.Blgdata.TK(Include.TKN).TKh(Index).Dpp(i) = Val(Grid.Rows(i).Cells(1).Value)
        Next
    End Sub
    ''' <summary>
    ''' Index 0 hides the load column, so the first auto-calculation grid shows positions only and
    ''' is 50 + 75 + 17 = 142 pixels wide; index 1 shows both columns at 217 pixels. The hidden
    ''' column still exists and holds data.
    ''' </summary>
    Private Sub Set_Grid_TKLst_Hr_C(ByVal Grid As GARDENIA_GRID, ByVal Index As Integer)

        Call Grid.Set_GridofRowCount_TxtAll(2)

        Grid.RowCount = 50

        Dim i As Integer
        Dim w As Integer
        Dim h As Integer

        For i = 0 To Grid.ColumnCount - 1
            Grid.Columns(i).Width = 75
        Next

        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 21
        Next

        Grid.BorderStyle = BorderStyle.None

        ''JBK 標準仕様の処理を流用

        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.StandardTab = True
        Grid.ColumnHeadersHeight = 40

        Grid.TopLeftHeaderCell.Value = "No"
        Grid.Columns(0).HeaderText = "作用位置(m)"
        Grid.Columns(0).DataPropertyName = "作用位置"
        Grid.Set_KetaMoji(0, "#0.000", True)

        If Index <> 0 Then
            Grid.Columns(1).HeaderText = "作用荷重(kN)"
            Grid.Columns(1).DataPropertyName = "作用荷重"
            Grid.Set_KetaMoji(1, "#0.000", True)
        End If

        If Index = 0 Then
            Grid.Columns(1).Visible = False
        End If

        Grid.RowHeadersWidth = 50
        w = Grid.RowHeadersWidth
        For i = 0 To Grid.ColumnCount - 1
            Grid.Columns(i).DefaultCellStyle.Font = moFnt
            If Grid.Columns(i).Visible = True Then
                w = w + Grid.Columns(i).Width
            End If
        Next

        h = Grid.ColumnHeadersHeight
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 21
        Next

        For i = 0 To 9
            h = h + Grid.Rows(i).Height
        Next

        w = w + 17

        Grid.GARDENIA_LineMenuFlag = True

        Grid.Width = w + 0
        Grid.Height = h + 0
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
        Grid.GARDENIA_LineNoFlag = True

        Grid.GARDENIA_EnterFlg = True    ' True:エンターキーの使用
    End Sub
    ''' <summary>
    ''' Fills both columns even for index 0, so the hidden load column carries the stored Dpp values
    ''' and Get_Grid_TKLst_Hr_C_Data reads them back unchanged.
    ''' </summary>
    Private Sub Set_Grid_TKLst_Hr_C_Data(ByVal Grid As GARDENIA_GRID, ByVal Index As Integer)

        Dim i As Integer

        For i = 0 To Include.Blgdata.TK(Include.TKN).TKp(Index).Ns - 1
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
            Grid.Rows(i).Cells(0).Value = Format(Include.Blgdata.TK(Include.TKN).TKp(Index).DDx(i), "##0.000")
            Grid.Rows(i).Cells(1).Value = Format(Include.Blgdata.TK(Include.TKN).TKp(Index).Dpp(i), "##0.000")
        Next

        For i = Include.Blgdata.TK(Include.TKN).TKp(Index).Ns To Grid.Rows.Count - 1
            Grid.Rows(i).HeaderCell.Value = ""
            Grid.Rows(i).Cells(0).Value = ""
            Grid.Rows(i).Cells(1).Value = ""
        Next
        Grid.GARDENIA_RowCount = Include.Blgdata.TK(Include.TKN).TKp(Index).Ns

        Grid.Set_GridofCellEditData()
        Grid.Dsp_Grid_IdxC = 0
        Grid.Dsp_Grid_IdxR = 0
        Grid.HighlightGridErrorBackColor()
    End Sub
    ''' <summary>
    ''' For index 0 a row counts once its position is filled, since its load column is hidden; index
    ''' 1 needs both cells. A load read from a blank hidden cell comes back from Val as 0.
    ''' </summary>
    Private Sub Get_Grid_TKLst_Hr_C_Data(ByVal Grid As GARDENIA_GRID, ByVal Index As Integer)

        Dim i As Integer
        Dim j As Integer = 0

        For i = 0 To Grid.Rows.Count - 1
            If Index = 0 Then
                If Grid.Rows(i).Cells(0).Value <> "" Then
                    j = j + 1
                Else
                    Exit For
                End If
            Else
                If Grid.Rows(i).Cells(0).Value <> "" And Grid.Rows(i).Cells(1).Value <> "" Then
                    j = j + 1
                Else
                    Exit For
                End If
            End If
        Next
        Include.Blgdata.TK(Include.TKN).TKp(Index).Ns = j
        For i = 0 To Include.Blgdata.TK(Include.TKN).TKp(Index).Ns - 1
            Include.Blgdata.TK(Include.TKN).TKp(Index).DDx(i) = Val(Grid.Rows(i).Cells(0).Value)
            Include.Blgdata.TK(Include.TKN).TKp(Index).Dpp(i) = Val(Grid.Rows(i).Cells(1).Value)
        Next
    End Sub

    ''' <summary>
    ''' The record is copied into Include.TKD before Set_TK_Data fills the controls, and
    ''' Bt_Cancel_Click copies the same pair in the opposite order to undo edits. Back colours are
    ''' registered for clearing before Set_TK_Data highlights any field.
    ''' </summary>
    Private Sub frmTKList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call AddHandlerToRadioButtons(Me)

        Include.SER(ps).Ecd.Register_ClearBackColor()
        Include.SER(ps).Egd.Register_ClearBackColor()

        Call FILE_IO_TK.Copy_to_TK(Include.TKD, Include.Blgdata.TK(Include.TKN))

        Call Set_TK_Data()
    End Sub

    ''' <summary>
    ''' Get_TK_Data runs first, so when a check fails and the dialog stays open, the record already
    ''' holds the form's values. Text Val cannot read, such as "abc", gives a rated load of 0 and
    ''' fails the second check.
    ''' </summary>
    Private Sub Bt_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_OK0.Click, Bt_OK1.Click
        Call Get_TK_Data()
        If Trim(Include.Blgdata.TK(Include.TKN).Name) = "" Then
            AS_MSG_BOX.AS_MSG("名称を入力して下さい", MsgBoxStyle.Exclamation, "注意", Nothing)
            Exit Sub
        End If

        If Include.Blgdata.TK(Include.TKN).STTK = 0 Then
            AS_MSG_BOX.AS_MSG("定格荷重を入力して下さい", MsgBoxStyle.Exclamation, "注意", Nothing)
            Exit Sub
        End If

        ' 追加した荷重（TKN = TKNum + 1）はここで一覧に加える
        If Include.TKN > Include.Blgdata.TKNum Then Include.Blgdata.TKNum = Include.TKN

        ' Refresh the list on frmM_OthGyk so it shows the edited record before this dialog is
        ' closed.
        Call frmM_OthGyk.Set_Grid_TKList_Data(frmM_OthGyk.GridofTKList)
        Call frmM_OthGyk.Set_Bt_gm0610_Enabled()

        Me.Close()

    End Sub

    ''' <summary>
    ''' Copies the Load snapshot back, which also undoes grid lists saved by Cmb_gm002 changes,
    ''' Bt_Rvs and Save; a file already written by Save stays written.
    ''' </summary>
    Private Sub Bt_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Cancel0.Click, Bt_Cancel1.Click
        Call FILE_IO_TK.Copy_to_TK(Include.Blgdata.TK(Include.TKN), Include.TKD)

        Me.Close()

    End Sub

    Private Sub Opt_gm00_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm002.CheckedChanged, Opt_gm003.CheckedChanged
        Call Set_Opt_TK_Data()
    End Sub

    ''' <summary>
    ''' Both pairs of group boxes and panels move to one fixed spot on each call, so only the
    ''' visible member of each pair shows there. Option 0 redraws both auto-calculation grids into
    ''' picture boxes 0 and 1; otherwise the direct-input grid is drawn into picture box 2, with
    ''' Cmb_gm002 giving the direction. The first Draw_ argument is 1 only from CellEnter handlers;
    ''' every other call in this form passes 0.
    ''' </summary>
    Private Sub Set_Opt_TK_Data()
        Dim i As Integer

        For i = 0 To 1
            Grp_gm(i).Left = 6
            Grp_gm(i).Top = 427

            Pnl_gm(i).Left = 219
            Pnl_gm(i).Top = 350

            Pnl_gp(i).Left = 3
            Pnl_gp(i).Top = 4

            Grp_gm(i).Visible = Opt_gm(i).Checked
            Pnl_gm(i).Visible = Opt_gm(i).Checked
            Pnl_gp(i).Visible = Opt_gm(i).Checked
        Next

        ''計算条件指定ボタン
        If Opt_gm(0).Checked = True Then
            For i = 0 To 1
                Call Draw_TK_P(0, i, Pic_bm(i), Pic_gm(i), GridofTKLst(i), Txt_gmB(1, 1), Txt_gmB(1, 2))
            Next
        Else
            Call Draw_TK_H(0, Pic_bm(2), Pic_gm(2), GridofTKLstHr, Txt_gmB(1, 1), Txt_gmB(1, 2), Cmb_gm002)
        End If

    End Sub

    ''' <summary>
    ''' Copies the record into both tabs' boxes and combos, the option buttons and all four grids,
    ''' then draws. Sers must be a valid index into the four-item series list. Grids are filled
    ''' before the Draw_ calls because those calls are given the grids to draw from.
    ''' </summary>
    Private Sub Set_TK_Data()
        Dim i As Integer

        For i = 0 To 1
            Txt_gmB(i, 0).Text = Include.Blgdata.TK(Include.TKN).Name
            Txt_gmB(i, 1).Text = Format(Include.Blgdata.TK(Include.TKN).TK_leng(0), "##0.000")
            Txt_gmB(i, 2).Text = Format(Include.Blgdata.TK(Include.TKN).TK_leng(1), "##0.000")
            Txt_gmB(i, 3).Text = Format(Include.Blgdata.TK(Include.TKN).STTK, "##0.000")
            Cmb_gmB(i).SelectedIndex = Include.Blgdata.TK(Include.TKN).Sers
        Next
        Call Set_Grp_gm20_Enabled()

        Txt_gm008.Text = Format(Include.Blgdata.TK(Include.TKN).Sk_Ds(0), "#0")
        Txt_gm009.Text = Format(Include.Blgdata.TK(Include.TKN).Sk_Ds(1), "#0")

        Txt_gm010.Text = Format(Include.Blgdata.TK(Include.TKN).SkDsO(0), "#0")
        Txt_gm011.Text = Format(Include.Blgdata.TK(Include.TKN).SkDsO(1), "#0")

        ' Each switch maps 0 to its group's first button and any other value to the second;
        ' Get_TK_Data writes back only 0 or 1, or 0 to 3 for sw_EKptnB.
        If Include.Blgdata.TK(Include.TKN).sw_CalFB = 0 Then
            Opt_gm000.Checked = True
        Else
            Opt_gm001.Checked = True
        End If

        If Include.Blgdata.TK(Include.TKN).sw_CalFBT = 0 Then
            Opt_gm011.Checked = True
        Else
            Opt_gm012.Checked = True
        End If

        If Include.Blgdata.TK(Include.TKN).sw_TKptnB = 0 Then
            Opt_gm004.Checked = True
        Else
            Opt_gm005.Checked = True
        End If

        If Include.Blgdata.TK(Include.TKN).sw_EKptnB = 0 Then
            Opt_gm006.Checked = True
        ElseIf Include.Blgdata.TK(Include.TKN).sw_EKptnB = 1 Then
            Opt_gm007.Checked = True
        ElseIf Include.Blgdata.TK(Include.TKN).sw_EKptnB = 2 Then
            Opt_gm008.Checked = True
        Else
            Opt_gm013.Checked = True
        End If
        If Include.Blgdata.TK(Include.TKN).KntJ = 0 Then
            Opt_gm009.Checked = True
        Else
            Opt_gm010.Checked = True
        End If
        ' Only the labels of the KntJ buttons depend on Kihon.S_Sekkei; KntJ is stored the same
        ' way under either labelling.
        If Include.Blgdata.Kihon.S_Sekkei = 0 Then
            '従来の単位
            Opt_gm009.Text = "常" & ChrW(12288) & ChrW(12288) & " 時"
            Opt_gm010.Text = "地 震 時"
        Else
            '永続状態
            Opt_gm009.Text = "永続状態"
            Opt_gm010.Text = "変動状態"
        End If

        Call Set_Grid_TKLst_FB_Data(GridofTKLstFB)

        ' The direct-input grid shows the list for the current Cmb_gm002 selection, not for a
        ' stored direction.
        Call Set_Grid_TKLst_Hr_Data(GridofTKLstHr, Cmb_gm002.SelectedIndex)

        For i = 0 To 1
            Call Set_Grid_TKLst_Hr_C_Data(GridofTKLst(i), i)
        Next

        Call Draw_TK_S(0, Pic_bm(3), Pic_gm(3), GridofTKLstFB, Txt_gmB(0, 1), Txt_gmB(0, 2))

        ''計算条件指定ボタン
        If Include.Blgdata.TK(Include.TKN).sw_CalHr = 1 Then
            Opt_gm002.Checked = True
            For i = 0 To 1
                Call Draw_TK_P(0, i, Pic_bm(i), Pic_gm(i), GridofTKLst(i), Txt_gmB(1, 1), Txt_gmB(1, 2))
            Next
        Else
            Opt_gm003.Checked = True
            Call Draw_TK_H(0, Pic_bm(2), Pic_gm(2), GridofTKLstHr, Txt_gmB(1, 1), Txt_gmB(1, 2), Cmb_gm002)
        End If

        ' Highlighting applies only when the stored error points at this record (Er_Col equals
        ' TKN).
        If Include.SER(ps).Ecd.Err_Ocr_Flg = 1 And Include.SER(ps).Er_Col = Include.TKN Then
            Include.SER(ps).Ecd.HighlightError("定格荷重1")
            Include.SER(ps).Ecd.HighlightError("定格荷重2")
        End If

        If Include.SER(ps).Egd.Err_Ocr_Flg = 1 And Include.SER(ps).Er_Col = Include.TKN Then
            ' Er_Flg encodes where the error lies. At 100 or more it points to the
            ' auto-calculation grids, and Er_Flg − 100 picks the grid (101 selects 梁作用計算2). Below
            ' 100, Er_Flg − 10 is the row in the direct-input grid (13 marks row 3). The stored flag
            ' is left as it is, so this can run again.
            If Include.SER(ps).Er_Flg >= 100 Then
                Select Case Include.SER(ps).Er_Flg - 100
                    Case 0
                        Include.SER(ps).Egd.Get_Highlight_Grid_Error("梁作用計算1", "作用位置", 0, 0, 0)
                        Include.SER(ps).Egd.HighlightGridErrorBackColor("梁作用計算1")
                    Case 1
                        Include.SER(ps).Egd.Get_Highlight_Grid_Error("梁作用計算2", "作用位置", 0, 0, 0)
                        Include.SER(ps).Egd.HighlightGridErrorBackColor("梁作用計算2")
                End Select
            Else
                Include.SER(ps).Egd.Get_Highlight_Grid_Error("梁作用", "作用位置", 0, Include.SER(ps).Er_Flg - 10, 0)
                Include.SER(ps).Egd.HighlightGridErrorBackColor("梁作用")
            End If

        End If

    End Sub

    ''' <summary>
    ''' Shared fields come from the selected tab, whose row in Txt_gmB and Cmb_gmB equals the tab
    ''' index. Only the current Cmb_gm002 list is taken from the direct-input grid; the other list
    ''' keeps what was saved when the selection last moved away from it.
    ''' </summary>
    Private Sub Get_TK_Data()
        Dim i As Integer

        i = Tab_C000.SelectedIndex
        Include.Blgdata.TK(Include.TKN).Name = Txt_gmB(i, 0).Text
        Include.Blgdata.TK(Include.TKN).TK_leng(0) = Val(Txt_gmB(i, 1).Text)
        Include.Blgdata.TK(Include.TKN).TK_leng(1) = Val(Txt_gmB(i, 2).Text)
        Include.Blgdata.TK(Include.TKN).STTK = Val(Txt_gmB(i, 3).Text)
        Include.Blgdata.TK(Include.TKN).Sers = Cmb_gmB(i).SelectedIndex

        Include.Blgdata.TK(Include.TKN).Sk_Ds(0) = Val(Txt_gm008.Text)
        Include.Blgdata.TK(Include.TKN).Sk_Ds(1) = Val(Txt_gm009.Text)

        Include.Blgdata.TK(Include.TKN).SkDsO(0) = Val(Txt_gm010.Text)
        Include.Blgdata.TK(Include.TKN).SkDsO(1) = Val(Txt_gm011.Text)

        If Opt_gm000.Checked = True Then
            Include.Blgdata.TK(Include.TKN).sw_CalFB = 0
        Else
            Include.Blgdata.TK(Include.TKN).sw_CalFB = 1
        End If

        If Opt_gm011.Checked = True Then
            Include.Blgdata.TK(Include.TKN).sw_CalFBT = 0
        Else
            Include.Blgdata.TK(Include.TKN).sw_CalFBT = 1
        End If

        If Opt_gm002.Checked = True Then
            Include.Blgdata.TK(Include.TKN).sw_CalHr = 1
        Else
            Include.Blgdata.TK(Include.TKN).sw_CalHr = 0
        End If

        If Opt_gm004.Checked = True Then
            Include.Blgdata.TK(Include.TKN).sw_TKptnB = 0
        Else
            Include.Blgdata.TK(Include.TKN).sw_TKptnB = 1
        End If

        If Opt_gm006.Checked = True Then
            Include.Blgdata.TK(Include.TKN).sw_EKptnB = 0
        ElseIf Opt_gm007.Checked = True Then
            Include.Blgdata.TK(Include.TKN).sw_EKptnB = 1
        ElseIf Opt_gm008.Checked = True Then
            Include.Blgdata.TK(Include.TKN).sw_EKptnB = 2
        Else
            Include.Blgdata.TK(Include.TKN).sw_EKptnB = 3
        End If

        If Opt_gm009.Checked = True Then
            Include.Blgdata.TK(Include.TKN).KntJ = 0
        Else
            Include.Blgdata.TK(Include.TKN).KntJ = 1
        End If

        Call Get_Grid_TKLst_FB_Data(GridofTKLstFB)

        Call Get_Grid_TKLst_Hr_Data(GridofTKLstHr, Cmb_gm002.SelectedIndex)

        For i = 0 To 1
            Call Get_Grid_TKLst_Hr_C_Data(GridofTKLst(i), i)
        Next

    End Sub

    ''' <summary>
    ''' The newly shown tab copies the four shared boxes and the series combo from the tab just
    ''' left, so edits on either tab carry over. Setting Text on a DropDownList combo selects the
    ''' matching item. Works only with exactly two tabs, indices 0 and 1.
    ''' </summary>
    Private Sub Tab_C000_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tab_C000.SelectedIndexChanged
        Dim i As Integer
        Dim j As Integer

        i = Tab_C000.SelectedIndex
        If Tab_C000.SelectedIndex = 0 Then
            j = 1
        Else
            j = 0
        End If

        For k As Integer = 0 To 3
            Txt_gmB(i, k).Text = Txt_gmB(j, k).Text
        Next
        Cmb_gmB(i).Text = Cmb_gmB(j).Text

    End Sub
    ''' <summary>
    ''' Item order matters: Sers stores the selected index, and Set_Grp_gm20_Enabled compares
    ''' against the last item's text. Reordering or renaming items changes what stored values mean
    ''' or breaks that check.
    ''' </summary>
    Private Sub Set_Cmb_Srs_List(ByVal Cmb As ComboBox)

        Cmb.Items.Clear()

        Cmb.Items.Add("トラック・トレーラー")       'C_TKH_1
        Cmb.Items.Add("フォークリフト")             'C_TKH_2
        Cmb.Items.Add("トラッククレーン(アウトリガー)")        'C_TKH_3
        Cmb.Items.Add("ガントリークレーン")           'C_TKH_4
        Cmb.Text = Cmb.Items(0)                             'C_TKH_1

    End Sub

    ''' <summary>
    ''' Index 0 is "全幅方向" and 1 is "全長方向". The index selects TKh and, in Bt_Rvs_Click, TK_leng, so
    ''' item order must match those arrays.
    ''' </summary>
    Private Sub Set_Cmb_HK_List(ByVal Cmb As ComboBox)

        Cmb.Items.Clear()

        Cmb.Items.Add("全幅方向")
        Cmb.Items.Add("全長方向")
        Cmb.Text = Cmb.Items(0)

    End Sub


    ''' <summary>
    ''' Stores the current row and column in qGyo and qRet, then draws with 1 as the first argument;
    ''' the matching CellLeave handler redraws with 0.
    ''' </summary>
    Private Sub GridofTKLstHr_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofTKLstHr.CellEnter
        Dim Grid As GARDENIA_GRID

        Grid = sender
        qGyo = Grid.CurrentCell.RowIndex
        qRet = Grid.CurrentCell.ColumnIndex

        Call Draw_TK_H(1, Pic_bm(2), Pic_gm(2), Grid, Txt_gmB(1, 1), Txt_gmB(1, 2), Cmb_gm002)
    End Sub
    ''' <summary>
    ''' Mid(Grid.Name, 12) takes the name from its 12th character: "GridofTKLst00" gives "00" and
    ''' "GridofTKLst01" gives "01", which Val turns into 0 or 1 to pick the matching picture box.
    ''' Renaming these grids breaks that mapping.
    ''' </summary>
    Private Sub GridofTKLst00_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofTKLst00.CellEnter, GridofTKLst01.CellEnter
        Dim Grid As GARDENIA_GRID
        Dim i As Integer

        Grid = sender
        i = Val(Mid(Grid.Name, 12))
        qGyo = Grid.CurrentCell.RowIndex
        qRet = Grid.CurrentCell.ColumnIndex

        Call Draw_TK_P(1, i, Pic_bm(i), Pic_gm(i), Grid, Txt_gmB(1, 1), Txt_gmB(1, 2))
    End Sub

    ''' <summary>
    ''' Same pattern for the five-column grid, drawn into picture box 3 with the 床版 tab's lengths.
    ''' </summary>
    Private Sub GridofTKLstFB_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofTKLstFB.CellEnter
        Dim Grid As GARDENIA_GRID

        Grid = sender
        qGyo = Grid.CurrentCell.RowIndex
        qRet = Grid.CurrentCell.ColumnIndex

        Call Draw_TK_S(1, Pic_bm(3), Pic_gm(3), Grid, Txt_gmB(0, 1), Txt_gmB(0, 2))
    End Sub

    Private Sub GridofTKLstHr_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofTKLstHr.CellLeave
        Dim Grid As GARDENIA_GRID

        Grid = sender
        qGyo = Grid.CurrentCell.RowIndex
        qRet = Grid.CurrentCell.ColumnIndex

        Call Draw_TK_H(0, Pic_bm(2), Pic_gm(2), Grid, Txt_gmB(1, 1), Txt_gmB(1, 2), Cmb_gm002)
    End Sub
    ''' <summary>
    ''' Uses the same name parsing as the CellEnter handler to pick the picture box.
    ''' </summary>
    Private Sub GridofTKLst00_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofTKLst00.CellLeave, GridofTKLst01.CellLeave
        Dim Grid As GARDENIA_GRID
        Dim i As Integer

        Grid = sender
        i = Val(Mid(Grid.Name, 12))
        qGyo = Grid.CurrentCell.RowIndex
        qRet = Grid.CurrentCell.ColumnIndex

        Call Draw_TK_P(0, i, Pic_bm(i), Pic_gm(i), Grid, Txt_gmB(1, 1), Txt_gmB(1, 2))
    End Sub

    Private Sub GridofTKLstFB_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofTKLstFB.CellLeave
        Dim Grid As GARDENIA_GRID

        Grid = sender
        qGyo = Grid.CurrentCell.RowIndex
        qRet = Grid.CurrentCell.ColumnIndex

        Call Draw_TK_S(0, Pic_bm(3), Pic_gm(3), Grid, Txt_gmB(0, 1), Txt_gmB(0, 2))
    End Sub
    ''' <summary>
    ''' Set_Control runs here, before Load, so every array and grid layout exists when Load fills in
    ''' data.
    ''' </summary>
    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Call Set_Control()
    End Sub


    ''' <summary>
    ''' Mid(Txt_gm.Name, 7) keeps the digits after "Txt_gm", so "Txt_gm006" gives 6. Boxes 0 to 4
    ''' redraw picture box 3, and 5 to 9 rerun Set_Opt_TK_Data. Txt_gm010 and Txt_gm011 are not
    ''' wired to these handlers.
    ''' </summary>
    Private Sub Txt_gm001_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_gm003.Enter, Txt_gm004.Enter, Txt_gm005.Enter, Txt_gm006.Enter, Txt_gm000.Enter, Txt_gm001.Enter, Txt_gm002.Enter, Txt_gm007.Enter, Txt_gm008.Enter, Txt_gm009.Enter
        Dim Txt_gm As TextBox
        Dim i As Integer
        Txt_gm = sender
        i = Val(Mid(Txt_gm.Name, 7))

        If i >= 0 And i <= 4 Then
            Call Draw_TK_S(0, Pic_bm(3), Pic_gm(3), GridofTKLstFB, Txt_gmB(0, 1), Txt_gmB(0, 2))
        ElseIf i >= 5 And i <= 9 Then
            Call Set_Opt_TK_Data()
        End If

    End Sub

    ''' <summary>
    ''' Tidies the text before redrawing. Boxes 1–3 and 5–7 get three decimals, so "2.5" becomes
    ''' "2.500", and "1,200" becomes "1.000" because Val stops at the comma. Boxes 8 and 9 become
    ''' whole numbers, and 0 and 4 keep the text as typed.
    ''' </summary>
    Private Sub Txt_gm001_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_gm003.Leave, Txt_gm004.Leave, Txt_gm005.Leave, Txt_gm006.Leave, Txt_gm000.Leave, Txt_gm001.Leave, Txt_gm002.Leave, Txt_gm007.Leave, Txt_gm008.Leave, Txt_gm009.Leave
        Dim Txt_gm As TextBox
        Dim i As Integer
        Txt_gm = sender
        i = Val(Mid(Txt_gm.Name, 7))

        Select Case i
            Case 1 To 3, 5 To 7
                Txt_gm.Text = Format(Val(Txt_gm.Text), "##0.000")
            Case 8, 9
                Txt_gm.Text = Format(Val(Txt_gm.Text), "##0")
        End Select

        If i >= 0 And i <= 4 Then
            Call Draw_TK_S(0, Pic_bm(3), Pic_gm(3), GridofTKLstFB, Txt_gmB(0, 1), Txt_gmB(0, 2))
        ElseIf i >= 5 And i <= 9 Then
            Call Set_Opt_TK_Data()
        End If

    End Sub

    ''' <summary>
    ''' Saves the grid under the list it was showing, then refills it from the new selection. Moving
    ''' from "全幅方向" to "全長方向", TKMoji matches item 0, so the grid goes to TKh(0) and TKh(1) is
    ''' loaded. On the first call TKMoji is empty, nothing is saved, and the grid's contents are
    ''' replaced.
    ''' </summary>
    Private Sub Cmb_gm002_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_gm002.SelectedIndexChanged
        Dim Com_gm As ComboBox
        Dim i As Integer

        Com_gm = sender
        If TKMoji <> "" And TKMoji <> Com_gm.Text Then
            For i = 0 To Com_gm.Items.Count - 1
                If TKMoji = Com_gm.Items(i) Then
                    Exit For
                End If
            Next

            Call Get_Grid_TKLst_Hr_Data(GridofTKLstHr, i)

        End If

        Call Set_Grid_TKLst_Hr_Data(GridofTKLstHr, Com_gm.SelectedIndex)

        ' Set only after the refill, so the next change saves into the list now shown.
        TKMoji = Com_gm.Text
        Call Draw_TK_H(0, Pic_bm(2), Pic_gm(2), GridofTKLstHr, Txt_gmB(1, 1), Txt_gmB(1, 2), Com_gm)
    End Sub

    Private Sub Tab_P001_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab_P001.MouseEnter
        Call Set_Opt_TK_Data()
    End Sub

    Private Sub Opt_gm004_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm004.CheckedChanged, Opt_gm005.CheckedChanged
        Call Set_Opt_ETK_Data(0)

    End Sub

    Private Sub Opt_gm004_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm004.Enter, Opt_gm005.Enter
        Call Set_Opt_ETK_Data(0)

    End Sub
    Private Sub Opt_gm006_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm006.CheckedChanged, Opt_gm007.CheckedChanged, Opt_gm008.CheckedChanged, Opt_gm013.CheckedChanged
        Call Set_Opt_ETK_Data(1)

    End Sub

    Private Sub Opt_gm006_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm006.Enter, Opt_gm007.Enter, Opt_gm008.Enter, Opt_gm013.Enter
        Call Set_Opt_ETK_Data(1)

    End Sub

    Private Sub Grp_gm10_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grp_gm10.MouseEnter
        Call Set_Opt_ETK_Data(0)
    End Sub

    Private Sub Grp_gm11_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grp_gm11.MouseEnter
        Call Set_Opt_ETK_Data(1)

    End Sub

    ''' <summary>
    ''' Shows Pnl_gp(1) and hides Pnl_gp(0) whatever the calculation option, then draws into picture
    ''' box 2. sw 0 draws the pattern chosen by Opt_gm004/Opt_gm005; sw 1 draws the one chosen by
    ''' Opt_gm006, 007 or 008, or 3 when none of those is checked.
    ''' </summary>
    Private Sub Set_Opt_ETK_Data(ByVal sw As Integer)

        Dim i As Integer

        For i = 0 To 1
            Pnl_gp(i).Left = 3
            Pnl_gp(i).Top = 4
            Pnl_gp(i).Visible = (i <> 0)
        Next

        If sw = 0 Then
            If Opt_gm004.Checked = True Then
                i = 0
            ElseIf Opt_gm005.Checked = True Then
                i = 1
            End If
            Call Draw_ETK_Ptn(Pic_bm(2), Pic_gm(2), i)
        Else
            If Opt_gm006.Checked = True Then
                i = 0
            ElseIf Opt_gm007.Checked = True Then
                i = 1
            ElseIf Opt_gm008.Checked = True Then
                i = 2
            Else
                i = 3
            End If
            Call Draw_EK_SPtn(Pic_bm(2), Pic_gm(2), i)
        End If

    End Sub
    ''' <summary>
    ''' Draws into picture box 3 with 0 when Opt_gm000 is checked and 1 otherwise, the same mapping
    ''' Get_TK_Data uses for sw_CalFB.
    ''' </summary>
    Private Sub Set_Opt_FB_TK_Data()
        Dim i As Integer

        If Opt_gm000.Checked = True Then
            i = 0
        Else
            i = 1
        End If

        Call Draw_Shbn_TK_Pattern1(Pic_bm(3), Pic_gm(3), i)
    End Sub
    ''' <summary>
    ''' Same for Opt_gm011/Opt_gm012, matching how sw_CalFBT is stored.
    ''' </summary>
    Private Sub Set_Opt_FB_TK_Ptn()
        Dim i As Integer

        If Opt_gm011.Checked = True Then
            i = 0
        Else
            i = 1
        End If

        Call Draw_Shbn_TK_Pattern2(Pic_bm(3), Pic_gm(3), i)

    End Sub
    ''' <summary>
    ''' Also fires when the pointer enters the five-column grid, redrawing picture box 3 from the 床版
    ''' tab's lengths.
    ''' </summary>
    Private Sub Tab_P000_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridofTKLstFB.MouseEnter, Tab_P000.MouseEnter

        Call Draw_TK_S(0, Pic_bm(3), Pic_gm(3), GridofTKLstFB, Txt_gmB(0, 1), Txt_gmB(0, 2))

    End Sub
    Private Sub Opt_gm000_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm000.CheckedChanged, Opt_gm001.CheckedChanged, Opt_gm000.Enter, Opt_gm001.Enter
        Call Set_Opt_FB_TK_Data()
    End Sub
    Private Sub GroupBox4_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox4.MouseEnter

        Call Set_Opt_FB_TK_Data()

    End Sub
    Private Sub Opt_gm011_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm011.CheckedChanged, Opt_gm012.CheckedChanged, Opt_gm011.Enter, Opt_gm012.Enter
        Call Set_Opt_FB_TK_Ptn()
    End Sub

    Private Sub GroupBox5_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox5.MouseEnter

        Call Set_Opt_FB_TK_Ptn()

    End Sub

    ''' <summary>
    ''' Mid(Bt_gm.Name, 6) gives the digit after "Bt_gm", so Bt_gm0 selects "全幅方向" and Bt_gm1
    ''' selects "全長方向". When the index changes, Cmb_gm002_SelectedIndexChanged saves the grid and
    ''' swaps it.
    ''' </summary>
    Private Sub Bt_gm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_gm0.Click, Bt_gm1.Click
        Dim Bt_gm As Button
        Dim i As Integer
        Bt_gm = sender
        i = Val(Mid(Bt_gm.Name, 6))
        Cmb_gm002.SelectedIndex = i
    End Sub

    ''' <summary>
    ''' Loads only when File_Open_TK returns 0; the file's record then replaces the one being edited
    ''' and the controls are refilled. The Load snapshot is untouched, so Cancel still returns to
    ''' the state before the dialog opened.
    ''' </summary>
    Private Sub Bt_Read_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bt_Read0.Click, Bt_Read1.Click

        If File_Open_TK() = 0 Then
            Call FILE_IO_TK.Copy_to_TK(Include.Blgdata.TK(Include.TKN), Include.TKI)
            Call Set_TK_Data()

        End If
    End Sub

    ''' <summary>
    ''' Get_TK_Data runs first so the saved copy matches the controls; this also writes them into
    ''' the record being edited.
    ''' </summary>
    Private Sub Bt_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bt_Save0.Click, Bt_Save1.Click

        Call Get_TK_Data()

        Call FILE_IO_TK.Copy_to_TK(Include.TKI, Include.Blgdata.TK(Include.TKN))

        Call File_Save_TK()

    End Sub
    Private Sub Cmb_gm001_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_gm001.SelectedIndexChanged
        Call Set_Grp_gm20_Enabled()
    End Sub
    ''' <summary>
    ''' Only the text "ガントリークレーン", the last series item, enables Grp_gm20. It reads Cmb_gm001, the 梁
    ''' tab's combo.
    ''' </summary>
    Private Sub Set_Grp_gm20_Enabled()
        If Cmb_gm001.Text = "ガントリークレーン" Then
            Grp_gm20.Enabled = True
        Else
            Grp_gm20.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Reverses the current direct-input list end to end: the point j from the end becomes point i,
    ''' measured from the other end of length TK_leng(Srsn). With length 10 and points (2 m, 50 kN)
    ''' and (7 m, 30 kN), the result is (3 m, 30 kN) and (8 m, 50 kN). Lengths come from the 梁 tab's
    ''' boxes and are written back into both tabs.
    ''' </summary>
    Private Sub Bt_Rvs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Rvs.Click
        Dim Srsn As Integer
        Dim i As Integer
        Dim j As Integer
        ' Copies are needed because the loop overwrites DDx and Dpp in place while reading from
        ' the far end; 101 slots cover the 50 grid rows.
        Dim DDx(100) As Double
        Dim Dpp(100) As Double

        Srsn = Cmb_gm002.SelectedIndex
        ' Lengths are stored first because the reversal uses TK_leng(Srsn), and the grid is saved
        ' so the reversal works on what is on screen.
        Include.Blgdata.TK(Include.TKN).TK_leng(0) = Val(Txt_gmB(1, 1).Text)
        Include.Blgdata.TK(Include.TKN).TK_leng(1) = Val(Txt_gmB(1, 2).Text)
        Call Get_Grid_TKLst_Hr_Data(GridofTKLstHr, Cmb_gm002.SelectedIndex)

        For i = 0 To Include.Blgdata.TK(Include.TKN).TKh(Srsn).Ns - 1
            DDx(i) = Include.Blgdata.TK(Include.TKN).TKh(Srsn).DDx(i)
            Dpp(i) = Include.Blgdata.TK(Include.TKN).TKh(Srsn).Dpp(i)
        Next
        j = Include.Blgdata.TK(Include.TKN).TKh(Srsn).Ns - 1
        For i = 0 To Include.Blgdata.TK(Include.TKN).TKh(Srsn).Ns - 1
            Include.Blgdata.TK(Include.TKN).TKh(Srsn).DDx(i) = Include.Blgdata.TK(Include.TKN).TK_leng(Srsn) - (DDx(j))
            Include.Blgdata.TK(Include.TKN).TKh(Srsn).Dpp(i) = Dpp(j)
            j = j - 1
        Next
        For i = 0 To 1
            Txt_gmB(i, 1).Text = Format(Include.Blgdata.TK(Include.TKN).TK_leng(0), "##0.000")
            Txt_gmB(i, 2).Text = Format(Include.Blgdata.TK(Include.TKN).TK_leng(1), "##0.000")
        Next
        Call Set_Grid_TKLst_Hr_Data(GridofTKLstHr, Cmb_gm002.SelectedIndex)
        Call Draw_TK_H(0, Pic_bm(2), Pic_gm(2), GridofTKLstHr, Txt_gmB(1, 1), Txt_gmB(1, 2), Cmb_gm002)

    End Sub

    Private Sub Tab_P000_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab_P000.Click

    End Sub

    Private Sub Tab_P001_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab_P001.Click

    End Sub
End Class
