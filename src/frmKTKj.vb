' Dialog for editing one record, Blgdata.JBK.RC(TKJ_Index): a 20-row grid of KTKj values plus two
' end values (TBKj) with on/off switches (SWKj). The constructor gathers the paired controls into
' arrays and builds the grid. Load sets captions for TKJ_Index 0–3, then Set_Data copies stored
' values into the controls. OK runs Get_Data to copy them back before closing. TKJ_Index and
' Blgdata.Num must be set before the form is shown, because every transfer indexes by them.
Option Explicit On

Public Class frmKTKj
    Dim Txt_TB() As TextBox
    Dim Lbl_TB() As Label
    Dim Chk_TB() As CheckBox

    Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' ReDim (1) gives indices 0 and 1, matching the fixed For i = 0 To 1 loops in Set_Data and
        ' Get_Data.
        ReDim Txt_TB(1)
        ReDim Lbl_TB(1)
        ReDim Chk_TB(1)

        Txt_TB(0) = Txt_gm00
        Txt_TB(1) = Txt_gm01

        Lbl_TB(0) = Lbl_gm00
        Lbl_TB(1) = Lbl_gm01

        Chk_TB(0) = Chk_gm00
        Chk_TB(1) = Chk_gm01

        Dim i As Integer
        For i = 0 To Txt_TB.Length - 1
            Txt_TB(i).Font = moFnt
        Next

        ' The grid gets its 20 rows here, before Load, so Set_Grid_TKj_Data can index rows as soon
        ' as Load calls Set_Data.
        Call Set_Grid_TKj(GridofTKj)

        Me.Width = 245
        Me.Height = 686

        ' InitializeComponent() の呼び出しの後で初期化を追加します。

    End Sub

    Private Sub frmTKj_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any other index leaves the designer captions unchanged, yet Set_Data still runs.
        Select Case TKJ_Index
            Case 0
                Lbl_gm.Text = "法線平行方向１"
                Lbl_TB(0).Text = "端部　左側"
                Lbl_TB(1).Text = "端部　右側"
            Case 1
                Lbl_gm.Text = "法線平行方向２"
                Lbl_TB(0).Text = "端部　左側"
                Lbl_TB(1).Text = "端部　右側"
            Case 2
                Lbl_gm.Text = "法線直角方向１"
                Lbl_TB(0).Text = "端部　海側"
                Lbl_TB(1).Text = "端部　陸側"
            Case 3
                Lbl_gm.Text = "法線直角方向２"
                Lbl_TB(0).Text = "端部　海側"
                Lbl_TB(1).Text = "端部　陸側"
        End Select

        Call Set_Data()
    End Sub

    ''' <summary>
    ''' Worked size: width = row headers 88 + column 88 = 176 (haba_st is 0); height = header 25 +
    ''' 20 rows × 21 = 445.
    ''' </summary>
    Private Sub Set_Grid_TKj(ByVal Grid As GARDENIA_GRID)
        Dim Cnt%, kurai!, haba!, haba_st!

        'ｸﾞﾘｯﾄﾞの設定
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing '列見出高さ
        Grid.ColumnHeadersHeight = 25        '列見出し高さ
        Grid.RowHeadersWidth = 88            '行見出し幅
        Grid.StandardTab = True              '標準のタブ動
        Grid.BorderStyle = BorderStyle.None    '境界線

        kurai = Grid.RowHeadersWidth        'グリッドの行見出し幅
        haba = Grid.ColumnHeadersHeight + 0 'グリッドの列見出し高さ
        haba_st = 0
        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect


        ' This fixes the row limit; Set_Grid_TKj_Data expects Blgdata.Num(TKJ_Index) to be at most
        ' 20.
        Grid.RowCount = 20
        'ColumnHeader
        Grid.Columns(0).HeaderCell.Value = "(kN)"
        Grid.Columns(0).DefaultCellStyle.Font = moFnt

        Grid.Columns(0).Width = 88
        Grid.Set_KetaMoji(0, "##0.000", True)
        For Cnt = 0 To Grid.RowCount - 1
            Grid.Rows(Cnt).Height = 21
            Grid.Rows(Cnt).HeaderCell.Value = CStr(Cnt + 1)
        Next Cnt

        haba += Grid.Rows(0).Height * 20

        'X軸の設定
        kurai += Grid.Columns(0).Width  '第一列は、常に数値

        haba = haba

        Grid.Width = kurai + haba_st
        Grid.Height = haba
        Me.Width += haba_st


        '行見出し右中央
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing '列見出高さ
        Grid.Set_CellColorSelected(Color.White, Color.Navy)  'ｾﾙ選択色

        ' Any exception while placing the current cell is swallowed, so the form still opens
        ' without an initial selection.
        Try
            Grid.CurrentCell = Grid.Item(0, 0)  'Ｘ軸にかける最大比率入力位置
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Only the first Num rows show data and stay editable; the rest are blanked and locked. For
    ''' example, Num = 3 leaves rows 0–2 open and rows 3–19 read-only.
    ''' </summary>
    Private Sub Set_Grid_TKj_Data(ByVal Grid As GARDENIA_GRID)
        Dim i As Integer

        For i = 0 To Blgdata.Num(TKJ_Index) - 1
            Grid.Rows(i).Cells(0).Value = Format(Blgdata.JBK.RC(TKJ_Index).KTKj(i), "##0.000")
            Grid.Rows(i).Cells(0).ReadOnly = False
        Next i
        For i = Blgdata.Num(TKJ_Index) To Grid.Rows.Count - 1
            Grid.Rows(i).Cells(0).Value = ""
            Grid.Rows(i).Cells(0).ReadOnly = True
        Next i
    End Sub

    ''' <summary>
    ''' Val takes the leading number of the cell text and gives 0 for empty or non-numeric text, so
    ''' such a cell is stored as 0.
    ''' </summary>
    Private Sub Get_Grid_TKj_Data(ByVal Grid As GARDENIA_GRID)
        Dim i As Integer

        For i = 0 To Blgdata.Num(TKJ_Index) - 1
            Blgdata.JBK.RC(TKJ_Index).KTKj(i) = Val(Grid.Rows(i).Cells(0).Value)
        Next i
    End Sub

    Private Sub Set_Data()
        Dim i As Integer
        Call Set_Grid_TKj_Data(GridofTKj)

        For i = 0 To 1
            Txt_TB(i).Text = Format(Blgdata.JBK.RC(TKJ_Index).TBKj(i), "##0.000")
            ' Any nonzero SWKj checks the box, but Get_Data writes back only 0 or 1, so a stored 2
            ' becomes 1 after OK.
            If Blgdata.JBK.RC(TKJ_Index).SWKj(i) = 0 Then
                Chk_TB(i).Checked = False
            Else
                Chk_TB(i).Checked = True
            End If
        Next i
    End Sub

    Private Sub Get_Data()
        Dim i As Integer

        Call Get_Grid_TKj_Data(GridofTKj)

        For i = 0 To 1
            Blgdata.JBK.RC(TKJ_Index).TBKj(i) = Val(Txt_TB(i).Text)
            If Chk_TB(i).Checked = False Then
                Blgdata.JBK.RC(TKJ_Index).SWKj(i) = 0
            Else
                Blgdata.JBK.RC(TKJ_Index).SWKj(i) = 1
            End If
        Next i
    End Sub

    Private Sub Bt_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_OK.Click
        ' Blgdata is written only here, so Cancel discards every edit.
        Call Get_Data()
        Me.Close()
    End Sub

    Private Sub Bt_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' On leaving a box, its text is normalised through Val: "1.5" becomes "1.500", "12abc" becomes
    ''' "12.000" and "abc" becomes "0.000".
    ''' </summary>
    Private Sub Txt_gm00_Leave(sender As Object, e As EventArgs) Handles Txt_gm01.Leave, Txt_gm00.Leave
        With CType(sender, TextBox)
            .Text = Format(Val(.Text), "0.000")
        End With
    End Sub
End Class
