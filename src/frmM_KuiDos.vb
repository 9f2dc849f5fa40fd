''' <summary>
''' Shows and edits the soil-layer table of one pile in a two-way grid of pile rows, and copies it
''' between those rows. The two combo boxes pick the row in each direction: a pick first saves the
''' grid into the old pile, then loads the new one. Every handler works on the shared index slot 3
''' of Include_Pile.KuHNum and kuiNum. SetTabData_Dos and GetTabData_Dos move the form-wide values
''' and copy switches to and from Include.Blgdata. ChkTabData_Dos compares them with a saved copy.
''' Set_Control_Dos must run first, because it fills the control arrays that the other methods
''' index.
''' </summary>
Public Class frmM_KuiDos
    ''' <summary>
    ''' Row pickers: index 0 picks the parallel-direction pile row, index 1 the perpendicular one.
    ''' Set_Cmb_gm_Dos fills both.
    ''' </summary>
    Dim Cmb_gm05() As ComboBox
    ''' <summary>
    ''' Copy-enable checkboxes. Their Checked state is stored as 0/1 in Include.Blgdata.sw_cpy_Dos
    ''' at the same index.
    ''' </summary>
    Public Chk_KC50() As CheckBox
    ''' <summary>
    ''' Panels whose Enabled state follows the checkbox of the same index in
    ''' Chk_gm0100_CheckedChanged.
    ''' </summary>
    Public Pnl_KC50() As Panel

    ''' <summary>
    ''' Alias of Cmb_gm0500, stepped by the first/previous/next/last buttons in Btn_gm0100_Click.
    ''' </summary>
    Dim Cmb_HH As ComboBox
    ''' <summary>
    ''' Alias of Cmb_gm0501, stepped by the buttons in Btn_gm0130_Click.
    ''' </summary>
    Dim Cmb_HT As ComboBox
    ''' <summary>
    ''' Combos indexed like Chk_KC50. When a box is cleared, the selection of the combo with the
    ''' same index is recorded in Nm_cpy_Dos.
    ''' </summary>
    Dim Cmb_DS() As ComboBox

    ''' <summary>
    ''' Must be assigned before Set_Control_Dos runs, because Set_Grid_Doso hands the reference it
    ''' holds at that moment to the grid as its help-message target. Txt_gm_Enter also writes into
    ''' it.
    ''' </summary>
    Public ToolStripStatusLabel1 As ToolStripStatusLabel

    Private Sub FrmM_KuiDos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Setup entry point. Until it runs, Cmb_gm05, Chk_KC50, Pnl_KC50 and Cmb_DS are Nothing, and
    ''' every method that indexes them would fail.
    ''' </summary>
    Public Sub Set_Control_Dos()
        Dim i As Integer
        ' ReDim with upper bound 1 gives two slots, one per direction.
        ReDim Cmb_gm05(1)
        ReDim Chk_KC50(1)
        ReDim Pnl_KC50(1)

        i = 0
        Cmb_gm05(i) = Cmb_gm0500
        Chk_KC50(i) = Chk_gm0500
        Pnl_KC50(i) = Pnl_gm0500
        i += 1
        Cmb_gm05(i) = Cmb_gm0501
        Chk_KC50(i) = Chk_gm0501
        Pnl_KC50(i) = Pnl_gm0501

        Txt_gm0500.Font = Include.moFnt
        Txt_gm0501.Font = Include.moFnt
        Txt_gm0502.Font = Include.moFnt

        Set_Grid_Doso(GridofDoso)

        ' Setting Checked to True raises Chk_gm0100_CheckedChanged for any box that was unchecked,
        ' so sw_cpy_Dos is set to 1 here as a side effect.
        For i = 0 To Chk_KC50.Length - 1
            Chk_KC50(i).Checked = True
        Next

        ReDim Cmb_DS(1)
        Cmb_DS(0) = Cmb_gm0500
        Cmb_DS(1) = Cmb_gm0501

        Cmb_HH = Cmb_gm0500
        Cmb_HT = Cmb_gm0501
    End Sub

    ''' <summary>
    ''' Fixes the grid's layout to 9 columns and 20 rows, each with its data names, headers, help
    ''' texts and number formats.
    ''' </summary>
    Private Sub Set_Grid_Doso(Grid As AEC_GRID)
        Dim i As Integer

        Grid.AEC_LineMenuFlag = True ' CSV出力入力用、行コピー、貼付のイベントを発生させるにはTrue、使用しない場合False


        '　■■ 行数、列数 ■■
        Grid.Set_GridofRowCount_TxtAll(9)

        ' Column 4 takes only ○ or ×, which Set_Grid_Doso_Data and Get_Grid_Doso_Data map to and
        ' from SijiSW. Column 5 takes the method numbers 1 to 6 stored in khCal.
        Grid.Set_GridofCol_ComboBox(4, "○|×", 0)
        Grid.Set_GridofCol_ComboBox(5, "1|2|3|4|5|6", 0)

        ' Name keeps these identifiers. The DataPropertyName set here is replaced by the
        ' assignments further down, so those later values are the ones left in effect.
        Grid.Columns(0).DataPropertyName = "I_HYOKO"
        Grid.Columns(0).Name = "I_HYOKO"
        Grid.Columns(1).DataPropertyName = "I_NENCO"
        Grid.Columns(1).Name = "I_NENCO"
        Grid.Columns(2).DataPropertyName = "I_NENKZ"
        Grid.Columns(2).Name = "I_NENKZ"
        Grid.Columns(3).DataPropertyName = "I_NENKJ"
        Grid.Columns(3).Name = "I_NENKJ"
        Grid.Columns(4).DataPropertyName = "I_SIJKN"
        Grid.Columns(4).Name = "I_SIJKN"
        Grid.Columns(5).DataPropertyName = "I_KHCAL"
        Grid.Columns(5).Name = "I_KHCAL"
        Grid.Columns(6).DataPropertyName = "I_NDCHI"
        Grid.Columns(6).Name = "I_NDCHI"
        Grid.Columns(7).DataPropertyName = "I_KHDAT"
        Grid.Columns(7).Name = "I_KHDAT"
        Grid.Columns(8).DataPropertyName = "I_EODAT"
        Grid.Columns(8).Name = "I_EODAT"

        Grid.Columns(0).HeaderText = "層上限の標高(m)"
        Grid.Columns(1).HeaderText = "粘着力" & vbCr & "C₀(kN/m²)"
        Grid.Columns(2).HeaderText = "粘着勾配" & vbCr & "k(kN/m³)"
        Grid.Columns(3).HeaderText = "粘着基準" & vbCr & "高 (m)"
        Grid.Columns(4).HeaderText = "周面摩擦"
        Grid.Columns(5).HeaderText = "Kh値の　計算方法"
        Grid.Columns(6).HeaderText = "N値(回)"
        Grid.Columns(7).HeaderText = "Kh" & vbCr & "(kN/m³)"
        Grid.Columns(8).HeaderText = "E0" & vbCr & "(kN/m²)"

        Grid.Columns(0).DataPropertyName = "層上限標高"
        Grid.Columns(1).DataPropertyName = "粘着力"
        Grid.Columns(2).DataPropertyName = "粘着勾配"
        Grid.Columns(3).DataPropertyName = "粘着基準高"
        Grid.Columns(4).DataPropertyName = "周面摩擦"
        Grid.Columns(5).DataPropertyName = "Kh値の計算方法"
        Grid.Columns(6).DataPropertyName = "N値"
        Grid.Columns(7).DataPropertyName = "Kh"
        Grid.Columns(8).DataPropertyName = "E0"

        '---------------------
        '見出し
        '---------------------
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        '----------------------------------------------------------------------
        '列ヘッダー
        '----------------------------------------------------------------------
        Grid.StandardTab = True
        ' The 40-pixel header height and the 75-pixel column width below also feed the size
        ' computation at the end.
        Grid.ColumnHeadersHeight = 40
        For i = 0 To Grid.ColumnCount - 1
            Grid.Columns(i).Width = 75
            Grid.Columns(i).DefaultCellStyle.Font = Include.moFnt
        Next

        '----------------------------------------------------------------------
        '行セル
        '----------------------------------------------------------------------
        Grid.RowCount = 20 '全行表示するため
        ' Every row gets the same fixed 21-pixel height, which the grid-height formula below
        ' assumes.
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 21
        Next i

        '-------------
        '行ヘッダー
        '-------------
        Grid.RowHeadersWidth = 50
        Grid.BorderStyle = BorderStyle.None

        ' Sizes the grid to show every cell without scrolling. Width is 50 + 9 × 75 = 725, and
        ' height is 40 + 20 × 21 = 460.
        Grid.Width = Grid.RowHeadersWidth + (Grid.ColumnCount * 75) + 0
        Grid.Height = Grid.ColumnHeadersHeight + (Grid.RowCount * 21) + 0

        ' One help text per column, keyed by column index with second index 0. The grid shows them
        ' in the status label set just below.
        Grid.AEC_HelpMsgTxt(0, 0) = "土層の上限の標高を入力します"
        Grid.AEC_HelpMsgTxt(1, 0) = "粘土層の粘着基準線での粘着力（kN/m²）を入力します"
        Grid.AEC_HelpMsgTxt(2, 0) = "粘土層の粘着勾配(kN/m³)を入力します"
        Grid.AEC_HelpMsgTxt(3, 0) = "粘土層の粘着力基準高（m）を入力します"
        Grid.AEC_HelpMsgTxt(4, 0) = "支持力の検討、負の周面摩擦の検討時の周面摩擦の作用を指定します"
        Grid.AEC_HelpMsgTxt(5, 0) = "地盤反力係数の計算方法を指定します"
        Grid.AEC_HelpMsgTxt(6, 0) = "土層のN値を入力します"
        Grid.AEC_HelpMsgTxt(7, 0) = "横方向地盤反力係数（kN/m³）を入力します（Kh値直接入力を指定した場合に使用）"
        Grid.AEC_HelpMsgTxt(8, 0) = "地盤の変形係数（kN/m²）を入力します（E0→Kh値（道路橋示方書）を指定した場合に使用）"

        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True

        ' Display formats per column: three decimals for elevation and cohesion values, one
        ' decimal for the N value, Kh and E0. The combo columns 4 and 5 get none.
        Grid.Set_KetaMoji(0, "#0.000", True)
        Grid.Set_KetaMoji(1, "#0.000", True)
        Grid.Set_KetaMoji(2, "#0.000", True)
        Grid.Set_KetaMoji(3, "#0.000", True)
        Grid.Set_KetaMoji(6, "#0.0", True)
        Grid.Set_KetaMoji(7, "#0.0", True)
        Grid.Set_KetaMoji(8, "#0.0", True)

        Grid.Set_CellTVal(7, 5, "2")
        Grid.Set_CellTVal(7, 5, "3")
        Grid.Set_CellTVal(7, 5, "4")
        Grid.Set_CellTVal(7, 5, "5")
        Grid.Set_CellTVal(7, 5, "6")

        Grid.Set_CellTVal(8, 5, "1")
        Grid.Set_CellTVal(8, 5, "2")
        Grid.Set_CellTVal(8, 5, "3")
        Grid.Set_CellTVal(8, 5, "4")
        Grid.Set_CellTVal(8, 5, "6")

        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True

    End Sub

    ''' <summary>
    ''' Loads the grid from the layers of the pile picked by KuHNum(3) and kuiNum(3). The layer
    ''' arrays are 1-based, so layer i goes to grid row i − 1. Both indices must be valid, because
    ''' they are used without checks.
    ''' </summary>
    Public Sub Set_Grid_Doso_Data(Grid As AEC_GRID)
        Dim i, j As Integer

        For i = 1 To Include_Pile.Pile(Include_Pile.KuHNum(3)).KRow(Include_Pile.kuiNum(3)).Doso.Np
            j = i - 1
            ' The row header shows the 1-based layer number as plain text, for example "1".
            Grid.Rows(j).HeaderCell.Value = Format(i, "")
            Grid.Rows(j).Cells(0).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(3)).KRow(Include_Pile.kuiNum(3)).Doso.Hyoko(i), "#0.000")
            Grid.Rows(j).Cells(1).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(3)).KRow(Include_Pile.kuiNum(3)).Doso.C0(i), "#0.000")
            Grid.Rows(j).Cells(2).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(3)).KRow(Include_Pile.kuiNum(3)).Doso.kz(i), "#0.000")
            Grid.Rows(j).Cells(3).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(3)).KRow(Include_Pile.kuiNum(3)).Doso.CKjun(i), "#0.000")
            ' SijiSW values 0, 1 and 2 all show as ○, and anything else shows as ×.
            ' Get_Grid_Doso_Data writes ○ back as 0 and × as 3, so a stored 1 or 2 becomes 0 after
            ' a save.
            Select Case Include_Pile.Pile(Include_Pile.KuHNum(3)).KRow(Include_Pile.kuiNum(3)).Doso.SijiSW(i)
                Case 0, 1, 2
                    Grid.Rows(j).Cells(4).Value = "○"    'maru
                Case Else
                    Grid.Rows(j).Cells(4).Value = "×"    'batu
            End Select
            ' A stored khCal of 0 is replaced with 1 in the model itself, not just on screen, so
            ' the combo column always shows a value from its 1–6 list.
            If Include_Pile.Pile(Include_Pile.KuHNum(3)).KRow(Include_Pile.kuiNum(3)).Doso.khCal(i) = 0 Then
                Include_Pile.Pile(Include_Pile.KuHNum(3)).KRow(Include_Pile.kuiNum(3)).Doso.khCal(i) = 1
            End If
            Grid.Rows(j).Cells(5).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(3)).KRow(Include_Pile.kuiNum(3)).Doso.khCal(i), "0")
            Grid.Rows(j).Cells(6).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(3)).KRow(Include_Pile.kuiNum(3)).Doso.N0(i), "#0.0")
            Grid.Rows(j).Cells(7).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(3)).KRow(Include_Pile.kuiNum(3)).Doso.KH(i), "#0.0")
            Grid.Rows(j).Cells(8).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(3)).KRow(Include_Pile.kuiNum(3)).Doso.E0(i), "#0.0")
        Next

        ' Starts at Np, the first grid row with no layer. For example, Np = 3 fills rows 0 to 2
        ' and blanks rows 3 to 19, so no data from a previously shown pile remains.
        For i = Include_Pile.Pile(Include_Pile.KuHNum(3)).KRow(Include_Pile.kuiNum(3)).Doso.Np To Grid.RowCount - 1
            Grid.Rows(i).HeaderCell.Value = " "
            For j = 0 To Grid.ColumnCount - 1
                Grid.Rows(i).Cells(j).Value = ""
            Next
        Next

        Grid.Set_GridofCellEditData()
        Grid.ClearSelection()
        ' Setting CurrentCell to (0,0) and then clearing the selection moves the caret to the top
        ' without showing a highlighted cell or row.
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False

        ' Passes the layer count and the current pile indices to the grid before
        ' HighlightGridErrorBackColor runs.
        Grid.AEC_RowCount = Include_Pile.Pile(Include_Pile.KuHNum(3)).KRow(Include_Pile.kuiNum(3)).Doso.Np
        Grid.Dsp_Grid_IdxC = Include_Pile.KuHNum(3)
        Grid.Dsp_Grid_IdxR = Include_Pile.kuiNum(3)
        Grid.HighlightGridErrorBackColor()

    End Sub

    ''' <summary>
    ''' Writes the grid back into the layers of the pile picked by KuHNum(3) and kuiNum(3). It does
    ''' nothing if either index is negative.
    ''' </summary>
    Public Sub Get_Grid_Doso_Data(Grid As AEC_GRID)
        Dim i, j As Integer
        Dim N0 As Integer

        N0 = 0
        ' Commits any cell still in edit mode, so its typed text is included in the read below.
        Grid.EndEdit()

        If Include_Pile.kuiNum(3) >= 0 And Include_Pile.KuHNum(3) >= 0 Then
            ' The layer count is the number of consecutive rows from the top with a non-empty
            ' column 0. If rows 0 and 1 are filled, row 2 is empty and row 3 is filled, N0 = 2 and
            ' row 3 is ignored.
            For i = 0 To Grid.RowCount - 1
                If Grid.Rows(i).Cells(0).Value <> "" Then
                    N0 += 1
                Else
                    Exit For
                End If
            Next

            If N0 <> Include_Pile.Pile(Include_Pile.KuHNum(3)).KRow(Include_Pile.kuiNum(3)).Doso.Np Then
                Include_Pile.Pile(Include_Pile.KuHNum(3)).KRow(Include_Pile.kuiNum(3)).Doso.Np = N0
            End If
            ' Only the first Np rows are read. Layer slots above Np keep whatever values they held
            ' before. Val turns non-numeric text into 0.
            For i = 1 To Include_Pile.Pile(Include_Pile.KuHNum(3)).KRow(Include_Pile.kuiNum(3)).Doso.Np
                j = i - 1
                Include_Pile.Pile(Include_Pile.KuHNum(3)).KRow(Include_Pile.kuiNum(3)).Doso.Hyoko(i) = Val(Grid.Rows(j).Cells(0).Value)
                Include_Pile.Pile(Include_Pile.KuHNum(3)).KRow(Include_Pile.kuiNum(3)).Doso.C0(i) = Val(Grid.Rows(j).Cells(1).Value)
                Include_Pile.Pile(Include_Pile.KuHNum(3)).KRow(Include_Pile.kuiNum(3)).Doso.kz(i) = Val(Grid.Rows(j).Cells(2).Value)
                Include_Pile.Pile(Include_Pile.KuHNum(3)).KRow(Include_Pile.kuiNum(3)).Doso.CKjun(i) = Val(Grid.Rows(j).Cells(3).Value)
                If Grid.Rows(j).Cells(4).Value = "○" Then    'maru
                    Include_Pile.Pile(Include_Pile.KuHNum(3)).KRow(Include_Pile.kuiNum(3)).Doso.SijiSW(i) = 0
                Else    'batu
                    Include_Pile.Pile(Include_Pile.KuHNum(3)).KRow(Include_Pile.kuiNum(3)).Doso.SijiSW(i) = 3
                End If
                Include_Pile.Pile(Include_Pile.KuHNum(3)).KRow(Include_Pile.kuiNum(3)).Doso.khCal(i) = Val(Grid.Rows(j).Cells(5).Value)
                Include_Pile.Pile(Include_Pile.KuHNum(3)).KRow(Include_Pile.kuiNum(3)).Doso.N0(i) = Val(Grid.Rows(j).Cells(6).Value)
                Include_Pile.Pile(Include_Pile.KuHNum(3)).KRow(Include_Pile.kuiNum(3)).Doso.KH(i) = Val(Grid.Rows(j).Cells(7).Value)
                Include_Pile.Pile(Include_Pile.KuHNum(3)).KRow(Include_Pile.kuiNum(3)).Doso.E0(i) = Val(Grid.Rows(j).Cells(8).Value)

            Next

        End If
    End Sub


    ''' <summary>
    ''' Saves the grid first, then the three text boxes and the two copy switches. The combo indices
    ''' are stored as they are, without checks.
    ''' </summary>
    Public Sub GetTabData_Dos()

        Get_Grid_Doso_Data(GridofDoso)

        Include.Blgdata.Kihon.Bunbo = Val(Txt_gm0500.Text)
        Include.Blgdata.Kihon.alf(0) = Val(Txt_gm0501.Text)
        Include.Blgdata.Kihon.alf(1) = Val(Txt_gm0502.Text)

        If Chk_KC50(0).Checked = False Then
            Include.Blgdata.sw_cpy_Dos(0) = 0
        Else
            Include.Blgdata.sw_cpy_Dos(0) = 1
        End If
        If Chk_KC50(1).Checked = False Then
            Include.Blgdata.sw_cpy_Dos(1) = 0
        Else
            Include.Blgdata.sw_cpy_Dos(1) = 1
        End If

        Include.Blgdata.Nm_cpy_Dos(0) = Cmb_gm0500.SelectedIndex
        Include.Blgdata.Nm_cpy_Dos(1) = Cmb_gm0501.SelectedIndex
    End Sub

    ''' <summary>
    ''' Decides whether panels 0502 and 0503 are usable. They are enabled only for an opened file in
    ''' which at least one pile has a layer. If no pile has layers, FILE_NEW_FLG is set to 1 and
    ''' CalculateKuiPos later sets it back. After that the method fills the grid and the controls
    ''' from Include.Blgdata.
    ''' </summary>
    Public Sub SetTabData_Dos()
        Dim i, j, knt As Integer

        If frmMain.FILE_NEW_FLG = 0 Then
            knt = 0
            ' Piles are indexed 1..KuiCount(0) by 1..KuiCount(1), the same 1-based layout used by
            ' the copy and calculation loops.
            For i = 1 To Include.Blgdata.Kihon.KuiCount(0)
                For j = 1 To Include.Blgdata.Kihon.KuiCount(1)
                    If Include_Pile.Pile(i).KRow(j).Doso.Np > 0 Then knt += 1
                Next j
            Next i

            If knt > 0 Then
                Pnl_gm0502.Enabled = True
                Pnl_gm0503.Enabled = True
            Else
                frmMain.FILE_NEW_FLG = 1
                Pnl_gm0502.Enabled = False
                Pnl_gm0503.Enabled = False
            End If
        Else
            Pnl_gm0502.Enabled = False
            Pnl_gm0503.Enabled = False
        End If
        Set_Grid_Doso_Data(GridofDoso)

        Txt_gm0500.Text = Format(Include.Blgdata.Kihon.Bunbo, "#0.0")
        Txt_gm0501.Text = Format(Include.Blgdata.Kihon.alf(0), "#0.0")
        Txt_gm0502.Text = Format(Include.Blgdata.Kihon.alf(1), "#0.0")

        If Include.Blgdata.sw_cpy_Dos(0) = 0 Then
            Chk_KC50(0).Checked = False
        Else
            Chk_KC50(0).Checked = True
        End If
        If Include.Blgdata.sw_cpy_Dos(1) = 0 Then
            Chk_KC50(1).Checked = False
        Else
            Chk_KC50(1).Checked = True
        End If

        ' A stored combo index is used only if it is below the item count. Otherwise the first row
        ' is selected. Changing SelectedIndex raises the matching SelectedIndexChanged handler.
        If Cmb_gm0500.Items.Count > Include.Blgdata.Nm_cpy_Dos(0) Then
            Cmb_gm0500.SelectedIndex = Include.Blgdata.Nm_cpy_Dos(0)
        Else
            Cmb_gm0500.SelectedIndex = 0
        End If
        If Cmb_gm0501.Items.Count > Include.Blgdata.Nm_cpy_Dos(1) Then
            Cmb_gm0501.SelectedIndex = Include.Blgdata.Nm_cpy_Dos(1)
        Else
            Cmb_gm0501.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Returns -1 at the first difference from the Chk_Blg and CKui copies, otherwise 0.
    ''' Nm_cpy_Dos is not compared.
    ''' </summary>
    Public Function ChkTabData_Dos() As Integer
        ' Scalars and copy switches are always compared. Layer data is compared only when the pile
        ' grid has the same size in both copies.
        ChkTabData_Dos = 0
        Dim j, i, i0 As Integer

        If Include.Blgdata.Kihon.Bunbo <> Include.Chk_Blg.Kihon.Bunbo Then ChkTabData_Dos = -1

        For j = 0 To 1
            If Include.Blgdata.Kihon.alf(j) <> Include.Chk_Blg.Kihon.alf(j) Then ChkTabData_Dos = -1
        Next


        If Include.Blgdata.Kihon.KuiCount(0) = Include.Chk_Blg.Kihon.KuiCount(0) And
            Include.Blgdata.Kihon.KuiCount(1) = Include.Chk_Blg.Kihon.KuiCount(1) Then
            Dim N0, Nd As Integer
            For j = 1 To Include.Blgdata.Kihon.KuiCount(0)
                For i = 1 To Include.Blgdata.Kihon.KuiCount(1)
                    ' Pile vs CKui: when the layer counts differ, the layer values are not
                    ' compared at all. When the counts match, each of the Nd layers is compared
                    ' field by field with exact equality.
                    Nd = Include_Pile.Pile(j).KRow(i).Doso.Np
                    N0 = Include_Pile.CKui(j).KRow(i).Doso.Np
                    If N0 <> Nd Then
                        ChkTabData_Dos = -1
                    Else
                        For i0 = 1 To Nd
                            If Include_Pile.Pile(j).KRow(i).Doso.Hyoko(i0) <> Include_Pile.CKui(j).KRow(i).Doso.Hyoko(i0) Then
                                ChkTabData_Dos = -1
                            End If
                            If Include_Pile.Pile(j).KRow(i).Doso.C0(i0) <> Include_Pile.CKui(j).KRow(i).Doso.C0(i0) Then
                                ChkTabData_Dos = -1
                            End If
                            If Include_Pile.Pile(j).KRow(i).Doso.CKjun(i0) <> Include_Pile.CKui(j).KRow(i).Doso.CKjun(i0) Then
                                ChkTabData_Dos = -1
                            End If
                            If Include_Pile.Pile(j).KRow(i).Doso.kz(i0) <> Include_Pile.CKui(j).KRow(i).Doso.kz(i0) Then
                                ChkTabData_Dos = -1
                            End If
                            If Include_Pile.Pile(j).KRow(i).Doso.SijiSW(i0) <> Include_Pile.CKui(j).KRow(i).Doso.SijiSW(i0) Then
                                ChkTabData_Dos = -1
                            End If
                            If Include_Pile.Pile(j).KRow(i).Doso.khCal(i0) <> Include_Pile.CKui(j).KRow(i).Doso.khCal(i0) Then
                                ChkTabData_Dos = -1
                            End If
                            If Include_Pile.Pile(j).KRow(i).Doso.N0(i0) <> Include_Pile.CKui(j).KRow(i).Doso.N0(i0) Then
                                ChkTabData_Dos = -1
                            End If
                            If Include_Pile.Pile(j).KRow(i).Doso.KH(i0) <> Include_Pile.CKui(j).KRow(i).Doso.KH(i0) Then
                                ChkTabData_Dos = -1
                            End If
                            If Include_Pile.Pile(j).KRow(i).Doso.E0(i0) <> Include_Pile.CKui(j).KRow(i).Doso.E0(i0) Then
                                ChkTabData_Dos = -1
                            End If
                            ' These three Exit For checks stop each loop level as soon as a
                            ' difference is found.
                            If ChkTabData_Dos = -1 Then Exit For
                        Next
                    End If
                    If ChkTabData_Dos = -1 Then Exit For
                Next
                If ChkTabData_Dos = -1 Then Exit For
            Next

        End If

        ' The copy switches are checked even when a difference was already found above. The result
        ' stays −1 in any case.
        For i = 0 To 1
            If Include.Blgdata.sw_cpy_Dos(i) <> Include.Chk_Blg.sw_cpy_Dos(i) Then ChkTabData_Dos = -1
        Next

    End Function

    ''' <summary>
    ''' Rebuilds both pickers with one entry per pile row. Each entry is an eight-character prefix
    ''' followed by the number from StrTool.ValToStr. The SelectedIndexChanged handlers read that
    ''' number back from character 9.
    ''' </summary>
    Public Sub Set_Cmb_gm_Dos()
        Dim j, i As Integer

        For j = 0 To 1
            Cmb_gm05(j).Items.Clear()
            If j = 0 Then
                For i = 1 To Include.Blgdata.Kihon.KuiCount(0)
                    Cmb_gm05(j).Items.Add("法線平行方向 杭" & StrTool.ValToStr(i, "#0", 4) & "列目")
                Next
            Else
                For i = 1 To Include.Blgdata.Kihon.KuiCount(1)
                    Cmb_gm05(j).Items.Add("法線直角方向 杭" & StrTool.ValToStr(i, "#0", 4) & "列目")
                Next
            End If

            ' Selecting entry 0 raises the SelectedIndexChanged handler. KuH_Mj and Kui_Mj are
            ' then set to the shown text, so a later pick can tell whether the row actually
            ' changed.
            Cmb_gm05(j).SelectedIndex = 0
            If j = 0 Then
                Include_Pile.KuH_Mj(3) = Cmb_gm05(j).Text
            Else
                Include_Pile.Kui_Mj(3) = Cmb_gm05(j).Text
            End If
        Next

    End Sub


    ''' <summary>
    ''' Handles a new parallel-direction pick. It saves the grid into the previously shown pile,
    ''' parses the new row number into KuHNum(3), reloads the grid, and refreshes the drawing and
    ''' model views that are switched on.
    ''' </summary>
    Private Sub Cmb_gmHoH_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm0500.SelectedIndexChanged
        Dim Cmb As ComboBox
        Dim idx As Integer

        Cmb = DirectCast(sender, ComboBox)
        ' Slot 3 is the slot Set_Grid_Doso_Data and Get_Grid_Doso_Data always use.
        idx = 3

        Include.Moji = Cmb.Text
        ' At this point KuH_Mj and KuHNum still describe the old pick. Saving here stores the
        ' edits into the pile being left, before KuHNum moves on. Skipping the save would lose
        ' those edits.
        If Include.Moji <> Include_Pile.KuH_Mj(idx) And Include_Pile.KuH_Mj(idx) <> "" And Include_Pile.KuHNum(idx) >= 1 Then
            If Include.Kui_P(0) >= Include_Pile.KuHNum(idx) Then
                Get_Grid_Doso_Data(GridofDoso)
            End If
        End If

        If Include.Kui_P(0) >= Include_Pile.KuHNum(idx) Or Include_Pile.KuHNum(idx) >= 1 Then
            ' Mid(…, 9, 4) takes the four characters after the eight-character prefix written by
            ' Set_Cmb_gm_Dos, and Trim removes padding. CInt raises an exception if the result is
            ' not a number, for example on empty combo text.
            Include.Moji = Mid(Include.Moji, 9, 4)
            Include.Moji = Trim(Include.Moji)
            Include_Pile.KuHNum(idx) = CInt(Include.Moji)
        Else
            Include_Pile.KuHNum(idx) = 1
        End If

        ' The grid is reloaded only when the other index is non-negative, because both indices
        ' pick the pile.
        If Include_Pile.kuiNum(idx) >= 0 Then
            Set_Grid_Doso_Data(GridofDoso)
            Include_Pile.KuH_Mj(idx) = Cmb.Text

            ' Any exception raised while refreshing the pile-position or model display is caught
            ' and ignored, so the selection change itself still completes.
            Try
                If frmMain.MenuItem_Dsp_KuiPos.Checked = True And Draw_BK.Sel_TabC_Index >= 0 Then
                    frmMain.frmDsp_Show(True, True)
                    If Include.sw_KntPos <> 0 Then
                        frmBKDsp.Get_KuiPos_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index)
                    Else
                        frmBKDsp.Dsp_Clear()
                    End If
                End If

                If frmMain.MenuItem_Dsp_Moshiki.Checked = True Then
                    frmMain.frmDsp_Show(True, True)
                    If Include.sw_KntPos <> 0 Then
                        frmMSK.Get_Sanbashi_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index, -1, -1)
                    End If
                End If
            Catch ex As Exception

            End Try

        End If


    End Sub

    ''' <summary>
    ''' Same flow as the parallel-direction handler, applied to the perpendicular picker. It uses
    ''' Kui_P(1), kuiNum(3) and Kui_Mj(3).
    ''' </summary>
    Private Sub Cmb_gmHoT_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm0501.SelectedIndexChanged
        Dim Cmb As ComboBox
        Dim idx As Integer

        Cmb = DirectCast(sender, ComboBox)
        idx = 3

        Include.Moji = Cmb.Text
        ' The save before switching uses the old kuiNum, so edits land in the pile being left.
        If Include.Moji <> Include_Pile.Kui_Mj(idx) And Include_Pile.Kui_Mj(idx) <> "" And Include_Pile.kuiNum(idx) >= 1 Then
            If Include.Kui_P(1) >= Include_Pile.kuiNum(idx) Then
                Get_Grid_Doso_Data(GridofDoso)
            End If
        End If

        If Include.Kui_P(1) >= Include_Pile.kuiNum(idx) Or Include_Pile.kuiNum(idx) >= 1 Then
            Include.Moji = Mid(Include.Moji, 9, 4)
            Include.Moji = Trim(Include.Moji)
            Include_Pile.kuiNum(idx) = CInt(Include.Moji)
        Else
            Include_Pile.kuiNum(idx) = 1
        End If

        If Include_Pile.KuHNum(idx) >= 0 Then
            Set_Grid_Doso_Data(GridofDoso)
            Include_Pile.Kui_Mj(idx) = Cmb.Text

            Try
                If frmMain.MenuItem_Dsp_KuiPos.Checked = True And Draw_BK.Sel_TabC_Index >= 0 Then
                    frmMain.frmDsp_Show(True, True)
                    If Include.sw_KntPos <> 0 Then
                        frmBKDsp.Get_KuiPos_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index)
                    Else
                        frmBKDsp.Dsp_Clear()
                    End If
                End If

                If frmMain.MenuItem_Dsp_Moshiki.Checked = True Then
                    frmMain.frmDsp_Show(True, True)
                    If Include.sw_KntPos <> 0 Then
                        frmMSK.Get_Sanbashi_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index, -1, -1)
                    End If
                End If
            Catch ex As Exception

            End Try
        End If

    End Sub


    ''' <summary>
    ''' Copies layers in bulk after a yes/no prompt. Button 0521 copies each perpendicular entry of
    ''' the current parallel row into every other parallel row. Button 0522 copies the current pile
    ''' into every other perpendicular position of the same parallel row.
    ''' </summary>
    Private Sub Btn_gm0521_Click(sender As Object, e As EventArgs) Handles Btn_gm0522.Click, Btn_gm0521.Click
        Dim Btn As Button
        Dim No, idx, sel As Integer


        Btn = DirectCast(sender, Button)
        ' The number comes from the name from character 7 on. For example, Btn_gm0521 gives
        ' "0521", so No = 521 − 521 = 0, and Btn_gm0522 gives No = 1.
        No = Val(Mid(Btn.Name, 7)) - 521
        Include.Title = "データのコピー"
        If No = 0 Then
            Include.Msg = "選択している杭列での土層データを" & vbCr &
                        "各法線平行方向杭列の土層データにコピーします" & vbCr &
                        "よろしいですか？"
        Else
            Include.Msg = "現在表示している土層データを" & vbCr &
                       "法線直角方向の杭の土層データにコピーします" & vbCr &
                       "よろしいですか？"
        End If
        sel = AS_MSG_BOX.AS_MSG(Include.Msg, vbQuestion + vbYesNo, Include.Title, Nothing)
        If sel <> vbYes Then Exit Sub

        ' 現在表示している杭列番号をインプット
        Include.Moji = Cmb_gm0500.Text
        Include.Moji = Mid(Include.Moji, 9, 4)
        Include.Moji = Trim(Include.Moji)
        Include_Pile.KuHNum(3) = CInt(Include.Moji)
        Include.Moji = Cmb_gm0501.Text
        Include.Moji = Mid(Include.Moji, 9, 4)
        Include.Moji = Trim(Include.Moji)
        Include_Pile.kuiNum(3) = CInt(Include.Moji)
        Get_Grid_Doso_Data(GridofDoso)

        Select Case No
            Case 0    '平行方向一括
                ' Needs at least two parallel rows, since the source row itself is skipped. No is
                ' reused as the perpendicular loop counter, so entry No of the source row goes to
                ' entry No of each target row.
                If Include.Blgdata.Kihon.KuiCount(0) > 1 And Include.Blgdata.Kihon.KuiCount(1) >= 1 Then
                    For idx = 1 To Include.Blgdata.Kihon.KuiCount(0)
                        If idx <> Include_Pile.KuHNum(3) Then
                            For No = 1 To Include.Blgdata.Kihon.KuiCount(1)
                                Include_Pile.Pile(idx).KRow(No).Copy_Pile_DsoData(Include_Pile.Pile(Include_Pile.KuHNum(3)).KRow(No))
                            Next
                        End If
                    Next
                End If
            Case 1    '直角方向一括

                ' Runs only if the shown pile has at least one layer, so an empty table is never
                ' copied over the others.
                If Include.Blgdata.Kihon.KuiCount(1) > 1 AndAlso Include_Pile.Pile(Include_Pile.KuHNum(3)).KRow(Include_Pile.kuiNum(3)).Doso.Np > 0 Then
                    For No = 1 To Include.Blgdata.Kihon.KuiCount(1)
                        If No <> Include_Pile.kuiNum(3) Then
                            Include_Pile.Pile(Include_Pile.KuHNum(3)).KRow(No).Copy_Pile_DsoData(Include_Pile.Pile(Include_Pile.KuHNum(3)).KRow(Include_Pile.kuiNum(3)))
                        End If
                    Next

                End If

        End Select

        If frmMain.MenuItem_Dsp_Moshiki.Checked = True Then
            frmMain.frmDsp_Show(True, True)
            If Include.sw_KntPos <> 0 Then
                frmMSK.Get_Sanbashi_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index, -1, -1)
            End If
        End If


    End Sub


    Private Sub GridofDoso_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GridofDoso.CellEndEdit
        ' 概要 : 土質条件グリッドのセル内編集を終了したときに呼ばれるイベント
        ' @param
        '       sender   (I/) オブジェクト
        '       e        (I/) セルイベント引数

        Get_Grid_Doso_Data(GridofDoso)

        ' The edit was already saved into the current pile by the call above, so the model redraw
        ' uses the new value.
        If frmMain.MenuItem_Dsp_Moshiki.Checked = True Then
            frmMain.frmDsp_Show(True, True)
            If Include.sw_KntPos <> 0 Then
                frmMSK.Get_Sanbashi_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index, -1, -1)
            End If
        End If
    End Sub


    ''' <summary>
    ''' The name encodes the group and the index. For Chk_gm0501, character 8 is "5" and character
    ''' 10 is "1", so No = 5 and i = 1.
    ''' </summary>
    Private Sub Chk_gm0100_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_gm0501.CheckedChanged, Chk_gm0500.CheckedChanged
        Dim Chk As CheckBox
        Dim i, No As Integer

        Chk = DirectCast(sender, CheckBox)
        No = Val(Mid(Chk.Name, 8, 1))
        i = Val(Mid(Chk.Name, 10, 1))

        If No = 5 Then
            ' The panel is usable only while its box is checked. Clearing the box records the
            ' current selection of the matching combo, so Nm_cpy_Dos keeps the row chosen before
            ' copying was turned off.
            Pnl_KC50(i).Enabled = Chk_KC50(i).Checked
            If Chk_KC50(i).Checked = True Then
                Include.Blgdata.sw_cpy_Dos(i) = 1
            Else
                Include.Blgdata.sw_cpy_Dos(i) = 0
                Include.Blgdata.Nm_cpy_Dos(i) = Cmb_DS(i).SelectedIndex
            End If
        End If

        Try
            If frmMain.MenuItem_Dsp_KuiPos.Checked = True And Draw_BK.Sel_TabC_Index >= 0 Then
                frmMain.frmDsp_Show(True, True)
                If Include.sw_KntPos <> 0 Then
                    frmBKDsp.Get_KuiPos_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index)
                Else
                    frmBKDsp.Dsp_Clear()
                End If
            End If

            If frmMain.MenuItem_Dsp_Moshiki.Checked = True Then
                frmMain.frmDsp_Show(True, True)
                If Include.sw_KntPos <> 0 Then
                    frmMSK.Get_Sanbashi_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index, -1, -1)
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' First/previous/next/last navigation for the parallel picker. The last name character picks
    ''' the action. For example, Btn_gm0502 gives i = 2, the next row.
    ''' </summary>
    Private Sub Btn_gm0100_Click(sender As Object, e As EventArgs) Handles Btn_gm0502.Click, Btn_gm0501.Click, Btn_gm0503.Click, Btn_gm0500.Click
        Dim Btn As Button
        Dim No, i As Integer
        Dim sel As Integer

        Btn = DirectCast(sender, Button)
        No = Val(Mid(Btn.Name, 8, 2))
        i = Val(Mid(Btn.Name, 10, 1))
        sel = Cmb_HH.SelectedIndex

        ' Moves are clamped to the list. Previous from index 0 stays at 0, and next from the last
        ' entry stays at the last.
        Select Case i
            Case 0
                sel = 0
            Case 1
                sel = sel - 1
                If sel < 0 Then sel = 0
            Case 2
                sel = sel + 1
                If sel >= Cmb_HH.Items.Count Then sel = Cmb_HH.Items.Count - 1
            Case 3
                sel = Cmb_HH.Items.Count - 1
        End Select

        ' Changing the index raises Cmb_gmHoH_SelectedIndexChanged, which saves the grid and loads
        ' the new pile. Setting the same index again raises nothing.
        Cmb_HH.SelectedIndex = sel

    End Sub

    Private Sub Btn_gm0130_Click(sender As Object, e As EventArgs) Handles Btn_gm0510.Click, Btn_gm0511.Click, Btn_gm0512.Click, Btn_gm0513.Click
        Dim Btn As Button
        Dim No, i As Integer
        Dim sel As Integer

        Btn = DirectCast(sender, Button)

        ' Names ending 0130–0139 map to 0–3 by subtracting 130. The handled buttons 0510–0513 take
        ' the other branch, so Btn_gm0512 gives 512 − 510 = 2, the next perpendicular row.
        No = Val(Mid(Btn.Name, 7))
        If No < 140 Then
            No = No - 130
        Else
            No = No - 510
        End If

        i = No


        sel = Cmb_HT.SelectedIndex

        Select Case i
            Case 0
                sel = 0
            Case 1
                sel = sel - 1
                If sel < 0 Then sel = 0
            Case 2
                sel = sel + 1
                If sel >= Cmb_HT.Items.Count Then sel = Cmb_HT.Items.Count - 1
            Case 3
                sel = Cmb_HT.Items.Count - 1
        End Select
        Cmb_HT.SelectedIndex = sel

    End Sub

    ''' <summary>
    ''' For every pile, computes the pile position and writes its resulting Y(8) as the top
    ''' elevation of layer 1. A pile with no layers is given one layer, so that value is counted.
    ''' </summary>
    Private Sub Btn_gm0520_Click(sender As Object, e As EventArgs) Handles Btn_gm0520.Click
        Dim No, Mj As Integer

        For Mj = 1 To Include.Blgdata.Kihon.KuiCount(0)
            For No = 1 To Include.Blgdata.Kihon.KuiCount(1)
                CalculateKuiPos(Mj, No)
                Include_Pile.Pile(Mj).KRow(No).Doso.Hyoko(1) = Include_Pile.Pile(Mj).KRow(No).Fsk(0).Y(8)
                If Include_Pile.Pile(Mj).KRow(No).Doso.Np = 0 Then
                    Include_Pile.Pile(Mj).KRow(No).Doso.Np = 1
                End If

            Next
        Next

        ' Only row 0, column 0 of the grid is refreshed. The shown pile's other cells already
        ' match the model, because this handler changes only Hyoko(1) and Np.
        GridofDoso.Rows(0).Cells(0).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(3)).KRow(Include_Pile.kuiNum(3)).Doso.Hyoko(1), "##0.000")
        If frmMain.MenuItem_Dsp_Moshiki.Checked = True Then
            frmMain.frmDsp_Show(True, True)
            If Include.sw_KntPos <> 0 Then
                frmMSK.Get_Sanbashi_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index, -1, -1)
            End If
        End If


    End Sub

    ''' <summary>
    ''' Computes point 8 of Fsk(0) and Fsk(1) for pile (m, n). This is where a line from the pile's
    ''' start point, at angle Keisya, meets a slope. The slope runs from F_Suishin at KobaiPos(0) to
    ''' B_Suishin at KobaiPos(1).
    ''' </summary>
    Private Sub CalculateKuiPos(m As Integer, n As Integer)
        Dim i As Integer
        Dim Jobu_Upw, Jobu_Dww As Double
        Dim F_suishinw, B_suishinw As Double
        Dim FsY(1) As Double
        Dim Keisyaw, Kisyw, Kairitu, Tw As Double
        Dim Kk1, Kk2, Qk1, Qk2 As Double
        Dim Stw As Integer
        Dim Sgw As Integer
        Dim Nodwx As Double

        ' Suishin_HK picks the source of the horizontal position: Y_Pos by the perpendicular index
        ' when 0, otherwise T_Pos by the parallel index.
        If Include.Blgdata.Kihon.Suishin_HK = 0 Then
            Tw = Include.Y_Pos(n)
        Else
            Tw = Include.T_Pos(m)
        End If

        Nodwx = Math.PI
        Jobu_Upw = Include.Blgdata.Kihon.Jobu_Up
        Jobu_Dww = Include.Blgdata.Kihon.Jobu_Dw
        F_suishinw = Include.Blgdata.Kihon.F_Suishin
        B_suishinw = Include.Blgdata.Kihon.B_Suishin
        FsY(0) = Include.Blgdata.Kihon.KobaiPos(0)
        FsY(1) = Include.Blgdata.Kihon.KobaiPos(1)
        ' When both KobaiPos values are equal the width is zero, and Kairitu is set to 0 instead
        ' of dividing by zero.
        If FsY(1) - FsY(0) <> 0 Then
            Kairitu = Math.Abs(B_suishinw - F_suishinw) / (FsY(1) - FsY(0))
        Else
            Kairitu = 0
        End If
        ' After inversion, Kairitu is horizontal run per unit of elevation difference. For
        ' example, with F = 2, B = 6 and KobaiPos = (0, 8), it is first 4 / 8 = 0.5 and then 2.
        If Kairitu <> 0 Then Kairitu = 1 / Kairitu

        Keisyaw = Include_Pile.Pile(m).KRow(n).Kui.Keisya

        ' Nodwx is π, so this turns Keisya degrees into radians. Kisyw is the horizontal shift per
        ' unit of height along the inclined pile.
        Kisyw = Math.Tan(-Keisyaw * Nodwx / 180)
        Sgw = Math.Sign(FsY(1) - FsY(0))

        For i = 0 To 1
            Include_Pile.Pile(m).KRow(n).Fsk(i).X(0) = Tw
            ' The start point is the horizontal position Tw at the mean of Jobu_Up and Jobu_Dw.
            ' Both Fsk entries get the same values.
            Include_Pile.Pile(m).KRow(n).Fsk(i).Y(0) = (Jobu_Upw + Jobu_Dww) / 2

            ' A vertical pile is handled apart, because the inclined branch divides by Kisyw,
            ' which is 0 here.
            If Keisyaw = 0 Then
                Include_Pile.Pile(m).KRow(n).Fsk(i).X(0) = Tw
                ' With the slope running in increasing X, positions before KobaiPos(0) take F and
                ' positions past KobaiPos(1) take the mean of F and B. Between them the value is
                ' interpolated. With the example values and Tw = 4, this gives 4 / 2 / 2 + 2 = 3.
                ' At Tw = 8 it gives 4, which equals (2 + 6) / 2.
                If Sgw >= 0 Then
                    If FsY(0) >= Tw Then
                        Include_Pile.Pile(m).KRow(n).Fsk(i).Y(8) = F_suishinw
                    ElseIf FsY(1) <= Tw Then
                        Include_Pile.Pile(m).KRow(n).Fsk(i).Y(8) = (F_suishinw + B_suishinw) / 2
                    Else
                        If Kairitu <> 0 Then
                            Include_Pile.Pile(m).KRow(n).Fsk(i).Y(8) = (Tw - FsY(0)) / Kairitu / 2 + F_suishinw
                        Else
                            Include_Pile.Pile(m).KRow(n).Fsk(i).Y(8) = F_suishinw
                        End If
                    End If
                Else
                    ' When KobaiPos(1) < KobaiPos(0) the comparisons are mirrored, but the same
                    ' formulas apply.
                    If FsY(0) <= Tw Then
                        Include_Pile.Pile(m).KRow(n).Fsk(i).Y(8) = F_suishinw
                    ElseIf FsY(1) >= Tw Then
                        Include_Pile.Pile(m).KRow(n).Fsk(i).Y(8) = (F_suishinw + B_suishinw) / 2
                    Else
                        If Kairitu <> 0 Then
                            Include_Pile.Pile(m).KRow(n).Fsk(i).Y(8) = (Tw - FsY(0)) / Kairitu / 2 + F_suishinw
                        Else
                            Include_Pile.Pile(m).KRow(n).Fsk(i).Y(8) = F_suishinw
                        End If
                    End If
                End If
            Else
                ' Slope line: Y = Qk1·X + Kk1, passing through (KobaiPos(0), F). Pile line: Y =
                ' Kk2·X + Qk2, passing through the start point with slope 1 / Kisyw.
                If Kairitu <> 0 Then
                    Qk1 = 1 / (2 * Kairitu)
                Else
                    Qk1 = 0
                End If
                Kk1 = F_suishinw - FsY(0) * Qk1
                Kk2 = 1 / Kisyw
                Qk2 = Include_Pile.Pile(m).KRow(n).Fsk(i).Y(0) - Include_Pile.Pile(m).KRow(n).Fsk(i).X(0) * Kk2
                If Kairitu <> 0 Then
                    ' The search range runs from KobaiPos(0) to the far end of the slope. With no
                    ' slope, ±100 is passed instead.
                    Stw = CalTool.CalNode(Qk1, Kk1, Kk2, Qk2, FsY(0), FsY(0) + (B_suishinw - F_suishinw) * Kairitu)
                Else
                    Stw = CalTool.CalNode(Qk1, Kk1, Kk2, Qk2, -100, 100)
                End If
                ' When CalTool.CalNode returns 1, its NodeX and NodeY become point 8.
                If Stw = 1 Then
                    Include_Pile.Pile(m).KRow(n).Fsk(i).X(8) = CalTool.NodeX
                    Include_Pile.Pile(m).KRow(n).Fsk(i).Y(8) = CalTool.NodeY
                Else
                    ' Otherwise the pile's X is computed at height F and at height (F + B) / 2 as
                    ' (y − Y0)·Kisyw + X0. If that X lies before the slope start or past its end,
                    ' point 8 is pinned to that height. If neither case holds, X(8) and Y(8) keep
                    ' their earlier values.
                    If Sgw >= 0 Then
                        If F_suishinw * Kisyw - Include_Pile.Pile(m).KRow(n).Fsk(i).Y(0) * Kisyw + Include_Pile.Pile(m).KRow(n).Fsk(i).X(0) <= FsY(0) Then
                            Include_Pile.Pile(m).KRow(n).Fsk(i).X(8) = F_suishinw * Kisyw - Include_Pile.Pile(m).KRow(n).Fsk(i).Y(0) * Kisyw + Include_Pile.Pile(m).KRow(n).Fsk(i).X(0)
                            Include_Pile.Pile(m).KRow(n).Fsk(i).Y(8) = F_suishinw
                        ElseIf (B_suishinw + (F_suishinw - B_suishinw) / 2) * Kisyw - Include_Pile.Pile(m).KRow(n).Fsk(i).Y(0) * Kisyw + Include_Pile.Pile(m).KRow(n).Fsk(i).X(0) >= FsY(0) + (B_suishinw - F_suishinw) * Kairitu Then
                            Include_Pile.Pile(m).KRow(n).Fsk(i).X(8) = (B_suishinw + (F_suishinw - B_suishinw) / 2) * Kisyw - Include_Pile.Pile(m).KRow(n).Fsk(i).Y(0) * Kisyw + Include_Pile.Pile(m).KRow(n).Fsk(i).X(0)
                            Include_Pile.Pile(m).KRow(n).Fsk(i).Y(8) = B_suishinw + (F_suishinw - B_suishinw) / 2
                        End If
                    Else
                        If F_suishinw * Kisyw - Include_Pile.Pile(m).KRow(n).Fsk(i).Y(0) * Kisyw + Include_Pile.Pile(m).KRow(n).Fsk(i).X(0) >= FsY(0) Then
                            Include_Pile.Pile(m).KRow(n).Fsk(i).X(8) = F_suishinw * Kisyw - Include_Pile.Pile(m).KRow(n).Fsk(i).Y(0) * Kisyw + Include_Pile.Pile(m).KRow(n).Fsk(i).X(0)
                            Include_Pile.Pile(m).KRow(n).Fsk(i).Y(8) = F_suishinw
                        ElseIf (B_suishinw + (F_suishinw - B_suishinw) / 2) * Kisyw - Include_Pile.Pile(m).KRow(n).Fsk(i).Y(0) * Kisyw + Include_Pile.Pile(m).KRow(n).Fsk(i).X(0) <= FsY(0) + (B_suishinw - F_suishinw) * Kairitu Then
                            Include_Pile.Pile(m).KRow(n).Fsk(i).X(8) = (B_suishinw + (F_suishinw - B_suishinw) / 2) * Kisyw - Include_Pile.Pile(m).KRow(n).Fsk(i).Y(0) * Kisyw + Include_Pile.Pile(m).KRow(n).Fsk(i).X(0)
                            Include_Pile.Pile(m).KRow(n).Fsk(i).Y(8) = B_suishinw + (F_suishinw - B_suishinw) / 2
                        End If
                    End If
                End If
            End If
        Next i

        ' After the first position is computed in a new file, the panels are enabled and
        ' FILE_NEW_FLG is set back to 0.
        If frmMain.FILE_NEW_FLG = 1 Then
            Pnl_gm0502.Enabled = True
            Pnl_gm0503.Enabled = True
            frmMain.FILE_NEW_FLG = 0
        End If

    End Sub

    ''' <summary>
    ''' Shows the field's status message. For Txt_gm0501, characters 9–10 give No = 1 and characters
    ''' 7–8 give idx = 5, so Msg_Lst.Disp_Msg(5, 0, 1) is shown. The select-all flag is also reset.
    ''' </summary>
    Private Sub Txt_gm_Enter(sender As Object, e As EventArgs) Handles Txt_gm0502.Enter, Txt_gm0501.Enter, Txt_gm0500.Enter
        Dim Txt As TextBox
        Dim No, idx As Integer
        Txt = DirectCast(sender, TextBox)
        No = Val(Mid(Txt.Name, 9, 2))
        idx = Val(Mid(Txt.Name, 7, 2))
        Include.MD_TXT_SEL_FLG = False
        ToolStripStatusLabel1.Text = Msg_Lst.Disp_Msg(idx, 0, No)

    End Sub

    Private Sub Txt_gm_MouseDown(sender As Object, e As MouseEventArgs) Handles Txt_gm0502.MouseDown, Txt_gm0501.MouseDown, Txt_gm0500.MouseDown
        Dim Txt As TextBox
        Txt = DirectCast(sender, TextBox)

        ' The flag alternates on each click after entering the field. The first click selects all
        ' the text, and the next one leaves the caret where the user clicked.
        If Include.MD_TXT_SEL_FLG = False Then

            Include.MD_TXT_SEL_FLG = True
        Else

            Include.MD_TXT_SEL_FLG = False
        End If
        If Include.MD_TXT_SEL_FLG = True Then Txt.SelectAll()

    End Sub


    Private Sub Txt_gm_Leave(sender As Object, e As EventArgs) Handles Txt_gm0502.Leave, Txt_gm0501.Leave, Txt_gm0500.Leave
        Dim Txt As TextBox
        Txt = DirectCast(sender, TextBox)
        Include.MD_TXT_SEL_FLG = False
        Leave_Txt_gm05(Txt)
    End Sub

    ''' <summary>
    ''' Val makes non-numeric text 0, so invalid input shows "0.0". "12.34" becomes "12.3".
    ''' </summary>
    Private Sub Leave_Txt_gm05(Txt As TextBox)
        Txt.Text = Format(Val(Txt.Text), "#0.0")

    End Sub

    Private Sub Tab_C_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Tab_C005.SelectedIndexChanged

        Dim tc As TabControl

        tc = DirectCast(sender, TabControl)

        ' Without pages SelectedTab is Nothing, so the names are reported to Draw_BK only when a
        ' page exists.
        If tc.TabPages.Count > 0 Then
            Try
                Draw_BK.Get_Tab_Index_Data(tc.Name, tc.SelectedTab.Name)

                If frmMain.MenuItem_Dsp_KuiPos.Checked = True And Draw_BK.Sel_TabC_Index >= 0 Then
                    frmMain.frmDsp_Show(True, True)
                    If Include.sw_KntPos <> 0 Then
                        frmBKDsp.Get_KuiPos_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index)
                    Else
                        frmBKDsp.Dsp_Clear()
                    End If
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub Bt_Help_Click(sender As Object, e As EventArgs) Handles Bt_Help050.Click
        Dim Pb_Help As Button
        Dim No, idx As Integer
        Pb_Help = DirectCast(sender, Button)
        ' For Bt_Help050, characters 8–9 give idx = 5 and character 10 gives No = 0, so the help
        ' executable opens HlpNm(5, 0).
        idx = Val(Mid(Pb_Help.Name, 8, 2))
        No = Val(Mid(Pb_Help.Name, 10, 1))
        System.Diagnostics.Process.Start(Msg_Lst.HlpEXE, Msg_Lst.HlpNm(idx, No))
    End Sub

End Class
