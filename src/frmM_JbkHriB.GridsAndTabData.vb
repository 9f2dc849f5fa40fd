' Moves the beam tab's data in both directions between the Blgdata.JBK.RC(Index) records and the
' form's grids, text boxes, check boxes and option buttons. The layout routines size and label
' each AEC_GRID. The *_Data routines copy stored values into the grids as formatted text, and the
' matching Get_* routines parse the controls back with Val. Per-beam values are addressed by hri,
' taken from HRNm(Index).p for the entry chosen in cmb_HR_Nm(Index), so per-beam reads and writes
' target the beam currently selected there. SetTabData_Hri and GetTabData_Hri act on the record at
' P_Index, and the section and self-weight grids hold lists whose counts np and ns are rebuilt
' from the leading filled rows on every read.
Option Explicit On
Imports System.Math

Partial Public Class frmM_JbkHriB
    Inherits System.Windows.Forms.Form

    '梁関係

    '******************************************************************************
    'Description   : 梁－配筋・断面定着　W(m)  Graid表示
    'Parameters    : Grid,Index
    'Return Value  : None
    '******************************************************************************
    Private Sub Set_Grid_HrSgn_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer)

        Dim ir, ic As Integer
        Dim hri As Integer

        ' hri picks the beam record for the reads below and for the Dsp_Grid_IdxC marker, and it
        ' follows whatever entry is currently chosen in cmb_HR_Nm(Index).
        hri = HRNm(Index).p(cmb_HR_Nm(Index))       '梁NO.数値取得
        For ic = 0 To 1
            ' Rows 0 to 2 hold ykBh, jkTK and jkBh, and the two columns match elements 0 and 1 of
            ' each array. The "##0" format shows whole numbers only, so a stored 12.6 appears as
            ' 13, and saving it back stores 13.
            Grid.Rows(0).Cells(ic).Value = Format(Blgdata.JBK.RC(Index).Hr(hri).ykBh(ic), "##0")
            Grid.Rows(1).Cells(ic).Value = Format(Blgdata.JBK.RC(Index).Hr(hri).jkTK(ic), "##0")
            Grid.Rows(2).Cells(ic).Value = Format(Blgdata.JBK.RC(Index).Hr(hri).jkBh(ic), "##0")
        Next ic
        '
        Grid.Set_GridofCellEditData()
        ' The list grids reset this marker to 0, but this grid records the beam index hri.
        Grid.Dsp_Grid_IdxC = hri            'Keep Information of Array of Data
        Grid.Dsp_Grid_IdxR = 0
        Grid.HighlightGridErrorBackColor()

    End Sub
    '******************************************************************************
    'Description   : 梁－配筋・断面定着　WをArrayへ格納
    'Parameters    : Grid,Index
    'Return Value  : None
    '******************************************************************************
    Private Sub Get_Grid_HrSgn_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer)
        Dim ir, ic As Integer
        Dim hri As Integer
        ' This must resolve to the same hri as the matching Set call, or values shown for one beam
        ' are saved into another. That holds only while cmb_HR_Nm(Index) keeps its selection
        ' between the two calls.
        hri = HRNm(Index).p(cmb_HR_Nm(Index))       '梁NO.数値取得

        ' Val takes the leading number of each cell's text, so an empty cell stores 0 and "3段"
        ' stores 3.
        For ic = 0 To 1
            '横べりずれひび割れ
            Blgdata.JBK.RC(Index).Hr(hri).ykBh(ic) = Val(Grid.Rows(0).Cells(ic).Value)
            '引張鉄筋段数
            Blgdata.JBK.RC(Index).Hr(hri).jkTK(ic) = Val(Grid.Rows(1).Cells(ic).Value)
            '引張鉄筋本数
            Blgdata.JBK.RC(Index).Hr(hri).jkBh(ic) = Val(Grid.Rows(2).Cells(ic).Value)

        Next ic

    End Sub
    '******************************************************************************
    'Description   : 梁－RC断面　Graid表示
    'Parameters    : Grid
    'Return Value  : None
    '******************************************************************************
    Private Sub Set_Grid_RC_Hr(ByVal Grid As AEC_GRID)

        Dim ir, ic As Integer
        Dim w_HeaderHeight As Single
        Dim w_RowHeaderWidth As Single

        Grid.AEC_LineMenuFlag = True
        '====ColumnHeader & RowHeader Center Align====
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersHeight = 24
        Grid.RowHeadersWidth = 51
        Grid.StandardTab = True
        Grid.BorderStyle = BorderStyle.None
        ' The width and height totals start from the header sizes and are extended by the row and
        ' column loops below before the control is sized.
        w_RowHeaderWidth = Grid.RowHeadersWidth + 0
        w_HeaderHeight = Grid.ColumnHeadersHeight + 0

        '*******************
        'Textbox rows count
        '*******************
        Grid.Set_GridofRowCount_TxtAll(3)

        '*****************
        'Seting Up Columns
        '*****************
        Grid.Columns(0).HeaderText = "(m)"
        Grid.Columns(1).HeaderText = "高さ(m)"
        Grid.Columns(2).HeaderText = "幅(m)"

        Grid.Columns(0).DataPropertyName = "長さ"
        Grid.Columns(1).DataPropertyName = "高さ"
        Grid.Columns(2).DataPropertyName = "幅"
        ' Fifty rows give room for fifty section entries, and np must not exceed this count
        ' because Set_Grid_RC_Hr_Data indexes rows 0 to np - 1 directly.
        Grid.RowCount = 50
        '*******************************************************************************************
        'AEC DGV Properties
        '*******************************************************************************************
        CType(Grid, DataGridView).Font = moFnt

        '*****************
        'Seting Up Rows
        '*****************
        For ir = 0 To Grid.RowCount - 1
            Grid.Rows(ir).Height = 21
        Next ir
        ' Only six rows count toward the height, 24 + 21 × 6 = 150 pixels, so the header and six
        ' rows fit and the remaining rows lie outside the visible area.
        w_HeaderHeight = w_HeaderHeight + Grid.Rows(0).Height * 6

        '*****************
        'Seting Up Columms
        '*****************
        For ic = 0 To Grid.Columns.Count - 1
            Grid.Columns(ic).Width = 72
            ' Each column adds 72 to the width. With three columns the total is 51 + 216 = 267,
            ' and the final size adds 17 more, giving 284.
            w_RowHeaderWidth = w_RowHeaderWidth + Grid.Columns(ic).Width
            ' This uses the same "##0.000" pattern that Set_Grid_RC_Hr_Data applies when it fills
            ' the cells.
            Grid.Set_KetaMoji(ic, "##0.000", True)
            Grid.AEC_HelpMsgTxt(ic, 0) = "梁形状に関する諸元を入力します"
        Next ic
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True
        Grid.Width = CInt(w_RowHeaderWidth + 17)
        Grid.Height = CInt(w_HeaderHeight)

        Grid.AEC_LineNoFlag = True
        ' Any exception while placing the current cell is swallowed so the layout still completes.
        ' The first cell becomes current and is then deselected, leaving nothing highlighted.
        Try
            Grid.CurrentCell = Grid.Item(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try

    End Sub
    '******************************************************************************
    'Description   : 梁－RC断面　Row数値<> ""のData Grid表示
    'Parameters    : Grid,Index
    'Return Value  : None
    '******************************************************************************
    Private Sub Set_Grid_RC_Hr_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer)

        Dim ir, ic As Integer

        ' Writes the first np entries of L, H and B as three-decimal text, each row with a 1-based
        ' header, so entry 0 is labelled "1".
        For ir = 0 To Blgdata.JBK.RC(Index).np - 1
            ' Row Header
            Grid.Rows(ir).HeaderCell.Value = CStr(ir + 1)
            '長さ 
            Grid.Rows(ir).Cells(0).Value = Format(Blgdata.JBK.RC(Index).L(ir), "##0.000")
            '高さ 
            Grid.Rows(ir).Cells(1).Value = Format(Blgdata.JBK.RC(Index).H(ir), "##0.000")
            '幅   
            Grid.Rows(ir).Cells(2).Value = Format(Blgdata.JBK.RC(Index).B(ir), "##0.000")
        Next ir

        ' Blanks every row from np onward, header included, so values left from another Index do
        ' not remain visible. With np = 0 the whole grid is cleared.
        For ir = Blgdata.JBK.RC(Index).np To Grid.Rows.Count - 1
            For ic = 0 To Grid.Columns.Count - 1    ' Clear if dsp_idx <> Index
                Grid.Rows(ir).HeaderCell.Value = ""
                Grid.Rows(ir).Cells(ic).Value = ""
            Next ic
        Next ir
        ' AEC_RowCount is set to the filled-row count before the drawing routine receives the
        ' grid.
        Grid.AEC_RowCount = Blgdata.JBK.RC(Index).np

        'Draw Hari Keijou
        '***************
        Draw_BK.DrawHari_KeijoData(Pic_bm, Pic_gm, Grid, Index)

        '****************************************************
        'Keep Information of Array of Data and Clear validata
        '****************************************************
        Grid.Dsp_Grid_IdxC = 0
        Grid.Dsp_Grid_IdxR = 0
        Grid.HighlightGridErrorBackColor()

    End Sub
    '******************************************************************************
    'Description   : 梁－RC断面　Grid→array格納
    'Parameters    : Grid,Index
    'Return Value  : None
    '******************************************************************************
    Private Sub Get_Grid_RC_Hr_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer)
        Dim ir, ic As Integer

        ' np is rebuilt from zero as the number of consecutive rows from the top whose three cells
        ' are all non-empty.
        Blgdata.JBK.RC(Index).np = 0
        For ir = 0 To Grid.Rows.Count - 1
            If (Grid.Rows(ir).Cells(0).Value <> "") And (Grid.Rows(ir).Cells(1).Value <> "") And (Grid.Rows(ir).Cells(2).Value <> "") Then
                Blgdata.JBK.RC(Index).np = Blgdata.JBK.RC(Index).np + 1
            Else
                ' The first row with any empty cell ends the count. For example, with rows 0 and 1
                ' complete, row 2 missing its width and row 3 complete, np becomes 2 and row 3 is
                ' not stored.
                Exit For
            End If
        Next ir

        ' Only the counted rows are parsed, and entries of L, H and B beyond np keep whatever they
        ' held before.
        For ir = 0 To Blgdata.JBK.RC(Index).np - 1
            '長さ 
            Blgdata.JBK.RC(Index).L(ir) = Val(Grid.Rows(ir).Cells(0).Value)
            '高さ 
            Blgdata.JBK.RC(Index).H(ir) = Val(Grid.Rows(ir).Cells(1).Value)
            '幅   
            Blgdata.JBK.RC(Index).B(ir) = Val(Grid.Rows(ir).Cells(2).Value)

        Next ir
    End Sub
    '******************************************************************************
    'Description   : 梁－RC地中　Grid表示	
    'Parameters    : Grid
    'Return Value  : None
    '******************************************************************************
    Private Sub Set_Grid_RC_Jj(ByVal Grid As AEC_GRID)

        Dim ir, ic As Integer
        Dim w_HeaderHeight As Single
        Dim w_RowHeaderWidth As Single

        '====ColumnHeader & RowHeader Center Align====
        Grid.AEC_LineMenuFlag = True

        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersHeight = 24
        Grid.RowHeadersWidth = 50
        Grid.StandardTab = True
        Grid.BorderStyle = BorderStyle.None
        w_RowHeaderWidth = Grid.RowHeadersWidth + 0
        w_HeaderHeight = Grid.ColumnHeadersHeight + 0

        '*******************************************************************************************
        'AEC DGV Properties
        '*******************************************************************************************
        CType(Grid, DataGridView).Font = moFnt

        '*******************
        'Textbox rows count
        '*******************
        Grid.Set_GridofRowCount_TxtAll(2)

        Grid.RowCount = 50
        '*****************
        'Seting Up Columns
        '*****************

        Grid.Columns(0).HeaderText = "(m)"
        Grid.Columns(1).HeaderText = "(kN/m)"

        Grid.Columns(0).DataPropertyName = "長さ"
        Grid.Columns(1).DataPropertyName = "自重"

        '*****************
        'Seting Up Rows
        '*****************
        For ir = 0 To Grid.RowCount - 1
            Grid.Rows(ir).Height = 21
        Next ir
        ' This grid counts four rows toward its height, 24 + 21 × 4 = 108 pixels.
        w_HeaderHeight = w_HeaderHeight + Grid.Rows(0).Height * 4

        '*****************
        'Seting Up Columms
        '*****************
        For ic = 0 To Grid.Columns.Count - 1
            Grid.Columns(ic).Width = 71
            ' With two columns of 71 the width becomes 50 + 142, plus 17 afterwards, which gives
            ' 209.
            w_RowHeaderWidth = w_RowHeaderWidth + Grid.Columns(ic).Width
            Grid.Set_KetaMoji(ic, "##0.000", True)
            Grid.AEC_HelpMsgTxt(ic, 0) = "梁－自重に関する諸元を入力します"
        Next ic
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True

        Grid.Width = CInt(w_RowHeaderWidth + 17)
        Grid.Height = CInt(w_HeaderHeight)

        Grid.AEC_LineNoFlag = True
        Try
            Grid.CurrentCell = Grid.Item(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try
    End Sub
    '******************************************************************************
    'Description   : 梁－RC地中　Row数値<>""のData Grid表示
    'Parameters    : Grid,Index
    'Return Value  : None
    '******************************************************************************
    Private Sub Set_Grid_RC_Jj_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer)
        Dim ir As Integer
        Dim ic As Integer

        ' Follows the same pattern as the section grid, driven by ns and the Pos and Sgj arrays,
        ' and ns must not exceed the grid's 50 rows.
        For ir = 0 To Blgdata.JBK.RC(Index).ns - 1
            ' Row Header
            Grid.Rows(ir).HeaderCell.Value = CStr(ir + 1)
            '長さ 
            Grid.Rows(ir).Cells(0).Value = Format(Blgdata.JBK.RC(Index).Pos(ir), "##0.000")
            '自重 
            Grid.Rows(ir).Cells(1).Value = Format(Blgdata.JBK.RC(Index).Sgj(ir), "##0.000")

        Next ir

        For ir = Blgdata.JBK.RC(Index).ns To Grid.Rows.Count - 1
            For ic = 0 To Grid.Columns.Count - 1    ' Clear if dsp_idx <> Index
                Grid.Rows(ir).HeaderCell.Value = ""
                Grid.Rows(ir).Cells(ic).Value = ""
            Next ic
        Next ir
        Grid.AEC_RowCount = Blgdata.JBK.RC(Index).ns

        'Draw Hari Jiju
        '***************
        Draw_BK.DrawJiju_Data(Pic_bm, Pic_gm, Grid, Index)

        Grid.Dsp_Grid_IdxC = 0
        Grid.Dsp_Grid_IdxR = 0
        Grid.HighlightGridErrorBackColor()

    End Sub
    '******************************************************************************
    'Description   : 梁－RC地中　Grid→array格納
    'Parameters    : Grid,Index
    'Return Value  : None
    '******************************************************************************
    Private Sub Get_Grid_RC_Jj_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer)

        Dim ir As Integer
        '*****************************************
        '梁－地中Data行数（Rowが連続して入力数）
        '*****************************************
        Blgdata.JBK.RC(Index).ns = 0
        For ir = 0 To Grid.Rows.Count - 1
            ' A row counts only when both its position and weight cells are non-empty, and the
            ' first incomplete row stops the count, as it does for np.
            If (Grid.Rows(ir).Cells(0).Value <> "") And (Grid.Rows(ir).Cells(1).Value <> "") Then
                Blgdata.JBK.RC(Index).ns = Blgdata.JBK.RC(Index).ns + 1
            Else
                Exit For
            End If
        Next ir

        ' Entries of Pos and Sgj beyond ns are left untouched.
        For ir = 0 To Blgdata.JBK.RC(Index).ns - 1
            Blgdata.JBK.RC(Index).Pos(ir) = Val(Grid.Rows(ir).Cells(0).Value)
            Blgdata.JBK.RC(Index).Sgj(ir) = Val(Grid.Rows(ir).Cells(1).Value)
        Next ir
    End Sub
    '******************************************************************************
    'Description   : 梁：せん断補要筋 Grid表示	
    'Parameters    : Grid
    'Return Value  : None
    '******************************************************************************
    Private Sub Set_Grid_Sdn_Hky(ByVal Grid As AEC_GRID)

        Dim w_HeaderHeight As Single
        Dim w_RowHeaderWidth As Single
        Dim ir, ic As Integer

        Grid.AEC_LineMenuFlag = True
        '====ColumnHeader & RowHeader Center Align===
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersHeight = 20
        Grid.RowHeadersWidth = 104
        Grid.StandardTab = True
        Grid.BorderStyle = BorderStyle.None
        ' Column headers are hidden, so the height total starts at 1 instead of the header height.
        Grid.ColumnHeadersVisible = False
        w_RowHeaderWidth = Grid.RowHeadersWidth + 0
        w_HeaderHeight = 1

        '*******************************************************************************************
        'AEC DGV Properties
        '*******************************************************************************************
        CType(Grid, DataGridView).Font = moFnt

        '*****************
        '選択モード設定
        '*****************
        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect
        '*******************
        'Textbox rows count
        '*******************
        Grid.Set_GridofRowCount_TxtAll(1)

        '*****************
        'Seting Up Rows
        '*****************
        Grid.RowCount = 4
        ' Row 2 is hidden but is still filled and read back by the Data routines. A stored Angl
        ' therefore passes through the "#0" format and is rounded to a whole number on save, even
        ' though the user never sees it.
        Grid.Rows(2).Visible = False
        For ir = 0 To Grid.RowCount - 1
            Grid.Rows(ir).Height = 21
            If Grid.Rows(ir).Visible Then
                ' Only visible rows add height, so three shown rows give 1 + 21 × 3 = 64 pixels.
                w_HeaderHeight = w_HeaderHeight + Grid.Rows(ir).Height
            End If
        Next ir
        '*****************
        'Seting Up Columms
        '*****************
        For ic = 0 To Grid.Columns.Count - 1
            Grid.Columns(ic).Width = 55
            w_RowHeaderWidth = w_RowHeaderWidth + Grid.Columns(ic).Width
            Grid.AEC_HelpMsgTxt(ic, 0) = "せん断補強筋に関する諸元を入力します"
        Next ic
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True

        ' Unlike the two list grids, no extra margin is added here. The width is 104 plus 55 per
        ' column.
        Grid.Width = CInt(w_RowHeaderWidth)
        Grid.Height = CInt(w_HeaderHeight)

        Grid.Rows(0).HeaderCell.Value = "鉄筋径"
        Grid.Rows(1).HeaderCell.Value = "組数"
        Grid.Rows(2).HeaderCell.Value = "角度(度)"
        Grid.Rows(3).HeaderCell.Value = "間隔(mm)"

        Try
            Grid.CurrentCell = Grid.Item(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try

    End Sub
    '******************************************************************************
    'Description   : 梁：せん断補要筋 Grid表示	
    'Parameters    : Grid,Index
    'Return Value  : None
    '******************************************************************************
    Private Sub Set_Grid_Sdn_Hky_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer)

        Dim hri As Integer
        hri = HRNm(Index).p(cmb_HR_Nm(Index))       '梁NO.数値取得

        ' TKei is used directly as an index into Cmb_HTK40.Items, so it must lie from 0 to the
        ' item count minus 1. The cell shows the item itself rather than the number.
        Grid.Rows(0).Cells(0).Value = Cmb_HTK40.Items(Blgdata.JBK.RC(Index).Hr(hri).HTK.TKei)
        ' Cple keeps one decimal, while Angl and Pich are shown as whole numbers.
        Grid.Rows(1).Cells(0).Value = Format(Blgdata.JBK.RC(Index).Hr(hri).HTK.Cple, "0.0")
        Grid.Rows(2).Cells(0).Value = Format(Blgdata.JBK.RC(Index).Hr(hri).HTK.Angl, "#0")
        Grid.Rows(3).Cells(0).Value = Format(Blgdata.JBK.RC(Index).Hr(hri).HTK.Pich, "##0")
        ' The diameter cell is read-only, so the user cannot type into it, and its text stays an
        ' item taken from Cmb_HTK40 for the reverse lookup on save.
        Grid.Rows(0).Cells(0).ReadOnly = True

    End Sub
    '******************************************************************************
    'Description   : 梁：せん断補要筋 Gridへのデータ格納
    'Parameters    : Grid,Index
    'Return Value  : None
    '******************************************************************************
    Private Sub Get_Grid_Sdn_Hky_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer)

        Dim hri As Integer
        Dim itk As Integer
        hri = HRNm(Index).p(cmb_HR_Nm(Index))       '梁NO.数値取得

        ' Finds the position of the item equal to the diameter cell's text, reversing the lookup
        ' done in Set_Grid_Sdn_Hky_Data.
        For itk = 0 To Cmb_HTK40.Items.Count - 1
            If Grid.Rows(0).Cells(0).Value = Cmb_HTK40.Items(itk) Then
                Exit For
            End If
        Next itk
        ' If no item matched, the loop ran to completion and itk equals Cmb_HTK40.Items.Count, and
        ' that is the value stored.
        Blgdata.JBK.RC(Index).Hr(hri).HTK.TKei = itk
        Blgdata.JBK.RC(Index).Hr(hri).HTK.Cple = Val(Grid.Rows(1).Cells(0).Value)
        ' Angl is read from the hidden row 2.
        Blgdata.JBK.RC(Index).Hr(hri).HTK.Angl = Val(Grid.Rows(2).Cells(0).Value)
        Blgdata.JBK.RC(Index).Hr(hri).HTK.Pich = Val(Grid.Rows(3).Cells(0).Value)

    End Sub
    '******************************************************************************
    'Description   : @@@Comboboxの初期設定
    'Parameters    : Cmb as combobox;
    '              : sw                :0 before this setting Add "なし"
    'Return Value  : None
    '******************************************************************************
    Private Sub Set_Cmb_TKK(ByVal Cmb As AEC_ComboBox, ByVal sw As Integer)

        Cmb.Items.Clear()                       '初期化
        Cmb.Font = moFnt
        ' With sw = 0 the list starts with "なし", which moves every diameter down one place. "D10"
        ' then becomes item 2 instead of item 1, so a stored index into such a list depends on
        ' which sw built it.
        If sw = 0 Then
            Cmb.Items.Add("なし")               '選択肢を追加する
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
        ' The displayed text is always the first item, which is "なし" when sw = 0 and "D 6"
        ' otherwise, and the previous items are discarded by the Clear above.
        Cmb.Text = CStr(Cmb.Items(0))              '初期表示

    End Sub
    '******************************************************************************
    'Description   : 梁-配筋及び寸法データをタブ内の各コントロールに表示する
    'Parameters    : Index = Index
    'Return Value  :
    '******************************************************************************
    Public Sub Set_Grid_Hr_TKKSgn_Data(ByVal Index As Integer)
        ' Fills every per-beam control for the beam selected in cmb_HR_Nm(Index), and
        ' Get_Grid_Hr_TKKSgn_Data reads the same controls back in the same grouping.
        Dim ic, hri As Integer
        '-------------------------
        'Grid Display
        '-------------------------
        hri = HRNm(Index).p(cmb_HR_Nm(Index))       '梁NO.数値取得
        '主筋数
        For ic = 0 To 1
            ' Each main-bar grid GridofTKNm_Hr(ic) receives its own position ic and a fixed last
            ' argument of 0.
            Set_Grid_TKNum_Hr_Data(GridofTKNm_Hr(ic), Index, ic, 0)
        Next ic
        '配筋・断面定着　W
        Set_Grid_HrSgn_Data(Gridof_Hr_Sgn, Index)
        'せん断補要筋 
        Set_Grid_Sdn_Hky_Data(GridofSdn_Hky, Index)
        'かぶり
        Txt_gm03(0).Text = Format(Blgdata.JBK.RC(Index).Hr(hri).HKsm(0), "#0.000")
        ' Text boxes 0 to 3, 6 and 7 belong to the selected beam. Boxes 4 and 5 hold values of the
        ' whole RC(Index) record and are handled in SetTabData_Hri and GetTabData_Hri.
        Txt_gm03(1).Text = Format(Blgdata.JBK.RC(Index).Hr(hri).HKsm(1), "#0.000")
        '鉄筋間隔
        Txt_gm03(2).Text = Format(Blgdata.JBK.RC(Index).Hr(hri).HKss(0), "#0.000")
        Txt_gm03(3).Text = Format(Blgdata.JBK.RC(Index).Hr(hri).HKss(1), "#0.000")


        'スパン位置  
        Txt_gm03(6).Text = Format(Blgdata.JBK.RC(Index).Hr(hri).Stn_Pos, "##0.000")
        'スパン短期時の最大ひび割れ幅 
        Txt_gm03(7).Text = Format(Blgdata.JBK.RC(Index).Hr(hri).TGKs_bz, "##0.000")

        'フレーム表示
        '-----------------
        If Chk_gm033.Checked = False Then
            ' When Chk_gm033 is cleared the panel is only disabled, and its visibility stays as it
            ' was.
            Pnl_gm03.Enabled = False            'disable
        Else
            ' Otherwise the panel is shown only for the first Num(Index) × 2 beam indices. With
            ' Num(Index) = 3, hri 0 to 5 show it and hri 6 hides it.
            If hri <= (Blgdata.Num(Index) * 2 - 1) Then
                Pnl_gm03.Visible = True
            Else
                Pnl_gm03.Visible = False
            End If
            ' Editing in the panel is then allowed only when Chk_gm034 is checked.
            If Chk_gm034.Checked = False Then
                Pnl_gm03.Enabled = False
            Else
                Pnl_gm03.Enabled = True
            End If
        End If
        '-----------------------
        'Draw Hari
        '----------------------
        Draw_BK.DrawHari(Pic_bm, Pic_gm, GridofTKNm_Hr(0), GridofTKNm_Hr(1), Cmb_gm_Hr.Text)

    End Sub
    '******************************************************************************
    'Description   : 梁-配筋及び寸法データをタブ内の各コントロールから
    '              : 対応する格納バッファ（変数）に転送する
    'Parameters    : Index
    'Return Value  :
    '******************************************************************************
    Private Sub Get_Grid_Hr_TKKSgn_Data(ByVal Index As Integer)

        Dim ic, hri As Integer

        ' hri is computed before the grid reads, so the text boxes below are saved into the same
        ' beam as the grids.
        hri = HRNm(Index).p(cmb_HR_Nm(Index))       '梁NO.数値取得
        For ic = 0 To 1
            '主筋径・本数
            Get_Grid_TKNum_Hr_Data(GridofTKNm_Hr(ic), Index, ic)
        Next ic

        '配筋・断面定着　W 
        Get_Grid_HrSgn_Data(Gridof_Hr_Sgn, Index)

        'せん断補要筋 
        Get_Grid_Sdn_Hky_Data(GridofSdn_Hky, Index)

        'かぶり
        '--------------
        Blgdata.JBK.RC(Index).Hr(hri).HKsm(0) = Val(Txt_gm03(0).Text)
        Blgdata.JBK.RC(Index).Hr(hri).HKsm(1) = Val(Txt_gm03(1).Text)

        '鉄筋間隔
        '--------------
        Blgdata.JBK.RC(Index).Hr(hri).HKss(0) = Val(Txt_gm03(2).Text)
        Blgdata.JBK.RC(Index).Hr(hri).HKss(1) = Val(Txt_gm03(3).Text)


        'スパン位置  
        '--------------
        Blgdata.JBK.RC(Index).Hr(hri).Stn_Pos = Val(Txt_gm03(6).Text)


        'スパン短期時の最大ひび割れ幅 
        '---------------------
        Blgdata.JBK.RC(Index).Hr(hri).TGKs_bz = Val(Txt_gm03(7).Text)

    End Sub
    '******************************************************************************
    'Description   : 梁-タブデータの取得
    'Parameters    : None
    'Return Value  :
    '******************************************************************************
    Public Sub GetTabData_Hri()
        Dim ihri As Integer

        ' Every value below is written into the record at P_Index, so P_Index must still name the
        ' record whose data the controls show.
        ihri = P_Index

        '表示スパン位置
        '--------------
        If Chk_gm033.Checked = True Then
            ' Check boxes are stored as 1 when checked and 0 otherwise, and SetTabData_Hri treats
            ' any non-zero value as checked.
            Blgdata.JBK.RC(ihri).sw_Stn_St = 1
        Else
            Blgdata.JBK.RC(ihri).sw_Stn_St = 0
        End If
        'せん断補要筋 
        '--------------
        If Chk_gm034.Checked = True Then
            Blgdata.JBK.RC(ihri).sw_Stn_ds = 1
        Else
            Blgdata.JBK.RC(ihri).sw_Stn_ds = 0
        End If

        'Yロッドゲージ　B 
        '--------------
        Blgdata.JBK.RC(ihri).ShBAtsu = Val(Txt_gm03(4).Text)

        'リニアゲージ間隔   
        '--------------
        Blgdata.JBK.RC(ihri).ykk_Tgn = Val(Txt_gm03(5).Text)

        'コンクリート許容せん断応力 
        '--------------
        If Chk_TKK40.Checked = False Then
            Blgdata.JBK.RC(ihri).sw_TKK = 0
        Else
            Blgdata.JBK.RC(ihri).sw_TKK = 1
        End If

        'Ｊ算定方法
        '--------------
        If Opt_gmJ40(0).Checked = True Then
            ' Any state other than the first option being checked is saved as 1.
            Blgdata.JBK.RC(ihri).sw_J_Cal = 0
        Else
            Blgdata.JBK.RC(ihri).sw_J_Cal = 1
        End If

        '主筋径・本数,配筋・断面定着 W ,せん断補要筋 
        Call Get_Grid_Hr_TKKSgn_Data(ihri)

        'RC断面  Data格納
        Call Get_Grid_RC_Hr_Data(GridofRCJ_Sun, ihri)

        'RC地中  Data格納
        Call Get_Grid_RC_Jj_Data(GridofRCJ_Jju, ihri)

    End Sub
    '******************************************************************************
    'Description   : 梁-タブデータの設定
    'Parameters    : None
    'Return Value  :
    '******************************************************************************
    Public Sub SetTabData_Hri()
        Dim ihr As Integer
        ihr = P_Index

        ' Btn_gm0318 is shown whenever sw_RCJSbn is non-zero.
        If (sw_RCJSbn = 0) Then
            Btn_gm0318.Visible = False
        Else
            Btn_gm0318.Visible = True
        End If

        ' Each P_Index from 0 to 3 gives the button its own caption, and any other index leaves
        ' the previous caption in place.
        Select Case P_Index
            Case 0 : Btn_gm0319.Text = "法線平行方向２"
            Case 1 : Btn_gm0319.Text = "法線平行方向１"
            Case 2 : Btn_gm0319.Text = "法線直角方向２"
            Case 3 : Btn_gm0319.Text = "法線直角方向１"
            Case Else
        End Select

        '表示スパン位置Set
        '--------------
        Call Set_Cmb_gm_Hr(ihr, (Blgdata.JBK.RC(ihr).sw_Stn_St <> 0))
        ' Both check boxes are hidden here when sw_STN_HR is 0, but a non-zero value does not make
        ' them visible again.
        If sw_STN_HR = 0 Then
            Chk_gm033.Visible = False
            Chk_gm034.Visible = False
        End If
        ' The check state is set after Set_Cmb_gm_Hr, which receives the switch directly as a
        ' Boolean rather than reading the box.
        If Blgdata.JBK.RC(ihr).sw_Stn_St = 0 Then
            Chk_gm033.Checked = False
        Else
            Chk_gm033.Checked = True
        End If
        'せん断補要筋
        '--------------
        If Blgdata.JBK.RC(ihr).sw_Stn_ds = 0 Then
            Chk_gm034.Checked = False
        Else
            Chk_gm034.Checked = True
        End If


        'Yロッドゲージ　B 
        '--------------
        Txt_gm03(4).Text = Format(Blgdata.JBK.RC(ihr).ShBAtsu, "##0.000")
        'リニアゲージ間隔   
        '--------------
        Txt_gm03(5).Text = Format(Blgdata.JBK.RC(ihr).ykk_Tgn, "##0")

        'コンクリート許容せん断応力 
        '--------------
        If Blgdata.JBK.RC(ihr).sw_TKK = 0 Then
            Chk_TKK40.Checked = False
        Else
            Chk_TKK40.Checked = True
        End If

        'Ｊ算定方法
        '--------------
        If Blgdata.JBK.RC(ihr).sw_J_Cal = 0 Then
            ' sw_J_Cal 0 selects the first option and any other value selects the second, matching
            ' the save side in GetTabData_Hri.
            Opt_gmJ40(0).Checked = True
        Else
            Opt_gmJ40(1).Checked = True
        End If

        'RC断面  Data表示
        '-------------------------------------------
        Call Set_Grid_RC_Hr_Data(GridofRCJ_Sun, ihr)
        ' The two list grids are refilled for ihr, and each refill also calls its Draw_BK routine
        ' for the section or self-weight picture.
        Call Set_Grid_RC_Jj_Data(GridofRCJ_Jju, ihr)

        ' The beam drawing comes last, built from the main-bar grids and the current text of
        ' Cmb_gm_Hr.
        Draw_BK.DrawHari(Pic_bm, Pic_gm, GridofTKNm_Hr(0), GridofTKNm_Hr(1), Cmb_gm_Hr.Text)

        ' The self-weight grid is editable only when the second J option is checked. The state is
        ' set here from the loaded sw_J_Cal.
        GridofRCJ_Jju.Enabled = Opt_gmJ40(1).Checked

    End Sub
End Class
