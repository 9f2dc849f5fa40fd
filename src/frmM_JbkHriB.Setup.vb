' Binds the form's designer controls to shared fields and arrays, lays out its grids, and moves
' bar data between two-column grids and the Blgdata.JBK.RC records. Set_Control_Hri has to run
' before the data methods, because it fills Cmb_TKK40, whose Items lists Set_Grid_TKNum_Hr_Data
' and Get_Grid_TKNum_Hr_Data use to turn a stored index into text and back again. Both data
' methods find their record through HRNm(Index).p(cmb_HR_Nm(Index)). The set method writes counts
' and item text into the grid, and the get method writes them back into the same record. The grids
' also share moFnt and the status label ToolStripStatusLabel1 for help text.
Partial Public Class frmM_JbkHriB
    Inherits System.Windows.Forms.Form

    Private Sub frmM_JbkHri_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    Public Sub Set_Control_Hri()

        'Picture Box描画領域
        Pic_gm = Pic_gm0310
        ' The bitmap takes the picture box's client size at this moment, and Pic_bm is a Graphics
        ' bound to that bitmap, so drawing through Pic_bm changes Pic_gm.Image; a later resize of
        ' the picture box does not resize the bitmap.
        Pic_gm.Image = New Bitmap(Pic_gm.ClientRectangle.Width, Pic_gm.ClientRectangle.Height)
        Pic_bm = Graphics.FromImage(Pic_gm.Image)

        'TextBoxの設定
        Txt_gm03 = New System.Windows.Forms.TextBox(7) {}
        ' Txt_gm03 has eight slots, 0 to 7, filled in order from Txt_gm0310 to Txt_gm0317; the
        ' font loop below assumes every slot is set.
        Dim ii As Integer = 0
        Txt_gm03(ii) = Txt_gm0310 : ii += 1
        Txt_gm03(ii) = Txt_gm0311 : ii += 1
        Txt_gm03(ii) = Txt_gm0312 : ii += 1
        Txt_gm03(ii) = Txt_gm0313 : ii += 1
        Txt_gm03(ii) = Txt_gm0314 : ii += 1
        Txt_gm03(ii) = Txt_gm0315 : ii += 1
        Txt_gm03(ii) = Txt_gm0316 : ii += 1
        Txt_gm03(ii) = Txt_gm0317
        For ii = 0 To 7
            Txt_gm03(ii).Font = moFnt
        Next ii
        'Checkboxの設定 設定     表示ON		表示OFF		表示位置
        Chk_TKK40 = Chk_gm0310
        Chk_gm033 = Chk_gm0311
        Chk_gm034 = Chk_gm0312
        'ComboBoxの設定
        Cmb_gm_Hr = Cmb_gm0310
        ' Two radio buttons, index 0 for Opt_gm0310 and index 1 for Opt_gm0311.
        Opt_gmJ40 = New System.Windows.Forms.RadioButton(1) {}
        Opt_gmJ40(0) = Opt_gm0310
        Opt_gmJ40(1) = Opt_gm0311
        Cmb_gm_Hr.DropDownStyle = ComboBoxStyle.DropDownList         'ドロップダウン固定
        'Primary Panelの設定
        Pnl_gm03 = Pnl_gm0301
        'Grid設定
        GridofTKNm_Hr = New AEC_GRID(1) {}
        GridofTKNm_Hr(0) = GridofTKNum00                    'Grid設定
        GridofTKNm_Hr(1) = GridofTKNum01                    'Grid設定
        Gridof_Hr_Sgn = GridofHrSgn00
        GridofRCJ_Jju = GridofRCJBK_Jju00                   'Grid設定
        GridofRCJ_Sun = GridofRCJBK_Sun00
        GridofSdn_Hky = GridofSdn_Hky00
        'Grid設定
        Set_Grid_TKNum_Hr(GridofTKNm_Hr(0))
        Set_Grid_TKNum_Hr(GridofTKNm_Hr(1))
        Set_Grid_HrSgn(Gridof_Hr_Sgn)
        Set_Grid_RC_Hr(GridofRCJ_Sun)
        Set_Grid_RC_Jj(GridofRCJ_Jju)
        Set_Grid_Sdn_Hky(GridofSdn_Hky)
        'ComboBox設定()
        Cmb_TKK40 = New AEC_ComboBox(1) {}
        ' Cmb_TK0311 and Cmb_TK0312 are set up with Set_Cmb_TKK(…, 1) and Cmb_TK0310 with
        ' Set_Cmb_TKK(…, 0), and all three are then hidden. The Items of Cmb_TKK40(p) act as the
        ' lookup table for grid column 1 in the data methods.
        Cmb_HTK40 = Cmb_TK0310
        Cmb_TKK40(0) = Cmb_TK0311                     'ComboBox設定
        Cmb_TKK40(1) = Cmb_TK0312
        For ii = 0 To 1
            Cmb_TKK40(ii).Font = moFnt
            ' DropDownList limits the user to items already in the list, which keeps every value
            ' an index into Items.
            Cmb_TKK40(ii).DropDownStyle = ComboBoxStyle.DropDownList
            Set_Cmb_TKK(Cmb_TKK40(ii), 1)
            Cmb_TKK40(ii).Visible = False
        Next ii
        Cmb_HTK40.DropDownStyle = ComboBoxStyle.DropDownList
        Set_Cmb_TKK(Cmb_HTK40, 0)
        Cmb_HTK40.Visible = False
        '鉄筋表　　補助丸数字表示　Label設定
        Lbl_gmHr0 = Lbl_gm0310

    End Sub
    Private Sub Set_Grid_TKNum_Hr(ByVal Grid As AEC_GRID)
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing	'サイズ変更を禁止
        Grid.RowHeadersDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter	'ヘッダ段の表示位置
        Grid.ColumnHeadersDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter	'ヘッダ列の表示位置

        Grid.ColumnHeadersHeight = 16
        Grid.RowHeadersWidth = 42
        Grid.ColumnHeadersVisible = False					' ColumnsHeaderを不可視にする
        Grid.StandardTab = True
        Grid.BorderStyle = BorderStyle.None
        Dim ii As Integer
        ' The width starts at the row header width because row headers stay visible here. The
        ' height starts at 1, with no column header added, because column headers are hidden.
        Dim w_W As Single = Grid.RowHeadersWidth + 0
        Dim w_H As Single = 1.0F
        Grid.StandardTab = True
        Grid.Font = moFnt                                        	'グリッドフォントの設定

        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect	'セルを１コのみ選択
        Grid.Set_GridofRowCount_TxtAll(2)
        '鉄筋段数
        Grid.RowCount = 3
        ' Three rows of 21 pixels give w_H = 1 + 63 = 64.
        For ii = 0 To Grid.RowCount - 1
            Grid.Rows(ii).Height = 21   '高さ２１Pixcel
            w_H = w_H + Grid.Rows(ii).Height
        Next ii
        Grid.Columns(0).Width = 41       '幅(段数）
        Grid.Columns(1).Width = 54     '幅（添字）
        For ii = 0 To Grid.Columns.Count - 1
            w_W = w_W + Grid.Columns(ii).Width
            Grid.AEC_HelpMsgTxt(ii, 0) = "梁における鉄筋諸元（本数・鉄筋径）を設定します"
        Next ii


        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True



        Grid.TopLeftHeaderCell.Value = "段"
        Grid.Columns(0).HeaderText = "本数"
        Grid.Set_KetaMoji(0, "#0", True)
        Grid.Columns(0).DataPropertyName = "段数"                                     'ColumnNumberをGridに設定

        Grid.Columns(1).DataPropertyName = "本数"
        ' With two columns, the width comes to 42 + 41 + 54 = 137 pixels and the height to 64
        ' pixels.
        Grid.Width = CInt(w_W)
        Grid.Height = CInt(w_H)

        Grid.CurrentCell.Selected = False								'選択解除
        Grid.CurrentRow.Selected = False                                'これは　エラー処理
        Grid.AEC_LineNoFlag = True 'Line NO 表示指定

        'Gridのカーソルの設定
        Try

            ' Moves the cursor to the top-left cell and then clears its highlight so that no cell
            ' looks selected; any exception here is swallowed and the grid keeps its previous
            ' cursor.
            Grid.CurrentCell = Grid(0, 0)

            Grid.CurrentCell.Selected = False								'選択解除
            Grid.CurrentRow.Selected = False								'選択解除
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' When sw is 0, this fills the row headers with 1-based numbers and column 0 with the counts
    ''' TKDN(p, row). Any other sw leaves those as they are and refreshes only column 1. Example:
    ''' TKDan(p) = 2 on the three-row grid labels rows 0 and 1 as "1" and "2", and row 2 is blanked.
    ''' TKDan(p) must not exceed the grid's row count.
    ''' </summary>
    Private Sub Set_Grid_TKNum_Hr_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal p As Integer, ByVal sw As Integer)
        Dim ii As Integer
        Dim tN As Integer = HRNm(Index).p(cmb_HR_Nm(Index)) 'Index TorB 0 1
        If sw = 0 Then                      'sw=1 TK段のみを表示
            For ii = 0 To Blgdata.JBK.RC(Index).Hr(tN).TKDan(p) - 1  '鉄筋段数 for Grid rows   start 0
                Grid.Rows(ii).HeaderCell.Value = CStr(ii + 1)       '鉄筋添え字 Grid row id start 0 + 1
                Grid.Rows(ii).Cells(0).Value = Format(Blgdata.JBK.RC(Index).Hr(tN).TKDN(p, ii), "0")        ''///梁上　TKDN〇段目の〇本目
            Next ii
            For ii = Blgdata.JBK.RC(Index).Hr(tN).TKDan(p) To Grid.Rows.Count - 1
                Grid.Rows(ii).HeaderCell.Value = ""
                Grid.Rows(ii).Cells(0).Value = ""                        '表示なし
            Next ii
        End If
        For ii = 0 To Blgdata.JBK.RC(Index).Hr(tN).TKDan(p) - 1
            ' When sw_TKK is 0, the placeholder "──" is shown in place of a combo item. Otherwise
            ' TKKN(p, row) is used as an index into Cmb_TKK40(p).Items and must lie inside that
            ' list.
            If Blgdata.JBK.RC(Index).sw_TKK = 0 Then
                Grid.Rows(ii).Cells(1).Value = "──"             'V2.0.0.5
            Else
                Grid.Rows(ii).Cells(1).Value = Cmb_TKK40(p).Items(Blgdata.JBK.RC(Index).Hr(tN).TKKN(p, ii))        '添字はGridColumnNumber=1番目
            End If
        Next ii
        For ii = Blgdata.JBK.RC(Index).Hr(tN).TKDan(p) To Grid.Rows.Count - 1
            Grid.Rows(ii).Cells(1).Value = ""
        Next ii
        ' Column 1 is read-only in every row, so its text changes only through code.
        For ii = 0 To Grid.Rows.Count - 1
            Grid.Rows(ii).Cells(1).ReadOnly = True
        Next ii
        ' Records the values just displayed and the record index tN, which the grid keeps as
        ' Dsp_Grid_IdxC, before error highlighting is refreshed.
        Grid.Set_GridofCellEditData()				              'Gridの表示データの記録
        Grid.Dsp_Grid_IdxC = tN                                  'GridのIndex(c)の記録
        Grid.Dsp_Grid_IdxR = 0                                  'GridのIndex(r)の記録
        Grid.HighlightGridErrorBackColor()
    End Sub
    ''///////////////////////////////////////////////////////////////////////////////////////////////////20080909追加
    ''/// <summary>Gridのデータを画面から 格納してからGridを表示する関数</summary>
    ''/// <param name="Grid">Grid(項目)名称</param>
    ''//////////////////////////////////////////////////////////////////////////////////////////////////////////////////
    Private Sub Get_Grid_TKNum_Hr_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal p As Integer)
        Dim ii As Integer, nHr As Integer
        Dim i As Integer = 0   '20080909追加
        Dim jj As Integer
        ' The layer count is the number of leading rows with a non-empty column 0, and the scan
        ' stops at the first blank. For example, "4", "", "3" gives i = 1, and the third row is
        ' dropped.
        For ii = 0 To Grid.Rows.Count - 1     'v2.0.0.5
            If Grid.Rows(ii).Cells(0).Value <> "" Then   'v2.0.0.20
                i += 1                              '有効な段数を計算
            Else
                Exit For
            End If
        Next ii
        nHr = HRNm(Index).p(cmb_HR_Nm(Index)) 'Index TorB 0 1
        ' TKDan(p) is overwritten first, so the loop below stores only the counted rows. Entries
        ' in TKDN and TKKN above that count keep their old values.
        Blgdata.JBK.RC(Index).Hr(nHr).TKDan(p) = i                ''/梁 TQStg=TorB=TK（引張）TandB(鉄筋段数) for Grid rows
        For ii = 0 To Blgdata.JBK.RC(Index).Hr(nHr).TKDan(p) - 1	'?p =Blgdata.JBK.RC(Index).Hr(nHr).TKDan(p) ii（配列：引張4段目）
            ' Val reads the leading number in the cell text, and CInt then rounds it. Text that is
            ' not a number gives 0.
            Blgdata.JBK.RC(Index).Hr(nHr).TKDN(p, ii) = CInt(Val(Grid.Rows(ii).Cells(0).Value)) 'TKDN〇段目の〇本目
            If Blgdata.JBK.RC(Index).sw_TKK <> 0 Then
                ' The cell text is matched against each item of Cmb_TKK40(p), and the position of
                ' a match becomes TKKN. If nothing matches, TKKN(p, ii) keeps its previous value.
                ' When sw_TKK is 0 the placeholder text is never read.
                For jj = 0 To Cmb_TKK40(p).Items.Count - 1
                    If Grid.Rows(ii).Cells(1).Value = Cmb_TKK40(p).Items(jj) Then   'v2.0.0.5
                        Blgdata.JBK.RC(Index).Hr(nHr).TKKN(p, ii) = jj                        'TKKN〇段目の〇本目'v2.0.0.5
                    End If
                    If jj >= Cmb_TKK40(p).Items.Count Then
                        Blgdata.JBK.RC(Index).Hr(nHr).TKKN(p, ii) = 0                        'TKKN〇段目の〇本目'v2.0.0.5
                    End If
                Next jj
            End If
        Next ii

    End Sub

    '// <summary>Gridの設定をする</summary>
    '// <param name="Grid">Grid(項目)名称</param>

    Private Sub Set_Grid_HrSgn(ByVal Grid As AEC_GRID)
        ' Unlike the bar-count grid, both headers are hidden here, so the size sums start at 1 and
        ' leave the header width out.
        Dim ii As Integer
        Dim w_W As Single = 1.0F      '幅
        Dim w_H As Single = 1.0F      '高さ
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing	'サイズ変更を禁止
        Grid.RowHeadersDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter	'ヘッダ段の表示位置
        Grid.ColumnHeadersDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter	'ヘッダ列の表示位置

        Grid.ColumnHeadersHeight = 16                                                         '高さ１６Pixcel
        Grid.RowHeadersWidth = 28        '幅

        Grid.RowHeadersVisible = False												' RowsHeaderを不可視にする
        Grid.ColumnHeadersVisible = False												' ColumnsHeaderを不可視にする
        Grid.StandardTab = True
        Grid.BorderStyle = BorderStyle.None                                                                   'BorderStyle設定
        Grid.Font = moFnt                                                                                   'グリッドフォントの設定
        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect							    			'セルを１コのみ選択
        Grid.Set_GridofRowCount_TxtAll(2)
        Grid.RowCount = 3                                                                                   '３行
        For ii = 0 To Grid.RowCount - 1                                                                     '各行の設定
            Grid.Rows(ii).Height = 21                                                                   '高さ２１Pixcel
            w_H = w_H + Grid.Rows(ii).Height                                                                '設定高さ計算
        Next ii
        ' Each column is 136 pixels wide, so two columns give w_W = 1 + 272 = 273, and three
        ' 21-pixel rows give w_H = 64.
        For ii = 0 To Grid.Columns.Count - 1                                                                '各列の設定
            Grid.Columns(ii).Width = 136                                                                '幅１３６Pixcel
            w_W = w_W + Grid.Columns(ii).Width                                                               '設定幅計算

            Grid.AEC_HelpMsgTxt(ii, 0) = "梁に関する諸元（配筋配置位置、有効かぶり）を入力します"

        Next ii

        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True


        ' Columns 0 and 1 have to exist here, and the only data property names set are for these
        ' two.
        Grid.Columns(0).DataPropertyName = "上側"                                                        'ColumnNumberをGridに設定
        Grid.Columns(1).DataPropertyName = "下側"                                                        'ColumnNumberをGridに設定
        Grid.Width = CInt(w_W)																	    '設定幅
        Grid.Height = CInt(w_H)																	    '設定高さ
        Grid.AEC_LineNoFlag = True 'Line NO 表示指定
        ' AEC_EnterFlg is set on this grid but not on the bar-count grids.
        Grid.AEC_EnterFlg = True   'Enter_DsiplayCell
        'Gridのカーソルの設定
        Try
            ' Same cursor reset as in the bar-count grid; a failure leaves the grid's current cell
            ' as it was.
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False			'選択解除
            Grid.CurrentRow.Selected = False            'これは　エラー処理
        Catch ex As Exception
        End Try
    End Sub

End Class
