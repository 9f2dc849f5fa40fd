' Lays out and fills the result screen for one beam direction. Set_Control gathers the controls
' placed on the form into indexed arrays (grids, combo boxes, labels, group boxes) and gives each
' grid a fixed size and row layout. Set_Frm_Data then fills the combo box and sets the group-box
' captions from Khn.S_Sekkei. The other methods index into the arrays that Set_Control builds, so
' it must run before Set_Frm_Data or any Set_Grid_*_Data routine. The data routines read
' Hek(n).jb(iCmb_HR) and Gkh(n), colour cells OK_Color when a check routine returns 0 and NG_Color
' otherwise, and make every cell read-only.
Partial Public Class frmR_Hr_Page
    Inherits System.Windows.Forms.Form

    Private Sub FrmR_Hr_Page_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Index 0 to 3 chooses the caption for both tabs. Any other value leaves the captions
    ''' unchanged, but the rest of the setup still runs.
    ''' </summary>
    Public Sub Set_Control(ByVal Index As Integer)

        'OK 色の設定
        OK_Color = Color.LightCyan

        'NG 色の設定
        NG_Color = Color.MistyRose

        ' Rs_Color is the plain background for cells that carry no check result, such as a zero
        ' HTK.Kei or a grid whose Cal_HR_Flg is 0.
        Rs_Color = Color.White

        '文字色の設定
        Mj_Color = Color.Black

        'タイトル表示
        Select Case Index
            ' Both tabs always get the same caption, so they name the same direction.
            Case 0
                Tab_P010.Text = "梁－法線平行方向１"
                Tab_P030.Text = "梁－法線平行方向１"
            Case 1
                Tab_P010.Text = "梁－法線平行方向２"
                Tab_P030.Text = "梁－法線平行方向２"
            Case 2
                Tab_P010.Text = "梁－法線直角方向１"
                Tab_P030.Text = "梁－法線直角方向１"
            Case 3
                Tab_P010.Text = "梁－法線直角方向２"
                Tab_P030.Text = "梁－法線直角方向２"
        End Select

        'グラフィックデバイス
        Pic_gmHR = Pic_Hr000
        ' The bitmap takes the client size of Pic_Hr000 at this moment. Resizing the picture box
        ' later does not resize the bitmap, and Pic_bmHR keeps drawing onto it.
        Pic_gmHR.Image = New Bitmap(Pic_gmHR.ClientRectangle.Width, _
                                     Pic_gmHR.ClientRectangle.Height)
        'Graphics オブジェクトの作成
        Pic_bmHR = Graphics.FromImage(Pic_gmHR.Image)

        'Hr ( Eg_m ,Eg_s1 ,Eg_s2) 用
        ReDim Cmb_EdH(1)
        ' ReDim with an upper bound of 1 gives two elements. Element 0 is used for the …000
        ' controls and element 1 for the …100 controls.
        ReDim Cmb_EHK(1)
        ReDim Txt_EdH(1)

        Cmb_EdH(0) = Cmb_EdH000 : Cmb_EdH(1) = Cmb_EdH100
        Cmb_EHK(0) = Cmb_EdH010 : Cmb_EHK(1) = Cmb_EdH110
        Txt_EdH(0) = Txt_EdH000 : Txt_EdH(1) = Txt_EdH100

        ' Cmb_EdH lists go through Set_Cmb_TK with argument 0 and Cmb_EHK lists with argument 1.
        ' All three editor controls start hidden and use the shared font moFnt.
        Dim n As Integer
        For n = 0 To 1
            Set_Cmb_TK(Cmb_EdH(n), 0)
            Cmb_EdH(n).DropDownStyle = ComboBoxStyle.DropDownList
            Cmb_EdH(n).Font = moFnt : Cmb_EdH(n).Visible = False

            Set_Cmb_TK(Cmb_EHK(n), 1)
            Cmb_EHK(n).DropDownStyle = ComboBoxStyle.DropDownList
            Cmb_EHK(n).Font = moFnt : Cmb_EHK(n).Visible = False

            Txt_EdH(n).Font = moFnt : Txt_EdH(n).Visible = False
        Next


        'コンボボックス
        ReDim Cmb_HR_gm(1)
        ' Set_Frm_Data uses element 1 when S_Sekkei is 0 and element 0 otherwise.
        Cmb_HR_gm(0) = Cmb_Hr000 : Cmb_HR_gm(1) = Cmb_Hr100

        'Grid 作成 (Hk)
        ReDim GridofTK_Hr(1)
        ReDim GridofTK_HrH(1)

        ' GridofTK_Hr and GridofTK_HrH share their index, so position n always pairs the two grids
        ' of the same set.
        GridofTK_Hr(0) = GridofTK_Hr000 : GridofTK_HrH(0) = GridofTK_HrH000
        GridofTK_Hr(1) = GridofTK_Hr100 : GridofTK_HrH(1) = GridofTK_HrH100

        'Grid 作成 (Gk)
        ReDim GridofGnk_Hr(9)
        ' The position in this array becomes the Index passed to Set_Grid_Gk_Hr, and so it fixes
        ' each grid's row layout. For example, GridofGnk_Hr005 gets the single-column layout of
        ' Index 5.
        GridofGnk_Hr(0) = GridofGnk_Hr000
        GridofGnk_Hr(1) = GridofGnk_Hr001
        GridofGnk_Hr(2) = GridofGnk_Hr002
        GridofGnk_Hr(3) = GridofGnk_Hr003
        GridofGnk_Hr(4) = GridofGnk_Hr004
        GridofGnk_Hr(5) = GridofGnk_Hr005
        GridofGnk_Hr(6) = GridofGnk_Hr006
        GridofGnk_Hr(7) = GridofGnk_Hr007
        GridofGnk_Hr(8) = GridofGnk_Hr008
        GridofGnk_Hr(9) = GridofGnk_Hr009

        'Grid 作成 (Ky)
        ReDim GridofKyy_Hr(1)
        GridofKyy_Hr(0) = GridofKyy_Hr000 : GridofKyy_Hr(1) = GridofKyy_Hr001

        'ラベル
        ReDim Lbl_Cdm(1)
        ' Both labels start hidden in the loop below.
        Lbl_Cdm(0) = Lbl_Hr000 : Lbl_Cdm(1) = Lbl_Hr010
        Pnl_Cdm = Pnl_Hr006

        Dim i As Integer
        For i = 0 To 1
            Lbl_Cdm(i).Visible = False
        Next i

        'Grid ( Tk_Hr )
        Call Set_Grid_TK_Hr(GridofTK_Hr(0))
        Call Set_Grid_TK_Hr(GridofTK_Hr(1))

        'Grid ( Tk_HrH )
        Call Set_Grid_TK_Hr_Hky(GridofTK_HrH(0))
        Call Set_Grid_TK_Hr_Hky(GridofTK_HrH(1))

        ' Grid ( Gk ) Hr
        For i = 0 To GridofGnk_Hr.Length - 1
            Call Set_Grid_Gk_Hr(GridofGnk_Hr(i), i)
        Next


        'Grid ( Ky ) Hr
        For i = 0 To GridofKyy_Hr.Length - 1
            Call Set_Grid_Ky_Hr(GridofKyy_Hr(i), i)
        Next

        ' The four group boxes are collected in order 000 to 003, matching the caption order in
        ' Set_Frm_Data.
        ReDim Gpb_Hr(3)
        i = 0
        Gpb_Hr(i) = Gpb_Hr000 : i += 1
        Gpb_Hr(i) = Gpb_Hr001 : i += 1
        Gpb_Hr(i) = Gpb_Hr002 : i += 1
        Gpb_Hr(i) = Gpb_Hr003

    End Sub

    ''' <summary>
    ''' Works on the record at m_Index. Set_Cmb_Hr runs only when Khn.KPtn(1) is nonzero and
    ''' Hek(n).CAL_FLG is nonzero. S_Sekkei = 0 sends it to Cmb_Hr100, and any other value sends it
    ''' to Cmb_Hr000.
    ''' </summary>
    Public Sub Set_Frm_Data()

        Dim n As Integer
        n = m_Index

        If Khn.KPtn(1) = 0 Then
            'どちらも有り
        ElseIf Khn.S_Sekkei = 0 Then
            If Hek(n).CAL_FLG <> 0 Then Set_Cmb_Hr(Cmb_HR_gm(1), n)
        Else
            If Hek(n).CAL_FLG <> 0 Then Set_Cmb_Hr(Cmb_HR_gm(0), n)
        End If


        'グループボックス
        If Khn.S_Sekkei > 1 Then
            ' S_Sekkei above 1 selects the first caption set, and 0, 1 or negatives select the
            ' second. For example, S_Sekkei = 1 sends the combo fill to Cmb_Hr000 above but still
            ' shows the second caption set. The loops reuse n, so after this block n no longer
            ' holds m_Index.
            For n = 0 To 3
                Gpb_Hr(0).Text = "安全性(断面破壊)の検討"
                Gpb_Hr(1).Text = "使用性の検討"
                Gpb_Hr(2).Text = "耐久性の検討"
                Gpb_Hr(3).Text = "安全性(疲労破壊)の検討"
            Next
        Else
            For n = 0 To 3
                Gpb_Hr(0).Text = "終局限界状態の検討"
                Gpb_Hr(1).Text = "使用限界状態の検討"
                Gpb_Hr(2).Text = "性能の経時変化の検討"
                Gpb_Hr(3).Text = "疲労限界状態の検討"
            Next
        End If


    End Sub

    ''' <summary>
    ''' Builds a two-column, seven-row grid sized exactly to its content. Height is 49 + 7×22 = 203,
    ''' and with two columns the width is 1 + 2×70 = 141. Columns(0) and Columns(1) are addressed
    ''' directly, so both columns must already exist.
    ''' </summary>
    Private Sub Set_Grid_TK_Hr(ByVal Grid As AEC_GRID)
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.ColumnHeadersHeight = 49
        Grid.RowHeadersWidth = 180
        Grid.RowHeadersVisible = False
        Grid.BorderStyle = BorderStyle.None

        Dim k As Integer
        Dim MaxWidth As Single = 1
        Dim MaxHeight As Single = Grid.ColumnHeadersHeight

        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect
        Grid.Columns(0).HeaderCell.Value = "上側"
        Grid.Columns(1).HeaderCell.Value = "下側"

        ' Row 0 holds one value per side. Rows 1 to 6 form three pairs, rows 2j+1 and 2j+2 for j =
        ' 0 to 2, which Set_Grid_TK_Data_Hr fills.
        Grid.RowCount = 7
        For k = 0 To Grid.RowCount - 1
            Grid.Rows(k).Height = 22
            MaxHeight += Grid.Rows(k).Height
        Next

        For k = 0 To Grid.Columns.Count - 1
            Grid.Columns(k).DefaultCellStyle.Font = moFnt
            Grid.Columns(k).Width = 70
            MaxWidth += Grid.Columns(k).Width
        Next

        Grid.Width = CInt(MaxWidth)
        Grid.Height = CInt(MaxHeight)

        ' Setting CurrentCell and then deselecting it removes the default highlight. The empty
        ' Catch swallows the exception raised when the grid has no cell at (0, 0).
        Try
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' For each side i (column 0 and column 1), row 0 shows ddy(i). TKDan(i) pairs of DKEI and TKDN
    ''' values then fill rows downward from row 1, and the remaining pairs up to j = 2 are blanked.
    ''' For example, TKDan(0) = 2 fills rows 1 to 4 of column 0 and clears rows 5 and 6.
    ''' </summary>
    Private Sub Set_Grid_TK_Data_Hr(ByVal Grid As AEC_GRID, ByVal n As Integer)
        Dim i As Integer
        Dim j As Integer

        Dim ST As Integer

        For i = 0 To 1
            Grid.Rows(0).Cells(i).Value = Format(Hek(n).jb(iCmb_HR).ddy(i), "##0")

            ' The status comes from Chk_KY_Hr_Data when S_Sekkei is 0 and from Chk_Gk_Hr_Data
            ' otherwise. A status of 0 is shown as OK.
            If Khn.S_Sekkei = 0 Then
                ST = Chk_KY_Hr_Data(iCmb_HR, i, n)
            Else
                ST = Chk_Gk_Hr_Data(iCmb_HR, i, n)
            End If
            For j = 0 To Hek(n).jb(iCmb_HR).TKDan(i) - 1
                Grid.Rows(2 * j + 1).Cells(i).Value = Format(Hek(n).jb(iCmb_HR).DKEI(i, j), "#0")
                Grid.Rows(2 * j + 2).Cells(i).Value = Format(Hek(n).jb(iCmb_HR).TKDN(i, j), "#0")
            Next

            For j = Hek(n).jb(iCmb_HR).TKDan(i) To 2
                Grid.Rows(2 * j + 1).Cells(i).Value = ""
                Grid.Rows(2 * j + 2).Cells(i).Value = ""
            Next

            If ST = 0 Then
                Grid.Rows(0).Cells(i).Style.BackColor = OK_Color
                Grid.Rows(0).Cells(i).Style.BackColor = OK_Color
            Else
                Grid.Rows(0).Cells(i).Style.BackColor = NG_Color
                Grid.Rows(0).Cells(i).Style.BackColor = NG_Color
            End If
            ' Every row of the side takes the same colour, blanked rows included, so a nonzero
            ' status marks the whole column NG.
            For j = 0 To 2
                If ST = 0 Then
                    Grid.Rows(2 * j + 1).Cells(i).Style.BackColor = OK_Color
                    Grid.Rows(2 * j + 2).Cells(i).Style.BackColor = OK_Color
                Else
                    Grid.Rows(2 * j + 1).Cells(i).Style.BackColor = NG_Color
                    Grid.Rows(2 * j + 2).Cells(i).Style.BackColor = NG_Color
                End If
            Next
        Next

        'セル書式
        For i = 0 To Grid.Rows.Count - 1
            ' Cells become read-only only after they are filled, so the grid stays display-only.
            For j = 0 To Grid.Columns.Count - 1
                Grid.Rows(i).Cells(j).ReadOnly = True
            Next
        Next


    End Sub

    ''' <summary>
    ''' Builds a single-row grid with no headers. Height is 1 + 22 = 23 and width is 1 + 140 per
    ''' column, for example 141 with one column.
    ''' </summary>
    Private Sub Set_Grid_TK_Hr_Hky(ByVal Grid As AEC_GRID)

        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.ColumnHeadersHeight = 20
        Grid.RowHeadersWidth = 180
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersVisible = False
        Grid.BorderStyle = BorderStyle.None

        Dim k As Integer
        Dim MaxWidth As Single = 1
        Dim MaxHeight As Single = 1


        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect


        Grid.RowCount = 1
        For k = 0 To Grid.RowCount - 1
            Grid.Rows(k).Height = 22
            MaxHeight += Grid.Rows(k).Height
        Next

        For k = 0 To Grid.Columns.Count - 1
            Grid.Columns(k).DefaultCellStyle.Font = moFnt
            Grid.Columns(k).Width = 140
            MaxWidth += Grid.Columns(k).Width
        Next

        Grid.Width = CInt(MaxWidth)
        Grid.Height = CInt(MaxHeight)

        Try
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Row 0 of column 0 shows HTK.Kei. A value of zero or below gets Rs_Color and no check call. A
    ''' positive value is checked with Chk_Ky_Hr_Hky_Data when S_Sekkei is 0 or with
    ''' Chk_Gk_Hr_Hky_Data otherwise, and a result of 0 gives OK_Color.
    ''' </summary>
    Private Sub Set_Grid_TK_Data_Hr_Hky(ByVal Grid As AEC_GRID, ByVal n As Integer)

        Grid.Rows(0).Cells(0).Value = Format(Hek(n).jb(iCmb_HR).HTK.Kei, "#0")

        If Hek(n).jb(iCmb_HR).HTK.Kei > 0.0# Then
            Dim ST As Integer
            If Khn.S_Sekkei = 0 Then
                ST = Chk_Ky_Hr_Hky_Data(iCmb_HR, n)
            Else
                ' CInt brings this check's result to an Integer, so the same zero test covers both
                ' branches.
                ST = CInt(Chk_Gk_Hr_Hky_Data(iCmb_HR, n))
            End If
            If ST = 0 Then
                Grid.Rows(0).Cells(0).Style.BackColor = OK_Color
            Else
                Grid.Rows(0).Cells(0).Style.BackColor = NG_Color
            End If
        Else
            Grid.Rows(0).Cells(0).Style.BackColor = Rs_Color
        End If

        Grid.Rows(0).Cells(0).ReadOnly = True


    End Sub

    ''' <summary>
    ''' Index 0 to 9 picks the row count and row labels. Index 5 or 6 sets a row count of 1 with no
    ''' column header. Index 2 sets 2 but hides the header. All other indices show the two side
    ''' headers.
    ''' </summary>
    Private Sub Set_Grid_Gk_Hr(ByVal Grid As AEC_GRID, ByVal Index As Integer)
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.ColumnHeadersHeight = 23

        Dim MaxWidth As Single, MaxHeight As Single

        ' MaxHeight starts at 1 when the header is hidden and at the header height of 23 when it
        ' is shown. The visible row heights are added below.
        If Index = 5 Or Index = 6 Then
            Call Grid.Set_GridofRowCount_TxtAll(1)
            Grid.ColumnHeadersVisible = False
            MaxHeight = 1
        Else
            Call Grid.Set_GridofRowCount_TxtAll(2)
            Grid.Columns(0).HeaderText = "上側"
            Grid.Columns(1).HeaderText = "下側"
            ' The header captions and MaxHeight are set before the Index 2 override, so for Index
            ' 2 the captions exist but stay hidden and MaxHeight drops back to 1.
            MaxHeight = Grid.ColumnHeadersHeight
            If Index = 2 Then
                Grid.ColumnHeadersVisible = False
                MaxHeight = 1
            End If
        End If

        Select Case Index
            Case 0
                Grid.RowCount = 5
                Grid.TopLeftHeaderCell.Value = "曲げの検討"
                Grid.Rows(0).HeaderCell.Value = "設計用値 Md (kN・m)"
                Grid.Rows(1).HeaderCell.Value = "鉄筋量    As "
                Grid.Rows(2).HeaderCell.Value = "必要鉄筋量Asn"
                Grid.Rows(3).HeaderCell.Value = "曲げ耐力 Mu (kN・m)"
                Grid.Rows(4).HeaderCell.Value = "γi・Md/Mu"
                Grid.RowHeadersWidth = 130
            Case 1
                Grid.RowCount = 5
                Grid.TopLeftHeaderCell.Value = "せん断の検討"
                Grid.Rows(0).HeaderCell.Value = "設計用値 Vd (kN)"
                Grid.Rows(1).HeaderCell.Value = "Vcd (kN)"
                Grid.Rows(2).HeaderCell.Value = "Vsd (kN)"
                Grid.Rows(3).HeaderCell.Value = "Vyd (kN)"
                Grid.Rows(4).HeaderCell.Value = "γi・Vd/Vyd"
                Grid.RowHeadersWidth = 125
            Case 2
                Grid.RowCount = 2
                Grid.Rows(0).HeaderCell.Value = "Vwcd (kN)"
                Grid.Rows(1).HeaderCell.Value = "γi・Vd/Vwcd"
                Grid.RowHeadersWidth = 125
            Case 3
                Grid.RowCount = 2
                Grid.TopLeftHeaderCell.Value = "曲げひび割れの検討"
                Grid.Rows(0).HeaderCell.Value = "許容ひび割れ幅"
                Grid.Rows(1).HeaderCell.Value = "ひび割れ幅 W"
                Grid.RowHeadersWidth = 130
            Case 4
                Grid.RowCount = 3
                Grid.TopLeftHeaderCell.Value = "せん断の検討"
                Grid.Rows(0).HeaderCell.Value = "Vd , Vcd×0.7の比較"
                Grid.Rows(1).HeaderCell.Value = "σwd"
                Grid.Rows(2).HeaderCell.Value = "σwdの制限値"
                Grid.RowHeadersWidth = 120
            Case 5
                Grid.RowCount = 3
                Grid.TopLeftHeaderCell.Value = "中性化"
                Grid.Rows(0).HeaderCell.Value = "yd"
                Grid.Rows(1).HeaderCell.Value = "ylim"
                Grid.Rows(2).HeaderCell.Value = "yd/ylim"
                Grid.RowHeadersWidth = 110
            Case 6
                Grid.RowCount = 3
                Grid.TopLeftHeaderCell.Value = "塩化物イオン濃度"
                Grid.Rows(0).HeaderCell.Value = "Cd"
                Grid.Rows(1).HeaderCell.Value = "Clim"
                Grid.Rows(2).HeaderCell.Value = "γi･Cd/Clim"
                Grid.RowHeadersWidth = 110
            Case 7
                Grid.RowCount = 4
                Grid.TopLeftHeaderCell.Value = "曲げの検討"
                Grid.Rows(0).HeaderCell.Value = "設計疲労強度 fsrd"
                Grid.Rows(1).HeaderCell.Value = "γi･σrd/(fsrd/γb)"
                Grid.Rows(2).HeaderCell.Value = "設計疲労強度 fcrd"
                Grid.Rows(3).HeaderCell.Value = "γi･σrd/(fcrd/γb)"
                Grid.RowHeadersWidth = 130
            Case 8
                Grid.RowCount = 4
                Grid.TopLeftHeaderCell.Value = "せん断の検討"
                Grid.Rows(0).HeaderCell.Value = "設計せん断耐力 Vrcd"
                Grid.Rows(1).HeaderCell.Value = "γi･Vrd/(Vrcd/γb)"
                Grid.Rows(2).HeaderCell.Value = "設計疲労強度 f'srd"
                Grid.Rows(3).HeaderCell.Value = "γi･σwrd/(f'srd/γb)"
                Grid.RowHeadersWidth = 140
            Case 9
                Grid.RowCount = 2
                Grid.TopLeftHeaderCell.Value = "曲げ圧縮の検討"
                Grid.Rows(0).HeaderCell.Value = "曲げ圧縮応力度"
                Grid.Rows(1).HeaderCell.Value = "0.4×f'ck"
        End Select

        Grid.BorderStyle = BorderStyle.None
        Grid.RowHeadersVisible = False

        Dim i As Integer, j As Integer

        For i = 0 To Grid.Columns.Count - 1
            Grid.Columns(i).DefaultCellStyle.Font = moFnt
            Grid.Columns(i).Width = 80
        Next

        MaxWidth = 1
        For i = 0 To Grid.Columns.Count - 1
            MaxWidth += Grid.Columns(i).Width
        Next

        ' Each visible row adds 20. For example, Index 0 gives 23 + 5×20 = 123 high, and Index 5
        ' gives 1 + 3×20 = 61. With two 80-pixel columns the width is 1 + 160 = 161.
        For i = 0 To Grid.Rows.Count - 1
            Grid.Rows(i).Height = 20
            If Grid.Rows(i).Visible = True Then
                MaxHeight += Grid.Rows(i).Height
            End If
        Next

        Grid.Width = CInt(MaxWidth)
        Grid.Height = CInt(MaxHeight)

        'セル書式
        For i = 0 To Grid.Rows.Count - 1
            ' Every cell is centred, emptied and made read-only, so a newly laid-out grid shows
            ' blanks until Set_Grid_Gk_Hr_Data fills it.
            For j = 0 To Grid.Columns.Count - 1
                Grid.Rows(i).Cells(j).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                Grid.Rows(i).Cells(j).Value = "" : Grid.Rows(i).Cells(j).ReadOnly = True
            Next
        Next
        Try
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' When Gkh(n).Cal_HR_Flg(Index) is 0, every cell shows a dash line in Mj_Color on Rs_Color.
    ''' Otherwise Index picks one of ten fill routines, and it should match the Index that
    ''' Set_Grid_Gk_Hr used for the layout. An Index outside 0 to 9 matches no Case and leaves the
    ''' cell values unchanged.
    ''' </summary>
    Private Sub Set_Grid_Gk_Hr_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal n As Integer)
        Dim i As Integer, j As Integer

        If Gkh(n).Cal_HR_Flg(Index) = 0 Then
            For i = 0 To Grid.Rows.Count - 1
                For j = 0 To Grid.Columns.Count - 1
                    Grid.Rows(i).Cells(j).Value = "───"
                    Grid.Rows(i).Cells(j).Style.ForeColor = Mj_Color
                    Grid.Rows(i).Cells(j).Style.BackColor = Rs_Color
                Next
            Next
        Else
            Select Case Index
                Case 0  'Eg_m
                    Call Set_Grid_Gk_Hr_Data_Eg_m(Grid, Index, n)
                Case 1  'Eg_s1
                    Call Set_Grid_Gk_Hr_Data_Eg_s1(Grid, Index, n)
                Case 2  'Eg_s2
                    Call Set_Grid_Gk_Hr_Data_Eg_s2(Grid, Index, n)
                Case 3  'Sg_m
                    Call Set_Grid_Gk_Hr_Data_Sg_m(Grid, Index, n)
                Case 4  'Sg_s
                    Call Set_Grid_Gk_Hr_Data_Sg_s(Grid, Index, n)
                Case 5  'Sg_n
                    Call Set_Grid_Gk_Hr_Data_Sg_n(Grid, Index, n)
                Case 6  'Sg_c
                    Call Set_Grid_Gk_Hr_Data_Sg_c(Grid, Index, n)
                Case 7  'Hg_m
                    Call Set_Grid_Gk_Hr_Data_Hg_m(Grid, Index, n)
                Case 8  'Hg_s
                    Call Set_Grid_Gk_Hr_Data_Hg_s(Grid, Index, n)
                Case 9  'Sg_o
                    Call Set_Grid_Gk_Hr_Data_Sg_o(Grid, Index, n)
            End Select
        End If

        'セル書式
        For i = 0 To Grid.Rows.Count - 1
            ' Read-only is applied again after either branch, whatever the fill routine changed.
            For j = 0 To Grid.Columns.Count - 1
                Grid.Rows(i).Cells(j).ReadOnly = True
            Next
        Next

    End Sub

End Class
