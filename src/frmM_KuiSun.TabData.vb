' Moves pile-dimension, reinforcement and corrosion settings between the shared model (Blgdata,
' the Pile arrays) and this form's option buttons, text boxes, combo boxes and grids.
' SetTabData_Kui fills the controls from the model and calls the grid fillers, and GetTabData_Kui
' reads the controls back, using Get_Grid_Fsk_Data to turn each corrosion grid's leading filled
' rows into Fsk entries. Set_Grid_Fsk lays out a corrosion grid with five fixed rows, and
' Set_Grid_Fsk_Data only writes into rows that already exist. ChkTabData_Kui compares the model
' with the snapshot held in Chk_Blg and CKui and saves nothing. Set_Cmb_gm_Kui rebuilds the
' pile-row name lists and resets stored copy-source indexes that fall outside their lists.
Partial Public Class frmM_KuiSun
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the reinforcement frame of every pile in the direction counted by KuiCount(1), taken
    ''' from pile row Pile(KuHNum(1)), with one grid column per pile. Rows 0–3, 19, 20, 29 and 30
    ''' carry the reinforcement data, and the whole grid is made read-only.
    ''' </summary>
    Public Sub Set_Grid_KuiHky_Data(ByVal Grid As AEC_GRID)

        Dim i, j, m_Kend, m_Flg As Integer
        ' Piles are 1-based and columns 0-based, so pile i goes to column i-1. For example, with 3
        ' piles columns 0–2 are filled and shown, and the loop after this one hides columns 3
        ' onward.
        m_Kend = Blgdata.Kihon.KuiCount(1)
        For i = 1 To m_Kend

            j = i - 1
            ' sw_Hokyo 0 means none, 1 concrete and 2 steel plate. Any other value leaves row 0 of
            ' this column holding whatever it had before.
            Grid.Columns(j).Visible = True
            '枠の補強
            If Pile(KuHNum(1)).KRow(i).Hky.sw_Hokyo = 0 Then
                Grid.Rows(0).Cells(j).Value = "補強なし"
            ElseIf Pile(KuHNum(1)).KRow(i).Hky.sw_Hokyo = 1 Then
                Grid.Rows(0).Cells(j).Value = "ｺﾝｸﾘｰﾄ"
            ElseIf Pile(KuHNum(1)).KRow(i).Hky.sw_Hokyo = 2 Then
                Grid.Rows(0).Cells(j).Value = "鉄板"
            End If
            '補強なしの時に補強枠の仕様欄をグレーアウトにする
            If Pile(KuHNum(1)).KRow(i).Hky.sw_Hokyo = 0 Then
                ' Every row that belongs to a reinforcement type gets a dash placeholder. This
                ' keeps a number from a pile shown earlier in the same column from staying on
                ' screen.
                Grid.Rows(1).Cells(j).Value = "────"
                Grid.Rows(2).Cells(j).Value = "────"
                Grid.Rows(3).Cells(j).Value = "────"
                Grid.Rows(19).Cells(j).Value = "────"
                Grid.Rows(20).Cells(j).Value = "────"
                Grid.Rows(29).Cells(j).Value = "────"
                Grid.Rows(30).Cells(j).Value = "────"
            Else
                '補強高
                Grid.Rows(1).Cells(j).Value = Format(Pile(KuHNum(1)).KRow(i).Hky.Hyoko(0), "##0.000")
                ' Both elevations use three decimals, so 2.5 is shown as "2.500".
                Grid.Rows(2).Cells(j).Value = Format(Pile(KuHNum(1)).KRow(i).Hky.Hyoko(1), "##0.000")

                ' A concrete frame shows only the concrete thickness and dashes the cross-bar rows
                ' 19 and 20. A steel frame does the reverse: it dashes row 3 and fills rows 19 and
                ' 20.
                If Pile(KuHNum(1)).KRow(i).Hky.sw_Hokyo = 1 Then
                    'ｺﾝｸﾘｰﾄ厚
                    Grid.Rows(3).Cells(j).Value = Format(Pile(KuHNum(1)).KRow(i).Hky.Atsu_C, "##0")
                    '横桟の断面係数
                    Grid.Rows(19).Cells(j).Value = "────"
                    '横桟の板厚
                    Grid.Rows(20).Cells(j).Value = "────"
                Else
                    'ｺﾝｸﾘｰﾄ厚
                    Grid.Rows(3).Cells(j).Value = "────"
                    '横桟の断面係数
                    If Pile(KuHNum(1)).KRow(i).Hky.sw_Kei_S = 0 Then
                        ' When sw_Kei_S is 0 the section modulus is computed automatically, so a
                        ' label takes the place of the stored KuiKei_S value.
                        Grid.Rows(19).Cells(j).Value = "自動計算"
                    Else
                        ' One decimal place, so 1234.56 is shown as "1234.6".
                        Grid.Rows(19).Cells(j).Value = Format(Pile(KuHNum(1)).KRow(i).Hky.KuiKei_S, "###0.0")
                    End If
                    '横桟の板厚
                    Grid.Rows(20).Cells(j).Value = Format(Pile(KuHNum(1)).KRow(i).Hky.Atsu_S, "##0")
                End If

                '地中部の幅
                Grid.Rows(29).Cells(j).Value = Format(Pile(KuHNum(1)).KRow(i).Hky.H_Jiju, "##0.000")
                '地中部の奥行き
                Grid.Rows(30).Cells(j).Value = Format(Pile(KuHNum(1)).KRow(i).Hky.m_dEss, "##0.000")
            End If

            ' Every row of this pile's column is locked, so this grid displays values and accepts
            ' no edits.
            For m_Flg = 0 To Grid.Rows.Count - 1
                Grid.Rows(m_Flg).Cells(j).ReadOnly = True
            Next
        Next

        '非表示項目の列を非表示に
        For i = Blgdata.Kihon.KuiCount(1) To Grid.Columns.Count - 1
            ' Hides every column from index KuiCount(1) to the end, which is exactly the columns
            ' past the last pile. Without this, columns left from a case with more piles would
            ' stay visible.
            Grid.Columns(i).Visible = False
        Next

        '入力チェックのデータ保存
        Grid.Set_GridofCellEditData()

        'フォーカス設定用の番号設定
        Grid.Dsp_Grid_IdxC = KuHNum(1)
        ' The focus column index holds the pile-row number KuHNum(1), not a column position.
        Grid.Dsp_Grid_IdxR = 0

        'エラーセルの色設定
        Grid.HighlightGridErrorBackColor()


    End Sub
    ''' <summary>
    ''' Lays out a corrosion grid with four columns: how the range limit is given, the upper
    ''' elevation, the corrosion amount or rate, and the protection method. It has five fixed rows,
    ''' and the control is sized to fit them exactly. Index 0 labels column 2 as an amount in mm and
    ''' hides the protection column. Any other Index labels column 2 as a rate in mm/year.
    ''' </summary>
    Public Sub Set_Grid_Fsk(ByVal Grid As AEC_GRID, ByVal Index As Integer)

        ' This larger font is applied only to the two combo-box columns, 0 and 3.
        Dim Font1 As New System.Drawing.Font("MS UI Gothic", 11.25)

        Dim i As Integer

        Dim m_GridWidth, m_GridHeight As Single

        Grid.AEC_LineMenuFlag = True

        'グリッドの設定
        Grid.Set_GridofRowCount_TxtAll(4)

        'コンボボックス設定
        Grid.Set_GridofCol_ComboBox(0, "直接入力|仮想地表面|上部工下端", 0)
        ' The two labels here must match the text Get_Grid_Fsk_Data tests: "防食なし" is read back as
        ' 0 and anything else as 1.
        Grid.Set_GridofCol_ComboBox(3, "防食なし|電気防食")

        'データプロパティ設定
        Grid.Columns(0).DataPropertyName = "I_FPOS"
        Grid.Columns(0).Name = "I_FPOS"

        Grid.Columns(1).DataPropertyName = "I_POS"
        Grid.Columns(1).Name = "I_POS"

        Grid.Columns(2).DataPropertyName = "I_FSK"
        Grid.Columns(2).Name = "I_FSK"

        Grid.Columns(3).DataPropertyName = "I_BSK"
        Grid.Columns(3).Name = "I_BSK"

        '範囲指定
        Grid.Columns(0).DataPropertyName = "範囲指定"
        '範囲上限
        Grid.Columns(1).DataPropertyName = "範囲上限"
        '腐食量
        Grid.Columns(2).DataPropertyName = "腐食量"
        '防食方法
        Grid.Columns(3).DataPropertyName = "防食方法"

        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.AllowUserToResizeRows = False
        Grid.AllowUserToResizeColumns = False

        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing

        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.RowHeadersWidth = 40

        ' Sorting is turned off because row order is the order of the ranges, and
        ' Get_Grid_Fsk_Data reads the rows top-down. Column 3 keeps its own auto-size mode.
        For i = 0 To Grid.ColumnCount - 1
            If i <> 3 Then
                Grid.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            End If
            Grid.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Grid.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next

        Grid.StandardTab = True

        Grid.Columns(0).HeaderText = "範囲上限の指定方法"
        ' The two ideographic spaces (U+3000) lengthen the header text, and the width of column 1
        ' is measured from that text below.
        Grid.Columns(1).HeaderText = "範囲上限" & ChrW(&H3000) & ChrW(&H3000) & "(m)"

        ' Column 3 is hidden only for Index 0. Its header text is set in both cases.
        If Index = 0 Then
            Grid.Columns(2).HeaderText = "腐食量(mm)"
            Grid.Columns(3).Visible = False
        Else
            Grid.Columns(2).HeaderText = "腐食速度(mm/年)"

        End If
        Grid.Columns(3).HeaderText = "防食方法"

        Grid.DefaultCellStyle.Font = Include.moFnt
        Grid.Columns(0).DefaultCellStyle.Font = Font1
        Grid.Columns(3).DefaultCellStyle.Font = Font1

        Grid.ColumnHeadersHeight = 40
        ' Each column's width is its header text width plus a fixed margin (26 for column 0, 12
        ' for the others). Changing a header therefore changes the grid's layout.
        Grid.Columns(0).Width = Grid.Get_StringWidth(Grid.Columns(0).HeaderText, Grid.Columns(0).DefaultCellStyle.Font) + 26
        Grid.Columns(1).Width = Grid.Get_StringWidth(Grid.Columns(1).HeaderText, Grid.Columns(1).DefaultCellStyle.Font) + 12
        Grid.Columns(2).Width = Grid.Get_StringWidth(Grid.Columns(2).HeaderText, Grid.Columns(2).DefaultCellStyle.Font) + 12
        Grid.Columns(3).Width = Grid.Get_StringWidth(Grid.Columns(3).HeaderText, Grid.Columns(3).DefaultCellStyle.Font) + 12

        ' Five rows is the most ranges a grid can hold, because Get_Grid_Fsk_Data counts at most
        ' Grid.Rows.Count rows.
        Grid.RowCount = 5
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 21
        Next

        Grid.BorderStyle = BorderStyle.None

        ' The control's size is the row-header width plus the visible column widths, by the
        ' column-header height plus the row heights. Height is 40 + 5 × 21 = 145. With Index 0,
        ' column 3 is hidden and its width is not added.
        m_GridWidth = Grid.RowHeadersWidth
        m_GridHeight = Grid.ColumnHeadersHeight
        For i = 0 To Grid.ColumnCount - 1
            If Grid.Columns(i).Visible = True Then m_GridWidth += Grid.Columns(i).Width
        Next
        For i = 0 To Grid.RowCount - 1
            m_GridHeight += Grid.Rows(i).Height
        Next

        Grid.Width = m_GridWidth
        Grid.Height = m_GridHeight
        ' One help line per column, shown in ToolStripStatusLabel1 once AEC_HelpMsgCtl is set
        ' below.
        Grid.set_AEC_HelpMsgTxt(0, 0, "腐食の上限の標高の入力方法を指定します")
        Grid.set_AEC_HelpMsgTxt(1, 0, "腐食の上限の標高を入力します")
        Grid.set_AEC_HelpMsgTxt(2, 0, "腐食速度を入力します")
        Grid.set_AEC_HelpMsgTxt(3, 0, "防食方法を指定します")

        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True

        ' Columns 1 and 2 use the same three-decimal pattern as the values Set_Grid_Fsk_Data
        ' writes.
        Grid.Set_KetaMoji(1, "#0.000", True)
        Grid.Set_KetaMoji(2, "#0.000", True)

        Grid.Set_CellTVal(1, 0, "仮想地表面")
        Grid.Set_CellTVal(1, 0, "上部工下端")

        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True

    End Sub
    ''' <summary>
    ''' Copies the corrosion ranges of Pile(KHN).KRow(KuN).Fsk(Index) into rows 0 to Np-1 and blanks
    ''' every row after them. Np must not exceed the grid's row count (five from Set_Grid_Fsk), or
    ''' Grid.Rows(i) is out of range.
    ''' </summary>
    Public Sub Set_Grid_Fsk_Data(ByVal Grid As AEC_GRID,
                                  ByVal Index As Integer,
                                  ByVal KHN As Integer,
                                  ByVal KuN As Integer)


        Dim i, j As Integer

        For i = 0 To Pile(KHN).KRow(KuN).Fsk(Index).Np - 1

            ' Row headers are numbered from 1.
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)

            ' The elevation is filled in only for direct input, and is blank otherwise. Levels 1 and
            ' 2 are derived, not typed.
            Grid.Rows(i).Cells(1).Value = ""
            ' The texts written here are the combo items from Set_Grid_Fsk, so Get_Grid_Fsk_Data
            ' can turn them back into LvSW 2, 1 or 0.
            If Pile(KHN).KRow(KuN).Fsk(Index).LvSW(i) = 1 Then
                Grid.Rows(i).Cells(0).Value = "仮想地表面"
            ElseIf Pile(KHN).KRow(KuN).Fsk(Index).LvSW(i) = 2 Then
                Grid.Rows(i).Cells(0).Value = "上部工下端"
            Else
                Grid.Rows(i).Cells(0).Value = "直接入力"
                Grid.Rows(i).Cells(1).Value = Format(Pile(KHN).KRow(KuN).Fsk(Index).LvHe(i), "#0.000")
            End If

            '腐食量ｄに関する情報①
            Grid.Rows(i).Cells(2).Value = Format(Pile(KHN).KRow(KuN).Fsk(Index).DVal(i), "#0.000")
            ' Only Bosk = 1 is shown as electric protection. Every other value is shown as no
            ' protection.
            If Pile(KHN).KRow(KuN).Fsk(Index).Bosk(i) = 1 Then
                Grid.Rows(i).Cells(3).Value = "電気防食"
            Else
                Grid.Rows(i).Cells(3).Value = "防食なし"
            End If
        Next


        ' Blanks the unused rows, including their headers. With Np = 2, rows 2–4 are cleared.
        ' These empty cells are also what ends the row count in Get_Grid_Fsk_Data.
        For i = Pile(KHN).KRow(KuN).Fsk(Index).Np To Grid.Rows.Count - 1
            Grid.Rows(i).HeaderCell.Value = ""
            For j = 0 To Grid.Columns.Count - 1
                Grid.Rows(i).Cells(j).Value = ""
            Next
        Next

        '入力チェックのデータ保存
        Grid.Set_GridofCellEditData()

        Grid.ClearSelection()

        'フォーカス設定用の番号設定
        Grid.Dsp_Grid_IdxC = KHN
        ' Unlike the reinforcement grid, the focus indices here hold the pile-row and pile numbers
        ' passed in.
        Grid.Dsp_Grid_IdxR = KuN

        'エラーセルの色設定
        Grid.HighlightGridErrorBackColor()

    End Sub
    ''' <summary>
    ''' Counts the leading rows that have both column 0 and column 2 filled, and makes that count
    ''' the new Np. It then rewrites those entries of Pile(KHN).KRow(KuN).Fsk(Index). Entries at Np
    ''' and beyond are left as they were.
    ''' </summary>
    Public Sub Get_Grid_Fsk_Data(ByVal Grid As AEC_GRID,
                                  ByVal Index As Integer,
                                  ByVal KHN As Integer,
                                  ByVal KuN As Integer)

        Dim m_PatNo As Integer

        Dim i As Integer

        m_PatNo = 0
        For i = 0 To Grid.Rows.Count - 1
            ' Counting stops at the first incomplete row, so rows after a gap are dropped. If rows
            ' 0 and 1 are full, row 2 is blank and row 3 is full, m_PatNo is 2.
            If Grid.Rows(i).Cells(0).Value <> "" And Grid.Rows(i).Cells(2).Value <> "" Then
                '入力行
            Else
                Exit For
            End If
            m_PatNo += 1
        Next

        ' A negative KHN or KuN means no pile is selected. In that case the count is worked out
        ' but nothing is written.
        If KHN >= 0 And KuN >= 0 Then
            If m_PatNo <> Pile(KHN).KRow(KuN).Fsk(Index).Np Then
                Pile(KHN).KRow(KuN).Fsk(Index).Np = m_PatNo
            End If

            For i = 0 To Pile(KHN).KRow(KuN).Fsk(Index).Np - 1
                ' The level type is chosen from the stored combo text. "上部工下端" gives 2, "仮想地表面"
                ' gives 1, and any other text, including "直接入力", gives 0 and reads the elevation
                ' from column 1.
                Pile(KHN).KRow(KuN).Fsk(Index).LvMj(i) = CStr(Grid.Rows(i).Cells(0).Value)

                If Pile(KHN).KRow(KuN).Fsk(Index).LvMj(i) = "上部工下端" Then
                    Pile(KHN).KRow(KuN).Fsk(Index).LvSW(i) = 2
                ElseIf Pile(KHN).KRow(KuN).Fsk(Index).LvMj(i) = "仮想地表面" Then
                    Pile(KHN).KRow(KuN).Fsk(Index).LvSW(i) = 1
                Else
                    Pile(KHN).KRow(KuN).Fsk(Index).LvSW(i) = 0
                    ' Val reads the leading number and yields 0 for text with no number. For LvSW
                    ' 1 or 2, LvHe is not touched and keeps its earlier value.
                    Pile(KHN).KRow(KuN).Fsk(Index).LvHe(i) = Val(Grid.Rows(i).Cells(1).Value)
                End If

                Pile(KHN).KRow(KuN).Fsk(Index).DVal(i) = Val(Grid.Rows(i).Cells(2).Value)
                ' Only the exact text "防食なし" gives 0. Anything else, including a blank cell, is
                ' stored as 1.
                If Grid.Rows(i).Cells(3).Value = "防食なし" Then
                    Pile(KHN).KRow(KuN).Fsk(Index).Bosk(i) = 0
                Else
                    Pile(KHN).KRow(KuN).Fsk(Index).Bosk(i) = 1
                End If
            Next
        End If

    End Sub
    ''' <summary>
    ''' Reads the form back into Blgdata. Each pair of option buttons becomes 0 when its first
    ''' button is checked and 1 otherwise. The two corrosion sets are read from their text boxes and
    ''' grids, for the pile currently selected by KuHNum(2) and kuiNum(2). The copy flags and
    ''' copy-source combo indexes are read last.
    ''' </summary>
    Public Sub GetTabData_Kui()

        '---地上部材料---
        '鋼管杭
        If Opt_gm0100.Checked = True Then
            Blgdata.KuiSun.KuiTob = 0
        Else
            Blgdata.KuiSun.KuiTob = 1
        End If

        '補強枠
        If Opt_gm0102.Checked = True Then
            Blgdata.KuiSun.KuiUme = 0
        Else
            Blgdata.KuiSun.KuiUme = 1
        End If

        '補強横桟
        If Opt_gm0104.Checked = True Then
            Blgdata.KuiSun.KuiHky = 0
        Else
            Blgdata.KuiSun.KuiHky = 1
        End If

        ' Txt_gm01 holds three boxes per corrosion set at i*3, i*3+1 and i*3+2, so set 1 uses
        ' boxes 3, 4 and 5.
        Dim i As Integer

        '---杭の腐食---
        For i = 0 To 1
            '電気防食率
            Blgdata.KuiSun.Denki_Ritsu(i) = Val(Txt_gm01(i * 3 + 0).Text)

            '電気防食年数
            Blgdata.KuiSun.Denki_Nensu(i) = Val(Txt_gm01(i * 3 + 1).Text)

            '耐用年数
            Blgdata.KuiSun.Taiyo_Nensu(i) = Val(Txt_gm01(i * 3 + 2).Text)

            'グリッドデータの取得
            Get_Grid_Fsk_Data(GridofFsk(i), i, KuHNum(2), kuiNum(2))
        Next

        ' Chk_KC10(0) and (1) are the pile-corrosion copy flags for sets 0 and 1. Chk_KC10(2) and
        ' (3) are the protection copy flags.
        For i = 0 To 1

            '鋼管杭（腐食）
            If Chk_KC10(i + 0).Checked = False Then
                Blgdata.sw_cpy_Kui(i) = 0
            Else
                Blgdata.sw_cpy_Kui(i) = 1
            End If

            '防食
            If Chk_KC10(i + 2).Checked = False Then
                Blgdata.sw_cpy_Fsk(i) = 0
            Else
                Blgdata.sw_cpy_Fsk(i) = 1
            End If
        Next

        ' The raw SelectedIndex is stored. SetTabData_Kui and Set_Cmb_gm_Kui fall back to 0 when a
        ' stored index is not below the item count.
        Blgdata.Nm_cpy_Kui(0) = Cmb_gm0100.SelectedIndex
        Blgdata.Nm_cpy_Kui(1) = Cmb_gm0101.SelectedIndex

        Blgdata.Nm_cpy_Fsk(0) = Cmb_gm0102.SelectedIndex
        Blgdata.Nm_cpy_Fsk(1) = Cmb_gm0103.SelectedIndex

    End Sub

    ''' <summary>
    ''' Fills the form from Blgdata, the reverse of GetTabData_Kui. It also sets Sel_Number,
    ''' Tob_Number and KUm_Number from the stored choices, then recomputes Sel_CmbP_Index from the
    ''' current tab.
    ''' </summary>
    Public Sub SetTabData_Kui()

        Dim i As Integer

        '---地上部材料---
        '鋼管杭
        If Blgdata.KuiSun.KuiTob = 0 Then
            Opt_gm0100.Checked = True
            Sel_Number = 0
            Tob_Number = 0
        Else
            Opt_gm0101.Checked = True
            Sel_Number = 1
            Tob_Number = 1
        End If

        '補強枠
        If Blgdata.KuiSun.KuiUme = 0 Then
            Opt_gm0102.Checked = True
            ' When KuiTob is 0, Sel_Number ends up equal to KuiUme. When KuiTob is 1 it stays 1.
            ' For example, KuiTob 0 with KuiUme 1 gives Sel_Number 1.
            If Blgdata.KuiSun.KuiTob = 0 Then Sel_Number = 0
            KUm_Number = 0
        Else
            Opt_gm0103.Checked = True
            If Blgdata.KuiSun.KuiTob = 0 Then Sel_Number = 1
            KUm_Number = 1
        End If

        '補強横桟
        If Blgdata.KuiSun.KuiHky = 0 Then
            Opt_gm0104.Checked = True
        Else
            Opt_gm0105.Checked = True
        End If

        'グリッドにデータを表示する
        Set_Grid_KuiSun_Data(GridofKuiSun)
        ' The grids are filled after the option buttons are set, reading the pile rows selected by
        ' KuHNum(1) and KuHNum(2).
        Set_Grid_KuiHky_Data(GridofKuiHky)

        '---杭の腐食---
        For i = 0 To 1
            '電気防食率
            Txt_gm01(i * 3 + 0).Text = Format(Blgdata.KuiSun.Denki_Ritsu(i), "#0.00")

            '電気防食年数
            Txt_gm01(i * 3 + 1).Text = Format(Blgdata.KuiSun.Denki_Nensu(i), "#0")

            '耐用年数
            Txt_gm01(i * 3 + 2).Text = Format(Blgdata.KuiSun.Taiyo_Nensu(i), "#0")

            '鋼管杭腐食データをグリッドに表示
            Set_Grid_Fsk_Data(GridofFsk(i), i, KuHNum(2), kuiNum(2))

        Next

        ' Any stored flag other than 0 checks the box.
        For i = 0 To 1
            '鋼管杭（腐食）
            If Blgdata.sw_cpy_Kui(i) = 0 Then
                Chk_KC10(i + 0).Checked = False
            Else
                Chk_KC10(i + 0).Checked = True
            End If

            '防食
            If Blgdata.sw_cpy_Fsk(i) = 0 Then
                Chk_KC10(i + 2).Checked = False
            Else
                Chk_KC10(i + 2).Checked = True
            End If
        Next

        '鋼管杭腐食データの材料名称の設定
        If Cmb_gm0100.Items.Count > Blgdata.Nm_cpy_Kui(0) Then
            ' A stored index is used only while it is below the item count. Otherwise the first
            ' item is selected. For example, with 3 items and a stored 4, index 0 is selected.
            Cmb_gm0100.SelectedIndex = Blgdata.Nm_cpy_Kui(0)
        Else
            Cmb_gm0100.SelectedIndex = 0
        End If
        '補強枠腐食データの材料名称の設定
        If Cmb_gm0101.Items.Count > Blgdata.Nm_cpy_Kui(1) Then
            Cmb_gm0101.SelectedIndex = Blgdata.Nm_cpy_Kui(1)
        Else
            Cmb_gm0101.SelectedIndex = 0
        End If

        '防食データの名称設定
        If Cmb_gm0102.Items.Count > Blgdata.Nm_cpy_Fsk(0) Then
            Cmb_gm0102.SelectedIndex = Blgdata.Nm_cpy_Fsk(0)
        Else
            Cmb_gm0102.SelectedIndex = 0
        End If
        If Cmb_gm0103.Items.Count > Blgdata.Nm_cpy_Fsk(1) Then
            Cmb_gm0103.SelectedIndex = Blgdata.Nm_cpy_Fsk(1)
        Else
            Cmb_gm0103.SelectedIndex = 0
        End If


        ' Sel_CmbP_Index is passed ByRef and overwritten with the result for the current tab.
        Call Set_Sel_CmbP_Index(Sel_CmbP_Index)

    End Sub

    ''' <summary>
    ''' On tab 0 the result comes from Chk_KC10(0) and Cmb_gm0100, and on tab 1 from Chk_KC10(1) and
    ''' Cmb_gm0101. An unchecked box gives -1. On any other tab Index is left unchanged.
    ''' </summary>
    Private Sub Set_Sel_CmbP_Index(ByRef Index As Integer)

        Select Case Tab_C001.SelectedIndex
            Case 0
                If Chk_KC10(0).Checked = False Then
                    Index = -1
                Else
                    Index = Cmb_gm0100.SelectedIndex
                End If
            Case 1
                If Chk_KC10(1).Checked = False Then
                    Index = -1
                Else
                    Index = Cmb_gm0101.SelectedIndex
                End If
        End Select

    End Sub

