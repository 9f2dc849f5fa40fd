' Edits the data of one pile row in the perpendicular direction: its dimensions, or its
' reinforcement, as chosen by Pil_Tab, with Pil_Ret as the row being edited. On load it saves
' every row of the matching Pile table into PKui, fills text boxes, combo boxes and the filler and
' joint grids from the current row, and draws a section picture into Pic_gm through Pic_bm. OK
' writes the controls back through the Get_ routines and refreshes the frmM_KuiSun grids. Cancel
' copies every row back from PKui, so rows overwritten by the copy buttons are restored as well.
' The catalog check box switches diameter and thickness entry between free text and lists built
' from Blgdata.Kt_Kui, and the joint grid's columns follow the same switch.
Imports System.Math
Public Class frmKuiSun
    ''' <summary>
    ''' Holds the diameter combo text saved when catalog mode is turned off, so Chk_gm_Ktlog_Click
    ''' can select it again when catalog mode is turned back on.
    ''' </summary>
    Private KMj As String        '杭径コンボボックス選択Index
    ''' <summary>
    ''' Holds the two thickness combo texts saved when catalog mode is turned off. Index 0 and 1
    ''' match Cmb_gm(0) and Cmb_gm(1), and the values are restored by the same rule as KMj.
    ''' </summary>
    Private AMj(1) As String     '杭厚さコンボボックス選択Index
    ''' <summary>
    ''' Indexed by Pil_Tab: index 0 is the dimension panel and index 1 is the reinforcement panel.
    ''' Set_Form shows only the entry whose index equals Pil_Tab.
    ''' </summary>
    Private Pnl_gm() As Panel        '杭寸法・杭補強Panelコントロール配列
    ''' <summary>
    ''' Parallel to Txt_gm. Indexes 0 and 1 are the two thickness combos and index 2 is the diameter
    ''' combo. Loops that run 0 To 1 touch only the thicknesses.
    ''' </summary>
    Private Cmb_gm() As ComboBox     '杭径・杭厚さ1・杭厚さ2コンボボックス配列(タグ)
    ''' <summary>
    ''' Text boxes that replace Cmb_gm at the same indexes when catalog mode is off.
    ''' Chk_gm_Ktlog_Click shows one set and hides the other.
    ''' </summary>
    Private Txt_gm() As TextBox      '杭径・杭厚さ1・杭厚さ2テキストボックス配列(タグ)
    ''' <summary>
    ''' Index = control number minus 400, so Txt_gm0412 sits at 12. Txt_gm0400_Leave depends on this
    ''' when it turns a control name into an index.
    ''' </summary>
    Private Txt_gm4() As TextBox     'テキスト入力ボックスコントロール配列
    ''' <summary>
    ''' Draws into the bitmap assigned to Pic_gm.Image in Set_Control, so every DrawKui* call paints
    ''' that same bitmap.
    ''' </summary>
    Private Pic_bm As Graphics       '背景杭断面図用グラフィックインスタンス
    ''' <summary>
    ''' One formatted entry per catalog diameter, in Blgdata.Kt_Kui order. It is the list for the
    ''' joint grid's diameter combo column 2.
    ''' </summary>
    Public Cmb_Data_Kei As BindingSource     'データグリッドビュー用杭径コンボボックス要素リスト
    ''' <summary>
    ''' One list per catalog diameter at the same index as Cmb_Data_Kei, so Cmb_Data_Ats(k) holds
    ''' the thicknesses for diameter k. The joint grid binds a row's thickness cell to the list
    ''' chosen by that row's diameter.
    ''' </summary>
    Public Cmb_Data_Ats() As BindingSource   'データグリッドビュー用杭厚さコンボボックス要素リスト
    '****************************************************************
    '   初期処理
    '****************************************************************
    'コントロール初期処理
    Dim ps As Integer = 0

    ''' <summary>
    ''' The controls must exist before Set_Control builds the arrays and grids, so
    ''' InitializeComponent runs first.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Set_Control()
    End Sub

    ''' <summary>
    ''' Sizes the form, creates the drawing bitmap, gathers controls into arrays, sets up both grids
    ''' and registers the property-to-control map. RegisterBindings comes last because it maps
    ''' controls that were prepared earlier in this routine.
    ''' </summary>
    Private Sub Set_Control()
        ' The scale factors are 1100/825 ≈ 1.333 and 985/788 = 1.25. Width becomes 540 × 1.333 =
        ' 720. Height becomes 615 × 1.25 = 768.75, which is stored as an integer, about 769.
        Dim Px As Double = 1100 / 825    '解像度調整用
        Dim Py As Double = 985 / 788     '解像度調整用
        Width = 540 * Px
        Height = 615 * Py
        ' The bitmap takes the picture box's client size at this moment. Drawing after a resize
        ' still targets this fixed size.
        Pic_gm.Image = New Bitmap(Pic_gm.ClientRectangle.Width, Pic_gm.ClientRectangle.Height)
        Pic_bm = Graphics.FromImage(Pic_gm.Image)

        ' Nineteen boxes, 0 to 18, so an index computed from a name such as Txt_gm0418 (418 − 400
        ' = 18) stays in range.
        ReDim Txt_gm4(18)
        Txt_gm4(0) = Txt_gm0400
        Txt_gm4(1) = Txt_gm0401
        Txt_gm4(2) = Txt_gm0402
        Txt_gm4(3) = Txt_gm0403
        Txt_gm4(4) = Txt_gm0404
        Txt_gm4(5) = Txt_gm0405
        Txt_gm4(6) = Txt_gm0406
        Txt_gm4(7) = Txt_gm0407
        Txt_gm4(8) = Txt_gm0408
        Txt_gm4(9) = Txt_gm0409
        Txt_gm4(10) = Txt_gm0410
        Txt_gm4(11) = Txt_gm0411
        Txt_gm4(12) = Txt_gm0412
        Txt_gm4(13) = Txt_gm0413
        Txt_gm4(14) = Txt_gm0414
        Txt_gm4(15) = Txt_gm0415
        Txt_gm4(16) = Txt_gm0416
        Txt_gm4(17) = Txt_gm0417
        Txt_gm4(18) = Txt_gm0418
        For ix As Integer = 0 To Txt_gm4.Length - 1
            Txt_gm4(ix).Font = moFnt
        Next ix
        ' Each index matches a Pil_Tab value, which Set_Form compares against the loop index.
        ReDim Pnl_gm(1)                '００　杭寸法　０１　杭補強
        Pnl_gm(0) = Pnl_gm0400
        Pnl_gm(1) = Pnl_gm0401
        ' The order matters: Cmb_gm(2) is the diameter combo Cmb_gm0420, placed after the two
        ' thickness combos, matching Txt_gm(2) = Txt_gm0402.
        ReDim Cmb_gm(2)
        Cmb_gm(0) = Cmb_gm0421
        Cmb_gm(1) = Cmb_gm0422
        Cmb_gm(2) = Cmb_gm0420
        ReDim Txt_gm(2)
        Txt_gm(0) = Txt_gm0403
        Txt_gm(1) = Txt_gm0404
        Txt_gm(2) = Txt_gm0402

        ' The filler grid is built before the property map registers it under "充填材" in
        ' RegisterBindings.
        Set_Grid_Juten(GridofJuten)     '2018/10/14 追加 以下全て

        For ix As Integer = 0 To Cmb_gm.Length - 1
            Cmb_gm(ix).Font = moFnt
        Next ix

        ' The joint grid needs Blgdata.Kt_Kui to be loaded, because its combo lists are filled
        ' from it here.
        Set_Grid_Tgt(GridofTgt)
        ' Both group boxes are placed at the same spot, 12 × 1.333 = 16 and 389 × 1.25 ≈ 486.
        ' Gpb_gm_Tgt_Click shows one of them at a time.
        Gpb_gm05.Left = 12 * Px : Gpb_gm05.Top = 389 * Py
        Gpb_gm10.Left = 12 * Px : Gpb_gm10.Top = 389 * Py
        RegisterBindings()
    End Sub
    ''' <summary>
    ''' Links property names to controls through SER(ps). The names must match the strings later
    ''' passed to HighlightError and Get_Highlight_Grid_Error in frmKuiSun_Load, or that lookup
    ''' finds no control.
    ''' </summary>
    Private Sub RegisterBindings()
        SER(ps).Ecd.Set_PropertyControlMap("杭長", Txt_gm0400)
        SER(ps).Ecd.Set_PropertyControlMap("杭径", Txt_gm0402)
        SER(ps).Ecd.Set_PropertyControlMap("肉厚1", Txt_gm0403)
        SER(ps).Ecd.Set_PropertyControlMap("肉厚2", Txt_gm0404)
        SER(ps).Ecd.Set_PropertyControlMap("上杭長さ", Txt_gm0405)
        ' This entry maps to a panel rather than a text box, so a highlight for "補強位置" (error code
        ' 9) marks the whole panel.
        SER(ps).Ecd.Set_PropertyControlMap("補強位置", Pnl_gm0404)
        SER(ps).Ecd.Set_PropertyControlMap("補強位置上限", Txt_gm0410)
        SER(ps).Ecd.Set_PropertyControlMap("補強位置下限", Txt_gm0411)
        SER(ps).Ecd.Set_PropertyControlMap("鋼板厚", Txt_gm0413)
        SER(ps).Ecd.Set_PropertyControlMap("コンクリート厚", Txt_gm0412)

        SER(ps).Egd.Set_Property_Grid_Map("充填材", GridofJuten)
        ' Runs after every mapping is added, so input handlers are attached to all the controls
        ' listed above.
        SER(ps).Ecd.RegisterInputHandlers()
    End Sub
    '------  Gridイニシャル:充填材（2018/10/14 追加　以下全て
    Private Sub Set_Grid_Juten(ByVal Grid As AEC_GRID)
        ' Builds the filler grid: two columns holding a level and a yes/no fill choice, 10 fixed
        ' rows with a height of four data rows, and no user resizing or row add/delete.
        Grid.AEC_LineMenuFlag = True
        Grid.Set_GridofRowCount_TxtAll(2)

        ' Column 1 becomes a combo with exactly these two texts. Get_Grid_Juten_Data stores 0 only
        ' for "充填無" and treats any other text as filled.
        Grid.Set_GridofCol_ComboBox(1, "充填無|充填有", 0)
        Grid.AllowUserToAddRows = False                         '行追加禁止 
        Grid.AllowUserToDeleteRows = False                      '行削除禁止  
        Grid.AllowUserToResizeRows = False                      '行サイズ変更禁止
        Grid.AllowUserToResizeColumns = False                   '列幅変更禁止  
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing        ' ヘッダー（列）高さ＞変更の可否 
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter             ' ヘッダー（行）文字表示位置  
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter          ' ヘッダー（列）文字表示位置  
        Grid.StandardTab = True
        Grid.RowHeadersWidth = 63                               ' 行ヘッダー幅 
        Grid.ColumnHeadersHeight = 24                            'ヘッダー（列）高さ 
        Dim ix As Integer
        ' The width adds up as header width plus each column's width. With two columns of 100 it
        ' is 63 + 200 = 263, and the grid is then set to 263 + 17 = 280 to leave room for the
        ' scroll bar.
        Dim Hi_W As Single : Hi_W = Grid.RowHeadersWidth + 0     ' 行ヘッダー幅＋境界線幅(1) 
        Dim Hi_H As Single : Hi_H = Grid.ColumnHeadersHeight + 0
        Grid.RowCount = 10                                       ' 総行数（上限） 
        For ix = 0 To Grid.ColumnCount - 1                      ' 列幅－＞合計加算 
            Grid.Columns(ix).Width = 100
            Hi_W += Grid.Columns(ix).Width
        Next ix
        For ix = 0 To Grid.RowCount - 1 : Grid.Rows(ix).Height = 21 : Next ix        ' データ行高さ設定 
        ' The visible height is the header plus four 21-pixel rows: 24 + 84 = 108. The other six
        ' of the 10 rows are reached by scrolling.
        Hi_H += Grid.Rows(0).Height * 4
        Grid.BorderStyle = BorderStyle.None                      ' 外枠線：BorderStyle.FixedSingle=黒枠/－BorderStyle.None=無し 
        Grid.Width = Hi_W + 17                                   ' 幅：境界線幅(1)＋垂直スクロールバー幅(17) 
        Grid.Height = Hi_H

        Grid.Columns(0).HeaderText = "上限位置 (m)"                  ' 列ヘッターテキスト
        Grid.Columns(1).HeaderText = "充填の有無"
        Grid.Columns(0).DataPropertyName = "上限位置"
        Grid.Columns(1).DataPropertyName = "充填の有無"
        Grid.Set_KetaMoji(0, "##0.000", True)

        Grid.AEC_LineNoFlag = True   '2018/10/14 追加
        Grid.AEC_EnterFlg = True     '2018/10/14　追加
        ' Places the current cell at the top left and then clears its highlight. Any exception
        ' from this is ignored, so setup finishes either way.
        Try
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception

        End Try

    End Sub
    '------  Grid データセット　
    Private Sub Set_Grid_Juten_Data(ByVal Grid As AEC_GRID)
        ' Shows the current row's filler entries. Rows 0 to Jtn_N−1 get a 1-based row number, the
        ' level formatted to three decimals and the fill text. Every remaining row is blanked, so
        ' no earlier content is left behind. With Jtn_N = 0 the first loop is skipped and every
        ' row is cleared.
        Dim ix As Integer
        Dim jx As Integer = Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Jtn_N - 1
        For ix = 0 To jx
            Grid.Rows(ix).HeaderCell.Value = CStr(ix + 1)
            Grid.Rows(ix).Cells(0).Value = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.JtnHyoko(ix), "##0.000")
            ' A stored 0 means no fill. Any other value is shown as filled, matching how
            ' Get_Grid_Juten_Data writes only 0 or 1.
            If Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Jtn_Hnti(ix) = 0 Then
                Grid.Rows(ix).Cells(1).Value = "充填無"
            Else
                Grid.Rows(ix).Cells(1).Value = "充填有"
            End If

        Next ix
        jx = Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Jtn_N
        For ix = jx To Grid.Rows.Count - 1
            Grid.Rows(ix).HeaderCell.Value = ""
            Grid.Rows(ix).Cells(0).Value = ""
            Grid.Rows(ix).Cells(1).Value = ""
        Next ix
        ' Tells the grid how many rows are in use, then resets its display position to the first
        ' cell.
        Grid.AEC_RowCount = Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Jtn_N
        Grid.Dsp_Grid_IdxC = 0 : Grid.Dsp_Grid_IdxR = 0
        Grid.HighlightGridErrorBackColor()
    End Sub
    '------  Gridデータ取得
    Private Sub Get_Grid_Juten_Data(ByVal Grid As AEC_GRID, ByVal p As Integer)
        ' Reads the filler grid into row p. Counting runs from the top and stops at the first row
        ' that has either cell empty. For example, rows "12.000/充填有", "5.000/充填無", blank,
        ' "3.000/充填有" give Jtn_N = 2, and the fourth row is ignored.
        Dim ix As Integer
        Dim n As Integer = 0
        For ix = 0 To Grid.Rows.Count - 1
            If Grid.Rows(ix).Cells(0).Value <> "" And Grid.Rows(ix).Cells(1).Value <> "" Then
                n = n + 1
            Else
                Exit For
            End If
        Next ix
        Pile(KuHNum(0)).KRow(p).Kui.Jtn_N = n
        For ix = 0 To Pile(KuHNum(0)).KRow(p).Kui.Jtn_N - 1
            ' Val reads the leading number of the text, so "12.000" gives 12 and text that does
            ' not start with a number gives 0.
            Pile(KuHNum(0)).KRow(p).Kui.JtnHyoko(ix) = Val(Grid.Rows(ix).Cells(0).Value)
            If Grid.Rows(ix).Cells(1).Value = "充填無" Then
                Pile(KuHNum(0)).KRow(p).Kui.Jtn_Hnti(ix) = 0
            Else
                Pile(KuHNum(0)).KRow(p).Kui.Jtn_Hnti(ix) = 1
            End If
        Next ix
    End Sub
    '****************************************************************
    '   イベント処理
    '****************************************************************
    'Main Form_Load 連動：杭寸法・杭補強基本セット及びイベントMHChange定義
    Private Sub frmKuiSun_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Radio handlers and error-colour clearing are registered first, so the values loaded next
        ' run through them.
        Call AddHandlerToRadioButtons(Me)               '20211001

        SER(ps).Ecd.Register_ClearBackColor()
        SER(ps).Egd.Register_ClearBackColor()

        Call Set_Form()     'フォーム初期値セット
        ' A return of 1 means no other row is available as a copy target, so the copy panel is
        ' disabled.
        If Set_Cmb_gm400() = 1 Then Pnl_gm10.Enabled = False        '杭数=1 ならコピー先が無い
        Dsp_Number = 0      '杭円背景表示機能初期設定（データ保管変数）　2019/03/11
        Dsp_Hky_Nm = 0      '杭補強円背景表示機能初期設定（データ保管変数）　2019/03/11
        ' Pil_Tab 0 loads dimensions. Any other value loads reinforcement. Each branch first saves
        ' all rows into PKui so Bt_Cancel_Click can restore them.
        Select Case Pil_Tab
            Case 0              '杭寸法
                Gpb_gm05.Visible = True     '2018/10/14 追加　Gpb_gm05,Gpb_gm10,Chk_gm02
                Gpb_gm10.Visible = True '20200214
                Chk_gm02.Visible = True
                Me.Text = "杭寸法諸元 - 法線直角方向" & CStr(Pil_Ret) & "列目"         ' フォームタイトル
                For ix As Integer = 1 To Blgdata.Kihon.KuiCount(1)
                    PKui(ix).Copy_Pile_KuiData(Pile(KuHNum(0)).KRow(ix))
                Next ix
                ' Set_KuiSun_Data must run before the grids are filled, because it sets
                ' Chk_gm0400, and that check decides which joint grid columns and combos
                ' Set_Grid_Tgt_Data fills.
                Set_KuiSun_Data()
                Set_Grid_Juten_Data(GridofJuten)     '充填材グリッドデータセット  2018/10/14 追加
                DrawKuiSun(Pic_bm, Pic_gm)
                Set_Grid_Tgt_Data(GridofTgt, Chk_gm0400.Checked)

                'エラーコントロールハイライト 20200116
                If SER(ps).Ecd.Err_Ocr_Flg = 1 Then
                    If KuHNum(0) = SER(ps).Er_Col And Pil_Ret = SER(ps).Er_Row Then
                        Select Case SER(ps).Er_Flg
                            Case 1
                                SER(ps).Ecd.HighlightError("杭長")
                            Case 2
                                SER(ps).Ecd.HighlightError("杭径")
                            Case 3
                                SER(ps).Ecd.HighlightError("肉厚1")
                            Case 4
                                SER(ps).Ecd.HighlightError("上杭長さ")
                            Case 5
                                SER(ps).Ecd.HighlightError("肉厚2")
                        End Select
                    End If
                End If

                'エラーグリッドハイライト 20200116
                If SER(ps).Ecd.Err_Ocr_Flg = 1 Then
                    If KuHNum(0) = SER(ps).Er_Col And Pil_Ret = SER(ps).Er_Row Then
                        ' Grid errors are coded as 500 plus the row. For example, Er_Flg 502 gives
                        ' gr = 2, which marks row 2 of the "充填材" grid at its "上限位置" column.
                        If (SER(ps).Er_Flg >= 500) Then 'グリッドエラー 
                            Dim gr As Integer = SER(ps).Er_Flg - 500
                            SER(ps).Egd.Get_Highlight_Grid_Error("充填材", "上限位置",
                                    gr, 0, 0)
                            SER(ps).Egd.HighlightGridErrorBackColor("充填材")
                        End If
                    End If
                End If

                ' When KUITGTFLG is 0, the joint-detail check box is hidden even though it was
                ' made visible at the top of this branch.
                If KUITGTFLG = 0 Then   '追加 20201204
                    Chk_gm02.Visible = False
                Else
                    Chk_gm02.Visible = True
                End If

            Case Else              '杭補強
                Gpb_gm05.Visible = False    '20200214  Gpb_gm05,Gpb_gm10,Chk_gm02
                Gpb_gm10.Visible = False
                Chk_gm02.Visible = False
                Me.Text = "杭補強諸元 - 法線直角方向" & CStr(Pil_Ret) & "列目"         ' フォームタイトル
                Dsp_Number = 0      '杭円背景表示機能初期設定（データ保管変数）　2019/03/11
                For ix As Integer = 1 To Blgdata.Kihon.KuiCount(1)
                    PKui(ix).Copy_Pile_HkyData(Pile(KuHNum(1)).KRow(ix))
                Next ix
                Set_KuiHky_Data()
                DrawKuiHky(Pic_bm, Pic_gm)

                'エラーコントロールハイライト 20200116
                If SER(ps).Ecd.Err_Ocr_Flg = 2 Then
                    If KuHNum(1) = SER(ps).Er_Col And Pil_Ret = SER(ps).Er_Row Then
                        Select Case SER(ps).Er_Flg
                            Case 6
                                If Pile(KuHNum(1)).KRow(Pil_Ret).Hky.sw_Hokyo = 1 Then SER(ps).Ecd.HighlightError("コンクリート厚")
                                If Pile(KuHNum(1)).KRow(Pil_Ret).Hky.sw_Hokyo = 2 Then SER(ps).Ecd.HighlightError("鋼板厚")
                            Case 7
                                SER(ps).Ecd.HighlightError("補強位置上限")
                            Case 8
                                SER(ps).Ecd.HighlightError("補強位置下限")
                            Case 9
                                SER(ps).Ecd.HighlightError("補強位置")
                        End Select
                    End If
                End If

        End Select
    End Sub
    'フォームコントロールの表示設定
    Private Sub Set_Form()
        ' Puts both panels at the same position. Only the panel whose index equals Pil_Tab is
        ' shown and enabled. The other is only hidden, so its Enabled state is left as it was.
        Dim ix As Integer
        For ix = 0 To 1
            Pnl_gm(ix).Left = 358
            Pnl_gm(ix).Top = 1
            If ix = Pil_Tab Then
                Pnl_gm(ix).Visible = True : Pnl_gm(ix).Enabled = True
            Else
                Pnl_gm(ix).Visible = False
            End If
        Next ix
    End Sub
    '杭寸法・杭補強　杭選択　コンボボックスセット
    Private Function Set_Cmb_gm400()                       'Set_Cmb_gm400 = 0セット正常 ＝ 1　杭数=1
        ' Lists every row from 1 to KuiCount(1) except Pil_Ret as a copy target. CpLst(j) maps
        ' combo index j back to the row number. With 3 rows and Pil_Ret = 2, the combo lists rows
        ' 1 and 3, with CpLst(0) = 1 and CpLst(1) = 3. The result is 1 when the list is empty and
        ' 0 otherwise.
        Dim rtn As Object = 0
        Cmb_gm0400.Items.Clear()
        ReDim CpLst(Blgdata.Kihon.KuiCount(1))
        Dim j As Integer = 0
        For ix As Integer = 1 To Blgdata.Kihon.KuiCount(1)
            If ix <> Pil_Ret Then
                Cmb_gm0400.Items.Add("法線直角方向　杭  " & CStr(ix) & "列目")
                CpLst(j) = ix : j = j + 1
            End If
        Next ix
        If Cmb_gm0400.Items.Count = 0 Then
            rtn = 1      '杭数=1
        Else : Cmb_gm0400.SelectedIndex = 0 : Cmb_gmk = 0
        End If
        Return rtn
    End Function
    '共通基本データセット処理
    '杭径Cmbボックスセット
    Private Sub Set_Cmb_Kuikei(ByVal Cmb As ComboBox)
        ' Fills a combo with every catalog diameter, indexes 0 to Kt_Num inclusive, formatted with
        ' one decimal (600 → "600.0"), then shows the first entry.
        Cmb.Items.Clear()
        For ix As Integer = 0 To Blgdata.Kt_Num                          '共通基本データより
            Cmb.Items.Add(Format(Blgdata.Kt_Kui(ix).Kuikei, "###0.0"))
        Next ix
        Cmb.Text = Cmb.Items(0)
    End Sub
    '杭厚さCmbボックスセット
    Private Sub Set_Cmb_Atsusa(ByVal Cmb As ComboBox, ByVal D As Double)
        ' Finds the catalog entry whose diameter exactly equals D, then lists that entry's Ns
        ' thicknesses with one decimal and shows the first one. Matching uses exact Double
        ' equality, so D should come from the same catalog values, for example through Val of a
        ' combo item.
        Dim ix As Integer
        For ix = 0 To Blgdata.Kt_Num                     '共通基本データより
            If D = Blgdata.Kt_Kui(ix).Kuikei Then Exit For
        Next ix
        Dim r As Integer = ix
        Cmb.Items.Clear()
        For ix = 0 To Blgdata.Kt_Kui(r).Ns - 1            '共通基本データより
            Cmb.Items.Add(Format(Blgdata.Kt_Kui(r).Atsu(ix), "#0.0"))
        Next ix
        Cmb.Text = Cmb.Items(0)
    End Sub
    '杭径Combo DataSource ボックスセット
    Private Sub Set_Cmb_Kuikei(ByVal Cmb As BindingSource)
        ' Same diameter list as the ComboBox version, but into a BindingSource for the joint
        ' grid's combo column. The list keeps Kt_Kui order, and Cmb_Data_Ats relies on that order.
        Cmb.Clear()
        For ix As Integer = 0 To Blgdata.Kt_Num                          '共通基本データより
            Cmb.Add(Format(Blgdata.Kt_Kui(ix).Kuikei, "###0.0"))
        Next ix
    End Sub
    '杭厚さCombo DataSource ボックスセット
    Private Sub Set_Cmb_Atsusa(ByVal Cmb As BindingSource, ByVal D As Double)
        ' The flag fg is set only when D matches a catalog diameter. If none matches, the list is
        ' cleared and left empty rather than filled from another entry.
        Dim fg As Integer = 0
        Dim ix As Integer, jx As Integer
        For ix = 0 To Blgdata.Kt_Num                     '共通基本データより
            If D = Blgdata.Kt_Kui(ix).Kuikei Then
                fg = 1 : Exit For
            End If
        Next ix
        Dim r As Integer = ix
        Cmb.Clear()
        If fg Then
            For jx = 0 To Blgdata.Kt_Kui(r).Ns - 1            '共通基本データより
                Cmb.Add(Format(Blgdata.Kt_Kui(r).Atsu(jx), "#0.0"))
            Next jx
        End If
    End Sub
    '杭寸法データ　表示・設定（グローバル変数(PKui)＝＞フォーム表示コントロール配列(Txt_gm)） 2019/03/労
    Private Sub Set_KuiSun_Data()
        ' Shows the current row's dimensions. sw_Kt_Ksn decides whether diameter and thicknesses
        ' get one decimal (0) or three. It then sets catalog mode, the joint-detail option and the
        ' weight method. In catalog mode it selects combo entries that match the stored values,
        ' falling back to index 0.
        Txt_gm0407.Enabled = False                            '追加 20210209
        Txt_gm0400.Text = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.length, "##0.000")  '杭長　大小処理削除  2019/03/03
        Txt_gm0401.Text = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Keisya, "##0.000")   '傾斜角
        If sw_Kt_Ksn = 0 Then                               '杭径　大小処理削除  2019/03/03
            Txt_gm0402.Text = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Kuikei, "##0.0")   '杭径(最初)
            Txt_gm0403.Text = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Atsusa(0), "##0.0")    '杭厚さ1
            Txt_gm0404.Text = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Atsusa(1), "##0.0")    '杭厚さ2
        Else                                                                          '杭厚さ　大小処理削除  2019/03/03
            Txt_gm0402.Text = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Kuikei, "##0.000")   '杭径(最初)
            Txt_gm0403.Text = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Atsusa(0), "##0.000")    '杭厚さ1
            Txt_gm0404.Text = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Atsusa(1), "##0.000")    '杭厚さ2
        End If
        Txt_gm0405.Text = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.HenkaPos, "##0.000")     '上杭長さ(断面変化位置)
        Txt_gm0406.Text = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.m_dEss, "##0.000")       '杭ヤング係数
        Txt_gm0408.Text = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.m_dEjt, "##0.000")       '継手ヤング係数
        Txt_gm0409.Text = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.P_Jiju, "##0.000")       '杭自重(手入力)
        Txt_gm0415.Text = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.J_Jiju, "##0.000")       '充填材
        Txt_gm0417.Text = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.W_Jiju, "##0.000")       '杭単位体積重量
        If Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Ktlog = 0 Then     '杭力学的特性（強度特性）43　カタログ値を使用する（チェック）
            Chk_gm0400.Checked = False
        Else
            Chk_gm0400.Checked = True
        End If
        ' Setting Checked fires Chk_gm0400_CheckedChanged only when the value changes. This direct
        ' call makes sure controls and grid columns match the mode even when it did not change.
        Chk_gm_Ktlog_Click(Chk_gm0400.Checked)
        Chk_gm02.Checked = (Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Tgtsw <> 0)    '杭継手位置詳細　チェック 20200214
        Gpb_gm_Tgt_Click(Chk_gm02.Checked)
        '杭自重の求め方　チェック
        If Chk_gm0400.Checked = True Then           '杭カタログ値にコントロールデータセット
            Dim ix As Integer, jx As Integer
            For ix = 0 To Cmb_gm0420.Items.Count - 1
                ' Val("600.0") gives 600, so the stored diameter is compared numerically with each
                ' formatted combo item.
                If Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Kuikei = Val(Cmb_gm0420.Items(ix)) Then Exit For
            Next ix
            If ix < Cmb_gm0420.Items.Count Then
                Cmb_gm0420.SelectedIndex = ix
            Else : Cmb_gm0420.SelectedIndex = 0
            End If
            ' Each thickness combo is rebuilt for the selected diameter before searching, so the
            ' stored thickness is looked up among that diameter's own thicknesses.
            For ix = 0 To 1
                Set_Cmb_Atsusa(Cmb_gm(ix), CDbl(Cmb_gm0420.Text))    '20211002
                For jx = 0 To Cmb_gm(ix).Items.Count - 1
                    If Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Atsusa(ix) = Val(Cmb_gm(ix).Items(jx)) Then Exit For
                Next jx
                If jx < Cmb_gm(ix).Items.Count Then
                    Cmb_gm(ix).SelectedIndex = jx
                Else
                    Cmb_gm(ix).SelectedIndex = 0
                End If
            Next ix
        End If
        If Pile(KuHNum(0)).KRow(Pil_Ret).Kui.sw_JCl = 0 Then     '杭自重の計算方法 
            Opt_gm0400.Checked = True
        Else
            Opt_gm0401.Checked = True
        End If
    End Sub
    '杭寸法データ　設定処理（グローバル変数(PKui)←フォーム表示コントロール配列(Txt_gm)） 2019/03/労
    Private Sub Get_KuiSun_Data(ByVal p As Integer)
        ' Writes the dimension controls into row p. In catalog mode, the diameter and both
        ' thicknesses are first read from the text boxes and then overwritten by the combo texts,
        ' so the combo values are the ones saved. Empty or non-numeric text is stored as 0 by Val.
        Pile(KuHNum(0)).KRow(p).Kui.length = Val(Txt_gm0400.Text)
        Pile(KuHNum(0)).KRow(p).Kui.Keisya = Val(Txt_gm0401.Text)
        Pile(KuHNum(0)).KRow(p).Kui.Kuikei = Val(Txt_gm0402.Text)
        Pile(KuHNum(0)).KRow(p).Kui.Atsusa(0) = Val(Txt_gm0403.Text)
        Pile(KuHNum(0)).KRow(p).Kui.Atsusa(1) = Val(Txt_gm0404.Text)
        Pile(KuHNum(0)).KRow(p).Kui.HenkaPos = Val(Txt_gm0405.Text)
        Pile(KuHNum(0)).KRow(p).Kui.m_dEss = Val(Txt_gm0406.Text)
        Pile(KuHNum(0)).KRow(p).Kui.m_dEjt = Val(Txt_gm0408.Text)
        Pile(KuHNum(0)).KRow(p).Kui.P_Jiju = Val(Txt_gm0409.Text)
        Pile(KuHNum(0)).KRow(p).Kui.J_Jiju = Val(Txt_gm0415.Text)
        Pile(KuHNum(0)).KRow(p).Kui.W_Jiju = Val(Txt_gm0417.Text)
        ' Ktlog is written as 0 or 1, the same convention Set_KuiSun_Data reads back.
        If Chk_gm0400.Checked = False Then Pile(KuHNum(0)).KRow(p).Kui.Ktlog = 0
        If Chk_gm0400.Checked = True Then                           'カタログ値を使用する
            Pile(KuHNum(0)).KRow(p).Kui.Ktlog = 1
            Pile(KuHNum(0)).KRow(p).Kui.Atsusa(0) = Val(Cmb_gm(0).Text)
            Pile(KuHNum(0)).KRow(p).Kui.Atsusa(1) = Val(Cmb_gm(1).Text)
            Pile(KuHNum(0)).KRow(p).Kui.Kuikei = Val(Cmb_gm(2).Text)
        End If
        '杭継手位置詳細　チェック 20200214
        If Chk_gm02.Checked = False Then Pile(KuHNum(0)).KRow(p).Kui.Tgtsw = 0
        If Chk_gm02.Checked = True Then Pile(KuHNum(0)).KRow(p).Kui.Tgtsw = 1

        If Opt_gm0400.Checked = True Then               '自動計算
            Pile(KuHNum(0)).KRow(p).Kui.sw_JCl = 0
        Else
            Pile(KuHNum(0)).KRow(p).Kui.sw_JCl = 1      '直接入力
        End If
    End Sub
    '杭寸法　杭カタログ値チェック処理 ex) Chk_gm0400.Checked = true or False
    Private Sub Chk_gm_Ktlog_Click(ByVal B As Boolean)
        ' B = True switches to catalog combos, B = False back to text boxes. When leaving catalog
        ' mode the current combo texts are saved in KMj and AMj. When returning, the diameter list
        ' is rebuilt and those saved texts are selected again if they are still listed. The joint
        ' grid columns follow: text columns 1 and 3 for free entry, combo columns 2 and 4 for
        ' catalog mode.
        Dim ix As Integer
        If B = True Then
            For ix = 0 To 2
                Txt_gm(ix).Visible = False : Txt_gm(ix).Enabled = False
                Cmb_gm(ix).Visible = True : Cmb_gm(ix).Enabled = True
            Next ix
            Set_Cmb_Kuikei(Cmb_gm0420)        '杭径コンボボックスセット
            For ix = 0 To Cmb_gm0420.Items.Count - 1
                ' If KMj is not in the list, the combo keeps the first entry that Set_Cmb_Kuikei
                ' showed.
                If KMj = Cmb_gm0420.Items(ix) Then
                    Cmb_gm0420.Text = Cmb_gm0420.Items(ix)
                    Exit For
                End If
            Next ix
            Dim jx As Integer
            For ix = 0 To 1
                Set_Cmb_Atsusa(Cmb_gm(ix), CDbl(Cmb_gm0420.Text))    '20211002
                For jx = 0 To Cmb_gm(ix).Items.Count - 1     '杭厚さコンボボックスセット
                    If AMj(ix) = Cmb_gm(ix).Items(jx) Then
                        Cmb_gm(ix).Text = Cmb_gm(ix).Items(jx)
                        Exit For
                    End If
                Next jx
            Next ix
        Else
            KMj = Cmb_gm0420.Text
            AMj(0) = Cmb_gm(0).Text
            AMj(1) = Cmb_gm(1).Text
            For ix = 0 To 2
                Txt_gm(ix).Visible = True : Txt_gm(ix).Enabled = True
                Cmb_gm(ix).Visible = False : Cmb_gm(ix).Enabled = False
            Next ix
        End If
        ' Exactly one column of each pair is visible. Set_Grid_Tgt sizes the grid width on this
        ' basis.
        If B = False Then   '2021/09/25
            GridofTgt.Columns(1).Visible = True
            GridofTgt.Columns(2).Visible = False
            GridofTgt.Columns(3).Visible = True
            GridofTgt.Columns(4).Visible = False
        Else
            GridofTgt.Columns(1).Visible = False
            GridofTgt.Columns(2).Visible = True
            GridofTgt.Columns(3).Visible = False
            GridofTgt.Columns(4).Visible = True
        End If
    End Sub
    '杭補強データセット
    Private Sub Set_KuiHky_Data()
        ' Loads the reinforcement controls. sw_Hokyo 0, 1 or any other value selects none,
        ' concrete or steel, and also sets Dsp_Hky_Nm for the background drawing. Thicknesses are
        ' shown as whole numbers and the other values with three decimals.
        If Pile(KuHNum(1)).KRow(Pil_Ret).Hky.sw_Hokyo = 0 Then         '杭補強　補強方法：補強なし
            Opt_gm0402.Checked = True
        ElseIf Pile(KuHNum(1)).KRow(Pil_Ret).Hky.sw_Hokyo = 1 Then    '杭補強　補強方法：コンクリート被覆
            Opt_gm0403.Checked = True
            Dsp_Hky_Nm = 1  '杭補強円背景表示機能　2019/03/11
        Else
            Opt_gm0404.Checked = True
            Dsp_Hky_Nm = 2  '杭補強円背景表示機能　2019/03/11
        End If
        Txt_gm0410.Text = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.Hyoko(0), "##0.000")   '杭補強　補強位置上限
        Txt_gm0411.Text = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.Hyoko(1), "##0.000")   '杭補強　補強位置下限
        Txt_gm0412.Text = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.Atsu_C, "##0")         '杭補強　コンクリート厚
        Txt_gm0413.Text = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.Atsu_S, "##0")         '杭補強　鋼板厚
        Txt_gm0414.Text = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.m_dEss, "##0.000")     '杭補強　杭ヤング係数
        Txt_gm0416.Text = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.H_Jiju, "##0.000")     '杭補強　補強材の単位体積重量
        If Pile(KuHNum(1)).KRow(Pil_Ret).Hky.sw_Kei_S = 0 Then
            Opt_gm0405.Checked = True       '杭補強　鋼板径：カタログ値を使用する
        Else
            Opt_gm0406.Checked = True       '杭補強　鋼板径：直接入力
        End If
        Txt_gm0418.Text = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.KuiKei_S, "###0.0")    '杭径Index
    End Sub
    ''' <summary>
    ''' Writes the reinforcement controls into row p. The method is 2 whenever neither of the first
    ''' two options is checked. Text is read with Val, so blank fields become 0.
    ''' </summary>
    Private Sub Get_KuiHky_Data(ByVal p As Integer)
        '杭補強　補強方法：データセット
        If Opt_gm0402.Checked = True Then
            Pile(KuHNum(1)).KRow(p).Hky.sw_Hokyo = 0
        ElseIf Opt_gm0403.Checked = True Then
            Pile(KuHNum(1)).KRow(p).Hky.sw_Hokyo = 1
        Else
            Pile(KuHNum(1)).KRow(p).Hky.sw_Hokyo = 2
        End If
        Pile(KuHNum(1)).KRow(p).Hky.Hyoko(0) = Val(Txt_gm0410.Text)             '杭補強　補強位置上限
        Pile(KuHNum(1)).KRow(p).Hky.Hyoko(1) = Val(Txt_gm0411.Text)             '杭補強　補強位置下限
        Pile(KuHNum(1)).KRow(p).Hky.Atsu_C = Val(Txt_gm0412.Text)               '杭補強　コンクリート厚
        Pile(KuHNum(1)).KRow(p).Hky.Atsu_S = Val(Txt_gm0413.Text)               '杭補強　鋼板厚
        Pile(KuHNum(1)).KRow(p).Hky.m_dEss = Val(Txt_gm0414.Text)               '杭補強　杭ヤング係数
        Pile(KuHNum(1)).KRow(p).Hky.H_Jiju = Val(Txt_gm0416.Text)               '杭補強　補強材の単位体積重量
        If Opt_gm0405.Checked = True Then   '杭補強　鋼板径 () カタログ値を使用する  (◎直接入力) チェック
            Pile(KuHNum(1)).KRow(p).Hky.sw_Kei_S = 0
        Else : Pile(KuHNum(1)).KRow(p).Hky.sw_Kei_S = 1
        End If
        Pile(KuHNum(1)).KRow(p).Hky.KuiKei_S = Val(Txt_gm0418.Text)       '杭補強　鋼板径(Index)
    End Sub

    '『OK』Click: コントロールデータ格納、再描画
    Private Sub Bt_OK_Click(sender As Object, e As EventArgs) Handles Btn_OK.Click
        ' Saves the on-screen values into row Pil_Ret, refreshes the list grid on frmM_KuiSun, and
        ' redraws the model display when its menu item is checked. The form closes only after all
        ' of this.
        Select Case Pil_Tab
            Case 0  '杭寸法
                Get_KuiSun_Data(Pil_Ret)
                ' The joint grid is read with the current catalog state, which decides whether
                ' columns 2 and 4 replace columns 1 and 3.
                Get_Grid_Tgt_Data(GridofTgt, Pil_Ret, Chk_gm0400.Checked)
                Get_Grid_Juten_Data(GridofJuten, Pil_Ret)

                frmM_KuiSun.Set_Grid_KuiSun_Data(frmM_KuiSun.GridofKuiSun)
                If frmMain.MenuItem_Dsp_Moshiki.Checked Then
                    frmMain.frmDsp_Show(True, True)
                    If sw_KntPos Then
                        frmMSK.Get_Sanbashi_Data(Sel_TabC_Index, Sel_TabP_Index, -1, -1)    '20240124
                    End If
                End If
            Case Else  '杭補強
                Get_KuiHky_Data(Pil_Ret)
                frmM_KuiSun.Set_Grid_KuiHky_Data(frmM_KuiSun.GridofKuiHky)
                If frmMain.MenuItem_Dsp_Moshiki.Checked Then
                    frmMain.frmDsp_Show(True, True)
                    If sw_KntPos Then
                        frmMSK.Get_Sanbashi_Data(Sel_TabC_Index, Sel_TabP_Index, -1, -1)    '20231226
                    End If
                End If
        End Select
        Me.Close()
    End Sub

    'キャンセル処理
    Private Sub Bt_Cancel_Click(sender As Object, e As EventArgs) Handles Btn_Cancel.Click
        ' Copies every row back from the PKui copy taken at load. This also undoes rows changed by
        ' single or bulk copy during this session. The main list grid is then refreshed.
        Dim ix As Integer
        Select Case Pil_Tab
            Case 0  '杭寸法再セット
                For ix = 1 To Blgdata.Kihon.KuiCount(1)
                    Pile(KuHNum(0)).KRow(ix).Copy_Pile_KuiData(PKui(ix))
                Next ix
                frmM_KuiSun.Set_Grid_KuiSun_Data(frmM_KuiSun.GridofKuiSun)
            Case Else  '杭補強再セット
                For ix = 1 To Blgdata.Kihon.KuiCount(1)
                    Pile(KuHNum(1)).KRow(ix).Copy_Pile_HkyData(PKui(ix))
                Next ix
                frmM_KuiSun.Set_Grid_KuiHky_Data(frmM_KuiSun.GridofKuiHky)
        End Select
        Me.Close()
    End Sub
    '杭寸法、補強　杭力学的特性(剛性計算)「カタログ値を使用する」Checkイベント　連動⇒ Chk_gm0400_Checked
    Private Sub Chk_gm0400_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_gm0400.CheckedChanged
        ' The sender is the catalog check box, and its new state is passed to Chk_gm_Ktlog_Click.
        Dim Chk As CheckBox = sender
        Chk_gm_Ktlog_Click(Chk.Checked)
    End Sub
    '杭厚さ1,2　基本データセットテキストボックス入力処理
    Private Sub Txt_gm_m0_Enter(sender As Object, e As EventArgs) Handles Txt_gm0412.Enter, Txt_gm0413.Enter
        ' On entry, the reinforcement concrete and steel thicknesses are reformatted as whole
        ' numbers, for example 12.6 → "13".
        Dim Txt As TextBox = sender
        Txt.Text = Format(Val(Txt.Text), "##0")
    End Sub
    '杭厚さ1,2　基本データセットテキストボックス入力処理
    Private Sub Txt_gm_m1_Enter(sender As Object, e As EventArgs) Handles _
        Txt_gm0402.Enter, Txt_gm0403.Enter, Txt_gm0404.Enter
        ' Diameter and thicknesses follow sw_Kt_Ksn: one decimal when it is 0, otherwise three.
        ' These boxes are also handled by Txt_gm_Enter_Kokan, which updates the drawing.
        Dim Txt As TextBox = sender
        If sw_Kt_Ksn = 0 Then
            Txt.Text = Format(Val(Txt.Text), "##0.0")
        Else
            Txt.Text = Format(Val(Txt.Text), "##0.000")
        End If
    End Sub
    '杭厚さ1,2　基本データセットテキストボックス入力処理
    Private Sub Txt_gm_m01_Enter(sender As Object, e As EventArgs) Handles Txt_gm0418.Enter
        ' On entry, the reinforcement steel diameter box is reformatted with one decimal.
        Dim Txt As TextBox = sender
        Txt.Text = Format(Val(Txt.Text), "##0.0")
    End Sub
    '杭長、傾斜角、上杭長さ、杭自重、杭ヤング係数、継手ヤング係数　基本データセットテキストボックス入力処理
    Private Sub Txt_gm_m3_Enter(sender As Object, e As EventArgs) Handles _
    Txt_gm0400.Enter, Txt_gm0401.Enter, Txt_gm0405.Enter, Txt_gm0409.Enter, Txt_gm0410.Enter,
            Txt_gm0411.Enter, Txt_gm0415.Enter, Txt_gm0416.Enter
        ' Lengths, levels and unit weights are reformatted with three decimals on entry. Several
        ' of these boxes also run Txt_gm_Enter_Kokan.
        Dim Txt As TextBox = sender
        Txt.Text = Format(Val(Txt.Text), "##0.000")
    End Sub
    '杭長、杭ヤング係数　表示入力処理
    Private Sub Txt_gm_ms_Enter(sender As Object, e As EventArgs) Handles _
        Txt_gm0406.Enter, Txt_gm0408.Enter, Txt_gm0414.Enter
        ' The Young's modulus boxes are reformatted with three decimals on entry.
        Dim Txt As TextBox = sender
        Txt.Text = Format(Val(Txt.Text), "##0.000")
    End Sub
    '全テキストE制御追加 2019/04/22
    Private Sub Txt_gm0400_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) _
                Handles Txt_gm0412.MouseDown, Txt_gm0413.MouseDown, Txt_gm0410.MouseDown, Txt_gm0411.MouseDown, _
                Txt_gm0414.MouseDown, Txt_gm0400.MouseDown, Txt_gm0402.MouseDown, Txt_gm0403.MouseDown, Txt_gm0404.MouseDown, _
                Txt_gm0401.MouseDown, Txt_gm0405.MouseDown, Txt_gm0407.MouseDown, Txt_gm0408.MouseDown, Txt_gm0416.MouseDown,
                Txt_gm0417.MouseDown, Txt_gm0415.MouseDown, Txt_gm0418.MouseDown, Txt_gm0409.MouseDown, Txt_gm0406.MouseDown

        ' Selects all text on a click, so typing replaces the whole value.
        Dim txt As TextBox = sender
        txt.SelectAll()
    End Sub
    ''' <summary>
    ''' On leaving a box, reformats it by the format group of its index. The index comes from the
    ''' name: Mid("Txt_gm0412", 7) is "0412", 412 − 400 = 12, which selects Txt_gm4(12). Indexes
    ''' missing from the cases below keep their text unchanged.
    ''' </summary>
    Private Sub Txt_gm0400_Leave(sender As Object, e As EventArgs) Handles Txt_gm0412.Leave, Txt_gm0413.Leave, Txt_gm0410.Leave, Txt_gm0411.Leave, _
                Txt_gm0414.Leave, Txt_gm0400.Leave, Txt_gm0402.Leave, Txt_gm0403.Leave, Txt_gm0404.Leave, _
                Txt_gm0401.Leave, Txt_gm0405.Leave, Txt_gm0407.Leave, Txt_gm0408.Leave, Txt_gm0416.Leave,
                Txt_gm0417.Leave, Txt_gm0415.Leave, Txt_gm0418.Leave, Txt_gm0409.Leave, Txt_gm0406.Leave
        Dim Txt As TextBox = sender
        Dim i As Integer = Val(Mid(Txt.Name, 7)) - 400

        Select Case i '全テキストE制御追加　2019/04/22
            Case 0, 1, 5, 9, 10, 11, 15, 16, 17
                Txt_gm4(i).Text = Format(Val(Txt_gm4(i).Text), "##0.000")
            Case 2, 3, 4
                If sw_Kt_Ksn = 0 Then
                    Txt_gm4(i).Text = Format(Val(Txt_gm4(i).Text), "##0.0")
                Else
                    Txt_gm4(i).Text = Format(Val(Txt_gm4(i).Text), "##0.000")
                End If
            Case 12, 13
                Txt_gm4(i).Text = Format(Val(Txt_gm4(i).Text), "##0")
            Case 6, 8, 14
                Txt_gm4(i).Text = Format(Val(Txt_gm4(i).Text), "##0.000")
            Case 18
                Txt_gm4(i).Text = Format(Val(Txt_gm4(i).Text), "##0.0")
        End Select
    End Sub
    ''' <summary>
    ''' Runs for each of the three reinforcement options. Every setting is recomputed from all three
    ''' boxes, so the result does not depend on which box raised the event. It then redraws the
    ''' section.
    ''' </summary>
    Private Sub Opt_gm0402_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0402.CheckedChanged, Opt_gm0403.CheckedChanged, Opt_gm0404.CheckedChanged
        Pnl_gm0402.Enabled = Opt_gm0403.Checked Or Opt_gm0404.Checked
        Txt_gm0412.Enabled = Opt_gm0403.Checked
        Txt_gm0413.Enabled = Opt_gm0404.Checked
        Pnl_gm0403.Enabled = Opt_gm0404.Checked
        '杭補強円背景表示機能　2019/03/11
        If Opt_gm0402.Checked = True Then
            Dsp_Hky_Nm = 0
        ElseIf Opt_gm0403.Checked = True Then
            Dsp_Hky_Nm = 1
        ElseIf Opt_gm0404.Checked = True Then
            Dsp_Hky_Nm = 2
        End If
        DrawKuiHky(Pic_bm, Pic_gm)
    End Sub
    ''' <summary>
    ''' Chooses which part of the section drawing to emphasize from the box that gained focus. The
    ''' name-derived index works as in Txt_gm0400_Leave, for example Txt_gm0415 → 15 → filler unit
    ''' weight (5).
    ''' </summary>
    Private Sub Txt_gm_Enter_Kokan(sender As Object, e As EventArgs) Handles _
        Txt_gm0400.Enter, Txt_gm0401.Enter, Txt_gm0402.Enter, Txt_gm0403.Enter, Txt_gm0404.Enter, Txt_gm0405.Enter,
        Txt_gm0406.Enter, Txt_gm0408.Enter, Txt_gm0415.Enter, Txt_gm0417.Enter
        Dim Txt As TextBox = sender
        Dim Tb As Integer = Val(Mid(Txt.Name, 7)) - 400
        Select Case Tb
            Case 0, 1, 5
                Dsp_Number = 0      '杭長
            Case 2, 3, 4
                Dsp_Number = 1      '杭径（上、中、下）・杭厚さ（上、中、下）
            Case 6
                Dsp_Number = 2      'ヤング係数杭
            Case 8
                Dsp_Number = 3      'ヤング係数継手
            Case 17
                Dsp_Number = 4      '杭単位体積重量
            Case 15
                Dsp_Number = 5      '充填材単位体積重量
        End Select
        DrawKuiSun(Pic_bm, Pic_gm)
    End Sub


    '杭寸法　コピー処理
    Private Sub Bt_gm0410_Click(sender As Object, e As EventArgs) Handles Btn_gm0410.Click
        ' Asks for confirmation, then writes the on-screen values into the row chosen in
        ' Cmb_gm0400. The combo index is turned into a row number through CpLst, so for the list
        ' (1, 3), index 1 writes row 3. The current row itself is not saved.
        If Pil_Tab = 0 Then
            Msg = "入力画面に表示されている杭の寸法データを" & Chr(13) &
                    "コピー先で設定している杭の寸法データにコピーします。" & Chr(13) & "よろしいですか？"
        Else
            Msg = "入力画面に表示されている杭の補強データを" & Chr(13) &
                    "コピー先で設定している杭の補強データにコピーします。" & Chr(13) & "よろしいですか？"
        End If
        If MsgBox(Msg, vbQuestion + vbYesNo, Title) = vbYes Then
            Cmb_gmk = Cmb_gm0400.SelectedIndex
            Dim j As Integer = CpLst(Cmb_gmk)
            If Pil_Tab = 0 Then
                Get_KuiSun_Data(j)                       '杭寸法　データセット
                Get_Grid_Tgt_Data(GridofTgt, j, Chk_gm0400.Checked)
                Get_Grid_Juten_Data(GridofJuten, j)                       '杭寸法　充填材

                frmM_KuiSun.Set_Grid_KuiSun_Data(frmM_KuiSun.GridofKuiSun)       '杭寸法　再表示
            Else
                Get_KuiHky_Data(j)                       '杭補強　データセット
                frmM_KuiSun.Set_Grid_KuiHky_Data(frmM_KuiSun.GridofKuiHky)       '杭補強　再表示
            End If
        End If
    End Sub
    '杭寸法　一括コピー処理
    Private Sub Bt_gm0411_Click(sender As Object, e As EventArgs) Handles Btn_gm0411.Click
        ' Writes the on-screen values into every row from 1 to KuiCount(1), the current row
        ' included, after confirmation, then refreshes the list grid once.
        If Pil_Tab = 0 Then
            Msg = "入力画面に表示されている杭の寸法データを" & Chr(13) &
                    "各杭列の寸法データへコピーします。" & Chr(13) & "よろしいですか？"
        Else
            Msg = "入力画面に表示されている杭の補強データを" & Chr(13) &
                    "各杭列の補強データへコピーします。" & Chr(13) & "よろしいですか？"
        End If
        If AS_MSG(Msg, vbQuestion + vbYesNo, Title, Nothing) = vbYes Then
            Dim j As Integer
            If Pil_Tab = 0 Then
                For j = 1 To Blgdata.Kihon.KuiCount(1)
                    Get_KuiSun_Data(j)                   '杭寸法　データセット
                    Get_Grid_Tgt_Data(GridofTgt, j, Chk_gm0400.Checked)
                    Get_Grid_Juten_Data(GridofJuten, j)
                Next j
                frmM_KuiSun.Set_Grid_KuiSun_Data(frmM_KuiSun.GridofKuiSun)       '杭寸法　再表示
            Else
                For j = 1 To Blgdata.Kihon.KuiCount(1)
                    Get_KuiHky_Data(j)                   '杭補強　データセット
                Next j
                frmM_KuiSun.Set_Grid_KuiHky_Data(frmM_KuiSun.GridofKuiHky)       '杭補強　再表示
            End If
        End If
    End Sub

    '杭寸法　杭の選択処理
    Private Sub Btn_gm_Click(sender As Object, e As EventArgs) Handles Btn_gm0400.Click, Btn_gm0401.Click, Btn_gm0402.Click, Btn_gm0403.Click
        ' The button number is taken from the name: Mid("Btn_gm0402", 9, 2) is "02", which is step
        ' forward. The new index is clamped to 0 .. Count − 1, so repeated clicks stop at either
        ' end.
        Dim Btn As Button = sender
        Dim i As Integer = Val(Mid(Btn.Name, 9, 2))
        Dim sel As Integer = Cmb_gm0400.SelectedIndex
        Select Case i
            Case 0      'Bt_gm0400<<
                sel = 0
            Case 1      'Bt_gm0401<
                sel -= 1
                If sel < 0 Then sel = 0
            Case 2      'Bt_gm0402>
                sel += 1
                If sel >= Cmb_gm0400.Items.Count Then sel = Cmb_gm0400.Items.Count - 1
            Case 3      'Bt_gm0403>>
                sel = Cmb_gm0400.Items.Count - 1
        End Select
        Cmb_gm0400.SelectedIndex = sel
    End Sub
    '杭寸法　自動入力チェック
    Private Sub Opt_gm0400_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0400.CheckedChanged, Opt_gm0401.CheckedChanged
        ' Automatic weight calculation enables the unit weight box and its label. Direct input
        ' enables the weight box instead.
        Txt_gm0417.Enabled = Opt_gm0400.Checked
        Label17.Enabled = Opt_gm0400.Checked
        Txt_gm0409.Enabled = Opt_gm0401.Checked
    End Sub
    '杭径選択後の処理
    Private Sub Cmb_gm0420_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm0420.SelectedIndexChanged
        ' When the catalog diameter changes, both thickness combos are rebuilt for it and show
        ' that diameter's first thickness.
        Dim ix As Integer
        For ix = 0 To 1
            Set_Cmb_Atsusa(Cmb_gm(ix), CDbl(Cmb_gm0420.Text))
        Next ix
    End Sub

    '充填材グリッド　CellEnterイベント処理
    Private Sub GridofJuten_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofJuten.CellEnter
        ' The drawing height is the pile length times the cosine of the incline, for example 30 m
        ' at 10° gives about 29.544. Entering or leaving a filler cell redraws the fill ranges.
        Dim Grid As AEC_GRID = CType(sender, AEC_GRID)
        Dim Ll As Double = Val(Txt_gm0400.Text) * Cos(Val(Txt_gm0401.Text) * PI / 180.0)
        Draw_Kui_Juten(Pic_bm, Pic_gm, Grid, Ll)
    End Sub
    '充填材グリッド　CellLeaveイベント処理
    Private Sub GridofJuten_CellLeave(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofJuten.CellLeave
        Dim Grid As AEC_GRID = CType(sender, AEC_GRID)
        Dim Ll As Double = Val(Txt_gm0400.Text) * Cos(Val(Txt_gm0401.Text) * PI / 180.0)
        Draw_Kui_Juten(Pic_bm, Pic_gm, Grid, Ll)
    End Sub
    '杭寸法　鋼板径　管理芯直径　直接入力チェック
    Private Sub Opt_gm0405_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0405.CheckedChanged, Opt_gm0406.CheckedChanged
        ' The steel diameter box can be edited only when direct input is chosen.
        Txt_gm0418.Enabled = Opt_gm0406.Checked
    End Sub

    ''' <summary>
    ''' Switches between the plain group box and the joint-detail group box.
    ''' </summary>
    Private Sub Chk_gm02_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_gm02.CheckedChanged
        Dim Chk As CheckBox = sender
        Gpb_gm_Tgt_Click(Chk.Checked)
    End Sub
    ''' <summary>
    ''' Shows exactly one of the two group boxes placed at the same spot in Set_Control.
    ''' </summary>
    Private Sub Gpb_gm_Tgt_Click(ByVal B As Boolean)

        Gpb_gm05.Visible = Not B
        Gpb_gm10.Visible = B
    End Sub
    '------  Grid イニシャル　杭径・杭厚さ変更点データグリッドビュー処理　2021/09/25
    Private Sub Set_Grid_Tgt(ByVal Grid As AEC_GRID)
        ' Builds the joint grid: level, free-text diameter and thickness (columns 1 and 3),
        ' catalog diameter and thickness combos (columns 2 and 4), and two hidden columns. The
        ' combo lists come from the catalog through Cmb_Data_Kei and Cmb_Data_Ats.
        Dim ix As Integer
        Grid.AEC_LineMenuFlag = True
        Grid.Set_GridofRowCount_TxtAll(7)
        Grid.Set_GridofCol_ComboBox(5, "SKK400|SKK490|SM490Y相当|SM570相当", 0)
        Cmb_Data_Kei = New BindingSource
        Set_Cmb_Kuikei(Cmb_Data_Kei)                                '杭径用
        Grid.Set_GridofCol_DisabledComboBox(2, Cmb_Data_Kei, 0)     '杭径
        ' One thickness list per catalog diameter, with the same indexes as Cmb_Data_Kei. Column 4
        ' starts bound to the first diameter's list.
        ReDim Cmb_Data_Ats(Cmb_Data_Kei.Count - 1)                  '杭厚さ用
        For ix = 0 To Cmb_Data_Kei.Count - 1
            Cmb_Data_Ats(ix) = New BindingSource
            Set_Cmb_Atsusa(Cmb_Data_Ats(ix), Blgdata.Kt_Kui(ix).Kuikei)
        Next ix
        Grid.Set_GridofCol_DisabledComboBox(4, Cmb_Data_Ats(0), 0)  '杭厚さ
        Grid.Font = moFnt
        Grid.AllowUserToAddRows = False                             '行追加禁止 
        Grid.AllowUserToDeleteRows = False                          '行削除禁止  
        Grid.AllowUserToResizeRows = False                          '行サイズ変更禁止
        Grid.AllowUserToResizeColumns = False                       '列幅変更禁止  
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing      ' ヘッダー（列）高さ＞変更の可否 
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter           ' ヘッダー（行）文字表示位置  
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter        ' ヘッダー（列）文字表示位置  
        Grid.StandardTab = True
        Grid.RowHeadersWidth = 92                                   ' 行ヘッダー幅 
        Grid.ColumnHeadersHeight = 24                               'ヘッダー（列）高さ 
        Dim Hi_W As Single : Hi_W = Grid.RowHeadersWidth + 0        ' 行ヘッダー幅＋境界線幅(1) 
        Dim Hi_H As Single : Hi_H = Grid.ColumnHeadersHeight + 0
        Grid.RowCount = 10                                          ' 総行数（上限） 
        Grid.Columns(5).Visible = False
        Grid.Columns(6).Visible = False
        For ix = 0 To Grid.ColumnCount - 1
            Grid.Columns(ix).DefaultCellStyle.Font = moFnt
            Select Case ix
                Case 0
                    Grid.Columns(ix).Width = 100
                Case 1 To 4
                    Grid.Columns(ix).Width = 100
                Case 5
                    Grid.Columns(ix).Width = 100
                Case 6
                    Grid.Columns(ix).Width = 120
            End Select
            If Grid.Columns(ix).Visible = True Then
                Hi_W += Grid.Columns(ix).Width
            End If
        Next ix
        ' Columns 0 to 4 are all visible here, so the sum is 92 + 500 = 592. Only one column of
        ' each diameter/thickness pair is ever shown, so two widths are removed: 592 − 200 = 392,
        ' giving a width of 409 with the scroll bar.
        Hi_W -= Grid.Columns(1).Width * 2                           '2021/09/25
        For ix = 0 To Grid.RowCount - 1
            Grid.Rows(ix).Height = 21
        Next ix        ' データ行高さ設定 
        ' Three data rows fit: 24 + 63 = 87.
        Hi_H += Grid.Rows(0).Height * 3
        Grid.BorderStyle = BorderStyle.None                         ' 外枠線：BorderStyle.FixedSingle=黒枠/－BorderStyle.None=無し 
        Grid.Width = Hi_W + 17                                      ' 幅：境界線幅(1)＋垂直スクロールバー幅(17) 
        Grid.Height = Hi_H
        Grid.AEC_HelpMsgTxt(0, 0) = "継手位置の標高を入力します"
        Grid.AEC_HelpMsgTxt(1, 0) = "継手位置以降の杭径を入力します"
        Grid.AEC_HelpMsgTxt(2, 0) = "継手位置以降の杭径を入力します"
        Grid.AEC_HelpMsgTxt(3, 0) = "継手位置以降の杭厚さを入力します"
        Grid.AEC_HelpMsgTxt(4, 0) = "継手位置以降の杭厚さを入力します"
        Grid.Columns(0).HeaderText = "継手位置(m)"         '列の見出しテキスト
        Grid.Columns(1).HeaderText = "杭径(mm)"
        Grid.Columns(2).HeaderText = "杭径(mm)"
        Grid.Columns(3).HeaderText = "杭厚さ(mm)"
        Grid.Columns(4).HeaderText = "杭厚さ(mm)"

        Grid.Set_KetaMoji(0, "##0.000", True)                       '2020/03/23
        Grid.Set_KetaMoji(1, "##0.0", True)
        Grid.Set_KetaMoji(3, "##0.0", True)
        Grid.Set_KetaMoji(6, "##0.0", True)
        Grid.Set_CellTVal(4, 2, "")

        Grid.AEC_LineNoFlag = True              '2018/10/14 追加
        Grid.AEC_EnterFlg = True                '2018/10/14　追加
        Try
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception

        End Try
    End Sub
    '------  Gridデータセット　2021/09/25
    Private Sub Set_Grid_Tgt_Data(ByVal Grid As AEC_GRID, ByVal Bsw As Boolean)
        ' Shows the row's Tgt_N joints. Columns 1 and 3 always get the stored values. In catalog
        ' mode (Bsw) the diameter combo selects the matching catalog entry, or entry 0 if none
        ' matches, and the row's thickness cell is bound to that entry's list and set to the
        ' matching thickness, or the first one. Rows after Tgt_N are blanked.
        Dim ix As Integer, jx As Integer, zx As Integer
        Dim Dt1 As Double, Dt2 As Double
        For ix = 0 To Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Tgt_N - 1
            Grid.Rows(ix).HeaderCell.Value = CStr(ix + 1)
            Grid.Rows(ix).Cells(0).Value = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Tgt_Hyok(ix), "##0.000")          '継手位置標高
            Dt1 = Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Tgt_Kuik(ix)
            Dt2 = Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Tgt_Atsu(ix)
            Grid.Rows(ix).Cells(1).Value = Format(Dt1, "###0.0")        '杭径（SP-D)
            Grid.Rows(ix).Cells(3).Value = Format(Dt2, "###0.0")        '杭厚さ
            If Bsw = True Then
                For jx = 0 To Cmb_Data_Kei.Count - 1
                    ' The stored diameter is compared with Val of each formatted entry, so 600
                    ' matches "600.0".
                    If Dt1 = Val(Cmb_Data_Kei(jx)) Then Exit For
                Next jx
                If jx < Cmb_Data_Kei.Count Then
                    Grid.Rows(ix).Cells(2).Value = Cmb_Data_Kei(jx)
                Else
                    jx = 0
                    Grid.Rows(ix).Cells(2).Value = Cmb_Data_Kei(jx)
                End If
                '杭厚さ　Grid連動
                Grid.Set_GridofCell_DisabledComboBox(4, ix, Cmb_Data_Ats(jx), 0)       '杭厚さ
                For zx = 0 To Cmb_Data_Ats(jx).Count - 1
                    If Dt2 = Val(Cmb_Data_Ats(jx)(zx)) Then Exit For
                Next zx
                If zx < Cmb_Data_Ats(jx).Count Then
                    Grid.Rows(ix).Cells(4).Value = Cmb_Data_Ats(jx)(zx)
                Else
                    Grid.Rows(ix).Cells(4).Value = Cmb_Data_Ats(jx)(0)
                End If
            End If
        Next ix
        jx = Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Tgt_N
        For ix = jx To Grid.RowCount - 1
            Grid.Rows(ix).HeaderCell.Value = " "
            For jx = 0 To Grid.ColumnCount - 1
                Grid.Rows(ix).Cells(jx).Value = ""
            Next jx
        Next ix
        ' All cell values are set before the grid's edit data is updated and the selection is
        ' cleared.
        Grid.Set_GridofCellEditData()
        Grid.ClearSelection()
        Try
            Grid.CurrentCell = Grid(0, 0) : Grid.CurrentCell.Selected = False : Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try
        Grid.AEC_RowCount = Pile(KuHNum(0)).KRow(Pil_Ret).Kui.Tgt_N
    End Sub
    '------  Gridデータ取得　2021/09/25
    Private Sub Get_Grid_Tgt_Data(ByVal Grid As AEC_GRID, ByVal p As Integer, ByVal Bsw As Boolean)
        ' Reads joints into row p. Counting stops at the first row with an empty level or an empty
        ' value in the visible pair: columns 2 and 4 in catalog mode, columns 1 and 3 otherwise.
        ' For each counted row the free-text values are read first, and in catalog mode the combo
        ' values then replace them.
        Dim ix As Integer
        Dim n As Integer = 0
        ' Ending the edit first commits a cell still being typed and raises CellEndEdit, so the
        ' thickness is adjusted before counting.
        Grid.EndEdit()          '対象となるグリッドのCellEndEditイベントを発生させる 2021/10/11
        For ix = 0 To Grid.RowCount - 1
            If Grid.Rows(ix).Cells(0).Value <> "" And
                ((Bsw = True) And Grid.Rows(ix).Cells(2).Value <> "" And Grid.Rows(ix).Cells(4).Value <> "" _
                    Or (Bsw <> True And Grid.Rows(ix).Cells(1).Value <> "" And Grid.Rows(ix).Cells(3).Value <> "")) Then
                n = n + 1
            Else
                Exit For
            End If
        Next ix
        If n <> Pile(KuHNum(0)).KRow(p).Kui.Tgt_N Then Pile(KuHNum(0)).KRow(p).Kui.Tgt_N = n
        For ix = 0 To Pile(KuHNum(0)).KRow(p).Kui.Tgt_N - 1
            Pile(KuHNum(0)).KRow(p).Kui.Tgt_Hyok(ix) = Val(Grid.Rows(ix).Cells(0).Value)
            Pile(KuHNum(0)).KRow(p).Kui.Tgt_Kuik(ix) = Val(Grid.Rows(ix).Cells(1).Value)
            Pile(KuHNum(0)).KRow(p).Kui.Tgt_Atsu(ix) = Val(Grid.Rows(ix).Cells(3).Value)
            If Bsw = True Then
                Pile(KuHNum(0)).KRow(p).Kui.Tgt_Kuik(ix) = Val(Grid.Rows(ix).Cells(2).Value)
                Pile(KuHNum(0)).KRow(p).Kui.Tgt_Atsu(ix) = Val(Grid.Rows(ix).Cells(4).Value)
            End If
        Next ix
    End Sub

    '------  Grid CellEnd ＞＞ 杭厚さセット  2021.9.25
    Private Sub GridofTgt_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GridofTgt.CellEndEdit
        ' After the catalog diameter in column 2 is edited, the row's thickness combo is rebound
        ' to that diameter's list. The current thickness is kept if the new diameter offers it,
        ' otherwise the first thickness is chosen. A diameter of 0 or one not in the catalog
        ' disables the thickness combo.
        Dim Grid As AEC_GRID = sender
        Dim ix As Integer, jx As Integer
        Dim flg As Integer
        If e.ColumnIndex = 2 And e.RowIndex >= 0 Then
            Grid.Set_DisabledComboBoxEnabled(e.RowIndex, 4, True)
            If Val(Grid.Rows(e.RowIndex).Cells(2).Value) = 0 Then   '杭径未選択なら杭厚さは選択不可とする 2021/10/20　追加
                Grid.Set_DisabledComboBoxEnabled(e.RowIndex, 4, False)
                Exit Sub
            End If
            Dim d1 As Double = Val(Grid.Rows(e.RowIndex).Cells(2).Value)    '杭径
            Dim d2 As Double = Val(Grid.Rows(e.RowIndex).Cells(4).Value)    '杭厚さ
            flg = 0
            For ix = 0 To Blgdata.Kt_Num
                If d1 = Blgdata.Kt_Kui(ix).Kuikei Then
                    flg = 1 : Exit For
                End If
            Next ix
            If flg = 0 Then                             '杭径選択なし
                Grid.Set_DisabledComboBoxEnabled(e.RowIndex, 4, False)
            Else
                ' ix is the matched catalog index, which is also the index of that diameter's
                ' thickness list in Cmb_Data_Ats.
                Grid.Set_GridofCell_DisabledComboBox(4, e.RowIndex, Cmb_Data_Ats(ix), 0)
                flg = 0
                For jx = 0 To Blgdata.Kt_Kui(ix).Ns - 1     '厚さ選択あり  共通基本データより
                    If d2 = Blgdata.Kt_Kui(ix).Atsu(jx) Then
                        flg = 1 : Exit For
                    End If
                Next jx
                If flg = 0 Then
                    Grid.Rows(e.RowIndex).Cells(4).Value = Cmb_Data_Ats(ix)(0)
                Else
                    Grid.Rows(e.RowIndex).Cells(4).Value = Cmb_Data_Ats(ix)(jx)
                End If
            End If
        End If
    End Sub
    '------  Grid CellEnter   ＞＞ペイント処理
    Private Sub GridofTgt_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofTgt.CellEnter
        ' The joint drawing uses the pile length times the cosine of the incline. When Sel_Number
        ' is 0 and KUm_Number is not 0, half of Jobu_Up − Jobu_Dw is added first, for example 30 +
        ' (3 − 2)/2 = 30.5 before the cosine.
        Dim Grid As AEC_GRID = CType(sender, AEC_GRID)
        Dim Ll As Double
        If Sel_Number = 0 Then
            If KUm_Number = 0 Then
                Ll = Val(Txt_gm0400.Text) * Cos(Val(Txt_gm0401.Text) * PI / 180.0) '杭長
            Else
                Ll = (Val(Txt_gm0400.Text) + (Blgdata.Kihon.Jobu_Up - Blgdata.Kihon.Jobu_Dw) / 2.0) * Cos(Val(Txt_gm0401.Text) * PI / 180.0)
            End If
        Else
            Ll = Val(Txt_gm0400.Text) * Cos(Val(Txt_gm0401.Text) * PI / 180.0)  '杭長
        End If
        Draw_Kui_Tgt(Pic_bm, Pic_gm, Grid, Ll)
    End Sub
    '-----   CellLeave ＞＞ペイント処理データクリア
    Private Sub GridofTgt_CellLeave(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofTgt.CellLeave
        ' Recomputes the same length as GridofTgt_CellEnter and redraws, so the picture follows
        ' the grid after the focus leaves a cell.
        Dim Grid As AEC_GRID = CType(sender, AEC_GRID)
        Dim Ll As Double
        If Sel_Number = 0 Then
            If KUm_Number = 0 Then
                Ll = Val(Txt_gm0400.Text) * Cos(Val(Txt_gm0401.Text) * PI / 180.0) '杭長
            Else
                Ll = (Val(Txt_gm0400.Text) + (Blgdata.Kihon.Jobu_Up - Blgdata.Kihon.Jobu_Dw) / 2.0) * Cos(Val(Txt_gm0401.Text) * PI / 180.0)
            End If
        Else
            Ll = Val(Txt_gm0400.Text) * Cos(Val(Txt_gm0401.Text) * PI / 180.0)  '杭長
        End If
        Draw_Kui_Tgt(Pic_bm, Pic_gm, Grid, Ll)
    End Sub
End Class
