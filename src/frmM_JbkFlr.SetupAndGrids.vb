' Builds the footing and superstructure-shape editing screen of this form. Set_Control_Jbk gathers
' designer controls into indexed arrays and configures every grid once, and the *_Data methods
' later copy values between those grids and the shared Blgdata model. Grid setup has to run before
' any Set_ or Get_ data method, because those methods rely on the row counts, formats and sizes
' fixed here. The shape grids come in pairs: a 40-row list of "a" values and a six-row block of b
' to g values, both keyed by the same Snp index. The footing grid finds its source record through
' cmb_FB_Nm, and all three grid setups share the form font moFnt and send help text to
' ToolStripStatusLabel1.
Partial Class frmM_JbkFlr
    Inherits System.Windows.Forms.Form

#Region "コントロール初期設定"
    ''' <summary>
    ''' This must run before any handler indexes Pic_gm, Pic_bm, Txt_gm02, the grid pairs, Opt_gm02,
    ''' Opt_gmFB, Cmb_TK30 or the button arrays, because every one of these arrays is sized and
    ''' filled here with ReDim. Running it a second time replaces the arrays and creates new bitmaps
    ''' and Graphics objects.
    ''' </summary>
    Public Sub Set_Control_Jbk()
        Dim i As Integer

        ' Holds one flag per combo box, which is passed to Set_Cmb_TKK. A value of 0 puts a
        ' leading "なし" entry before the bar sizes, and any other value leaves that entry out.
        Dim TkF(1) As Integer       '鉄筋加算された値
        '================================================================================
        'フーチング図　配置図のピクチャークリエイト
        '================================================================================
        ReDim Pic_bm(2)
        ' Pic_bm is sized to match Pic_gm, so index i in both arrays refers to the same picture
        ' box and its drawing surface.
        ReDim Pic_gm(2)
        Pic_gm(0) = Pic_gm0200
        Pic_gm(1) = Pic_gm0201
        Pic_gm(2) = Pic_gm0202

        For i = 0 To Pic_gm.Length - 1
            ' Each picture box gets a fresh bitmap the size of its client area, and Pic_bm(i)
            ' draws onto that bitmap. The client area must not be empty, because a Bitmap with
            ' zero width or height cannot be created.
            Pic_gm(i).Image = New Bitmap(Pic_gm(i).ClientRectangle.Width, Pic_gm(i).ClientRectangle.Height)
            Pic_bm(i) = Graphics.FromImage(Pic_gm(i).Image)
        Next

        '================================================================================
        'テキストボックス配列にテキストボックスを格納
        '================================================================================
        ReDim Txt_gm02(14)
        ' Txt_gm02(i) holds Txt_gm02NN with NN equal to i, for i from 0 to 14, so code can loop
        ' over all fifteen boxes. Index 12 is the box that is hidden further down.
        Txt_gm02(0) = Txt_gm0200
        Txt_gm02(1) = Txt_gm0201
        Txt_gm02(2) = Txt_gm0202
        Txt_gm02(3) = Txt_gm0203
        Txt_gm02(4) = Txt_gm0204
        Txt_gm02(5) = Txt_gm0205
        Txt_gm02(6) = Txt_gm0206

        Txt_gm02(7) = Txt_gm0207
        Txt_gm02(8) = Txt_gm0208
        Txt_gm02(9) = Txt_gm0209
        Txt_gm02(10) = Txt_gm0210
        Txt_gm02(11) = Txt_gm0211

        Txt_gm02(12) = Txt_gm0212
        Txt_gm02(13) = Txt_gm0213
        Txt_gm02(14) = Txt_gm0214

        '================================================================================
        '上部工の形状定規型グリット初期設定　左側　Web位置表示
        '================================================================================
        ReDim GridofJBK_Sun0(1)
        ' Element 0 of each pair (GridofJBKSun0 with GridofJBKSun1) and element 1 (GridofJBKSun2
        ' with GridofJBKSun3) each form one left/right set. The loop below configures both sets in
        ' the same way.
        GridofJBK_Sun0(0) = GridofJBKSun0
        GridofJBK_Sun0(1) = GridofJBKSun2


        '================================================================================
        '上部工の形状定規型グリット初期設定　右側　基本形状値
        '================================================================================
        ReDim GridofJBK_Sun1(1)
        GridofJBK_Sun1(0) = GridofJBKSun1
        GridofJBK_Sun1(1) = GridofJBKSun3


        '================================================================================
        'ラジオボタン配列にラジオボタンを格納
        '================================================================================
        ReDim Opt_gm02(1, 1, 2)

        ' Holds twelve radio buttons in a 2 x 2 x 3 array, with the last index changing fastest.
        ' Opt_gm02(a, b, c) holds Opt_gm02NN where NN = a*6 + b*3 + c, so (1, 0, 2) is Opt_gm0208.
        Opt_gm02(0, 0, 0) = Opt_gm0200
        Opt_gm02(0, 0, 1) = Opt_gm0201
        Opt_gm02(0, 0, 2) = Opt_gm0202

        Opt_gm02(0, 1, 0) = Opt_gm0203
        Opt_gm02(0, 1, 1) = Opt_gm0204
        Opt_gm02(0, 1, 2) = Opt_gm0205

        Opt_gm02(1, 0, 0) = Opt_gm0206
        Opt_gm02(1, 0, 1) = Opt_gm0207
        Opt_gm02(1, 0, 2) = Opt_gm0208

        Opt_gm02(1, 1, 0) = Opt_gm0209
        Opt_gm02(1, 1, 1) = Opt_gm0210
        Opt_gm02(1, 1, 2) = Opt_gm0211


        '================================================================================
        '上部工の形状定規型グリッドイニシャル処理
        '================================================================================
        For i = 0 To 1
            '============================================================================
            'グリット0の初期条件設定
            '============================================================================
            Set_Grid_JBKSun_0(GridofJBK_Sun0(i))

            '============================================================================
            'グリット1の初期条件設定
            '============================================================================
            Set_Grid_JBKSun_1(GridofJBK_Sun1(i))
        Next

        'スラブ中間横桁は使用しないことにしたため、使用不可能とする
        Txt_gm0212.Visible = False      'Txt_gm0212
        ' The box is both hidden and disabled, so it can neither be seen nor take focus. It still
        ' sits in Txt_gm02 at index 12 and still gets its font set at the end of this method.
        Txt_gm0212.Enabled = False

        '================================================================================
        'ラジオボタン配列にラジオボタンコントロールを格納
        '================================================================================
        ReDim Opt_gmFB(4)
        ' Opt_gmFB(i) holds Opt_gm022i, for i from 0 to 4.
        Opt_gmFB(0) = Opt_gm0220
        Opt_gmFB(1) = Opt_gm0221
        Opt_gmFB(2) = Opt_gm0222
        Opt_gmFB(3) = Opt_gm0223
        Opt_gmFB(4) = Opt_gm0224


        '================================================================================
        'フーチング編集グリッドイニシャル処理
        '================================================================================
        '----------------------------------
        'グリッド基本設定
        '----------------------------------
        Set_Grid_FB_Edit(GridofFB_Edit)


        '================================================================================
        'コンボボックス配列にコンボボックスコントロールを格納
        '================================================================================
        '鉄筋材料　配列される上段・下段段数分
        TkF(0) = 1      '上段項目には断面修正の要素なし
        ' With these flags, Cmb_TK30(0) lists thirteen bar sizes starting at "D 6", while
        ' Cmb_TK30(1) lists fourteen entries starting at "なし".
        TkF(1) = 0      '上段項目には断面修正の要素あり

        '================================================================================
        'コンボボックスを配列
        '================================================================================
        ReDim Cmb_TK30(1)
        Cmb_TK30(0) = Cmb_TK0200
        Cmb_TK30(1) = Cmb_TK0201

        '================================================================================
        'コンボボックス書式設定
        '================================================================================
        For i = 0 To 1
            Cmb_TK30(i).Font = moFnt
            ' DropDownList lets the user pick only from the listed sizes and not type free text.
            Cmb_TK30(i).DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Cmb_TK30(i).ItemHeight = 16

            ' Each box is filled before it is hidden, so its list and default text exist even
            ' though the user cannot reach it.
            Set_Cmb_TKK(Cmb_TK30(i), TkF(i))
            '使用不可
            Cmb_TK30(i).Visible = False
            Cmb_TK30(i).Enabled = False
        Next

        '================================================================================
        '共通999　コントロール　拡大表示　ボタン　配列
        '================================================================================
        ReDim Btn_gm020(4)
        ' Btn_gm020(k) holds the button numbered 0204 + k, so index 4 is Btn_gm0208. Btn_gm021(k)
        ' holds the button numbered 0220 + k.
        Btn_gm020(0) = Btn_gm0204
        Btn_gm020(1) = Btn_gm0205
        Btn_gm020(2) = Btn_gm0206
        Btn_gm020(3) = Btn_gm0207
        Btn_gm020(4) = Btn_gm0208

        ReDim Btn_gm021(4)
        Btn_gm021(0) = Btn_gm0220
        Btn_gm021(1) = Btn_gm0221
        Btn_gm021(2) = Btn_gm0222
        Btn_gm021(3) = Btn_gm0223
        Btn_gm021(4) = Btn_gm0224

        ' This loop covers all fifteen text boxes, including the hidden Txt_gm0212.
        For i = 0 To Txt_gm02.Length - 1
            Txt_gm02(i).Font = moFnt
        Next

    End Sub
