''' <summary>
''' Edits up to ten Xi/Xj pairs for the one entry of Blgdata.Cal.BJKj picked by S_B_Index, and shows
''' a drawing of them in Pic_gm. The constructor builds the grid layout and the off-screen bitmap,
''' and Load then fills the grid from the data and draws it. Every finished cell edit redraws the
''' picture from the grid's current text. OK copies the grid back into the data, while Cancel closes
''' without writing, so edits reach Blgdata only through OK.
''' </summary>
Public Class frmBJkj

    Dim Pic_bm As System.Drawing.Graphics

    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Pic_gm.Image = New System.Drawing.Bitmap(Pic_gm.ClientRectangle.Width, Pic_gm.ClientRectangle.Height)
        ' Graphics bound to the picture box's own bitmap, so every DrawBJKj_Data call paints into
        ' the image Pic_gm shows; it must be created after the bitmap is assigned.
        Pic_bm = System.Drawing.Graphics.FromImage(Pic_gm.Image)

        ' Layout is built here, before Load runs, because Set_Grid_BJKj_Data writes into rows that
        ' must already exist.
        Set_Grid_BJKj(GridofBJKj)
    End Sub

    '------------------------------------------------------------------------------
    '   Form_Load	: イベント
    '------------------------------------------------------------------------------
    Private Sub frmBJkj_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' Only indexes 0 to 3 set a direction caption; any other value leaves the label text
        ' unchanged.
        Select Case S_B_Index
            Case 0
                Lbl_gm.Text = "法線平行方向１"
            Case 1
                Lbl_gm.Text = "法線平行方向２"
            Case 2
                Lbl_gm.Text = "法線直角方向１"
            Case 3
                Lbl_gm.Text = "法線直角方向２"
        End Select

        Set_Grid_BJKj_Data(GridofBJKj, S_B_Index)
    End Sub

    '------------------------------------------------------------------------------
    '   Set_Grid_BJKj   ： データグリットの設定
    '------------------------------------------------------------------------------
    Private Sub Set_Grid_BJKj(Grid As GARDENIA_GRID)

        Grid.GARDENIA_LineMenuFlag = True

        Grid.Set_GridofRowCount_TxtAll(2)
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.ColumnHeadersHeight = 24
        Grid.RowHeadersWidth = 50
        Grid.StandardTab = True 'タブ順を表示列を基準とする

        Grid.BorderStyle = System.Windows.Forms.BorderStyle.None

        Dim i As Integer
        Dim X As Single
        Dim Y As Single
        ' X and Y sum the header and cell sizes so the grid fits exactly, e.g. with two columns
        ' the width is 50 + 2×75 = 200 and the height is 24 + 10×21 = 234.
        X = Grid.RowHeadersWidth
        Y = Grid.ColumnHeadersHeight + 0

        ' Ten fixed rows: Set_Grid_BJKj_Data indexes rows up to ns - 1, so ns above 10 would go
        ' out of range.
        Grid.RowCount = 10
        Grid.Columns(0).HeaderCell.Value = "Xi(m)"
        Grid.Columns(1).HeaderCell.Value = "Xj(m)"

        Grid.Set_KetaMoji(0, "#0.000", True)
        Grid.Set_KetaMoji(1, "#0.000", True)

        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 21
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
            Y = Y + Grid.Rows(i).Height
        Next

        For i = 0 To Grid.ColumnCount - 1
            Grid.Columns(i).Width = 75
            Grid.Columns(i).DefaultCellStyle.Font = moFnt
            X = X + Grid.Columns(i).Width
        Next

        Grid.Width = CInt(X)
        Grid.Height = CInt(Y)

        Grid.GARDENIA_LineNoFlag = True  '行頭に行番号サポート


        Grid.GARDENIA_EnterFlg = True

    End Sub

    Private Sub Set_Grid_BJKj_Data(Grid As GARDENIA_GRID, Index As Integer)
        Dim i As Integer

        ' Rows 0 to ns-1 get the stored pairs; the next loop blanks the rest so no stale text
        ' stays. With ns = 0 only the blanking loop runs.
        For i = 0 To Blgdata.Cal.BJKj(Index).ns - 1
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
            Grid.Rows(i).Cells(0).Value = Format(Blgdata.Cal.BJKj(Index).dxi(i), "#0.000")
            Grid.Rows(i).Cells(1).Value = Format(Blgdata.Cal.BJKj(Index).dxj(i), "#0.000")
        Next
        For i = Blgdata.Cal.BJKj(Index).ns To Grid.RowCount - 1
            Grid.Rows(i).HeaderCell.Value = ""
            Grid.Rows(i).Cells(0).Value = ""
            Grid.Rows(i).Cells(1).Value = ""
        Next

        ' Drawing runs after the cells are filled because it reads the pairs from the grid.
        DrawBJKj_Data(Pic_bm, Pic_gm, Grid, Index)


    End Sub
    Private Sub Get_Grid_BJKj_Data(Grid As GARDENIA_GRID, Index As Integer)

        Dim nc As Integer
        Dim i As Integer

        nc = 0
        ' Commits the cell still being edited so its typed text is counted and read.
        Grid.EndEdit()
        For i = 0 To Grid.RowCount - 1
            ' Counting stops at the first row with either cell blank, so pairs after a gap are
            ' dropped: rows 1–3 full, row 4 missing Xj, row 5 full gives ns = 3.
            If Not (Grid.Rows(i).Cells(0).Value <> "" And Grid.Rows(i).Cells(1).Value <> "") Then Exit For
            nc = nc + 1
        Next
        If nc <> Blgdata.Cal.BJKj(Index).ns Then Blgdata.Cal.BJKj(Index).ns = nc

        For i = 0 To Blgdata.Cal.BJKj(Index).ns - 1
            ' Val reads the leading number of the cell text; text with no leading number becomes
            ' 0.
            Blgdata.Cal.BJKj(Index).dxi(i) = Val(Grid.Rows(i).Cells(0).Value)
            Blgdata.Cal.BJKj(Index).dxj(i) = Val(Grid.Rows(i).Cells(1).Value)
        Next

    End Sub
    '-----------------------------------------------------------------------------
    ' 機能      :  [ OK ]  Click
    '-----------------------------------------------------------------------------
    Private Sub Bt_OK_Click(sender As System.Object, e As System.EventArgs) Handles Bt_OK.Click
        ' The grid is written back before closing; Cancel skips this, so Blgdata keeps its old
        ' pairs.
        Get_Grid_BJKj_Data(GridofBJKj, S_B_Index)
        Close()

    End Sub

    '-----------------------------------------------------------------------------
    ' 機能      :  [ キャンセル ]
    '-----------------------------------------------------------------------------
    Private Sub Bt_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles Bt_Cancel.Click
        Close()
    End Sub

    Private Sub GridofBJKj_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GridofBJKj.CellEndEdit
        Dim mG As GARDENIA_GRID
        mG = CType(sender, GARDENIA_GRID)

        ' Redraws from the grid, not Blgdata, so the picture shows edits before OK is pressed.
        DrawBJKj_Data(Pic_bm, Pic_gm, mG, S_B_Index)

    End Sub


End Class
