''' <summary>
''' Edits the span coefficients held in Blgdata.GPw through four single-column grids. The
''' constructor lays out each grid, Load fills it, and OK writes every grid back before closing.
''' Grids 0 and 1 map to rows 0 and 1 of PYhh, which have yHH spans. Grids 2 and 3 map to rows 0 and
''' 1 of PYht, which have yHT spans. Cancel closes without writing anything back.
''' </summary>
Public Class frmPYat

    Private GridofPYat() As GARDENIA_GRID

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        ReDim GridofPYat(3)

        ' The array index decides which array and row a grid edits, so this order must match the
        ' Index cases in the data methods.
        GridofPYat(0) = GridofPYat00
        GridofPYat(1) = GridofPYat01
        GridofPYat(2) = GridofPYat02
        GridofPYat(3) = GridofPYat03

        For i As Integer = 0 To 3
            Set_Grid_PYat(GridofPYat(i))
        Next i

    End Sub

    ' フォームが閉じられている
    Private Sub frmPYat_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    ' フォームをロードする
    Private Sub frmPYat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        For i As Integer = 0 To 3
            Set_Grid_PYat_Data(GridofPYat(i), i)
        Next i

    End Sub

    ' 揚圧力係数グリッドのセットアップ
    Private Sub Set_Grid_PYat(ByVal Grid As GARDENIA_GRID)

        Dim i As Integer

        '------------------------------------------------------------------------
        '   グリッドの内容を定義
        '------------------------------------------------------------------------
        Grid.RowCount = 22
        Grid.StandardTab = True
        Grid.BorderStyle = BorderStyle.None

        Grid.Set_KetaMoji(0, "#0.000", True)

        '行方向セット
        For i = 0 To Grid.RowCount - 1
            ' Row i is labelled with span number i + 1, so the first row shows span 1.
            Grid.Rows(i).HeaderCell.Value = "スパン" & StrTool.ValToStr(i + 1, "#0", 2)
            Grid.Rows(i).Height = 21
        Next

        Dim iWG As Integer
        Dim iHG As Integer

        Grid.RowHeadersWidth = 103
        Grid.Columns(0).Width = 88
        Grid.StandardTab = True

        '縦の列の見出し
        Grid.Columns(0).HeaderCell.Value = "係数 k"
        Grid.Columns(0).DefaultCellStyle.Font = moFnt

        Grid.ColumnHeadersHeight = 25

        '列の大きさを決定
        iWG = Grid.RowHeadersWidth
        iHG = Grid.ColumnHeadersHeight
        iWG = iWG + Grid.Columns(0).Width

        '行の大きさを決定
        For i = 0 To Grid.RowCount - 1
            iHG = iHG + 21
        Next

        ' The size fits all 22 rows without scrolling: width 103 + 88 = 191, height 25 + 22 × 21 =
        ' 487.
        Grid.Width = iWG
        Grid.Height = iHG

        '初期値
        Grid.CurrentCell = Grid.Item(0, 0)
        Grid.CurrentCell.Selected = False

        Grid.CurrentRow.Selected = False

    End Sub

    ' 揚圧力係数データをグリッドにセット
    Private Sub Set_Grid_PYat_Data(ByVal Grid As GARDENIA_GRID, ByVal Index As Integer)

        ' Rows from kmax up to 21 are hidden afterwards. For example, yHH = 5 shows rows 0–4 and
        ' hides rows 5–21.
        Dim kmax As Integer = 0
        Dim i As Integer
        Select Case Index

            Case 0, 1
                kmax = Blgdata.GPw.yHH
                For i = 0 To Blgdata.GPw.yHH - 1
                    Grid.Rows(i).Visible = True
                    Grid.Rows.Item(i).Cells.Item(0).Value = Format(Blgdata.GPw.PYhh(Index - 0, i), "#0.000")
                Next i
            Case 2, 3
                kmax = Blgdata.GPw.yHT
                For i = 0 To Blgdata.GPw.yHT - 1
                    Grid.Rows(i).Visible = True
                    ' Subtracting 2 maps grids 2 and 3 onto rows 0 and 1 of PYht.
                    Grid.Rows.Item(i).Cells.Item(0).Value = Format(Blgdata.GPw.PYht(Index - 2, i), "#0.000")
                Next i
        End Select

        For i = kmax To Grid.Rows.Count - 1
            Grid.Rows(i).Visible = False
        Next i

    End Sub

    ' グリッドから揚圧力係数データを取得
    Private Sub Get_Grid_PYat_Data(ByVal Grid As GARDENIA_GRID, ByVal Index As Integer)

        Select Case Index

            Case 0, 1
                Dim i As Integer

                For i = 0 To Blgdata.GPw.yHH - 1
                    ' Val reads the cell text as a number and gives 0 for text that does not start
                    ' with a number. Only the first yHH rows are read, so hidden rows are ignored.
                    Blgdata.GPw.PYhh(Index - 0, i) = Val(Grid.Rows.Item(i).Cells.Item(0).Value)
                Next

            Case 2, 3
                Dim i As Integer

                For i = 0 To Blgdata.GPw.yHT - 1
                    Blgdata.GPw.PYht(Index - 2, i) = Val(Grid.Rows.Item(i).Cells.Item(0).Value)
                Next

            Case Else

        End Select

    End Sub

    ' ＯＫボタン
    Private Sub Bt_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_OK.Click

        ' All four grids are copied back into Blgdata.GPw before closing. Cancel skips this, so
        ' the loaded values stay unchanged.
        For i As Integer = 0 To 3
            Get_Grid_PYat_Data(GridofPYat(i), i)
        Next

        Me.Close()

    End Sub

    ' キャンセルボタン
    Private Sub Bt_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Cancel.Click
        Me.Close()
    End Sub
End Class