#End Region
    ''' <summary>
    ''' Refills the combo from scratch and then shows its first entry. When sw is 0 the list starts
    ''' with "なし", so that becomes the default. Any other sw starts both the list and the default at
    ''' "D 6".
    ''' </summary>
    Private Sub Set_Cmb_TKK(ByVal Cmb As AEC_ComboBox, ByVal sw As Integer)
        Cmb.Items.Clear()
        Cmb.Font = moFnt

        If sw = 0 Then Cmb.Items.Add("なし")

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
        ' Items(0) always exists here, because at least the thirteen bar sizes were just added.
        Cmb.Text = Cmb.Items(0)
    End Sub

#Region "AEC_フーチング編集グリッドの作成(5段)"
    '================================================================================
    'フーチング編集グリッドを作成
    'データグリットビューの設定
    '================================================================================
    Private Sub Set_Grid_FB_Edit(ByVal Grid As AEC_GRID)
        ' Width and height are built up from the column and row sizes below, so the grid is
        ' resized to fit its cells. Both header areas are hidden, so neither adds to the totals.
        Dim wGrid_W As Single   'グリッドの幅
        Dim wGrid_H As Single   'グリッドの高さ
        Dim i As Integer
        '--------------------------------------------------------------------------------
        '
        '
        '   ※　外観設定    ⇒　グリッド内のマウス等の動作設定後に行う
        '
        '
        '--------------------------------------------------------------------------------
        '--------------------------------------------------------------------------------
        '列見出し
        '   見出しの文字の書式が列の値と異なる場合に、列見出しの書式は「アライメント」
        '   からの指定設定※を行う必要あり。
        '
        '   列見出しの文字の書式が列の値と同じなら、列見出しと列値の書式は同じ
        '   「アライメント」から指定で設定する。
        '
        '   ※列見出しの書式設定は、"ColumnHeadersDefaultCellStyle.Alignment"から
        '       行います
        '   ※列値の書式設定は、列見出し名/列の"DefaultCellStyle.Alignment"から
        '       行います
        '--------------------------------------------------------------------------------
        Grid.ColumnHeadersHeightSizeMode = _
            DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        '============================================================================
        '各設定によりグリッドのサイズが異なるため、設定が必要となる値
        '   列見出し高さの設定の前に行を設定しておく必要あり
        '============================================================================
        Grid.ColumnHeadersHeight = 20
        ' RowHeadersWidth is set, but the headers are hidden on the next line, so this width takes
        ' no space and is not counted in wGrid_W.
        Grid.RowHeadersWidth = 180
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersVisible = False

        Grid.BorderStyle = BorderStyle.None
        '============================================================================
        'グリッドの幅　及び　高さの算出　初期化
        '============================================================================
        wGrid_W = 1
        ' Both totals start at 1 pixel as a margin on top of the cell sizes. For example, eight
        ' rows of 21 pixels give a height of 1 + 168 = 169.
        wGrid_H = 1
        '============================================================================
        '
        '
        '   たぶんこの順で行わないと、選択をしても画面に表示されない
        '
        '
        '============================================================================
        '--------------------------------------------------------------------------------
        'グリッドの初期化
        '--------------------------------------------------------------------------------
        '============================================================================
        '入力　選択モード設定
        '============================================================================
        Grid.StandardTab = True

        '============================================================================
        'セル選択モード
        '============================================================================
        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect

        '============================================================================
        'データグリット　ビューのデータカラムの設定
        'フーチング編集グリッドは桁数, 支承数は使わないのでやらない
        '======================================================================================
        'グリッドの行エレメント追加数の設定
        '列の項目名を設定(リソース)
        '======================================================================================
        Grid.Set_GridofRowCount_TxtAll(4)

        'グリッドの行数を設定する
        Grid.RowCount = 8

        '======================================================================================
        'データグリッド文字フォント設定
        '======================================================================================
        Grid.Font = moFnt

        '--------------------------------------------------------------------------------
        '行の列数及び幅の設定
        '--------------------------------------------------------------------------------
        '============================================================================
        '行の数だけループ
        '============================================================================
        For i = 0 To Grid.RowCount - 1
            ' Rows are a fixed 21 pixels and are summed into the height, so all eight rows fit
            ' without a vertical scroll bar.
            Grid.Rows(i).Height = 21
            wGrid_H += Grid.Rows(i).Height
        Next

        '============================================================================
        '列の数だけループ
        '============================================================================
        For i = 0 To Grid.Columns.Count - 1
            '============================================================================
            '各列のサイズ設定
            '============================================================================
            Grid.Columns(i).Width = 54
            ' Each column adds 54 pixels, so four columns give a width of 1 + 4*54 = 217. Every
            ' column also gets the same status-bar help text and the whole-number "#0" format.
            wGrid_W += Grid.Columns(i).Width

            Grid.set_AEC_HelpMsgTxt(i, 0, "床版諸元（鉄筋・有効かぶり・配筋ピッチ）を入力します")

            '小数点以下入力
            Grid.Set_KetaMoji(i, "#0", True)

        Next

        ' These lines index columns 0 to 3 directly, so the grid must have at least four columns
        ' by this point or the indexer throws.
        Grid.Columns(0).DataPropertyName = "法平支点部"
        Grid.Columns(1).DataPropertyName = "法平支間部"
        Grid.Columns(2).DataPropertyName = "法直支点部"
        Grid.Columns(3).DataPropertyName = "法直支間部"

        ' Help messages go to the form's status label, and the flag on the next line turns them
        ' on.
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1

        Grid.AEC_HelpMsgFlag = True
        '============================================================================
        'グリッドの外観設定
        '============================================================================
        Grid.Width = CInt(wGrid_W)
        Grid.Height = CInt(wGrid_H)
        '============================================================================
        'グリッドの第1セルをアクティブにする
        '============================================================================
        Try         'フォームイニシャル時、ここに来ることがたまにある
            '============================================================================
            'グリッドの第1セルをアクティブにする
            'Formがロードされた時点で、最初の項目も、まだ貼り付けされていないため、
            '例外が発生される時あり
            '     @Try-Catchを行わないと、プログラムが止まってしまう
            '============================================================================
            'グリッドの第1セルをアクティブにする
            Grid.CurrentCell = Grid.Item(0, 0)
            '============================================================================
            '選択解除
            '============================================================================
            Grid.CurrentCell.Selected = False
            ' Clearing both the cell selection and the row selection leaves no highlight while (0,
            ' 0) stays current. Any exception from these steps is swallowed, so a failure here
            ' leaves whatever cell was current and never stops form setup.
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try

    End Sub

    '================================================================================
    'フーチング編集グリッド　データ入力
    'データグリットビュー ユーザリセット 入力設定
    '================================================================================
    Private Sub Set_Grid_FB_Edit_Data(ByVal Grid As AEC_GRID, ByVal sw As Integer, ByVal SBD As Draw_BK.ShoBan_Draw_Data)


        '-------------------------------------------------------------------
        'iコンボボックス番号をインデックスに格納
        '   有効桁
        '-------------------------------------------------------------------
        If cmb_FB_Nm >= 0 Then
            '----------------------------------------------------------
            'フーチングデータ設定
            '----------------------------------------------------------
            If SBD.STp(cmb_FB_Nm).sww = 0 Then '半構造物・通常
                ' Chooses the footing record by STp(cmb_FB_Nm).sww: 0 reads HSp(NtNum).FBn(NyNum),
                ' 1 reads tHH(Th_Hk).FBn(ThNum), 2 reads tHT(Tt_Hk).FBn(TtNum), and 3 reads
                ' FBgk(GkNum) with a single index. For example, sww = 1 with Th_Hk = 2 and ThNum =
                ' 0 loads tHH(2).FBn(0). Any other sww value loads nothing, but the grid is still
                ' reset and highlighted below, and sw is passed on unchanged.
                Set_Grid_FB_Edit_Base_Data(Grid, sw, Blgdata.JBK.HSp(SBD.STp(cmb_FB_Nm).NtNum).FBn(SBD.STp(cmb_FB_Nm).NyNum))
            ElseIf SBD.STp(cmb_FB_Nm).sww = 1 Then '張出式
                Set_Grid_FB_Edit_Base_Data(Grid, sw, Blgdata.JBK.tHH(SBD.STp(cmb_FB_Nm).Th_Hk).FBn(SBD.STp(cmb_FB_Nm).ThNum))
            ElseIf SBD.STp(cmb_FB_Nm).sww = 2 Then '特殊・楕円・梁式
                Set_Grid_FB_Edit_Base_Data(Grid, sw, Blgdata.JBK.tHT(SBD.STp(cmb_FB_Nm).Tt_Hk).FBn(SBD.STp(cmb_FB_Nm).TtNum))
            ElseIf SBD.STp(cmb_FB_Nm).sww = 3 Then '基礎ぐい
                Set_Grid_FB_Edit_Base_Data(Grid, sw, Blgdata.JBK.FBgk(SBD.STp(cmb_FB_Nm).GkNum))
            End If


            '----------------------------------------------------------
            'グリッドセル・反映等の初期化
            '----------------------------------------------------------
            'グリッドのセル初期設定
            Grid.Set_GridofCellEditData()

            ' This point is reached only when cmb_FB_Nm is zero or more; a negative value leaves
            ' the grid untouched. The grid stores the selected footing as its column index, its
            ' row index is reset to 0, and then error cells are recolored.
            Grid.Dsp_Grid_IdxC = cmb_FB_Nm
            Grid.Dsp_Grid_IdxR = 0

            '----------------------------------------------------------
            'エラーの表示
            '----------------------------------------------------------
            Grid.HighlightGridErrorBackColor()
        End If

    End Sub

#End Region

#Region "上部工の形状主桁型グリッドの作成(０段)"
    '================================================================================
    '上部工の形状主桁型（0) 定型寸法　グリッドの設定
    '　　※行追加の二段階目以降で使用
    'データグリットビューの設定
    '   「形状(主桁1-0),(主桁2-0)」用
    '================================================================================
    Private Sub Set_Grid_JBKSun_0(ByVal Grid As AEC_GRID)
        ' Configures one "a" list grid with forty fixed rows, three decimals in column 0, and a
        ' size that shows five rows. Users cannot add, delete or resize rows, so the count stays
        ' at 40 and the data methods can index rows directly.
        Dim i As Integer
        Dim wGrid_W As Single   'グリッドの幅
        Dim wGrid_H As Single   'グリッドの高さ

        '============================================================================
        '行見出し表示モード設定
        'デフォルトでは、数字が入る
        '============================================================================
        '       この時点で指定が必要＝Grid.RowHeadersWidth = 50, Grid.ColumnHeadersHeight = 24
        Grid.AEC_LineMenuFlag = True

        Grid.Set_GridofRowCount_TxtAll(1)

        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.AllowUserToResizeRows = False
        Grid.AllowUserToResizeColumns = False

        Grid.ColumnHeadersHeightSizeMode = _
            DataGridViewColumnHeadersHeightSizeMode.DisableResizing

        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        '============================================================================
        '入力　選択モード設定
        '============================================================================
        Grid.StandardTab = True

        '============================================================================
        '各設定によりグリッドのサイズが異なるため、設定が必要となる値
        '   列見出し高さの設定の前に行を設定しておく必要あり
        '   Fontの設定も同様の観点から、先に行う必要あり
        '============================================================================
        Grid.RowHeadersWidth = 50
        ' Both header sizes are fixed before they are read into wGrid_W and wGrid_H just below.
        Grid.ColumnHeadersHeight = 24

        '============================================================================
        'グリッドの幅　及び　高さの算出　初期化
        '============================================================================
        wGrid_W = Grid.RowHeadersWidth + 0
        wGrid_H = Grid.ColumnHeadersHeight + 0

        '============================================================================
        'データグリッドの値の行数の設定
        '============================================================================
        Grid.RowCount = 40


        '============================================================================
        'データグリッドのフォントの設定
        '============================================================================
        Grid.Font = moFnt
        '--------------------------------------------------------------------------------
        '列の幅の設定
        '--------------------------------------------------------------------------------
        For i = 0 To Grid.ColumnCount - 1
            Grid.Columns(i).Width = 67
            wGrid_W += Grid.Columns(i).Width
            '============================================================================
            'ヘルプメッセージの設定
            '============================================================================
            Grid.set_AEC_HelpMsgTxt(i, 0, "上部工形状を入力します")
        Next
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1

        Grid.AEC_HelpMsgFlag = True
        '--------------------------------------------------------------------------------
        '行の高さの設定
        '--------------------------------------------------------------------------------
        For i = 0 To Grid.RowCount - 1
            ' Every row is 21 pixels, which is the unit used when the visible height is computed
            ' below.
            Grid.Rows(i).Height = 21
        Next

        '============================================================================
        'グリッドの大きさの設定
        '   ここでの行数は、実際データの配置に必要となる行数
        '============================================================================
        wGrid_H += Grid.Rows(0).Height * 5      '縦スクロールバーも無しに

        Grid.BorderStyle = BorderStyle.None
        ' The width always reserves 17 pixels for a vertical scroll bar, and the height covers the
        ' 24-pixel header plus five rows. For a single column that gives 50 + 67 + 17 = 134 wide
        ' by 24 + 105 = 129 high. Set_Grid_JBKSun_0_Data later removes the 17 pixels when five or
        ' fewer rows are in use.
        Grid.Width = CInt(wGrid_W + 17)     '縦スクロールバーの幅分追加
        Grid.Height = CInt(wGrid_H)

        '============================================================================
        '行見出し
        '============================================================================
        Grid.Columns(0).HeaderText = "a"
        '小数点設定
        Grid.Set_KetaMoji(0, "#0.000", True)
        '行見出し項目名は設定されない

        For i = 0 To Grid.Rows.Count - 1
            ' Row headers count from 1 while row indexes count from 0, so header "3" is Rows(2),
            ' which holds Snp(Index).a(2).
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
        Next

        Try         'フォームイニシャル時、ここに来ることがたまにある
            '============================================================================
            'グリッドの第1セルをアクティブにする
            'Formがロードされた時点で、最初の項目も、まだ貼り付けされていないため、
            '例外が発生される時あり
            '     @Try-Catchを行わないと、プログラムが止まってしまう
            '============================================================================
            'グリッドの第1セルをアクティブにする
            Grid.CurrentCell = Grid.Item(0, 0)
            '============================================================================
            '選択解除
            '============================================================================
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try

    End Sub

    '================================================================================
    'データグリットビュー ユーザリセット 入力設定
    '================================================================================
    Private Sub Set_Grid_JBKSun_0_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer)
        ' Shows the first Blgdata.Num(Index * 2) values of Snp(Index).a and hides every other row.
        ' That count must not exceed the 40 rows created by Set_Grid_JBKSun_0.
        Dim wGrid_W As Single   'グリッドの幅
        Dim i As Integer

        wGrid_W = Grid.RowHeadersWidth + 0
        For i = 0 To Grid.ColumnCount - 1
            wGrid_W += Grid.Columns(i).Width
        Next

        ' More than five rows overflow the five-row height, so room for the scroll bar is added
        ' back. For example, Index = 1 reads Num(2): with a single column, Num(2) = 7 gives 50 +
        ' 67 + 17 = 134, while Num(2) = 5 gives 117.
        If Blgdata.Num(Index * 2) > 5 Then
            wGrid_W += 17       '縦スクロールバーの幅分
        End If


        Grid.Width = CInt(wGrid_W)

        For i = 0 To Blgdata.Num(Index * 2) - 1
            Grid.Rows(i).Visible = True
            ' Values are written as text with three decimals, so 2.5 becomes "2.500".
            Grid.Rows(i).Cells(0).Value = Format(Blgdata.JBK.Snp(Index).a(i), "#0.000")
        Next
        ' Hides the remaining rows up to the last one. With a count of 0 the first loop does
        ' nothing, so every row is hidden.
        For i = (Blgdata.Num(Index * 2)) To Grid.RowCount - 1
            Grid.Rows(i).Visible = False
        Next

    End Sub

    '================================================================================
    'データグリットビュー ユーザリセット 入力設定
    '================================================================================
    Private Sub Get_Grid_JBKSun_0_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer)
        Dim i As Integer

        ' Reads back only the rows that Set_Grid_JBKSun_0_Data showed, using the same Num(Index *
        ' 2) count, and never reads hidden rows. Val takes the leading number, with a period as
        ' the decimal point, so "1.25m" stores 1.25 and "abc" stores 0.
        For i = 0 To Blgdata.Num(Index * 2) - 1
            Blgdata.JBK.Snp(Index).a(i) = Val(Grid.Rows(i).Cells(0).Value)
        Next

    End Sub
#End Region

#Region "上部工の形状主桁型グリッドの作成(1段)"
    ''' <summary>
    ''' Configures a b-to-g grid with six fixed rows labelled b to g in the row headers and column
    ''' headers hidden. Column 0 shows three decimals, and the grid is sized to show all six rows
    ''' with no space kept for a scroll bar.
    ''' </summary>
    Private Sub Set_Grid_JBKSun_1(ByVal Grid As AEC_GRID)
        Dim i As Integer
        Dim wGrid_W As Single   'グリッドの幅
        Dim wGrid_H As Single   'グリッドの高さ

        '============================================================================
        '行見出し表示モード設定
        'デフォルトでは、数字が入る
        '============================================================================
        '       この時点で指定が必要＝Grid.RowHeadersWidth = 50, Grid.ColumnHeadersHeight = 24
        Grid.AEC_LineMenuFlag = True

        Grid.Set_GridofRowCount_TxtAll(1)

        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.AllowUserToResizeRows = False
        Grid.AllowUserToResizeColumns = False

        Grid.ColumnHeadersHeightSizeMode = _
            DataGridViewColumnHeadersHeightSizeMode.DisableResizing

        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        '============================================================================
        '入力　選択モード設定
        '============================================================================
        Grid.StandardTab = True

        '============================================================================
        '各設定によりグリッドのサイズが異なるため、設定が必要となる値
        '   列見出し高さの設定の前に行を設定しておく必要あり
        '   Fontの設定も同様の観点から、先に行う必要あり
        '============================================================================
        Grid.RowHeadersWidth = 42
        Grid.Font = moFnt

        ' The column headers are hidden, so wGrid_H starts at 1 instead of at a header height.
        Grid.ColumnHeadersVisible = False


        '============================================================================
        'グリッドの幅　及び　高さの算出　初期化
        '============================================================================
        wGrid_W = Grid.RowHeadersWidth + 0
        wGrid_H = 1

        '============================================================================
        'データグリッドの値の行数の設定
        '============================================================================
        Grid.RowCount = 6


        '--------------------------------------------------------------------------------
        '列の幅の設定
        '--------------------------------------------------------------------------------
        For i = 0 To Grid.ColumnCount - 1
            ' Each column is 75 pixels wide and gets the same status-bar help text as the list
            ' grid.
            Grid.Columns(i).Width = 75
            wGrid_W += Grid.Columns(i).Width

            '============================================================================
            'ヘルプメッセージの設定
            '============================================================================
            Grid.set_AEC_HelpMsgTxt(i, 0, "上部工形状を入力します")
        Next
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1

        Grid.AEC_HelpMsgFlag = True
        '--------------------------------------------------------------------------------
        '行の高さの設定
        '--------------------------------------------------------------------------------
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 21
        Next

        '============================================================================
        'グリッドの大きさの設定
        '   ここでの行数は、実際データの配置に必要となる行数
        '============================================================================
        wGrid_H += Grid.Rows(0).Height * 6      '縦スクロールバーも無しに

        Grid.BorderStyle = BorderStyle.None
        ' For a single column this gives 42 + 75 = 117 pixels wide and 1 + 6*21 = 127 pixels high.
        Grid.Width = CInt(wGrid_W)
        Grid.Height = CInt(wGrid_H)

        '============================================================================
        '行見出し
        '============================================================================
        Grid.Rows(0).HeaderCell.Value = "b"
        ' These letters must stay in step with Set_Grid_JBKSun_1_Data and Get_Grid_JBKSun_1_Data,
        ' which map Rows(0) to b through Rows(5) to g.
        Grid.Rows(1).HeaderCell.Value = "c"
        Grid.Rows(2).HeaderCell.Value = "d"
        Grid.Rows(3).HeaderCell.Value = "e"
        Grid.Rows(4).HeaderCell.Value = "f"
        Grid.Rows(5).HeaderCell.Value = "g"

        '小数点設定
        Grid.Set_KetaMoji(0, "#0.000", True)

        Try         'フォームイニシャル時、ここに来ることがたまにある
            '============================================================================
            'グリッドの第1セルをアクティブにする
            'Formがロードされた時点で、最初の項目も、まだ貼り付けされていないため、
            '例外が発生される時あり
            '     @Try-Catchを行わないと、プログラムが止まってしまう
            '============================================================================
            'グリッドの第1セルをアクティブにする
            Grid.CurrentCell = Grid.Item(0, 0)
            '============================================================================
            '選択解除
            '============================================================================
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try

    End Sub

    '================================================================================
    'データグリットビュー ユーザリセット 入力設定
    '================================================================================
    Private Sub Set_Grid_JBKSun_1_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer)
        ' Writes fields b to g of Snp(Index) into rows 0 to 5 with three decimals, so 12 is shown
        ' as "12.000".
        Grid.Rows(0).Cells(0).Value = Format(Blgdata.JBK.Snp(Index).b, "#0.000")
        Grid.Rows(1).Cells(0).Value = Format(Blgdata.JBK.Snp(Index).c, "#0.000")
        Grid.Rows(2).Cells(0).Value = Format(Blgdata.JBK.Snp(Index).d, "#0.000")
        Grid.Rows(3).Cells(0).Value = Format(Blgdata.JBK.Snp(Index).e, "#0.000")
        Grid.Rows(4).Cells(0).Value = Format(Blgdata.JBK.Snp(Index).f, "#0.000")
        Grid.Rows(5).Cells(0).Value = Format(Blgdata.JBK.Snp(Index).g, "#0.000")

    End Sub

    '================================================================================
    'データグリットビュー ユーザリセット 入力設定
    '================================================================================
    Private Sub Get_Grid_JBKSun_1_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer)
        ' Does the reverse of Set_Grid_JBKSun_1_Data. Val ignores anything after the leading
        ' number, so a cell whose text does not start with a number stores 0.
        Blgdata.JBK.Snp(Index).b = Val(Grid.Rows(0).Cells(0).Value)
        Blgdata.JBK.Snp(Index).c = Val(Grid.Rows(1).Cells(0).Value)
        Blgdata.JBK.Snp(Index).d = Val(Grid.Rows(2).Cells(0).Value)
        Blgdata.JBK.Snp(Index).e = Val(Grid.Rows(3).Cells(0).Value)
        Blgdata.JBK.Snp(Index).f = Val(Grid.Rows(4).Cells(0).Value)
        Blgdata.JBK.Snp(Index).g = Val(Grid.Rows(5).Cells(0).Value)
    End Sub
#End Region

End Class
