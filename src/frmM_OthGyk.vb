''' <summary>
''' Maintains the tab that edits the moving-load list and related load settings held in the shared
''' Blgdata, together with four frmM_OthGykB sub-forms whose pages it moves into Tab_C006.
''' Set_Control_Gyk must run once first. It lays out the grid, fills the control arrays and creates
''' the sub-forms. After that, SetTabData_Gyk copies Blgdata into the controls, GetTabData_Gyk
''' copies them back, and ChkTabData_Gyk compares Blgdata with the Chk_Blg snapshot to report
''' whether anything changed. The entries Blgdata.TK are 1-based, grid row r shows TK(r + 1), and at
''' most 50 are allowed. Add, edit, delete, copy and paste go through the grid's context menu using
''' the shared TKN, TKC and TKD, and all of them except copy first save the grid's on/off checks
''' into Blgdata.
''' </summary>
Public Class frmM_OthGyk
    ''' <summary>
    ''' The nine boxes Txt_gm0600 to Txt_gm0608, each at the index given by the last two digits of
    ''' its name, so Leave_Txt_gm06(j) can reformat box j. The array is filled by Set_Control_Gyk,
    ''' which must run before any handler indexes it.
    ''' </summary>
    Dim Txt_gm06() As TextBox
    ''' <summary>
    ''' A 2×2 view onto the first four boxes of Txt_gm06. Row 0 holds the two J_Kj_s values and row
    ''' 1 the two J_Kj_h values, and column i matches index i of those arrays in GetTabData_Gyk and
    ''' SetTabData_Gyk.
    ''' </summary>
    Dim Txt_JK06(,) As TextBox
    Dim Txt_gp06() As TextBox
    ''' <summary>
    ''' Public handles to each sub-form's Lbl_gm0610, one per FrmGyB index 0–3, so code outside the
    ''' sub-forms can reach those labels through this form.
    ''' </summary>
    Public Lbl_gmHr1() As Label
    ''' <summary>
    ''' Captions laid out like Txt_JK06. SetTabData_Gyk writes the case names for row 0 and row 1
    ''' into them according to Blgdata.Kihon.S_Sekkei.
    ''' </summary>
    Dim Lbl_gm06(,) As Label
    Dim Pnl_Gyk() As Panel

    ''' <summary>
    ''' Four sub-forms created in Set_Control_Gyk. This form forwards option setup, data loading and
    ''' data saving to each of them by index.
    ''' </summary>
    Public FrmGyB() As frmM_OthGykB
    ''' <summary>
    ''' The pages taken from FrmGyB, in the same index order as FrmGyB.
    ''' </summary>
    Dim Tab_Pg() As TabPage

    ''' <summary>
    ''' Set to 1 by the paths that open frmTKList (add, edit, double-click) and to 0 by delete,
    ''' copy, paste and the right-click menu. Within this form it is read only by
    ''' GridofTKList_CellDoubleClick.
    ''' </summary>
    Dim TK_FLG As Integer
    ''' <summary>
    ''' Becomes 1 after the first copy and is never cleared here, so from then on the right-click
    ''' menu enables paste whenever there is room for another entry.
    ''' </summary>
    Dim CP_FLG As Integer

    ''' <summary>
    ''' Status label supplied by the owner. It must be assigned before Set_Control_Gyk, because the
    ''' grid help messages are routed to it there, and before any text box gets focus, since the
    ''' Enter handler writes to it.
    ''' </summary>
    Public ToolStripStatusLabel1 As ToolStripStatusLabel

    Private Sub frmM_OthGyk_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' One-time build of the tab: it configures the moving-load grid, fills the control arrays and
    ''' creates the four sub-forms. Set_Contrl_Opt_Gyk, SetTabData_Gyk and GetTabData_Gyk all index
    ''' these arrays, so this must run before them. A nonzero sw applies Grid_On_BkColor as the
    ''' grid's checked-cell colour; with sw = 0 the grid keeps its current colour.
    ''' </summary>
    Public Sub Set_Control_Gyk(ByVal sw As Integer, ByVal Grid_On_BkColor As Color)

        Dim Index, i As Integer

        If sw <> 0 Then
            GridofTKList.AEC_CellColorCheckOn = Grid_On_BkColor
        End If

        Set_Grid_TKList(GridofTKList)

        Gpb_gm0603.Visible = False
        Gpb_gm0603.Enabled = False

        ' The index of each box matches the last two digits of its name. Txt_gm0600_Leave relies
        ' on this when it turns the name into the index j passed to Leave_Txt_gm06.
        ReDim Txt_gm06(0 To 8)
        Txt_gm06(0) = Txt_gm0600
        Txt_gm06(1) = Txt_gm0601
        Txt_gm06(2) = Txt_gm0602
        Txt_gm06(3) = Txt_gm0603
        Txt_gm06(4) = Txt_gm0604
        Txt_gm06(5) = Txt_gm0605
        Txt_gm06(6) = Txt_gm0606
        Txt_gm06(7) = Txt_gm0607
        Txt_gm06(8) = Txt_gm0608

        For Index = 0 To Txt_gm06.Length - 1
            Txt_gm06(Index).Font = moFnt
        Next

        ' Txt_JK06 refers to the same four TextBox objects as Txt_gm06(0) to Txt_gm06(3), so
        ' writing through either array changes the same boxes.
        ReDim Txt_JK06(0 To 1, 0 To 1)
        Txt_JK06(0, 0) = Txt_gm0600
        Txt_JK06(0, 1) = Txt_gm0601
        Txt_JK06(1, 0) = Txt_gm0602
        Txt_JK06(1, 1) = Txt_gm0603

        For Index = 0 To 1
            For i = 0 To 1
                Txt_JK06(Index, i).Font = moFnt
            Next
        Next

        '------------------------------------------------------------
        ReDim Lbl_gm06(0 To 1, 0 To 1)
        Lbl_gm06(0, 0) = Lbl_gm0600
        Lbl_gm06(0, 1) = Lbl_gm0601
        Lbl_gm06(1, 0) = Lbl_gm0602
        Lbl_gm06(1, 1) = Lbl_gm0603


        ReDim Lbl_gmHr1(0 To 3)
        ReDim FrmGyB(0 To 3)
        ReDim Tab_Pg(0 To 3)

        ' Each sub-form's Tab_P060 is added to Tab_C006. A WinForms control has a single parent,
        ' so adding the page takes it out of the sub-form's own controls. P_Index is assigned
        ' before Set_Control runs with the same index.
        For Index = 0 To 3
            FrmGyB(Index) = New frmM_OthGykB

            FrmGyB(Index).Tab_P060.BackColor = Base_BackColor

            FrmGyB(Index).P_Index = Index
            Tab_Pg(Index) = FrmGyB(Index).Tab_P060
            Tab_C006.Controls.Add(Tab_Pg(Index))
            FrmGyB(Index).Set_Control(Index)
            Lbl_gmHr1(Index) = FrmGyB(Index).Lbl_gm0610
        Next

        ' TKC is the buffer used by Menu_TK_Cpy_Click and Menu_TK_Pst_Click, and TKD the buffer
        ' filled for editing. Both are reset here together with TKI.
        TKC.Init()
        TKD.Init()
        TKI.Init()

    End Sub

    ''' <summary>
    ''' Forwards option-control setup to the four sub-forms. FrmGyB is filled only by
    ''' Set_Control_Gyk, so that must be called first.
    ''' </summary>
    Public Sub Set_Contrl_Opt_Gyk()
        Dim Index As Integer

        For Index = 0 To 3
            FrmGyB(Index).Set_Contrl_Opt_Gyk()
        Next


    End Sub

    ''' <summary>
    ''' Lays out GridofTKList. Column 0 is a 250-pixel name column and the others are 54-pixel image
    ''' check columns, with 50 rows to match the 50-entry limit kept by the add and paste handlers.
    ''' The grid is sized to fit all columns plus 17 pixels, and 22 rows in height: 1 + 21 × 22 =
    ''' 463.
    ''' </summary>
    Private Sub Set_Grid_TKList(ByVal Grid As AEC_GRID)
        Dim Col, c, Row As Integer

        Dim width1 As Single = 1
        Dim height1 As Single = 1

        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.ColumnHeadersHeight = 24
        Grid.RowHeadersWidth = 180

        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersVisible = False
        Grid.StandardTab = True
        Grid.BorderStyle = BorderStyle.None

        Grid.StandardTab = True
        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect
        'CELL形式Gridに対して Txtをセットする
        Grid.Set_GridofRowCount_TxtAll(6)

        '３．Gridをイメージモードにする
        For Row = 1 To 5
            ' Indices 1 to 5 are the columns Get_Grid_TKList_Data reads as on/off images: 1 for
            ' the floor slab and 2–5 for the four beam directions. Image 0 stands for off and
            ' image 1 for on, as the Img_Val_False and Img_Val_True assignments below show.
            Grid.Set_GridofCol_Image(Row, ImageList1.Images.Item(0))
        Next

        For c = 0 To Grid.ColumnCount - 1
            Grid.Img_Val_False(c) = ImageList1.Images.Item(0)
            Grid.Img_Val_True(c) = ImageList1.Images.Item(1)
            Grid.Img_Enb_False(c) = ImageList1.Images.Item(0)
        Next

        For Row = 1 To 5
            Grid.Set_CellTVal(Row, 0, "")
        Next

        Grid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        ' RowCount is set after the image setup and before the height loop, so all 50 rows get
        ' height 21.
        Grid.RowCount = 50

        For Row = 0 To Grid.RowCount - 1
            Grid.Rows(Row).Height = 21
        Next

        Grid.Columns(0).Width = 250

        For Col = 1 To Grid.Columns.Count - 1
            Grid.Columns(Col).Width = 54
            Grid.Columns(Col).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next

        Grid.AEC_HelpMsgTxt(0, 0) = "床版・梁に作用させる移動荷重を設定します"
        Grid.AEC_HelpMsgTxt(1, 0) = "床版に移動荷重を作用させるかどうかを選択します"
        Grid.AEC_HelpMsgTxt(2, 0) = "梁－法線平行方向１に移動荷重を作用させるかどうかを選択します"
        Grid.AEC_HelpMsgTxt(3, 0) = "梁－法線平行方向２に移動荷重を作用させるかどうかを選択します"
        Grid.AEC_HelpMsgTxt(4, 0) = "梁－法線直角方向１に移動荷重を作用させるかどうかを選択します"
        Grid.AEC_HelpMsgTxt(5, 0) = "梁－法線直角方向２に移動荷重を作用させるかどうかを選択します"

        Grid.Columns(0).DataPropertyName = "名称"

        Grid.AEC_SelectCellColor_Flg = True


        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True

        ' width1 starts at 1. With columns 0–5, for example, the sum is 1 + 250 + 5 × 54 = 521 and
        ' the grid width becomes 538.
        For c = 0 To Grid.Columns.Count - 1
            width1 = width1 + Grid.Columns(c).Width
        Next

        height1 = height1 + Grid.Rows(0).Height * 22
        Grid.Width = width1 + 17
        Grid.Height = height1
        Grid.ContextMenuStrip = ContextMenuStrip1

    End Sub

    ''' <summary>
    ''' Copies the grid's on/off images back into Blgdata.TK, pairing grid row r with TK(r + 1) as
    ''' Set_Grid_TKList_Data lays them out. A row is written only when its column-0 text equals that
    ''' entry's Name. The counter advances on every row either way, so a mismatched row is skipped
    ''' rather than realigned. The loop ends once all TKNum entries are passed, so with TKNum = 0
    ''' nothing is written.
    ''' </summary>
    Private Sub Get_Grid_TKList_Data(ByVal Grid As AEC_GRID)
        Dim Row, j, TKi As Integer

        TKi = 1

        For Row = 0 To Grid.Rows.Count() - 1

            If TKi > Blgdata.TKNum Then Exit For
            If Grid.Rows(Row).Cells(0).Value = Blgdata.TK(TKi).Name Then

                If Grid.Img_Val(Row, 1) = True Then
                    Blgdata.TK(TKi).sw_s = 1
                Else
                    Blgdata.TK(TKi).sw_s = 0
                End If

                For j = 0 To 3
                    If Grid.Img_Val(Row, j + 2) = True Then
                        Blgdata.TK(TKi).sw_h(j) = 1
                    Else
                        Blgdata.TK(TKi).sw_h(j) = 0
                    End If
                Next
            End If

            TKi = TKi + 1
        Next

    End Sub

    ''' <summary>
    ''' Get_Grid_TKList_Data の逆: 行 r に TK(r + 1) の名称と、床版(列1)・梁4方向(列2～5)に作用させるかを表示する。
    ''' TKNum を超える行は空にする（名称が空の行は移動荷重なし）。
    ''' </summary>
    Public Sub Set_Grid_TKList_Data(ByVal Grid As AEC_GRID)
        Dim Row, j As Integer

        ' Every grid row is rewritten, so after a delete the freed last row is cleared rather than
        ' left showing the old name.
        For Row = 0 To Grid.Rows.Count - 1
            If Row + 1 <= Blgdata.TKNum Then
                Grid.Rows(Row).Cells(0).Value = Blgdata.TK(Row + 1).Name
                Grid.Rows(Row).Cells(1).Value = (Blgdata.TK(Row + 1).sw_s <> 0)
                For j = 0 To 3
                    Grid.Rows(Row).Cells(j + 2).Value = (Blgdata.TK(Row + 1).sw_h(j) <> 0)
                Next
            Else
                Grid.Rows(Row).Cells(0).Value = ""
                For j = 1 To 5
                    Grid.Rows(Row).Cells(j).Value = False
                Next
            End If
        Next

    End Sub

    ''' <summary>
    ''' Lays out the sectional-force grid: 80 rows of 21 pixels and 80-pixel columns formatted
    ''' "##0.000". The data methods address columns 0–7, one M/S pair per case Col 0–3. With eight
    ''' columns the width is 68 + 8 × 80 + 17 = 725. The height is 1 + 21 × 8 = 169, eight visible
    ''' rows, which is four +/- pairs.
    ''' </summary>
    Private Sub Set_Grid_DMN(ByVal Grid As AEC_GRID)
        Dim Row, Col As Integer
        Dim width1 As Single
        Dim height1 As Single

        Grid.AEC_LineMenuFlag = True
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.ColumnHeadersHeight = 36
        Grid.RowHeadersWidth = 68

        Grid.ColumnHeadersVisible = False
        Grid.BorderStyle = BorderStyle.None

        width1 = Grid.RowHeadersWidth + 0
        height1 = 1

        Grid.StandardTab = True
        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect


        '１．行数を設定する
        Grid.Set_GridofRowCount_TxtAll(8)

        '３．Gridの行の高さを設定定する
        Grid.RowCount = 80

        For Row = 0 To Grid.RowCount - 1
            Grid.Rows(Row).Height = 21
        Next

        height1 = height1 + Grid.Rows(0).Height * 2 * 4

        For Col = 0 To Grid.Columns.Count - 1
            Grid.Columns(Col).DefaultCellStyle.Font = moFnt
            Grid.Columns(Col).Width = 80
            Grid.Set_KetaMoji(Col, "##0.000", True)
            width1 = width1 + Grid.Columns(Col).Width
            Grid.AEC_HelpMsgTxt(Col, 0) = "梁に作用する断面力を入力します"
        Next

        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True

        Grid.Width = width1 + 17
        Grid.Height = height1

        ' Makes cell (0,0) current and then clears its highlight, so the grid opens with nothing
        ' selected. Any exception, for example when that cell can't become current, is ignored so
        ' the layout still finishes.
        Try
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Shows DHH(Index) for Index 0–1, or DHT(Index − 2) for Index 2–3, in load case p. Each
    ''' logical row takes two grid rows: c = 0 labelled '+' and c = 1 labelled '-'. Each case Col
    ''' puts M in column 2·Col and S in column 2·Col + 1. The logical row count is Num(Index) × 2
    ''' for p = 0 and Num(Index) − 1 otherwise. For example, Num(Index) = 3 gives 6 rows (12 grid
    ''' rows) for p = 0 and 2 rows (4 grid rows) for p = 1.
    ''' </summary>
    Private Sub Set_Grid_DMN_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal p As Integer)
        Dim row, Col, c, j, Num As Integer
        Dim Rn As Integer

        Rn = 0

        If p = 0 Then
            Num = Blgdata.Num(Index) * 2 - p
            ' For p = 0, Rn becomes 1 when JBK.RC(Index).sw_Stn_St is nonzero. Rn decides whether
            ' the odd logical rows are shown and labelled R, or hidden.
            If Blgdata.JBK.RC(Index).sw_Stn_St <> 0 Then
                Rn = 1
            End If
        Else
            Num = Blgdata.Num(Index) - p
        End If

        ' Only odd logical rows are touched: Rn = 0 hides both grid rows of each, and Rn = 1 shows
        ' them again. Even rows keep whatever visibility they had.
        If p = 0 Then
            For row = 0 To Num - 1
                If Rn = 0 Then
                    If row Mod 2 <> 0 Then
                        Grid.Rows(2 * row + 0).Visible = False
                        Grid.Rows(2 * row + 1).Visible = False
                    End If
                Else

                    If row Mod 2 <> 0 Then
                        Grid.Rows(2 * row + 0).Visible = True
                        Grid.Rows(2 * row + 1).Visible = True
                    End If
                End If
            Next
        End If

        ' Labels use Int(row / 2) + 1, so logical rows 0 and 1 both belong to point 1. With Rn = 1
        ' this gives 1L+, 1L-, 1R+, 1R-, 2L+ and so on. With Rn = 0 each odd row carries the same
        ' label as the row before, but it is hidden. For p ≠ 0 the label is simply row + 1.
        For row = 0 To Num - 1
            If p = 0 Then
                If Rn = 0 Then
                    Grid.Rows(2 * row + 0).HeaderCell.Value = StrTool.ValToStr(Int(row / 2) + 1, "#0", 1) & "+"
                    Grid.Rows(2 * row + 1).HeaderCell.Value = StrTool.ValToStr(Int(row / 2) + 1, "#0", 1) & "-"
                Else
                    If row Mod 2 = 0 Then
                        Grid.Rows(2 * row + 0).HeaderCell.Value = StrTool.ValToStr(Int(row / 2) + 1, "#0", 1) & "L+"
                        Grid.Rows(2 * row + 1).HeaderCell.Value = StrTool.ValToStr(Int(row / 2) + 1, "#0", 1) & "L-"
                    Else
                        Grid.Rows(2 * row + 0).HeaderCell.Value = StrTool.ValToStr(Int(row / 2) + 1, "#0", 1) & "R+"
                        Grid.Rows(2 * row + 1).HeaderCell.Value = StrTool.ValToStr(Int(row / 2) + 1, "#0", 1) & "R-"
                    End If
                End If
            Else
                Grid.Rows(2 * row + 0).HeaderCell.Value = StrTool.ValToStr(row + 1, "#0", 1) & "+"
                Grid.Rows(2 * row + 1).HeaderCell.Value = StrTool.ValToStr(row + 1, "#0", 1) & "-"
            End If
            For Col = 0 To 3
                For c = 0 To 1
                    Select Case Index
                        Case 0, 1
                            j = Index
                            Grid.Rows(2 * row + c).Cells(2 * Col + 0).Value = Format(Blgdata.DHH(j).KP(p).Dmn(row).M(Col, c), "##0.000")
                            Grid.Rows(2 * row + c).Cells(2 * Col + 1).Value = Format(Blgdata.DHH(j).KP(p).Dmn(row).S(Col, c), "##0.000")
                        Case 2, 3
                            j = Index - 2
                            Grid.Rows(2 * row + c).Cells(2 * Col + 0).Value = Format(Blgdata.DHT(j).KP(p).Dmn(row).M(Col, c), "##0.000")
                            Grid.Rows(2 * row + c).Cells(2 * Col + 1).Value = Format(Blgdata.DHT(j).KP(p).Dmn(row).S(Col, c), "##0.000")
                    End Select
                Next
            Next
        Next

        ' Rows from 2·Num on are blanked, and AEC_RowCount is set to 2·Num, the number of grid
        ' rows holding data.
        For row = 2 * Num To Grid.Rows.Count - 1
            Grid.Rows(row).HeaderCell.Value = ""
            For Col = 0 To Grid.Columns.Count - 1
                Grid.Rows(row).Cells(Col).Value = ""
            Next
        Next

        Grid.AEC_RowCount = 2 * Num

    End Sub

    ''' <summary>
    ''' The inverse of Set_Grid_DMN_Data, with the same Num formula and cell mapping. Val turns
    ''' blank or non-numeric text into 0. Hidden rows are read as well, so values kept in them come
    ''' back unchanged.
    ''' </summary>
    Private Sub Get_Grid_DMN_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal p As Integer)
        Dim row, Col, c, j, Num As Integer

        If p = 0 Then
            Num = Blgdata.Num(Index) * 2 - p
        Else
            Num = Blgdata.Num(Index) - p
        End If

        For row = 0 To Num - 1
            For Col = 0 To 3
                For c = 0 To 1
                    Select Case Index
                        Case 0, 1
                            j = Index
                            Blgdata.DHH(j).KP(p).Dmn(row).M(Col, c) = Val(Grid.Rows(2 * row + c).Cells(2 * Col + 0).Value)
                            Blgdata.DHH(j).KP(p).Dmn(row).S(Col, c) = Val(Grid.Rows(2 * row + c).Cells(2 * Col + 1).Value)
                        Case 2, 3
                            j = Index - 2
                            Blgdata.DHT(j).KP(p).Dmn(row).M(Col, c) = Val(Grid.Rows(2 * row + c).Cells(2 * Col + 0).Value)
                            Blgdata.DHT(j).KP(p).Dmn(row).S(Col, c) = Val(Grid.Rows(2 * row + c).Cells(2 * Col + 1).Value)
                    End Select
                Next
            Next
        Next

    End Sub

    ''' <summary>
    ''' Lays out the moment grid with 20 rows. Columns 0 and 1 are 160 pixels wide and are hidden
    ''' for Index 0 and 1, and only visible columns count toward the width. With six columns, Index
    ''' 0 gives 68 + 4 × 80 + 17 = 405 and Index 2 gives 68 + 2 × 160 + 4 × 80 + 17 = 725. The
    ''' height is 1 + 21 × 8 = 169.
    ''' </summary>
    Private Sub Set_Grid_MGK(ByVal Grid As AEC_GRID, ByVal Index As Integer)
        Dim Row, Col As Integer
        Dim width1 As Single
        Dim height1 As Single

        Grid.AEC_LineMenuFlag = True
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.ColumnHeadersHeight = 36
        Grid.RowHeadersWidth = 68

        Grid.ColumnHeadersVisible = False
        Grid.BorderStyle = BorderStyle.None

        width1 = Grid.RowHeadersWidth + 0
        height1 = 1

        Grid.StandardTab = True
        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect


        '１．行数を設定する
        Grid.Set_GridofRowCount_TxtAll(6)

        '３．Gridの行の高さを設定定する
        Grid.RowCount = 20

        For Row = 0 To Grid.RowCount - 1
            Grid.Rows(Row).Height = 21
        Next

        height1 = height1 + Grid.Rows(0).Height * 2 * 4

        If Index = 0 Or Index = 1 Then
            Grid.Columns(0).Visible = False
            Grid.Columns(1).Visible = False
        Else
            Grid.Columns(0).Visible = True
            Grid.Columns(1).Visible = True
        End If

        For Col = 0 To Grid.Columns.Count - 1
            Grid.Columns(Col).DefaultCellStyle.Font = moFnt
            If Col = 0 Or Col = 1 Then
                Grid.Columns(Col).Width = 160
            Else
                Grid.Columns(Col).Width = 80
            End If
            Grid.Set_KetaMoji(Col, "##0.000", True)

            If Grid.Columns(Col).Visible = True Then

                width1 = width1 + Grid.Columns(Col).Width
            End If
            Grid.AEC_HelpMsgTxt(Col, 0) = "梁－支点部に作用する外力モーメントを入力します"
        Next


        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True

        Grid.Width = width1 + 17
        Grid.Height = height1

        Try
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Puts one grid row per point of GHK(Index).GYK, headed Row + 1, with columns 0–5 taken from
    ''' M(0) to M(5). The remaining rows are blanked and AEC_RowCount is set to Num(Index). Columns
    ''' 0–1 are filled even while hidden, so Get_Grid_MGK_Data writes their values back unchanged.
    ''' </summary>
    Private Sub Set_Grid_MGK_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer)
        Dim Row, Col As Integer
        Dim Num As Integer

        Num = Blgdata.Num(Index)

        For Row = 0 To Num - 1
            Grid.Rows(Row).HeaderCell.Value = StrTool.ValToStr(Row + 1, "#0", 1)
            For Col = 0 To 5
                Grid.Rows(Row).Cells(Col).Value = Format(Blgdata.GHK(Index).GYK(Row).M(Col), "###0.000")
            Next
        Next

        For Row = Num To Grid.Rows.Count - 1
            Grid.Rows(Row).HeaderCell.Value = ""
            For Col = 0 To 5
                Grid.Rows(Row).Cells(Col).Value = ""
            Next
        Next

        Grid.AEC_RowCount = Num

    End Sub

    ''' <summary>
    ''' Writes columns 0–5 of the first Num(Index) rows back into GHK(Index).GYK(Row).M. Blank text
    ''' becomes 0 through Val.
    ''' </summary>
    Private Sub Get_Grid_MGK_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer)
        Dim Row, Col, Num As Integer

        Num = Blgdata.Num(Index)

        For Row = 0 To Num - 1
            For Col = 0 To 5
                Blgdata.GHK(Index).GYK(Row).M(Col) = Val(Grid.Rows(Row).Cells(Col).Value)
            Next
        Next

    End Sub

    ''' <summary>
    ''' Uses the same layout as Set_Grid_DMN: 80 rows, 80-pixel columns, width 725 with eight
    ''' columns and height 169. sw only picks the help text: 0 for vertical force and any other
    ''' value for horizontal force.
    ''' </summary>
    Private Sub Set_Grid_DKJ(ByVal Grid As AEC_GRID, ByVal sw As Integer)
        Dim Row, Col As Integer
        Dim width1 As Single
        Dim height1 As Single

        Grid.AEC_LineMenuFlag = True
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.ColumnHeadersHeight = 36
        Grid.RowHeadersWidth = 68

        Grid.ColumnHeadersVisible = False
        Grid.BorderStyle = BorderStyle.None

        width1 = Grid.RowHeadersWidth + 0
        height1 = 1

        Grid.StandardTab = True
        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect


        '１．行数を設定する
        Grid.Set_GridofRowCount_TxtAll(8)

        '３．Gridの行の高さを設定定する
        Grid.RowCount = 80

        For Row = 0 To Grid.RowCount - 1
            Grid.Rows(Row).Height = 21
        Next

        height1 = height1 + Grid.Rows(0).Height * 2 * 4


        For Col = 0 To Grid.Columns.Count - 1
            Grid.Columns(Col).DefaultCellStyle.Font = moFnt
            Grid.Columns(Col).Width = 80
            Grid.Set_KetaMoji(Col, "##0.000", True)
            width1 = width1 + Grid.Columns(Col).Width

            If sw = 0 Then
                Grid.AEC_HelpMsgTxt(Col, 0) = "梁－支点部に作用する鉛直力を入力します"
            Else
                Grid.AEC_HelpMsgTxt(Col, 0) = "梁－支点部に作用する水平力を入力します"
            End If

        Next


        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True

        Grid.Width = width1 + 17
        Grid.Height = height1

        Try
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' The first Num(Index) rows hold KTKj_g per point, and the next two rows hold the two TBKj_g
    ''' end values. For Num = 4, rows 0–3 are points 1–4 and rows 4–5 are the ends. Column 2·Col
    ''' takes HK(0) and column 2·Col + 1 takes HK(1) of case CS(Col) under SKj(p).
    ''' </summary>
    Private Sub Set_Grid_DKJ_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal p As Integer)
        Dim Row, Col As Integer
        Dim Num As Integer

        Num = Blgdata.Num(Index)

        For Row = 0 To Num - 1
            Grid.Rows(Row + 0).HeaderCell.Value = CStr(Row + 1)

            For Col = 0 To 3
                Grid.Rows(Row + 0).Cells(2 * Col + 0).Value = Format(Blgdata.JBK.RC(Index).SKj(p).CS(Col).HK(0).KTKj_g(Row + 0), "###0.000")
                Grid.Rows(Row + 0).Cells(2 * Col + 1).Value = Format(Blgdata.JBK.RC(Index).SKj(p).CS(Col).HK(1).KTKj_g(Row + 0), "###0.000")
            Next
        Next

        ' The end rows are labelled 端L/端R for Index 0 and 1 and 端S/端L for 2 and 3. In both cases
        ' TBKj_g(0) goes in the first end row and TBKj_g(1) in the second.
        For Row = 0 To 1
            If Index = 0 Or Index = 1 Then
                If Row = 0 Then
                    Grid.Rows(Row + Num).HeaderCell.Value = "端L"
                Else
                    Grid.Rows(Row + Num).HeaderCell.Value = "端R"
                End If
            Else
                If Row = 0 Then
                    Grid.Rows(Row + Num).HeaderCell.Value = "端S"
                Else
                    Grid.Rows(Row + Num).HeaderCell.Value = "端L"
                End If
            End If

            For Col = 0 To 3
                Grid.Rows(Row + Num).Cells(2 * Col + 0).Value = Format(Blgdata.JBK.RC(Index).SKj(p).CS(Col).HK(0).TBKj_g(Row), "###0.000")
                Grid.Rows(Row + Num).Cells(2 * Col + 1).Value = Format(Blgdata.JBK.RC(Index).SKj(p).CS(Col).HK(1).TBKj_g(Row), "###0.000")
            Next
        Next

        For Row = Num + 2 To Grid.Rows.Count - 1
            Grid.Rows(Row).HeaderCell.Value = ""
            For Col = 0 To (Grid.Columns.Count - 1)
                Grid.Rows(Row).Cells(Col).Value = ""
            Next
        Next

    End Sub

    ''' <summary>
    ''' The inverse of Set_Grid_DKJ_Data: it reads the same point rows and the two end rows at Num
    ''' and Num + 1 back through Val.
    ''' </summary>
    Private Sub Get_Grid_DKJ_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal p As Integer)
        Dim Row, Col As Integer
        Dim Num As Integer

        Num = Blgdata.Num(Index)

        For Row = 0 To Num - 1
            For Col = 0 To 3
                Blgdata.JBK.RC(Index).SKj(p).CS(Col).HK(0).KTKj_g(Row + 0) = Val(Grid.Rows(Row + 0).Cells(2 * Col + 0).Value)
                Blgdata.JBK.RC(Index).SKj(p).CS(Col).HK(1).KTKj_g(Row + 0) = Val(Grid.Rows(Row + 0).Cells(2 * Col + 1).Value)
            Next
        Next

        For Row = 0 To 1
            For Col = 0 To 3
                Blgdata.JBK.RC(Index).SKj(p).CS(Col).HK(0).TBKj_g(Row) = Val(Grid.Rows(Row + Num).Cells(2 * Col + 0).Value)
                Blgdata.JBK.RC(Index).SKj(p).CS(Col).HK(1).TBKj_g(Row) = Val(Grid.Rows(Row + Num).Cells(2 * Col + 1).Value)
            Next
        Next

    End Sub


    ''' <summary>
    ''' Copies the tab's controls into Blgdata in three steps. First come the moving-load on/off
    ''' grid, then this form's combination factors, options, Wm and Hm, and finally each sub-form's
    ''' own data by index. Set_Control_Gyk must have run, because Txt_JK06 and FrmGyB are filled
    ''' there.
    ''' </summary>
    Public Sub GetTabData_Gyk()
        Dim i As Integer

        Get_Grid_TKList_Data(GridofTKList)

        '-----------------------------------------------------

        For i = 0 To 1
            Blgdata.GPw.J_Kj_s(i) = Val(Txt_JK06(0, i).Text)
            Blgdata.GPw.J_Kj_h(i) = Val(Txt_JK06(1, i).Text)
        Next

        ' Each radio pair is stored as 0 when its first-read button is checked and 1 otherwise.
        ' SetTabData_Gyk restores the same state by checking Opt_gm0601 or Opt_gm0600, and
        ' Opt_gm0602 or Opt_gm0603. The checkbox maps the other way round: checked is stored as 1.
        If Opt_gm0601.Checked = True Then
            Blgdata.GPw.sw_yat = 0
        Else
            Blgdata.GPw.sw_yat = 1
        End If

        If Opt_gm0602.Checked = True Then
            Blgdata.GPw.sw_ycl = 0
        Else
            Blgdata.GPw.sw_ycl = 1
        End If

        If Chk_gm0600.Checked = True Then
            Blgdata.GPw.sw_zcl = 1
        Else
            Blgdata.GPw.sw_zcl = 0
        End If

        Blgdata.GPw.Wm = Val(Txt_gm0604.Text)
        Blgdata.GPw.Hm = Val(Txt_gm0605.Text)

        '-----------------------------------------------------------------

        For i = 0 To 3
            FrmGyB(i).GetTabData_Gyk(i)
        Next

        '------------------------------------------------------------------

    End Sub

    ''' <summary>
    ''' Fills the controls from Blgdata, the reverse of GetTabData_Gyk. It then lets each sub-form
    ''' load its own data and sets whether its tab page is enabled.
    ''' </summary>
    Public Sub SetTabData_Gyk()
        Dim i As Integer

        For i = 0 To 1
            ' S_Sekkei = 0 selects the 常時/地震 captions and any other value selects 永続/変動, for both
            ' columns of Lbl_gm06.
            If Blgdata.Kihon.S_Sekkei = 0 Then
                Lbl_gm06(0, i).Text = "常時"
                Lbl_gm06(1, i).Text = "地震"
            Else
                Lbl_gm06(0, i).Text = "永続"
                Lbl_gm06(1, i).Text = "変動"
            End If

        Next
        Set_Grid_TKList_Data(GridofTKList)
        '-----------------------------------------------------

        For i = 0 To 1
            Txt_JK06(0, i).Text = Format(Blgdata.GPw.J_Kj_s(i), "##0.000")
            Txt_JK06(1, i).Text = Format(Blgdata.GPw.J_Kj_h(i), "##0.000")
        Next

        If Blgdata.GPw.sw_yat = 0 Then
            Opt_gm0601.Checked = True
        Else
            Opt_gm0600.Checked = True
        End If

        If Blgdata.GPw.sw_ycl = 0 Then
            Opt_gm0602.Checked = True
        Else
            Opt_gm0603.Checked = True
        End If

        If Blgdata.GPw.sw_zcl = 0 Then
            Chk_gm0600.Checked = False
        Else
            Chk_gm0600.Checked = True
        End If

        ' Enabled states are set directly here rather than left to CheckedChanged, because that
        ' event does not fire when Checked is assigned the value it already has.
        Gpb_gm0604.Enabled = Opt_gm0600.Checked

        Set_Chk_gm0600_Enabled(Chk_gm0600.Checked)

        ' Wm is shown with one decimal and Hm with three, the same formats Leave_Txt_gm06 applies
        ' after editing.
        Txt_gm0604.Text = Format(Blgdata.GPw.Wm, "##0.0")


        Txt_gm0605.Text = Format(Blgdata.GPw.Hm, "##0.000")
        Gpb_gm0606.Enabled = False
        Gpb_gm0606.Visible = False

        For i = 0 To 3
            FrmGyB(i).SetTabData_Gyk(i)
            ' Tab pages are offset by one from i, so page 0 is never changed here. Page i + 1 is
            ' enabled only when both KPtn(1) and sw_Hr_Cal(i) are nonzero, and disabled otherwise.
            If Blgdata.Kihon.KPtn(1) = 0 Then
                Tab_C006.TabPages(i + 1).Enabled = False
            Else
                If Blgdata.Kihon.sw_Hr_Cal(i) = 0 Then
                    Tab_C006.TabPages(i + 1).Enabled = False
                Else
                    Tab_C006.TabPages(i + 1).Enabled = True
                End If
            End If

        Next

    End Sub
    ''' <summary>
    ''' Compares the data this tab governs in Blgdata with the snapshot Chk_Blg. It returns 0 when
    ''' every compared value matches and -1 when any differs. It never exits early, and nothing sets
    ''' the result back to 0, so once it is -1 it stays -1. Count fields are compared first, and the
    ''' per-element arrays are walked only when the counts agree.
    ''' </summary>
    Public Function ChkTabData_Gyk() As Integer
        Dim r, i, j, k, n, k0, p As Integer

        ChkTabData_Gyk = 0

        For i = 0 To 1
            If Blgdata.GPw.J_Kj_s(i) <> Chk_Blg.GPw.J_Kj_s(i) Then
                ChkTabData_Gyk = -1
            End If
            If Blgdata.GPw.J_Kj_h(i) <> Chk_Blg.GPw.J_Kj_h(i) Then
                ChkTabData_Gyk = -1
            End If
        Next

        If Blgdata.GPw.sw_yat <> Chk_Blg.GPw.sw_yat Then
            ChkTabData_Gyk = -1
        End If

        If Blgdata.GPw.sw_ycl <> Chk_Blg.GPw.sw_ycl Then
            ChkTabData_Gyk = -1
        End If

        If Blgdata.GPw.sw_zcl <> Chk_Blg.GPw.sw_zcl Then
            ChkTabData_Gyk = -1
        End If

        '-----------------------------------------------------

        For i = 0 To 1
            If Blgdata.GPw.Setgn(i) <> Chk_Blg.GPw.Setgn(i) Then
                ChkTabData_Gyk = -1
            End If
            If Blgdata.GPw.Kenin(i) <> Chk_Blg.GPw.Kenin(i) Then
                ChkTabData_Gyk = -1

            End If
        Next

        '-----------------------------------------------------

        For j = 0 To 3

            For i = 0 To 1
                For k = 0 To 1
                    If Blgdata.GPw.FKaju(j, i, k) <> Chk_Blg.GPw.FKaju(j, i, k) Then
                        ChkTabData_Gyk = -1

                    End If
                Next
            Next i

        Next j

        '-------------------------------------------------------------

        For j = 0 To 3
            For i = 0 To 3
                If Blgdata.GPw.KT_Name(j, i) <> Chk_Blg.GPw.KT_Name(j, i) Then
                    ChkTabData_Gyk = -1

                End If
            Next i
        Next j

        '-------------------------------------------------------------

        For j = 0 To 3

            ' When Num(j) differs, the DHH/DHT forces and the KTKj_g point values are skipped.
            ' TBKj_g, sw_GYK_st and DKJ below are still compared, because they sit after End If.
            If Blgdata.Num(j) <> Chk_Blg.Num(j) Then
                ChkTabData_Gyk = -1

            Else
                ' The row count repeats the one in Set_Grid_DMN_Data: Num(j) × 2 for k0 = 0 and
                ' Num(j) − 1 for k0 = 1.
                For k0 = 0 To 1

                    If k0 = 0 Then
                        p = Blgdata.Num(j) * 2 - k0
                    Else
                        p = Blgdata.Num(j) - k0
                    End If

                    For r = 0 To p - 1
                        For n = 0 To 3
                            For k = 0 To 1
                                Select Case j
                                    Case 0, 1
                                        i = j
                                        If Blgdata.DHH(i).KP(k0).Dmn(r).M(n, k) <> Chk_Blg.DHH(i).KP(k0).Dmn(r).M(n, k) Then
                                            ChkTabData_Gyk = -1
                                        End If
                                        ' The empty Then branch with an Else has the same effect
                                        ' as the <> test used for M.
                                        If Blgdata.DHH(i).KP(k0).Dmn(r).S(n, k) = Chk_Blg.DHH(i).KP(k0).Dmn(r).S(n, k) Then
                                        Else
                                            ChkTabData_Gyk = -1
                                        End If
                                    Case 2, 3
                                        i = j - 2
                                        If Blgdata.DHT(i).KP(k0).Dmn(r).M(n, k) <> Chk_Blg.DHT(i).KP(k0).Dmn(r).M(n, k) Then
                                            ChkTabData_Gyk = -1
                                        End If
                                        If Blgdata.DHT(i).KP(k0).Dmn(r).S(n, k) <> Chk_Blg.DHT(i).KP(k0).Dmn(r).S(n, k) Then
                                            ChkTabData_Gyk = -1
                                        End If
                                End Select
                            Next
                        Next
                    Next
                Next

                '-----------------------------------------------------------
                For k0 = 0 To 1

                    For r = 0 To Blgdata.Num(j) - 1
                        For n = 0 To 3
                            For k = 0 To 1
                                If Blgdata.JBK.RC(j).SKj(k0).CS(n).HK(k).KTKj_g(r) <> Chk_Blg.JBK.RC(j).SKj(k0).CS(n).HK(k).KTKj_g(r) Then
                                    ChkTabData_Gyk = -1
                                End If
                            Next
                        Next
                    Next
                Next

            End If
            '---------------------------------------------------------

            For k0 = 0 To 1

                For r = 0 To 1
                    For n = 0 To 3
                        For k = 0 To 1
                            If Blgdata.JBK.RC(j).SKj(k0).CS(n).HK(k).TBKj_g(r) <> Chk_Blg.JBK.RC(j).SKj(k0).CS(n).HK(k).TBKj_g(r) Then
                                ChkTabData_Gyk = -1

                            End If
                        Next
                    Next
                Next
            Next

            '--------------------------------------------------------------------
            For k0 = 0 To 3
                If Blgdata.JBK.RC(j).sw_GYK_st(k0) <> Chk_Blg.JBK.RC(j).sw_GYK_st(k0) Then
                    ChkTabData_Gyk = -1

                End If
            Next

            '-----------------------------------------------------
            For k0 = 0 To 7
                ' Each of the eight GKJ entries is compared on np and ns. The Xi/Xj/Qi/Qj and
                ' Ys/Vs/Hs arrays are checked only up to the count both sides share.
                If Blgdata.DKJ(j).GKJ(k0).np <> Chk_Blg.DKJ(j).GKJ(k0).np Then
                    ChkTabData_Gyk = -1
                Else
                    For r = 0 To Blgdata.DKJ(j).GKJ(k0).np - 1
                        If Blgdata.DKJ(j).GKJ(k0).Xi(r) <> Chk_Blg.DKJ(j).GKJ(k0).Xi(r) Then
                            ChkTabData_Gyk = -1
                        End If
                        If Blgdata.DKJ(j).GKJ(k0).Xj(r) <> Chk_Blg.DKJ(j).GKJ(k0).Xj(r) Then
                            ChkTabData_Gyk = -1
                        End If
                        If Blgdata.DKJ(j).GKJ(k0).Qi(r) <> Chk_Blg.DKJ(j).GKJ(k0).Qi(r) Then
                            ChkTabData_Gyk = -1
                        End If
                        If Blgdata.DKJ(j).GKJ(k0).Qj(r) <> Chk_Blg.DKJ(j).GKJ(k0).Qj(r) Then
                            ChkTabData_Gyk = -1
                        End If
                    Next

                End If
                If Blgdata.DKJ(j).GKJ(k0).ns <> Chk_Blg.DKJ(j).GKJ(k0).ns Then
                    ChkTabData_Gyk = -1
                Else
                    For r = 0 To Blgdata.DKJ(j).GKJ(k0).ns - 1
                        If Blgdata.DKJ(j).GKJ(k0).Ys(r) <> Chk_Blg.DKJ(j).GKJ(k0).Ys(r) Then
                            ChkTabData_Gyk = -1
                        End If
                        If Blgdata.DKJ(j).GKJ(k0).Vs(r) <> Chk_Blg.DKJ(j).GKJ(k0).Vs(r) Then
                            ChkTabData_Gyk = -1
                        End If
                        If Blgdata.DKJ(j).GKJ(k0).Hs(r) <> Chk_Blg.DKJ(j).GKJ(k0).Hs(r) Then
                            ChkTabData_Gyk = -1
                        End If
                    Next

                End If
            Next

            '-----------------------------------------------------
        Next

        ' Entries are compared from 1 to TKNum, with element 0 unused as in Menu_TK_Add_Click. A
        ' different TKNum alone marks a change.
        If Blgdata.TKNum <> Chk_Blg.TKNum Then
            ChkTabData_Gyk = -1
        Else


            For n = 1 To Blgdata.TKNum


                If Blgdata.TK(n).Name <> Chk_Blg.TK(n).Name Then
                    ChkTabData_Gyk = -1
                End If
                If Blgdata.TK(n).KntJ <> Chk_Blg.TK(n).KntJ Then
                    ChkTabData_Gyk = -1
                End If
                If Blgdata.TK(n).Sers <> Chk_Blg.TK(n).Sers Then
                    ChkTabData_Gyk = -1
                End If
                If Blgdata.TK(n).STTK <> Chk_Blg.TK(n).STTK Then
                    ChkTabData_Gyk = -1
                End If

                If Blgdata.TK(n).sw_s <> Chk_Blg.TK(n).sw_s Then
                    ChkTabData_Gyk = -1
                End If
                ' sw_h, TK_leng and Sk_Ds are walked by the length of Blgdata's own arrays, so
                ' Chk_Blg's arrays must be at least as long.
                For r = 0 To Blgdata.TK(n).sw_h.Length - 1
                    If Blgdata.TK(n).sw_h(r) <> Chk_Blg.TK(n).sw_h(r) Then
                        ChkTabData_Gyk = -1
                    End If
                Next
                If Blgdata.TK(n).sw_CalFB <> Chk_Blg.TK(n).sw_CalFB Then
                    ChkTabData_Gyk = -1
                End If
                If Blgdata.TK(n).sw_TKptnB <> Chk_Blg.TK(n).sw_TKptnB Then
                    ChkTabData_Gyk = -1
                End If
                If Blgdata.TK(n).sw_EKptnB <> Chk_Blg.TK(n).sw_EKptnB Then
                    ChkTabData_Gyk = -1
                End If
                If Blgdata.TK(n).sw_CalFBT <> Chk_Blg.TK(n).sw_CalFBT Then
                    ChkTabData_Gyk = -1
                End If
                For r = 0 To Blgdata.TK(n).TK_leng.Length - 1
                    If Blgdata.TK(n).TK_leng(r) <> Chk_Blg.TK(n).TK_leng(r) Then
                        ChkTabData_Gyk = -1
                    End If
                Next
                For r = 0 To Blgdata.TK(n).Sk_Ds.Length - 1
                    If Blgdata.TK(n).Sk_Ds(r) <> Chk_Blg.TK(n).Sk_Ds(r) Then
                        ChkTabData_Gyk = -1
                    End If
                Next

                If Blgdata.TK(n).TKs.Ns <> Chk_Blg.TK(n).TKs.Ns Then
                    ChkTabData_Gyk = -1
                Else

                    For r = 0 To Blgdata.TK(n).TKs.Ns - 1
                        If Blgdata.TK(n).TKs.ddx(r) <> Chk_Blg.TK(n).TKs.ddx(r) Then
                            ChkTabData_Gyk = -1
                        End If
                        If Blgdata.TK(n).TKs.ddy(r) <> Chk_Blg.TK(n).TKs.ddy(r) Then
                            ChkTabData_Gyk = -1
                        End If
                        If Blgdata.TK(n).TKs.wdx(r) <> Chk_Blg.TK(n).TKs.wdx(r) Then
                            ChkTabData_Gyk = -1
                        End If
                        If Blgdata.TK(n).TKs.wdy(r) <> Chk_Blg.TK(n).TKs.wdy(r) Then
                            ChkTabData_Gyk = -1
                        End If
                        If Blgdata.TK(n).TKs.dpp(r) <> Chk_Blg.TK(n).TKs.dpp(r) Then
                            ChkTabData_Gyk = -1
                        End If
                    Next

                End If

                For k = 0 To 1
                    If Blgdata.TK(n).TKh(k).Ns <> Chk_Blg.TK(n).TKh(k).Ns Then
                        ChkTabData_Gyk = -1
                    Else
                        For r = 0 To Blgdata.TK(n).TKh(k).Ns - 1
                            If Blgdata.TK(n).TKh(k).DDx(r) <> Chk_Blg.TK(n).TKh(k).DDx(r) Then
                                ChkTabData_Gyk = -1
                            End If
                            If Blgdata.TK(n).TKh(k).Dpp(r) <> Chk_Blg.TK(n).TKh(k).Dpp(r) Then
                                ChkTabData_Gyk = -1
                            End If
                        Next

                    End If

                    If Blgdata.TK(n).TKp(k).Ns <> Chk_Blg.TK(n).TKp(k).Ns Then
                        ChkTabData_Gyk = -1
                    Else
                        For r = 0 To Blgdata.TK(n).TKp(k).Ns - 1
                            If Blgdata.TK(n).TKp(k).DDx(r) <> Chk_Blg.TK(n).TKp(k).DDx(r) Then
                                ChkTabData_Gyk = -1
                            End If
                            If Blgdata.TK(n).TKp(k).Dpp(r) <> Chk_Blg.TK(n).TKp(k).Dpp(r) Then
                                ChkTabData_Gyk = -1
                            End If
                        Next

                    End If
                Next

            Next
        End If


    End Function

    ''' <summary>
    ''' Reached from both the add button and the menu item. The grid checks are saved first, so
    ''' on/off edits made in the grid reach Blgdata before frmTKList is shown. The new slot TKN =
    ''' TKNum + 1 is then created with every switch on (sw_s and all four sw_h). The 50-entry cap is
    ''' not checked here; GridofTKList_CellMouseDown and Set_Bt_gm0610_Enabled disable the add
    ''' controls at 50.
    ''' </summary>
    Private Sub Menu_TK_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0610.Click, Menu_TK_Add.Click

        TK_FLG = 1
        Get_Grid_TKList_Data(GridofTKList)
        TKN = Blgdata.TKNum
        TKN = TKN + 1

        ' TK is 1-based and element 0 is unused, so the upper bound equals the new entry number.
        ' TKNum is raised by frmTKList's OK.
        ReDim Preserve Blgdata.TK(TKN)


        Blgdata.TK(TKN).Init()

        '追加モード
        Blgdata.TK(TKN).sw_s = 1
        Dim i As Integer

        For i = 0 To 3
            Blgdata.TK(TKN).sw_h(i) = 1
        Next

        frmTKList.ShowDialog()
        frmTKList.Dispose()     'Load が新しいフォームで走るように


    End Sub

    ''' <summary>
    ''' Grid row r shows TK(r + 1), so the current row plus one is the entry to edit. The entry is
    ''' passed to Copy_to_TK together with TKD, in the same argument order Menu_TK_Cpy_Click uses
    ''' for TKC. frmTKList then opens modally and is disposed afterwards.
    ''' </summary>
    Private Sub Menu_TK_Edt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_TK_Edt.Click

        TK_FLG = 1
        Get_Grid_TKList_Data(GridofTKList)

        TKN = GridofTKList.CurrentCell.RowIndex + 1

        Copy_to_TK(TKD, Blgdata.TK(TKN))

        frmTKList.ShowDialog()
        frmTKList.Dispose()

    End Sub

    ''' <summary>
    ''' Deletes the entry on the current row after confirmation, moving the entries above it down
    ''' one place and shrinking the array to the new TKNum. For example, with TKNum = 3 and row 1
    ''' selected, TKN = 2, TK(2) takes TK(3), TKNum becomes 2 and TK is redimensioned to 0..2. The
    ''' grid is then refreshed, which clears the freed row, and the add button's state is updated.
    ''' </summary>
    Private Sub Menu_TK_Del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_TK_Del.Click

        Dim i As Integer

        TK_FLG = 0
        TKN = GridofTKList.CurrentCell.RowIndex + 1

        Moji = "荷重データを削除します" & vbCr & "よろしいですか"

        If AS_MSG_BOX.AS_MSG(Moji, MsgBoxStyle.OkCancel, "データの削除", Nothing) = MsgBoxResult.Ok Then

            Get_Grid_TKList_Data(GridofTKList)

            ' The loop runs from TKN to TKNum − 1, so deleting the last entry moves nothing. The
            ' TKN < 50 test skips the loop for row 50, the last row the grid holds.
            If TKN < 50 Then
                For i = TKN To Blgdata.TKNum - 1
                    Blgdata.TK(i) = Blgdata.TK(i + 1)
                Next
            End If

            Blgdata.TKNum = Blgdata.TKNum - 1

            ' TKN is left at the new entry count.
            TKN = Blgdata.TKNum

            ReDim Preserve Blgdata.TK(Blgdata.TKNum)

            Set_Grid_TKList_Data(GridofTKList)

            Set_Bt_gm0610_Enabled()


        End If


    End Sub
    ''' <summary>
    ''' Passes TKC with the current row's entry to Copy_to_TK and sets CP_FLG, which keeps paste
    ''' available in the right-click menu from then on.
    ''' </summary>
    Private Sub Menu_TK_Cpy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_TK_Cpy.Click

        Dim i As Integer

        TK_FLG = 0
        CP_FLG = 1

        i = GridofTKList.CurrentCell.RowIndex + 1

        Copy_to_TK(TKC, Blgdata.TK(i))

        Menu_TK_Pst.Enabled = True

    End Sub

    ''' <summary>
    ''' Appends a new entry filled from TKC. TKNum is raised first and rolled back if it passes 50:
    ''' with TKNum = 50 it becomes 51, is reset to 50, and the handler exits without touching TK.
    ''' Otherwise the array grows by one, the new slot is initialised and then filled from TKC, and
    ''' the grid is refreshed.
    ''' </summary>
    Private Sub Menu_TK_Pst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_TK_Pst.Click

        Dim i As Integer

        TK_FLG = 0

        Get_Grid_TKList_Data(GridofTKList)

        Blgdata.TKNum = Blgdata.TKNum + 1

        If Blgdata.TKNum >= 51 Then
            Blgdata.TKNum = 50
            Set_Bt_gm0610_Enabled()
            Exit Sub
        End If

        i = Blgdata.TKNum

        ReDim Preserve Blgdata.TK(i)

        Blgdata.TK(i).Init()

        Copy_to_TK(Blgdata.TK(i), TKC)

        Set_Grid_TKList_Data(GridofTKList)

        Set_Bt_gm0610_Enabled()

    End Sub

    Private Sub GridofTKList_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofTKList.CellDoubleClick

        '移動荷重登録
        If e.ColumnIndex = 0 Then
            ' Only a non-empty name in column 0 leads to the same edit path as Menu_TK_Edt_Click.
            ' Empty rows beyond TKNum open nothing.
            Moji = GridofTKList.CurrentCell.Value

            If Moji <> "" Then
                TK_FLG = 1
                Get_Grid_TKList_Data(GridofTKList)
                TKN = GridofTKList.CurrentCell.RowIndex + 1

                Copy_to_TK(TKD, Blgdata.TK(TKN))

                If TK_FLG = 1 Then
                    frmTKList.ShowDialog()
                    frmTKList.Dispose()
                End If
            End If
        End If


    End Sub

    Private Sub GridofTKList_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GridofTKList.CellMouseDown
        Dim Grid As AEC_GRID
        Grid = DirectCast(sender, AEC_GRID)

        ' Sets up the menu on a right click in column 0 before showing it. Edit, delete and copy
        ' need a non-empty name in the current cell. Add and the button need TKNum < 50. Paste
        ' needs both room and an earlier copy (CP_FLG = 1), so at TKNum = 50 add and paste stay
        ' disabled even after a copy.
        If e.ColumnIndex = 0 Then
            If e.Button = Windows.Forms.MouseButtons.Right Then

                Moji = Grid.CurrentCell.Value
                If Moji = "" Then

                    Menu_TK_Edt.Enabled = False
                    Menu_TK_Del.Enabled = False
                    Menu_TK_Cpy.Enabled = False
                Else

                    Menu_TK_Edt.Enabled = True
                    Menu_TK_Del.Enabled = True
                    Menu_TK_Cpy.Enabled = True
                End If


                If Blgdata.TKNum < 50 Then
                    Menu_TK_Add.Enabled = True
                    Btn_gm0610.Enabled = True
                    If CP_FLG = 0 Then
                        Menu_TK_Pst.Enabled = False
                    Else
                        Menu_TK_Pst.Enabled = True
                    End If
                Else
                    Menu_TK_Add.Enabled = False
                    Menu_TK_Pst.Enabled = False
                    Btn_gm0610.Enabled = False

                End If

                TK_FLG = 0

                ' Shows ContextMenuStrip1, which Set_Grid_TKList assigned to the grid.
                Grid.ContextMenuStrip.Show()

            End If
        End If

    End Sub

    ''' <summary>
    ''' Keeps the 50-entry cap on the add button: TKNum = 49 leaves it enabled, and 50 disables it.
    ''' </summary>
    Public Sub Set_Bt_gm0610_Enabled()


        If Blgdata.TKNum < 50 Then
            Btn_gm0610.Enabled = True
        Else
            Btn_gm0610.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Toggles MD_TXT_SEL_FLG on each mouse down and selects all text only when the flag turns
    ''' True. Enter resets the flag to False, so the first click after focusing selects the whole
    ''' value. The next click toggles the flag back and selects nothing.
    ''' </summary>
    Private Sub Txt_gm0600_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Txt_gm0601.MouseDown, Txt_gm0602.MouseDown, Txt_gm0603.MouseDown, Txt_gm0604.MouseDown, Txt_gm0605.MouseDown, Txt_gm0606.MouseDown, Txt_gm0608.MouseDown, Txt_gm0607.MouseDown, Txt_gm0600.MouseDown
        Dim TXB As TextBox
        TXB = DirectCast(sender, TextBox)

        If MD_TXT_SEL_FLG = False Then
            MD_TXT_SEL_FLG = True
        Else
            MD_TXT_SEL_FLG = False
        End If

        If MD_TXT_SEL_FLG = True Then
            TXB.SelectAll()
        End If

    End Sub

    ''' <summary>
    ''' Derives the message indices from the box name. For Txt_gm0603, Mid(name, 7, 2) = "06" gives
    ''' Index 6 and Mid(name, 9, 2) = "03" gives i = 3, so the status bar shows Msg_Lst.Disp_Msg(6,
    ''' 0, 3). Renaming a box changes which message appears.
    ''' </summary>
    Private Sub Txt_gm0600_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_gm0601.Enter, Txt_gm0602.Enter, Txt_gm0603.Enter, Txt_gm0604.Enter, Txt_gm0605.Enter, Txt_gm0606.Enter, Txt_gm0608.Enter, Txt_gm0607.Enter, Txt_gm0600.Enter
        Dim TXB As TextBox
        Dim Index, i As Integer
        TXB = DirectCast(sender, TextBox)

        i = CInt(Val(Mid(TXB.Name, 9, 2)))
        Index = CInt(Val(Mid(TXB.Name, 7, 2)))

        MD_TXT_SEL_FLG = False

        ToolStripStatusLabel1.Text = Msg_Lst.Disp_Msg(Index, 0, i)

    End Sub

    ''' <summary>
    ''' Reads the name from position 7 as a number. For Txt_gm0605 that is 605, so k = Int(605 /
    ''' 100) = 6 and j = 605 − 600 = 5, the index into Txt_gm06 passed to Leave_Txt_gm06.
    ''' </summary>
    Private Sub Txt_gm0600_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_gm0601.Leave, Txt_gm0602.Leave, Txt_gm0603.Leave, Txt_gm0604.Leave, Txt_gm0605.Leave, Txt_gm0606.Leave, Txt_gm0608.Leave, Txt_gm0607.Leave, Txt_gm0600.Leave
        Dim j, k, i As Integer

        i = Mid(CType(sender, TextBox).Name, 7)
        k = Int(i / 100)
        j = i - k * 100

        MD_TXT_SEL_FLG = False

        Leave_Txt_gm06(j)

    End Sub

    ''' <summary>
    ''' 入力窓の表示: Txt_gm0604（γw）は小数1桁、ほかは小数3桁（SetTabData_Gyk と同じ書式）。
    ''' </summary>
    Private Sub Leave_Txt_gm06(ByVal j As Integer)
        ' Val yields 0 for blank or non-numeric text, so such input is shown as 0.0 in box 4 and
        ' as 0.000 in the others.
        Select Case j
            Case 4
                Txt_gm06(j).Text = Format(Val(Txt_gm06(j).Text), "##0.0")
            Case Else
                Txt_gm06(j).Text = Format(Val(Txt_gm06(j).Text), "##0.000")
        End Select
    End Sub

    ''' <summary>
    ''' Opens frmPYat modally. The button is enabled only while Chk_gm0600 is checked.
    ''' </summary>
    Private Sub Btn_gm0600_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_gm0600.Click
        frmPYat.ShowDialog()
    End Sub


    ''' <summary>
    ''' Picks the help entry from the button name. For Bt_Help060, Mid(name, 8, 2) = "06" gives Lx =
    ''' 6 and Mid(name, 10, 1) = "0" gives k = 0. Msg_Lst.HlpEXE is then started with
    ''' Msg_Lst.HlpNm(6, 0) as its argument.
    ''' </summary>
    Private Sub Bt_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Help060.Click
        Dim T_Bt As Button

        Dim k, Lx As Integer

        T_Bt = DirectCast(sender, Button)

        Lx = CInt(Val(Mid(T_Bt.Name, 8, 2)))
        k = CInt(Val(Mid(T_Bt.Name, 10, 1)))

        Call System.Diagnostics.Process.Start(Msg_Lst.HlpEXE, Msg_Lst.HlpNm(Lx, k))


    End Sub

    Private Sub Chk_gm0610_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub
    ''' <summary>
    ''' Keeps Btn_gm0600 in step with the checkbox whenever the user changes it. SetTabData_Gyk
    ''' calls Set_Chk_gm0600_Enabled directly for the loaded value.
    ''' </summary>
    Private Sub Chk_gm0600_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_gm0600.CheckedChanged
        Dim tp As CheckBox
        tp = DirectCast(sender, CheckBox)

        Set_Chk_gm0600_Enabled(tp.Checked)

    End Sub

    Private Sub Set_Chk_gm0600_Enabled(ByVal b As Boolean)
        Btn_gm0600.Enabled = b

    End Sub

End Class
