''' <summary>
''' 格点式ストラット（タブ３）。選択した法線平行方向の杭列 N のストラット部材 KST.PST(N).Stt(1..Num)
''' を一覧で入力し、選択した部材を描画する。腐食ページでは部材毎の腐食範囲 Fsk を入力する。
''' 表示中の杭列は PSTNum(0)（1から、0 = 未表示）、腐食を表示中の部材は ST_Nm（0から）。
''' </summary>
Public Class frmM_KuiPST

    ''' <summary>
    ''' Set_Grid_PSTList and Set_Grid_PSTList_fv hand whatever this holds at that moment to their
    ''' grids as the help-message control.
    ''' </summary>
    Public ToolStripStatusLabel1 As ToolStripStatusLabel

    ''' <summary>
    ''' Graphics over the bitmap of Pic_gm0300, made in Set_Control_PST. Draw_PST draws through it.
    ''' </summary>
    Private Pic_bm As Graphics

    ' カタログ（Kt_s_jpn.kui）の外径と、外径毎の肉厚（frmKuiSun の Cmb_Data_Kei / Cmb_Data_Ats と同じ並び）
    Private Cmb_Data_Kei As BindingSource
    ''' <summary>
    ''' Cmb_Data_Ats(i) lists the thicknesses of diameter Cmb_Data_Kei(i), so the index of the
    ''' diameter found picks the thickness list.
    ''' </summary>
    Private Cmb_Data_Ats() As BindingSource

    Public Sub Set_Control_PST()
        Dim i, j As Integer

        Set_Grid_PSTList(GridofPSTList)
        ' カタログは frmM_KuiSun.Set_Control_Kui が先に読んでいる
        Cmb_Data_Kei = New BindingSource
        ' Kt_Num is the last catalog index, so the array gets Kt_Num + 1 entries, one per catalog
        ' diameter.
        ReDim Cmb_Data_Ats(Blgdata.Kt_Num)
        For i = 0 To Blgdata.Kt_Num
            Cmb_Data_Kei.Add(Format(Blgdata.Kt_Kui(i).Kuikei, "#0.0"))
            Cmb_Data_Ats(i) = New BindingSource
            ' A catalog entry with Ns = 0 gets an empty thickness list.
            For j = 0 To Blgdata.Kt_Kui(i).Ns - 1
                Cmb_Data_Ats(i).Add(Format(Blgdata.Kt_Kui(i).Atsu(j), "#0.0"))
            Next
        Next
        Set_Grid_PSTList_fv(GridofPSTList_fv)
        ' 腐食範囲のグリッドは杭の腐食（耐用）と同じ形（列名 I_FPOS, I_POS, I_FSK, I_BSK）
        frmM_KuiSun.Set_Grid_Fsk(GridofFsk30, 1)

        ' The bitmap is sized once, to the client area at setup time.
        Pic_gm0300.Image = New System.Drawing.Bitmap(Pic_gm0300.ClientRectangle.Width, Pic_gm0300.ClientRectangle.Height)
        Pic_bm = Graphics.FromImage(Pic_gm0300.Image)
        Pic_bm.Clear(Color.Black)

        ' PSTNum(0) = 0 means no row is shown, so Get_PST_Row_Data stores nothing until the
        ' selector picks a row.
        PSTNum(0) = 0
        ST_Nm = 0

        ' Checked fires Chk_gm0300_CheckedChanged, which enables the selector panel and writes
        ' KST.sw_cpy_PST.
        Chk_gm0300.Checked = True
    End Sub

    ''' <summary>
    ''' One row per strut (up to MAXST). Chk_Data_PST and Chk_Data mark a strut's errors as "ST部"
    ''' with the column "XXX", which names no column, so the strut's whole row is marked.
    ''' </summary>
    Private Sub Set_Grid_PSTList(Grid As AEC_GRID)
        Dim i As Integer
        Dim Nm() As String = {"I_KUI0", "I_HYK0", "I_KTG0", "I_KUI1", "I_HYK1", "I_KTG1",
                              "I_KEI", "I_ATU", "I_KTLOG", "I_KZI",
                              "I_SFLG0", "I_SHU0", "I_SHD0", "I_SKEI0", "I_SATU0", "I_SJTN0",
                              "I_SFLG1", "I_SHU1", "I_SHD1", "I_SKEI1", "I_SATU1", "I_SJTN1",
                              "I_E0", "I_E1", "I_E2", "I_W0", "I_W1", "I_W2"}
        Dim Hd() As String = {"杭位置①" & vbCr & "(列目)", "設置標高①" & vbCr & "(m)", "結合条件①",
                              "杭位置②" & vbCr & "(列目)", "設置標高②" & vbCr & "(m)", "結合条件②",
                              "外径" & vbCr & "(mm)", "肉厚" & vbCr & "(mm)", "カタログ値", "鋼材種類",
                              "鞘管①", "鞘管①上端" & vbCr & "標高(m)", "鞘管①下端" & vbCr & "標高(m)", "鞘管①外径" & vbCr & "(mm)", "鞘管①肉厚" & vbCr & "(mm)", "鞘管①" & vbCr & "充填材",
                              "鞘管②", "鞘管②上端" & vbCr & "標高(m)", "鞘管②下端" & vbCr & "標高(m)", "鞘管②外径" & vbCr & "(mm)", "鞘管②肉厚" & vbCr & "(mm)", "鞘管②" & vbCr & "充填材",
                              "ヤング係数①", "ヤング係数②", "ヤング係数③",
                              "単位体積重量①" & vbCr & "(kN/m³)", "単位体積重量②" & vbCr & "(kN/m³)", "単位体積重量③" & vbCr & "(kN/m³)"}
        ' The formats are those SaveFileAs_KuiPST writes; "" is a code typed as a whole number.
        Dim Fm() As String = {"", "#0.000", "", "", "#0.000", "",
                              "#0.0", "#0.0", "", "",
                              "", "#0.000", "#0.000", "#0.0", "#0.0", "",
                              "", "#0.000", "#0.000", "#0.0", "#0.0", "",
                              "#0.000", "#0.000", "#0.000", "#0.000", "#0.000", "#0.000"}
        Dim Hm() As String = {"補剛部材の一端を結合する杭の位置（法線直角方向の列番号）を入力します",
                              "補剛部材の一端の設置標高を入力します",
                              "補剛部材の一端の結合条件を入力します",
                              "補剛部材の他端を結合する杭の位置（法線直角方向の列番号）を入力します",
                              "補剛部材の他端の設置標高を入力します",
                              "補剛部材の他端の結合条件を入力します",
                              "補剛部材の外径（mm）を入力します",
                              "補剛部材の肉厚（mm）を入力します",
                              "カタログ値を使用するかを指定します（0：しない　1：する）",
                              "鋼材の種類を入力します",
                              "鞘管の有無を指定します（0：なし　1：隣合う杭間(雄鞘管)　2：中杭(雌鞘管)）",
                              "鞘管部の上端の設置標高を入力します",
                              "鞘管部の下端の設置標高を入力します",
                              "鞘管の外径（mm）を入力します",
                              "鞘管の肉厚（mm）を入力します",
                              "充填材の有無を指定します（0：なし　1：あり）"}

        Grid.AEC_LineMenuFlag = True

        ' The loop below indexes Nm, Hd and Fm by column, so these three arrays must keep the same
        ' length as Nm (28 columns): ends 0-5, strut 6-9, sleeves 10-21, E 22-24, W 25-27.
        Grid.Set_GridofRowCount_TxtAll(Nm.Length)

        For i = 0 To Grid.ColumnCount - 1
            Grid.Columns(i).Name = Nm(i)
            Grid.Columns(i).DataPropertyName = Nm(i)
            Grid.Columns(i).HeaderText = Hd(i)
            Grid.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Grid.Columns(i).Width = 80
            Grid.Columns(i).DefaultCellStyle.Font = Include.moFnt
            ' Hm holds 16 texts. Columns 16-21 reuse 10-15, so column 17 (鞘管②上端) shows Hm(11).
            If i < 16 Then
                Grid.AEC_HelpMsgTxt(i, 0) = Hm(i)
            ElseIf i < 22 Then
                ' 鞘管②は鞘管①と同じ説明
                Grid.AEC_HelpMsgTxt(i, 0) = Hm(i - 6)
            ElseIf i < 25 Then
                Grid.AEC_HelpMsgTxt(i, 0) = "鋼材のヤング係数を入力します"
            Else
                Grid.AEC_HelpMsgTxt(i, 0) = "鋼材の単位体積重量（kN/m³）を入力します"
            End If
            ' Columns with a blank format get no digit format; they hold codes.
            If Fm(i) <> "" Then Grid.Set_KetaMoji(i, Fm(i), True)
        Next

        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.ColumnHeadersHeight = 40
        Grid.StandardTab = True
        Grid.RowHeadersWidth = 50
        Grid.BorderStyle = BorderStyle.None

        ' The row count is fixed at MAXST. Row r always stands for strut r + 1.
        Grid.RowCount = MAXST
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 21
        Next

        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True

        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True
    End Sub

    ''' <summary>
    ''' The strut list of the corrosion page: name and number of corrosion ranges, read only.
    ''' Chk_Data marks a strut's row here as "ST部腐食".
    ''' </summary>
    Private Sub Set_Grid_PSTList_fv(Grid As AEC_GRID)
        Dim i As Integer

        ' Two columns: the strut's name and its number of corrosion ranges.
        Grid.Set_GridofRowCount_TxtAll(2)

        Grid.Columns(0).Name = "I_NAME"
        Grid.Columns(0).DataPropertyName = "I_NAME"
        Grid.Columns(0).HeaderText = "補剛部材"
        Grid.Columns(1).Name = "I_FNP"
        Grid.Columns(1).DataPropertyName = "I_FNP"
        Grid.Columns(1).HeaderText = "腐食範囲数"

        For i = 0 To Grid.ColumnCount - 1
            ' Every column is read only; a strut is chosen by clicking a row
            ' (GridofPSTList_fv_CellClick).
            Grid.Columns(i).ReadOnly = True
            Grid.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Grid.Columns(i).Width = 110
            Grid.Columns(i).DefaultCellStyle.Font = Include.moFnt
            Grid.AEC_HelpMsgTxt(i, 0) = "腐食を入力する補剛部材を選択します"
        Next

        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.ColumnHeadersHeight = 40
        Grid.RowHeadersWidth = 50
        Grid.BorderStyle = BorderStyle.None
        Grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        Grid.RowCount = MAXST
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 21
        Next

        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True
    End Sub

    '******************************************************************************
    '　ストラット部材の一覧
    '******************************************************************************
    Private Sub Set_Grid_PST_Data(Grid As AEC_GRID, ByVal N As Integer)
        Dim k, j As Integer

        ' Row k - 1 shows strut k, because Stt is used from index 1.
        For k = 1 To KST.PST(N).Num
            Set_Grid_Stt_Row(Grid, k - 1, KST.PST(N).Stt(k))
        Next

        ' 未使用の行は空白（Get_Grid_PST_Data は最初の空白行で数え終わる）
        For k = KST.PST(N).Num To Grid.RowCount - 1
            Grid.Rows(k).HeaderCell.Value = " "
            For j = 0 To Grid.ColumnCount - 1
                Grid.Rows(k).Cells(j).Value = ""
            Next
        Next

        For k = 0 To Grid.RowCount - 1
            ' Blank rows are included. Their カタログ値 reads as 0, so any combo cells left from an
            ' earlier row are turned back into text cells.
            Set_Stt_Ktlog_Cells(Grid, k)
        Next

        Grid.Set_GridofCellEditData()
        Grid.ClearSelection()

        ' AEC_RowCount is the number of struts, not the MAXST rows of the grid.
        Grid.AEC_RowCount = KST.PST(N).Num
        ' Chk_Data_PST records its errors for pile row 1 as (strut row, 0, 0).
        Grid.Dsp_Grid_IdxC = N - 1
        ' The index pair selects the errors of pile row N, from Dsp_Grid_IdxC = N - 1.
        Grid.Dsp_Grid_IdxR = 0
        Grid.HighlightGridErrorBackColor()
    End Sub

    Private Sub Set_Grid_Stt_Row(Grid As AEC_GRID, ByVal r As Integer, ByRef St As Strut_Data)
        Dim j, c As Integer

        Grid.Rows(r).HeaderCell.Value = Format(r + 1, "")
        ' Kui_Nb is a 0-based pile number, shown from 1.
        For j = 0 To 1
            ' End j fills columns 0-2 for j = 0 and 3-5 for j = 1.
            c = j * 3
            Grid.Rows(r).Cells(c + 0).Value = Format(St.Kui_Nb(j) + 1, "0")
            Grid.Rows(r).Cells(c + 1).Value = Format(St.P_Hyko(j), "#0.000")
            Grid.Rows(r).Cells(c + 2).Value = Format(St.P_KtgJ(j), "0")
        Next
        Grid.Rows(r).Cells(6).Value = Format(St.Kei, "#0.0")
        Grid.Rows(r).Cells(7).Value = Format(St.Atsu, "#0.0")
        Grid.Rows(r).Cells(8).Value = Format(St.ktlog, "0")
        Grid.Rows(r).Cells(9).Value = Format(St.Kzi, "0")
        For j = 0 To 1
            ' Sleeve j fills columns 10-15 for j = 0 and 16-21 for j = 1, in the same order as the
            ' headers.
            c = 10 + j * 6
            Grid.Rows(r).Cells(c + 0).Value = Format(St.Sykn(j).FLG, "0")
            Grid.Rows(r).Cells(c + 1).Value = Format(St.Sykn(j).P_Hyko(0), "#0.000")
            Grid.Rows(r).Cells(c + 2).Value = Format(St.Sykn(j).P_Hyko(1), "#0.000")
            Grid.Rows(r).Cells(c + 3).Value = Format(St.Sykn(j).Kei, "#0.0")
            Grid.Rows(r).Cells(c + 4).Value = Format(St.Sykn(j).Atsu, "#0.0")
            Grid.Rows(r).Cells(c + 5).Value = Format(St.Sykn(j).Juten, "0")
        Next
        For j = 0 To 2
            ' Young's moduli go to columns 22-24 and unit weights to 25-27.
            Grid.Rows(r).Cells(22 + j).Value = Format(St.E(j), "#0.000")
            Grid.Rows(r).Cells(25 + j).Value = Format(St.W(j), "#0.000")
        Next
    End Sub

    ''' <summary>
    ''' カタログ値が 0 でない行の外径・肉厚は、frmKuiSun の杭径・杭厚さのようにカタログにある寸法だけを
    ''' 選ぶコンボボックスにする（カタログにない外径・肉厚は最初のものになる）。0 の行は入力欄に戻す。
    ''' 保存（SaveFileAs_KuiPST）はカタログ値の行の寸法をカタログから探す。
    ''' </summary>
    Private Sub Set_Stt_Ktlog_Cells(Grid As AEC_GRID, ByVal r As Integer)
        Dim ix, jx As Integer
        ' Val reads a blank cell as 0.
        Dim Kei As Double = Val(Grid.Rows(r).Cells(6).Value)
        Dim Atu As Double = Val(Grid.Rows(r).Cells(7).Value)

        ' A row whose カタログ値 is 0 keeps the values shown: only the cell type changes back to a text
        ' box.
        If Val(Grid.Rows(r).Cells(8).Value) = 0 Then
            For jx = 6 To 7
                If TypeOf Grid.Rows(r).Cells(jx) Is DataGridViewComboBoxCell Then
                    Dim v As Object = Grid.Rows(r).Cells(jx).Value
                    Grid.Set_Cell(jx, r, New DataGridViewTextBoxCell)
                    Grid.Rows(r).Cells(jx).Value = v
                End If
            Next
            Exit Sub
        End If

        For ix = 0 To Cmb_Data_Kei.Count - 1
            ' Example: Kei 600.0 matching Cmb_Data_Kei(3) gives ix = 3. If nothing matches, the
            ' loop ends with ix = Count, and the first diameter is used.
            If Kei = Val(Cmb_Data_Kei(ix)) Then Exit For
        Next
        If ix = Cmb_Data_Kei.Count Then ix = 0
        For jx = 0 To Cmb_Data_Ats(ix).Count - 1
            If Atu = Val(Cmb_Data_Ats(ix)(jx)) Then Exit For
        Next
        ' A thickness not listed for that diameter falls back to the first one, jx = 0.
        If jx = Cmb_Data_Ats(ix).Count Then jx = 0

        ' Both cells are replaced only when the row is not already in catalog form. Later calls
        ' only change their values and lists.
        If Not TypeOf Grid.Rows(r).Cells(6) Is DataGridViewComboBoxCell Then
            Grid.Set_Cell(6, r, New DataGridViewComboBoxCell With {.DataSource = Cmb_Data_Kei})
            Grid.Set_Cell(7, r, New DataGridViewComboBoxCell)
        End If
        Grid.Rows(r).Cells(6).Value = Cmb_Data_Kei(ix)
        Grid.Set_GridofCell_DisabledComboBox(7, r, Cmb_Data_Ats(ix), jx)
    End Sub

    ''' <summary>
    ''' Num becomes the number of leading rows with a pile position; the first blank row ends the
    ''' list. New struts are initialised, and struts past the new Num are dropped.
    ''' </summary>
    Private Sub Get_Grid_PST_Data(Grid As AEC_GRID, ByVal N As Integer)
        Dim i, k, N0 As Integer

        ' EndEdit commits the cell being edited, so that the value just typed is read.
        Grid.EndEdit()

        N0 = 0
        For i = 0 To Grid.RowCount - 1
            ' Example: rows 0 and 1 filled, row 2 blank and row 3 filled give N0 = 2; row 3 is not
            ' stored.
            If Grid.Rows(i).Cells(0).Value <> "" Then
                N0 += 1
            Else
                Exit For
            End If
        Next

        ' Stt is 1-based, so it gets N0 + 1 entries with index 0 unused. Preserve keeps struts 1
        ' to N0, so their corrosion ranges survive list edits.
        ReDim Preserve KST.PST(N).Stt(N0)
        For k = KST.PST(N).Num + 1 To N0
            ' Only struts past the old Num are initialised. With Num 2 and N0 4, Stt(3) and Stt(4)
            ' start from Init(0) before the grid values are read.
            KST.PST(N).Stt(k).Init(0)
        Next
        KST.PST(N).Num = N0

        For k = 1 To N0
            Get_Grid_Stt_Row(Grid, k - 1, KST.PST(N).Stt(k))
        Next
    End Sub

    Private Sub Get_Grid_Stt_Row(Grid As AEC_GRID, ByVal r As Integer, ByRef St As Strut_Data)
        Dim j, c As Integer

        For j = 0 To 1
            c = j * 3
            ' The grid shows piles from 1. A blank cell gives -1.
            St.Kui_Nb(j) = Val(Grid.Rows(r).Cells(c + 0).Value) - 1
            St.P_Hyko(j) = Val(Grid.Rows(r).Cells(c + 1).Value)
            St.P_KtgJ(j) = Val(Grid.Rows(r).Cells(c + 2).Value)
        Next
        St.Kei = Val(Grid.Rows(r).Cells(6).Value)
        St.Atsu = Val(Grid.Rows(r).Cells(7).Value)
        St.ktlog = Val(Grid.Rows(r).Cells(8).Value)
        St.Kzi = Val(Grid.Rows(r).Cells(9).Value)
        For j = 0 To 1
            c = 10 + j * 6
            ' Get_Grid_Stt_Row never touches Fsk. The corrosion ranges are written only by
            ' Get_Grid_Fsk30_Data.
            St.Sykn(j).FLG = Val(Grid.Rows(r).Cells(c + 0).Value)
            St.Sykn(j).P_Hyko(0) = Val(Grid.Rows(r).Cells(c + 1).Value)
            St.Sykn(j).P_Hyko(1) = Val(Grid.Rows(r).Cells(c + 2).Value)
            St.Sykn(j).Kei = Val(Grid.Rows(r).Cells(c + 3).Value)
            St.Sykn(j).Atsu = Val(Grid.Rows(r).Cells(c + 4).Value)
            St.Sykn(j).Juten = Val(Grid.Rows(r).Cells(c + 5).Value)
        Next
        For j = 0 To 2
            St.E(j) = Val(Grid.Rows(r).Cells(22 + j).Value)
            St.W(j) = Val(Grid.Rows(r).Cells(25 + j).Value)
        Next
    End Sub

    '******************************************************************************
    '　腐食（補剛部）
    '******************************************************************************
    Private Sub Set_Grid_PSTList_fv_Data(Grid As AEC_GRID, ByVal N As Integer)
        Dim k As Integer

        For k = 1 To KST.PST(N).Num
            Grid.Rows(k - 1).HeaderCell.Value = Format(k, "")
            Grid.Rows(k - 1).Cells(0).Value = "補剛部材" & k
            Grid.Rows(k - 1).Cells(1).Value = Format(KST.PST(N).Stt(k).Fsk.Np, "0")
        Next
        ' Rows from Num on are blanked, so a shorter list leaves no stale strut names.
        For k = KST.PST(N).Num To Grid.RowCount - 1
            Grid.Rows(k).HeaderCell.Value = " "
            Grid.Rows(k).Cells(0).Value = ""
            Grid.Rows(k).Cells(1).Value = ""
        Next

        Grid.Set_GridofCellEditData()
        Grid.ClearSelection()

        Grid.Dsp_Grid_IdxC = N - 1
        Grid.Dsp_Grid_IdxR = 0
        Grid.HighlightGridErrorBackColor()
    End Sub

    ''' <summary>
    ''' Shows the corrosion ranges of strut k0 + 1 of pile row N, as Set_Grid_Fsk_Data does for a
    ''' pile; with no such strut every row is blank.
    ''' </summary>
    Private Sub Set_Grid_Fsk30_Data(Grid As AEC_GRID, ByVal N As Integer, ByVal k0 As Integer)
        Dim i, j, Np As Integer

        Np = 0
        ' The strut index k0 is 0-based, while Stt is 1-based.
        If k0 + 1 <= KST.PST(N).Num Then
            Np = KST.PST(N).Stt(k0 + 1).Fsk.Np
            For i = 0 To Np - 1
                Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
                ' LvSW 1 and 2 are named levels with no elevation shown; any other value is a
                ' direct input that shows LvHe.
                If KST.PST(N).Stt(k0 + 1).Fsk.LvSW(i) = 1 Then
                    Grid.Rows(i).Cells(0).Value = "仮想地表面"
                    Grid.Rows(i).Cells(1).Value = ""
                ElseIf KST.PST(N).Stt(k0 + 1).Fsk.LvSW(i) = 2 Then
                    Grid.Rows(i).Cells(0).Value = "上部工下端"
                    Grid.Rows(i).Cells(1).Value = ""
                Else
                    Grid.Rows(i).Cells(0).Value = "直接入力"
                    Grid.Rows(i).Cells(1).Value = Format(KST.PST(N).Stt(k0 + 1).Fsk.LvHe(i), "#0.000")
                End If
                Grid.Rows(i).Cells(2).Value = Format(KST.PST(N).Stt(k0 + 1).Fsk.DVal(i), "#0.000")
                If KST.PST(N).Stt(k0 + 1).Fsk.Bosk(i) = 1 Then
                    Grid.Rows(i).Cells(3).Value = "電気防食"
                Else
                    Grid.Rows(i).Cells(3).Value = "防食なし"
                End If
            Next
        End If

        ' Rows from Np on are cleared. With no such strut Np stays 0, so the whole grid is
        ' cleared.
        For i = Np To Grid.Rows.Count - 1
            Grid.Rows(i).HeaderCell.Value = ""
            For j = 0 To Grid.Columns.Count - 1
                Grid.Rows(i).Cells(j).Value = ""
            Next
        Next

        Grid.Set_GridofCellEditData()
        Grid.ClearSelection()

        ' Chk_Data records corrosion errors as (range row, 0, strut index).
        Grid.Dsp_Grid_IdxC = N - 1
        Grid.Dsp_Grid_IdxR = k0
        Grid.HighlightGridErrorBackColor()
    End Sub

    ''' <summary>
    ''' Np becomes the number of leading rows with columns 0 and 2 filled, as Get_Grid_Fsk_Data
    ''' counts a pile's ranges. Nothing is stored when strut k0 + 1 does not exist.
    ''' </summary>
    Private Sub Get_Grid_Fsk30_Data(Grid As AEC_GRID, ByVal N As Integer, ByVal k0 As Integer)
        Dim i, Np As Integer

        Grid.EndEdit()

        Np = 0
        For i = 0 To Grid.Rows.Count - 1
            ' Column 1 (elevation) may be blank, because named levels carry none.
            If Grid.Rows(i).Cells(0).Value <> "" And Grid.Rows(i).Cells(2).Value <> "" Then
                Np += 1
            Else
                Exit For
            End If
        Next

        ' Np is counted even when the strut is missing, but it is stored only for an existing
        ' strut.
        If k0 + 1 <= KST.PST(N).Num Then
            KST.PST(N).Stt(k0 + 1).Fsk.Np = Np
            For i = 0 To Np - 1
                ' The level text round-trips through the grid: the two names written by
                ' Set_Grid_Fsk30_Data map back to 2 and 1, and any other text counts as direct
                ' input.
                KST.PST(N).Stt(k0 + 1).Fsk.LvMj(i) = CStr(Grid.Rows(i).Cells(0).Value)
                If KST.PST(N).Stt(k0 + 1).Fsk.LvMj(i) = "上部工下端" Then
                    KST.PST(N).Stt(k0 + 1).Fsk.LvSW(i) = 2
                ElseIf KST.PST(N).Stt(k0 + 1).Fsk.LvMj(i) = "仮想地表面" Then
                    KST.PST(N).Stt(k0 + 1).Fsk.LvSW(i) = 1
                Else
                    KST.PST(N).Stt(k0 + 1).Fsk.LvSW(i) = 0
                    ' LvHe is read only for direct input. For named levels it keeps its earlier
                    ' value.
                    KST.PST(N).Stt(k0 + 1).Fsk.LvHe(i) = Val(Grid.Rows(i).Cells(1).Value)
                End If
                KST.PST(N).Stt(k0 + 1).Fsk.DVal(i) = Val(Grid.Rows(i).Cells(2).Value)
                ' Only the exact text 防食なし stores 0. Any other text, a blank cell included, stores
                ' 1.
                If Grid.Rows(i).Cells(3).Value = "防食なし" Then
                    KST.PST(N).Stt(k0 + 1).Fsk.Bosk(i) = 0
                Else
                    KST.PST(N).Stt(k0 + 1).Fsk.Bosk(i) = 1
                End If
            Next
        End If
    End Sub

    '******************************************************************************
    '　表示中の杭列の読み込み・表示・描画
    '******************************************************************************
    ''' <summary>
    ''' Reads both pages back into pile row PSTNum(0); the corrosion grid first, because reading the
    ''' list can drop the strut it shows. Nothing is read while no row is shown.
    ''' </summary>
    Private Sub Get_PST_Row_Data()
        ' Guards the first selector event after setup or a reload, when the grids do not yet hold
        ' a row.
        If PSTNum(0) < 1 Then Exit Sub

        Get_Grid_Fsk30_Data(GridofFsk30, PSTNum(0), ST_Nm)
        Get_Grid_PST_Data(GridofPSTList, PSTNum(0))
        ' Example: with ST_Nm = 3 (strut 4) and the list cut to 3 struts, the corrosion page goes
        ' back to strut 1.
        If ST_Nm >= KST.PST(PSTNum(0)).Num Then ST_Nm = 0
    End Sub

    Private Sub Set_PST_Row_Data()
        If PSTNum(0) < 1 Then Exit Sub

        ' The list is filled first. The corrosion list and ranges read the same KST row, and the
        ' sketch follows ST_Nm.
        Set_Grid_PST_Data(GridofPSTList, PSTNum(0))
        Set_Grid_PSTList_fv_Data(GridofPSTList_fv, PSTNum(0))
        Set_Grid_Fsk30_Data(GridofFsk30, PSTNum(0), ST_Nm)
        Draw_PST(PSTNum(0), ST_Nm)
    End Sub

    ''' <summary>
    ''' Draws strut k0 + 1 of pile row N between its two piles, with the sleeves that are set and
    ''' filled; the box is cleared when there is no such strut.
    ''' </summary>
    Private Sub Draw_PST(ByVal N As Integer, ByVal k0 As Integer)
        If k0 + 1 <= KST.PST(N).Num Then
            Draw_KuiPST.DrawKuiPST(Pic_bm, Pic_gm0300,
                                   Format(KST.PST(N).Stt(k0 + 1).Kui_Nb(0) + 1, "0") & "列目",
                                   Format(KST.PST(N).Stt(k0 + 1).Kui_Nb(1) + 1, "0") & "列目",
                                   KST.PST(N).Stt(k0 + 1).Sykn(0).FLG <> 0,
                                   KST.PST(N).Stt(k0 + 1).Sykn(1).FLG <> 0,
                                   KST.PST(N).Stt(k0 + 1).Sykn(0).Juten,
                                   KST.PST(N).Stt(k0 + 1).Sykn(1).Juten,
                                   0)
        Else
            Pic_bm.Clear(Color.Black)
        End If
        ' DrawKuiPST leaves the box unrefreshed when both ends are on the same pile.
        Pic_gm0300.Invalidate()
    End Sub

    '******************************************************************************
    '　タブデータの取得・表示・確認
    '******************************************************************************
    Public Sub GetTabData_PST()

        ' Reads the grids before the switches, so that KST holds the shown row's edits.
        Get_PST_Row_Data()

        If Chk_gm0300.Checked = False Then
            KST.sw_cpy_PST = 0
        Else
            KST.sw_cpy_PST = 1
        End If
        ' The index is -1 when no row is selected. SetTabData_PST then falls back to row 0.
        KST.Nm_cpy_PST = Cmb_gm0300.SelectedIndex
    End Sub

    Public Sub SetTabData_PST()
        Dim i As Integer

        ' No row is shown while the selector is refilled, so its handler saves nothing from the
        ' grids into the new data.
        PSTNum(0) = 0
        ST_Nm = 0

        If KST.sw_cpy_PST = 0 Then
            ' Setting Checked raises Chk_gm0300_CheckedChanged only when the value changes. It
            ' writes back the same sw_cpy_PST.
            Chk_gm0300.Checked = False
        Else
            Chk_gm0300.Checked = True
        End If

        Cmb_gm0300.Items.Clear()
        For i = 1 To Blgdata.Kihon.KuiCount(0)
            ' Cmb_gm0300_SelectedIndexChanged takes the row number from the index, not the text.
            Cmb_gm0300.Items.Add("法線平行方向 杭" & StrTool.ValToStr(i, "#0", 4) & "列目")
        Next

        ' Setting SelectedIndex fires the selector handler, which fills the grids.
        If Cmb_gm0300.Items.Count > KST.Nm_cpy_PST And KST.Nm_cpy_PST >= 0 Then
            ' Example: Nm_cpy_PST = 5 with 3 rows selects index 0. With no rows, nothing is
            ' selected and PSTNum(0) stays 0.
            Cmb_gm0300.SelectedIndex = KST.Nm_cpy_PST
        ElseIf Cmb_gm0300.Items.Count > 0 Then
            Cmb_gm0300.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Returns -1 at the first difference of the strut data KST from the copy CST (taken by
    ''' Copy_PSTData at open and save), otherwise 0. A pile row CST does not hold counts as having
    ''' no struts. The copy switch is not compared, because Copy_PSTData does not copy it.
    ''' </summary>
    Public Function ChkTabData_PST() As Integer
        Dim N, k, Nc As Integer

        ChkTabData_PST = 0

        ' Index 0 of PST is unused, so rows are compared from 1.
        For N = 1 To KST.PST.Length - 1
            Nc = 0
            ' Example: KST with 4 rows and CST with 3 compares row 4 against 0 struts, so any
            ' strut there counts as a change.
            If N <= CST.PST.Length - 1 Then Nc = CST.PST(N).Num
            If KST.PST(N).Num <> Nc Then Return -1

            For k = 1 To Nc
                If Chk_Stt_Data(KST.PST(N).Stt(k), CST.PST(N).Stt(k)) <> 0 Then Return -1
            Next
        Next
    End Function

    Private Function Chk_Stt_Data(ByRef S1 As Strut_Data, ByRef S2 As Strut_Data) As Integer
        Dim j, i As Integer

        ' Values are compared exactly, as stored by Val and the file reader.
        If S1.Kei <> S2.Kei Or S1.Atsu <> S2.Atsu Or S1.Kzi <> S2.Kzi Or S1.ktlog <> S2.ktlog Then Return -1
        For j = 0 To 1
            If S1.Kui_Nb(j) <> S2.Kui_Nb(j) Or S1.P_Hyko(j) <> S2.P_Hyko(j) Or S1.P_KtgJ(j) <> S2.P_KtgJ(j) Then Return -1
            If S1.Sykn(j).FLG <> S2.Sykn(j).FLG Or S1.Sykn(j).Kei <> S2.Sykn(j).Kei Or
               S1.Sykn(j).Atsu <> S2.Sykn(j).Atsu Or S1.Sykn(j).Juten <> S2.Sykn(j).Juten Then Return -1
            For i = 0 To 1
                If S1.Sykn(j).P_Hyko(i) <> S2.Sykn(j).P_Hyko(i) Then Return -1
            Next
        Next
        For j = 0 To 2
            If S1.E(j) <> S2.E(j) Or S1.W(j) <> S2.W(j) Then Return -1
        Next
        ' Ranges are compared only up to Np once both counts agree. LvMj text is not compared;
        ' only LvSW is.
        If S1.Fsk.Np <> S2.Fsk.Np Then Return -1
        For j = 0 To S1.Fsk.Np - 1
            If S1.Fsk.LvSW(j) <> S2.Fsk.LvSW(j) Or S1.Fsk.LvHe(j) <> S2.Fsk.LvHe(j) Or
               S1.Fsk.DVal(j) <> S2.Fsk.DVal(j) Or S1.Fsk.Bosk(j) <> S2.Fsk.Bosk(j) Then Return -1
        Next
        Return 0
    End Function

    '******************************************************************************
    '　イベント
    '******************************************************************************
    Private Sub Chk_gm0300_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_gm0300.CheckedChanged
        ' Unchecked disables the row selector panel; the grids keep their data.
        Pnl_gm0300.Enabled = Chk_gm0300.Checked
        If Chk_gm0300.Checked = True Then
            KST.sw_cpy_PST = 1
        Else
            KST.sw_cpy_PST = 0
        End If
    End Sub

    ''' <summary>
    ''' Saves the grids into the row shown before, then shows row SelectedIndex + 1 from its first
    ''' strut.
    ''' </summary>
    Private Sub Cmb_gm0300_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm0300.SelectedIndexChanged
        ' PSTNum(0) still names the old row here, so the grids are saved into it before the
        ' switch.
        Get_PST_Row_Data()

        ' The index is -1 when the items are cleared in SetTabData_PST.
        If Cmb_gm0300.SelectedIndex < 0 Then
            PSTNum(0) = 0
            Exit Sub
        End If

        PSTNum(0) = Cmb_gm0300.SelectedIndex + 1
        ' A new row always opens at its first strut on the corrosion page.
        ST_Nm = 0
        Set_PST_Row_Data()
    End Sub

    ''' <summary>
    ''' Each page shows what the other edited: the list is read back and all grids refilled.
    ''' </summary>
    Private Sub Tab_C003_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Tab_C003.SelectedIndexChanged
        If Tab_C003.TabPages.Count > 0 Then
            Draw_BK.Get_Tab_Index_Data(Tab_C003.Name, Tab_C003.SelectedTab.Name)
        End If
        ' Reading and then refilling makes the corrosion list's strut count and names follow edits
        ' made on the list page.
        Get_PST_Row_Data()
        Set_PST_Row_Data()
    End Sub

    Private Sub GridofPSTList_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles GridofPSTList.CellEnter
        If PSTNum(0) < 1 Or e.RowIndex < 0 Then Exit Sub
        ' A row past the last strut clears the sketch, through Draw_PST.
        Draw_PST(PSTNum(0), e.RowIndex)
    End Sub

    ''' <summary>
    ''' An edited strut is read back at once so that the sketch follows it.
    ''' </summary>
    Private Sub GridofPSTList_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GridofPSTList.CellEndEdit
        If PSTNum(0) < 1 Or e.RowIndex < 0 Then Exit Sub
        ' カタログ値・外径を変えた行は選べる寸法を合わせる
        If e.ColumnIndex = 6 Or e.ColumnIndex = 8 Then Set_Stt_Ktlog_Cells(GridofPSTList, e.RowIndex)
        ' The whole list is read on each edit. Example: clearing the pile position of row 2 of 4
        ' makes Num 1 at once. Struts 2 to 4 leave KST until the row is filled again, and then
        ' they start from Init(0).
        Get_Grid_PST_Data(GridofPSTList, PSTNum(0))
        Draw_PST(PSTNum(0), e.RowIndex)
    End Sub

    ''' <summary>
    ''' Selecting a strut on the corrosion page saves the ranges of the strut shown and shows the
    ''' selected one's.
    ''' </summary>
    Private Sub GridofPSTList_fv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridofPSTList_fv.CellClick
        If PSTNum(0) < 1 Or e.RowIndex < 0 Then Exit Sub
        ' Blank rows past the last strut are ignored, so ST_Nm always names an existing strut.
        If e.RowIndex >= KST.PST(PSTNum(0)).Num Then Exit Sub

        ' The ranges of the strut shown are saved before ST_Nm changes, or they would be stored
        ' under the new strut.
        Get_Grid_Fsk30_Data(GridofFsk30, PSTNum(0), ST_Nm)
        ST_Nm = e.RowIndex
        ' The list is refilled so that its range counts show the ones just saved.
        Set_Grid_PSTList_fv_Data(GridofPSTList_fv, PSTNum(0))
        Set_Grid_Fsk30_Data(GridofFsk30, PSTNum(0), ST_Nm)
        Draw_PST(PSTNum(0), ST_Nm)
    End Sub

End Class