#Region "データのチェック（保存は行わない）"
    ''' <summary>
    ''' Returns 0 when the pile data match the snapshot in Chk_Blg and CKui, and -1 when any
    ''' compared field differs. Every comparison still runs after a difference is found, but the
    ''' result can only move from 0 to -1.
    ''' </summary>
    Public Function ChkTabData_Kui() As Integer

        Dim i, j, k, l, m As Integer

        ChkTabData_Kui = 0

        If Blgdata.KuiSun.KuiTob <> Chk_Blg.KuiSun.KuiTob Then
            ChkTabData_Kui = -1
        End If

        If Blgdata.KuiSun.KuiUme <> Chk_Blg.KuiSun.KuiUme Then
            ChkTabData_Kui = -1
        End If

        If Blgdata.KuiSun.KuiHky <> Chk_Blg.KuiSun.KuiHky Then
            ChkTabData_Kui = -1
        End If

        For i = 0 To 1
            If Blgdata.KuiSun.Taiyo_Nensu(i) <> Chk_Blg.KuiSun.Taiyo_Nensu(i) Then
                ChkTabData_Kui = -1
            End If

            If Blgdata.KuiSun.Denki_Nensu(i) <> Chk_Blg.KuiSun.Denki_Nensu(i) Then
                ChkTabData_Kui = -1
            End If

            If Blgdata.KuiSun.Denki_Ritsu(i) <> Chk_Blg.KuiSun.Denki_Ritsu(i) Then
                ChkTabData_Kui = -1
            End If
        Next
        ' Per-pile fields are compared only when both pile counts match the snapshot. When a count
        ' differs, this block adds nothing to the result.
        If Blgdata.Kihon.KuiCount(0) = Chk_Blg.Kihon.KuiCount(0) And
            Blgdata.Kihon.KuiCount(1) = Chk_Blg.Kihon.KuiCount(1) Then
            ' Piles are indexed from 1 in both directions, matching the 1-based loop in
            ' Set_Grid_KuiHky_Data.
            For j = 1 To Blgdata.Kihon.KuiCount(0)
                For k = 1 To Blgdata.Kihon.KuiCount(1)

                    '杭の長さ
                    If Pile(j).KRow(k).Kui.length <> CKui(j).KRow(k).Kui.length Then
                        ChkTabData_Kui = -1
                    End If
                    '継手使用設定
                    If Pile(j).KRow(k).Kui.Keisya <> CKui(j).KRow(k).Kui.Keisya Then
                        ChkTabData_Kui = -1
                    End If
                    '鋼管杭（腐食）------------------------------------------------------------------------------------
                    '杭形状
                    If Pile(j).KRow(k).Kui.Kuikei <> CKui(j).KRow(k).Kui.Kuikei Then
                        ChkTabData_Kui = -1
                    End If
                    For l = 0 To 1
                        '板厚
                        If Pile(j).KRow(k).Kui.Atsusa(l) <> CKui(j).KRow(k).Kui.Atsusa(l) Then
                            ChkTabData_Kui = -1
                        End If
                    Next
                    '変化点位置
                    If Pile(j).KRow(k).Kui.HenkaPos <> CKui(j).KRow(k).Kui.HenkaPos Then
                        ChkTabData_Kui = -1
                    End If
                    If Pile(j).KRow(k).Kui.sw_JCl <> CKui(j).KRow(k).Kui.sw_JCl Then
                        ChkTabData_Kui = -1
                    End If
                    'カットオフレベル
                    If Pile(j).KRow(k).Kui.P_Jiju <> CKui(j).KRow(k).Kui.P_Jiju Then
                        ChkTabData_Kui = -1
                    End If
                    '鋼管杭の幅
                    If Pile(j).KRow(k).Kui.W_Jiju <> CKui(j).KRow(k).Kui.W_Jiju Then
                        ChkTabData_Kui = -1
                    End If
                    '鋼管杭の奥行き
                    If Pile(j).KRow(k).Kui.m_dEss <> CKui(j).KRow(k).Kui.m_dEss Then
                        ChkTabData_Kui = -1
                    End If
                    '先端閉塞幅
                    If Pile(j).KRow(k).Kui.m_dEjt <> CKui(j).KRow(k).Kui.m_dEjt Then
                        ChkTabData_Kui = -1
                    End If
                    '鋼管杭頂部を塞ぐ継ぎ手板
                    '鋼管杭頂部を塞ぐ継手板の数
                    If Pile(j).KRow(k).Kui.Jtn_N <> CKui(j).KRow(k).Kui.Jtn_N Then
                        ' The per-plate arrays are compared only when the plate counts agree. A
                        ' count difference alone already marks a change, and skipping the arrays
                        ' means only Jtn_N entries are read.
                        ChkTabData_Kui = -1
                    Else

                        For l = 0 To Pile(j).KRow(k).Kui.Jtn_N - 1

                            '鋼管杭頂部を塞ぐ継手板の高さ
                            If Pile(j).KRow(k).Kui.JtnHyoko(l) <> CKui(j).KRow(k).Kui.JtnHyoko(l) Then
                                ChkTabData_Kui = -1
                            End If
                            '鋼管杭頂部を塞ぐ継手板の枚数
                            If Pile(j).KRow(k).Kui.Jtn_Hnti(l) <> CKui(j).KRow(k).Kui.Jtn_Hnti(l) Then
                                ChkTabData_Kui = -1
                            End If
                        Next
                    End If

                    '腐食代
                    If Pile(j).KRow(k).Kui.Ktlog <> CKui(j).KRow(k).Kui.Ktlog Then
                        ChkTabData_Kui = -1
                    End If

                    '補強枠--------------------------------
                    '補強枠の有無
                    If Pile(j).KRow(k).Hky.sw_Hokyo <> CKui(j).KRow(k).Hky.sw_Hokyo Then
                        ChkTabData_Kui = -1
                    End If
                    '補強高T枠
                    If Pile(j).KRow(k).Hky.Hyoko(0) <> CKui(j).KRow(k).Hky.Hyoko(0) Then
                        ChkTabData_Kui = -1
                    End If
                    '補強高M枠
                    If Pile(j).KRow(k).Hky.Hyoko(1) <> CKui(j).KRow(k).Hky.Hyoko(1) Then
                        ChkTabData_Kui = -1
                    End If

                    '補強ｺﾝｸﾘｰﾄ厚
                    If Pile(j).KRow(k).Hky.Atsu_C <> CKui(j).KRow(k).Hky.Atsu_C Then
                        ChkTabData_Kui = -1
                    End If
                    '補強鋼板の板厚
                    If Pile(j).KRow(k).Hky.Atsu_S <> CKui(j).KRow(k).Hky.Atsu_S Then
                        ChkTabData_Kui = -1
                    End If
                    '地中部の奥行き
                    If Pile(j).KRow(k).Hky.m_dEss <> CKui(j).KRow(k).Hky.m_dEss Then
                        ChkTabData_Kui = -1
                    End If

                    '防食-----------------------------
                    For l = 0 To 1
                        ' As with the plates, a changed range count marks the change, and the
                        ' individual ranges are compared only when the counts agree.
                        If Pile(j).KRow(k).Fsk(l).Np <> CKui(j).KRow(k).Fsk(l).Np Then
                            ChkTabData_Kui = -1
                        Else
                            '腐食データの範囲指定

                            For m = 0 To Pile(j).KRow(k).Fsk(l).Np - 1
                                '範囲上限の標高指定工法
                                If Pile(j).KRow(k).Fsk(l).LvSW(m) <> CKui(j).KRow(k).Fsk(l).LvSW(m) Then
                                    ChkTabData_Kui = -1
                                End If

                                '高さコントロール
                                If Pile(j).KRow(k).Fsk(l).LvHe(m) <> CKui(j).KRow(k).Fsk(l).LvHe(m) Then
                                    ChkTabData_Kui = -1
                                End If

                                '腐食量ｄに関する情報
                                If Pile(j).KRow(k).Fsk(l).DVal(m) <> CKui(j).KRow(k).Fsk(l).DVal(m) Then
                                    ChkTabData_Kui = -1
                                End If

                                '防食工法コントロール
                                If Pile(j).KRow(k).Fsk(l).Bosk(m) <> CKui(j).KRow(k).Fsk(l).Bosk(m) Then
                                    ChkTabData_Kui = -1
                                End If
                            Next
                        End If
                    Next

                Next
            Next
        End If

        'CopyFlag-------------------------------------------------------------
        For i = 0 To 1
            '【杭】鋼管杭腐食
            If Blgdata.sw_cpy_Kui(i) <> Chk_Blg.sw_cpy_Kui(i) Then
                ChkTabData_Kui = -1
            End If

            '防食
            If Blgdata.sw_cpy_Fsk(i) <> Chk_Blg.sw_cpy_Fsk(i) Then
                ' The copy flags are compared outside the pile-count condition, so they are
                ' checked even when the pile counts differ.
                ChkTabData_Kui = -1
            End If
        Next

    End Function
#End Region

    ''' <summary>
    ''' Rebuilds the four pile-row name lists. Lists 0–2 name the KuiCount(0) rows parallel to the
    ''' face line, and list 3 names the KuiCount(1) rows perpendicular to it. Each list selects its
    ''' first entry and records its text.
    ''' </summary>
    Public Sub Set_Cmb_gm_Kui()
        Dim i, j As Integer
        For i = 0 To 3
            '杭名称一覧の設定
            Cmb_gm01(i).Items.Clear()
            If i < 3 Then
                For j = 1 To Blgdata.Kihon.KuiCount(0)
                    Cmb_gm01(i).Items.Add("法線平行方向 杭" & StrTool.ValToStr(j, "#0", 4) & "列目")
                Next
            Else
                For j = 1 To Blgdata.Kihon.KuiCount(1)
                    Cmb_gm01(i).Items.Add("法線直角方向 杭" & StrTool.ValToStr(j, "#0", 4) & "列目")
                Next
            End If
            ' The first entry's text goes to KuH_Mj(i) for lists 0–2 and to Kui_Mj(2) for list 3.
            Cmb_gm01(i).SelectedIndex = 0
            If i < 3 Then
                KuH_Mj(i) = Cmb_gm01(i).Text
            Else
                Kui_Mj(2) = Cmb_gm01(i).Text
            End If
        Next
        ' A stored copy-source index that is not below its list's item count is reset to 0 in the
        ' model itself. For example, with 2 items a stored 2 becomes 0.
        If Cmb_gm0100.Items.Count <= Blgdata.Nm_cpy_Kui(0) Then Blgdata.Nm_cpy_Kui(0) = 0
        If Cmb_gm0101.Items.Count <= Blgdata.Nm_cpy_Kui(1) Then Blgdata.Nm_cpy_Kui(1) = 0
        If Cmb_gm0102.Items.Count <= Blgdata.Nm_cpy_Fsk(0) Then Blgdata.Nm_cpy_Fsk(0) = 0
        If Cmb_gm0103.Items.Count <= Blgdata.Nm_cpy_Fsk(1) Then Blgdata.Nm_cpy_Fsk(1) = 0

    End Sub

End Class
