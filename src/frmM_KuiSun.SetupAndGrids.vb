' Sets up the pile-dimension input form: it reads steel pipe pile data from a file under RCJ_PATH,
' gathers the form's text boxes, combo boxes, check boxes and panels into form-level arrays, and
' lays out fixed-size grids for pile dimensions, reinforcement and FSK dimensions. Set_Control_Kui
' drives the setup and calls each grid layout routine. It must run before other code indexes those
' arrays or grids. Set_Grid_KuiSun fixes the pile-dimension grid's rows, and Set_Grid_KuiSun_Data
' fills one column per pile from Pile(KuHNum(0)) into those same row indices, so the two must
' agree on what each row holds.
Partial Public Class frmM_KuiSun
    Inherits System.Windows.Forms.Form

    'テキストボックスの配列
    'コンボボックスの配列
    'ＦＳＫ寸法のグリッド配列（鋼管杭の部分）
    'チェックボックスの配列
    'パネルの配列
    'コンボボックスの配列
    'コンボボックスの配列
    'ステータスへのインスタンスの受け用


    Private Sub FrmM_KuiSun_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Read_KokanKui_Data runs first so the pile data is loaded before any grid is laid out. Each
    ''' array below is ReDim'd to an exact upper bound, which must match the number of controls
    ''' assigned to it.
    ''' </summary>
    Sub Set_Control_Kui()
        ''杭情報の初期設定
        Call Gaibu_Input.Read_KokanKui_Data(RCJ_PATH & "\Kt_s_jpn.kui")

        'テキストボックスの配列化
        ReDim Txt_gm01(5)
        ' Indices 0–5 map to Txt_gm0100–Txt_gm0105 in order. The font loop further down walks this
        ' array, so it must be filled before that loop.
        Txt_gm01(0) = Txt_gm0100
        Txt_gm01(1) = Txt_gm0101
        Txt_gm01(2) = Txt_gm0102
        Txt_gm01(3) = Txt_gm0103
        Txt_gm01(4) = Txt_gm0104
        Txt_gm01(5) = Txt_gm0105

        '杭寸法のグリッド配列化
        ReDim GridofFsk(1)
        ' Both FSK grids must be stored here before the loop below passes each one, with its index
        ' 0 or 1, to Set_Grid_Fsk.
        GridofFsk(0) = GridofKuiFsk0
        GridofFsk(1) = GridofKuiFsk1
        'フーチング寸法のグリッド設定(拘束)
        Call Set_Grid_KuiSun(GridofKuiSun)
        '継手仕様のグリッド設定(拘束)
        Call Set_Grid_KuiHky(GridofKuiHky)

        'フーチング寸法のグリッド設定(拘束)
        For i As Integer = 0 To 1
            Call Set_Grid_Fsk(GridofFsk(i), i)
        Next

        'コンボボックス配列HHの場合
        ReDim Cmb_HH(2)
        ' Cmb_gm0100–Cmb_gm0102 appear both here and in Cmb_gm01, and Cmb_gm0103 appears in both
        ' Cmb_HT and Cmb_gm01. Each combo box is therefore reachable through two arrays, and a
        ' change made through one array shows through the other.
        Cmb_HH(0) = Cmb_gm0100
        Cmb_HH(1) = Cmb_gm0101
        Cmb_HH(2) = Cmb_gm0102
        'コンボボックス配列HTの場合
        ReDim Cmb_HT(0)
        Cmb_HT(0) = Cmb_gm0103

        'コンボボックスの配列化
        ReDim Cmb_gm01(3)
        Cmb_gm01(0) = Cmb_gm0100
        Cmb_gm01(1) = Cmb_gm0101
        Cmb_gm01(2) = Cmb_gm0102
        Cmb_gm01(3) = Cmb_gm0103
        'チェックボックスの配列化
        ReDim Chk_KC10(3)
        '配列化されたチェックの中にインスタンスを登録
        ReDim Pnl_KC10(3)
        Dim ii As Integer = 0
        ' Check boxes and panels are paired by index, from Chk_gm0100 with Pnl_gm0102 up to
        ' Chk_gm0103 with Pnl_gm0105. ii only advances the slot, so adding a pair means raising
        ' both ReDim bounds.
        Chk_KC10(ii) = Chk_gm0100
        Pnl_KC10(ii) = Pnl_gm0102
        ii = ii + 1
        Chk_KC10(ii) = Chk_gm0101
        Pnl_KC10(ii) = Pnl_gm0103
        ii = ii + 1
        Chk_KC10(ii) = Chk_gm0102
        Pnl_KC10(ii) = Pnl_gm0104
        ii = ii + 1
        Chk_KC10(ii) = Chk_gm0103
        Pnl_KC10(ii) = Pnl_gm0105
        ii = ii + 1

        '配列化された全てのテキストボックスへフォント設定初期化
        For i As Integer = 0 To Txt_gm01.Length - 1
            Txt_gm01(i).Font = Include.moFnt
        Next

        'チェック制御
        Pnl_gm0100.Enabled = False
        ' Pnl_gm0100 is not in Pnl_KC10, so it is disabled and hidden directly here rather than
        ' through the check-box pairs.
        Pnl_gm0100.Visible = False
        'チェック制御変数によりチェックボックスの操作をする
        For i As Integer = 0 To Chk_KC10.Length - 1
            ' Every paired check box starts checked. In WinForms, setting Checked to True raises
            ' CheckedChanged only for boxes that were not already checked.
            Chk_KC10(i).Checked = True
        Next

    End Sub
    ''' <summary>
    ''' 拘束条件入力 杭寸法入力グリッド
    ''' </summary>
    ''' <param name="Grid">対象のグリッドコントロール</param>
    Public Sub Set_Grid_KuiSun(ByVal Grid As AEC_GRID)
        ' GridWidth and GridHeight build the control's size from column widths and the number of
        ' visible rows, replacing the designer size.
        Dim j As Integer
        Dim GridHeight As Single    ' グリッドの高さ
        Dim GridWidth As Single     ' グリッドの幅
        With Grid
            DirectCast(Grid, DataGridView).Font = moFnt
            .ColumnHeadersHeight = 24
            .RowHeadersWidth = 180  'グリッドの行ヘッダーの幅を指定
            .StandardTab = True     '後方移動を左隣のセル
            .BorderStyle = BorderStyle.None
            .RowHeadersVisible = False
            GridWidth = 0
            GridHeight = .ColumnHeadersHeight + 0
            .SelectionMode = DataGridViewSelectionMode.CellSelect
            '行数のセットはグリッドカウントTxtより行う(グリッドカウントのコントロ－ルからかるいつりください)
            Grid.Set_GridofRowCount_TxtAll(18)          '行の場合
            ' Fifteen rows, indices 0–14, each named by the header labels below.
            ' Set_Grid_KuiSun_Data writes to these same indices, so any change to the count or
            ' order here must be mirrored there.
            .RowCount = 15
            '列数
            'カラムの個数分ループ
            For j = 0 To .Columns.Count - 1
                '幅はセルの幅
                .Columns(j).Width = 85
                '表示する列名のセットはここで行う(以下「C,D,E,,,」まで)
                .Columns(j).HeaderText = (j + 1) & "列目"
                '連結しているレコードセットフィールドの指定を行う
                .Columns(j).DataPropertyName = (j + 1) & "列目"
                'ヘルプメッセージ配列の初期化
                Grid.AEC_HelpMsgTxt(j, 0) = "杭寸法に関する諸元を入力します（ダブルクリックで編集画面が表示されます）"
            Next
            'ステータスバーへのスタンスのセット
            Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
            Grid.AEC_HelpMsgFlag = True

            '行幅はコードで設定しないと反映されない
            For j = 0 To .RowCount - 1
                ' Every row is set to 20 pixels after RowCount is assigned. The height formula
                ' further down depends on this uniform 20.
                .Rows(j).Height = 20
            Next
            'グリッドの左上に表示する文字列
            .TopLeftHeaderCell.Value = "法線直角方向"
            '行ヘッダ名を指定
            .Rows(0).HeaderCell.Value = "杭種　　　　　　　　　　"
            .Rows(1).HeaderCell.Value = "杭長　　　　　　　　 (m)"
            .Rows(2).HeaderCell.Value = "傾斜角　　　　　　　(度)"
            .Rows(3).HeaderCell.Value = "杭径　　　　　　　　(mm)"
            .Rows(4).HeaderCell.Value = "杭厚さ１　　　　　　(mm)"
            .Rows(5).HeaderCell.Value = "断面変化長さ　　　　 (m)"
            .Rows(6).HeaderCell.Value = "杭厚さ２　　　　　　(mm)"
            .Rows(7).HeaderCell.Value = "杭種２　　　　　　　　　"
            .Rows(8).HeaderCell.Value = "継手位置低減率　　　　　"
            .Rows(9).HeaderCell.Value = "杭自重の計算方法　　　　"
            .Rows(10).HeaderCell.Value = "杭自重　　　　　　(kN/m)"
            .Rows(11).HeaderCell.Value = "突出長(座屈長）　　　(m)"
            .Rows(12).HeaderCell.Value = "ヤング係数　　　(kN/m㎡)"
            .Rows(13).HeaderCell.Value = "中空部に充填材を注入　　"
            .Rows(14).HeaderCell.Value = "カタログ値　　　　　　　"

            ' Rows 0, 7, 8 and 11 are hidden but are still written by Set_Grid_KuiSun_Data, so
            ' they must keep their indices.
            .Rows(0).Visible = False
            .Rows(7).Visible = False
            .Rows(8).Visible = False
            .Rows(11).Visible = False

            ' The width covers eight 85-pixel columns, 680, whatever Columns.Count is.
            GridWidth += .Columns(0).Width * 8
            ' The height counts only the 11 visible rows, 15 minus the 4 hidden above: 24 + 20 ×
            ' 11 = 244, then 261 after the 17 added below. Hiding another row means changing the
            ' 4.
            GridHeight += .Rows(0).Height * (.RowCount - 4)

            'DataGridViewの幅と高さを設定する
            Grid.Width = GridWidth
            Grid.Height = GridHeight + 17

            '行ヘッダー幅のセル内の文字の配置を指定
            .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            '列ヘッダーの高さ変更をユーザー操作では許可しない
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            Grid.Set_CellColorSelected(Color.White, Color.Navy)
            ' Selection is CellSelect during setup and switches to FullColumnSelect only at the
            ' end, so a click selects a whole pile column.
            .SelectionMode = DataGridViewSelectionMode.FullColumnSelect

        End With


    End Sub
    '杭寸法データの初期設定
    Public Sub Set_Grid_KuiSun_Data(ByVal Grid As AEC_GRID)
        Dim i As Integer, j As Integer, ii As Integer, k As Integer

        ' Pile records in KRow are numbered from 1 while grid columns start at 0, so pile i goes
        ' to column i − 1. KuiCount(1) must not exceed the grid's column count, or Columns(k)
        ' fails.
        For i = 1 To Blgdata.Kihon.KuiCount(1)
            '抽出用
            k = i - 1
            Grid.Columns(k).Visible = True
            For j = 0 To 1
                ' j = 0 and 1 map to rows 0 and 7 through j × 7. A kui(j) of 0 writes SKK400, and
                ' any other value writes SKK490.
                If Pile(KuHNum(0)).KRow(i).Kui.kui(j) = 0 Then
                    Grid.Rows(j * 7).Cells(k).Value = "SKK400"
                Else
                    Grid.Rows(j * 7).Cells(k).Value = "SKK490"
                End If
            Next
            Grid.Rows(1).Cells(k).Value = Format(Pile(KuHNum(0)).KRow(i).Kui.length, "##0.000")
            Grid.Rows(2).Cells(k).Value = Format(Pile(KuHNum(0)).KRow(i).Kui.Keisya, "##0.000")
            ' An sw_Kt_Ksn of 0 formats the diameter and both thicknesses with one decimal, and
            ' any other value uses three; for example, 600 shows as 600.0 or 600.000.
            If sw_Kt_Ksn = 0 Then
                '大口径 [m]
                Grid.Rows(3).Cells(k).Value = Format(Pile(KuHNum(0)).KRow(i).Kui.Kuikei, "#0.0")
                Grid.Rows(4).Cells(k).Value = Format(Pile(KuHNum(0)).KRow(i).Kui.Atsusa(0), "#0.0")
                Grid.Rows(6).Cells(k).Value = Format(Pile(KuHNum(0)).KRow(i).Kui.Atsusa(1), "##0.0")
            Else
                '小口径 [cm]
                Grid.Rows(3).Cells(k).Value = Format(Pile(KuHNum(0)).KRow(i).Kui.Kuikei, "#0.000")
                Grid.Rows(4).Cells(k).Value = Format(Pile(KuHNum(0)).KRow(i).Kui.Atsusa(0), "#0.000")
                Grid.Rows(6).Cells(k).Value = Format(Pile(KuHNum(0)).KRow(i).Kui.Atsusa(1), "##0.000")
            End If
            Grid.Rows(5).Cells(k).Value = Format(Pile(KuHNum(0)).KRow(i).Kui.HenkaPos, "##0.000")
                Grid.Rows(8).Cells(k).Value = Format(Pile(KuHNum(0)).KRow(i).Kui.Teigen, "##0.000")
                ' An sw_JCl of 0 puts the stored W_Jiju into row 10. Any other value puts a dash
                ' there instead of a number.
                If Pile(KuHNum(0)).KRow(i).Kui.sw_JCl = 0 Then
                    Grid.Rows(9).Cells(k).Value = "自動計算"
                    Grid.Rows(10).Cells(k).Value = Format(Pile(KuHNum(0)).KRow(i).Kui.W_Jiju, "##0.000")
                Else
                    Grid.Rows(9).Cells(k).Value = "直接入力"
                    Grid.Rows(10).Cells(k).Value = "────"
                End If
                Grid.Rows(11).Cells(k).Value = Format(Pile(KuHNum(0)).KRow(i).Kui.Tochcy, "##0.000")
                Grid.Rows(12).Cells(k).Value = Format(Pile(KuHNum(0)).KRow(i).Kui.m_dEss, "##0.000")

                '充填材チェック
                ii = 0
                ' Filler is shown as present when the first Jtn_N entries of Jtn_Hnti sum to
                ' non-zero. With entries 0 and 1 the sum is 1, giving 充填有. With a Jtn_N of 0 the
                ' loop is skipped and 充填無 is shown.
                For j = 0 To Pile(KuHNum(0)).KRow(i).Kui.Jtn_N - 1
                    ii = ii + Pile(KuHNum(0)).KRow(i).Kui.Jtn_Hnti(j)
                Next
                If ii = 0 Then
                    Grid.Rows(13).Cells(k).Value = "充填無"
                Else
                    Grid.Rows(13).Cells(k).Value = "充填有"
                End If
                'カタログ値
                If Pile(KuHNum(0)).KRow(i).Kui.Ktlog = 0 Then
                    Grid.Rows(14).Cells(k).Value = "────"
                Else
                    Grid.Rows(14).Cells(k).Value = "使用"
                End If

                '特定行の入力用セルを読み取り専用にする
                For j = 0 To Grid.Rows.Count - 1
                    ' Every row of a filled column becomes read-only, hidden rows included, so
                    ' values cannot be typed into these cells.
                    Grid.Rows(j).Cells(k).ReadOnly = True
                Next
        Next

        '初期セル以外の入力セルは非表示にする
        For i = Blgdata.Kihon.KuiCount(1) To Grid.ColumnCount - 1
            ' Hiding starts at column KuiCount(1), the first column past the last pile. With 3
            ' piles, columns 0–2 stay visible and columns 3 onward are hidden.
            Grid.Columns(i).Visible = False
        Next

        ' These calls run only after every cell has been written, so they see the final values.
        ' The column index comes from the same KuHNum(0) that selected the pile group above.
        Grid.Set_GridofCellEditData()

        Grid.Dsp_Grid_IdxC = KuHNum(0)
        Grid.Dsp_Grid_IdxR = 0
        Grid.HighlightGridErrorBackColor()

    End Sub


    ''' <summary>
    ''' Lays out the reinforcement grid in the same way as Set_Grid_KuiSun, but with 31 rows, most
    ''' of them hidden. Its height comes from summing the visible rows rather than from a fixed
    ''' count.
    ''' </summary>
    Sub Set_Grid_KuiHky(ByVal Grid As AEC_GRID)
        Dim TmpFont As System.Drawing.Font
        Dim j As Integer

        TmpFont = DirectCast(Grid, DataGridView).Font
        DirectCast(Grid, DataGridView).Font = moFnt
        With Grid
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            .ColumnHeadersHeight = 24
            .RowHeadersWidth = 180  'グリッドの行ヘッダーの幅を指定

            .RowHeadersVisible = False
            .StandardTab = True
            .BorderStyle = BorderStyle.None
            Dim GridWidth As Single = 1
            Dim GridHeight As Single = .ColumnHeadersHeight
            .SelectionMode = DataGridViewSelectionMode.CellSelect
            '行数のセットはグリッドカウントTxtより行う(グリッドカウントのコントロ－ルからかるいつりください)
            Grid.Set_GridofRowCount_TxtAll(18)         '行の場合
            .RowCount = 31
            '列数
            'カラムの個数分ループ
            For j = 0 To .Columns.Count - 1
                '表示する列名のセットはここで行う(以下「C,D,E,,,」まで)
                .Columns(j).HeaderText = (j + 1) & "列目"
                '連結しているレコードセットフィールドの指定を行う
                .Columns(j).DataPropertyName = (j + 1) & "列目"
            Next

            For j = 0 To .RowCount - 1
                '行幅はコードで設定しないと反映されない
                .Rows(j).Height = 20
            Next

            'グリッドのカラム
            For j = 0 To .Columns.Count - 1
                .Columns(j).Width = 85
                Grid.AEC_HelpMsgTxt(j, 0) = "鋼管杭の補強に関する諸元を入力します（ダブルクリックで編集画面が表示されます）"

            Next
            Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
            Grid.AEC_HelpMsgFlag = True
            ' Rows 4–18 and 21–28 are hidden, leaving eight visible rows: 0–3, 19, 20, 29 and 30.
            ' Hidden rows keep their indices.
            .Rows(4).Visible = False
            .Rows(5).Visible = False
            .Rows(6).Visible = False
            .Rows(7).Visible = False
            .Rows(8).Visible = False
            .Rows(9).Visible = False
            .Rows(10).Visible = False


            .Rows(11).Visible = False
            .Rows(12).Visible = False
            .Rows(13).Visible = False
            .Rows(14).Visible = False
            .Rows(15).Visible = False
            .Rows(16).Visible = False
            .Rows(17).Visible = False
            .Rows(18).Visible = False

            .Rows(21).Visible = False
            .Rows(22).Visible = False
            .Rows(23).Visible = False

            .Rows(24).Visible = False
            .Rows(25).Visible = False
            .Rows(26).Visible = False
            .Rows(27).Visible = False
            .Rows(28).Visible = False

            For j = 0 To .ColumnCount - 1

                For k As Integer = 0 To .RowCount - 1
                    ' The font is set on each cell's style as well as on the whole grid, so every
                    ' cell uses moFnt explicitly.
                    .Rows(k).Cells(j).Style.Font = moFnt
                Next
            Next
            For j = 0 To .RowCount - 1
                If .Rows(j).Visible = True Then
                    ' Only visible rows add to the height: 24 + 8 × 20 = 184, then 202 after the
                    ' 18 added below. Showing or hiding a row above changes the size without
                    ' further edits.
                    GridHeight += .Rows(j).Height
                End If
            Next
            ' GridWidth starts at 1, so the width comes to 1 + 85 × 8 = 681, one pixel wider than
            ' the pile-dimension grid.
            GridWidth += .Columns(0).Width * 8

            'DataGridViewの幅と高さを設定する
            Grid.Width = GridWidth
            Grid.Height = GridHeight + 18
            '行ヘッダー幅のセル内の文字の配置を指定
            .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            '列ヘッダーの高さ変更をユーザー操作では許可しない

            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            .SelectionMode = DataGridViewSelectionMode.FullColumnSelect

        End With

    End Sub

End Class
