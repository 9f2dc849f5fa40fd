''' <summary>
''' グリッドの基底。set_AEC_HelpMsgTxt(c, r, s) は AEC_HelpMsgTxt プロパティの暗黙の Set と
''' 同じ名前になるため (BC31060)、呼び出し名のままここに置く。
''' </summary>
Public Class AEC_GRID_Base
    Inherits DataGridView

    'ヘルプメッセージ（キー："列,行"）
    Friend HelpMsg As New Dictionary(Of String, String)

    Public Sub set_AEC_HelpMsgTxt(ByVal c As Integer, ByVal r As Integer, ByVal s As String)
        ' The key joins column and row with a comma, so text for cell (2, 5) is stored under
        ' "2,5", and a later call for the same cell replaces the earlier text. Entries for row 0
        ' also serve as the column-wide fallback that AEC_HelpMsgTxt reads.
        HelpMsg(c & "," & r) = s
    End Sub
End Class

''' <summary>
''' プログラムのグリッド。GARDENIA_GRID はこれを継ぐだけのもの。
''' 設計時プロパティは AEC_* と GARDENIA_* の両方の名前で同じ設定を持つ。
''' </summary>
Public Class AEC_GRID
    Inherits AEC_GRID_Base

    '*******************************************************************************
    '   設計時プロパティ
    '*******************************************************************************
    Public Property AEC_CellBackColorNotEdit As Color = Color.LightGray    '編集不可セルの背景色
    Public Property AEC_CellForeColorNotEdit As Color = Color.Black        '編集不可セルの文字色
    Public Property AEC_CellColorCheckOn As Color = Color.LightGreen       'チェックONセルの背景色
    Public Property AEC_CellPst_ReadOnlyFlg As Boolean
    Public Property AEC_Cell_Col_Flg As Boolean = True
    Public Property AEC_Cell_EditFlg As Boolean = True
    ''' <summary>
    ''' Both limits default to 0, so In_Range accepts every number until one of them is changed.
    ''' Both bounds are inclusive and apply to every cell that has a format.
    ''' </summary>
    Public Property AEC_Cell_MAX_Value As Double                           '入力最大値（最小値と同じなら範囲なし）
    Public Property AEC_Cell_MIN_Value As Double                           '入力最小値
    ''' <summary>
    ''' Read by ProcessDialogKey and ProcessDataGridViewKey. When it is set, Enter goes to
    ''' Move_NextCell instead of the base row-down move.
    ''' </summary>
    Public Property AEC_EnterFlg As Boolean                                'True:Enterで右のセルへ
    Public Property AEC_GridName As String = ""
    Public Property AEC_Gyo_CFlg As Boolean                                'チェックボックスの場合True
    Public Property AEC_Gyo_Nmax As Integer
    ''' <summary>
    ''' OnCellEnter writes to this label only when AEC_HelpMsgFlag is also True. If the label is
    ''' Nothing, no message is shown.
    ''' </summary>
    Public Property AEC_HelpMsgCtl As ToolStripStatusLabel                 'ヘルプメッセージ表示先
    Public Property AEC_HelpMsgFlag As Boolean                             'True:ヘルプメッセージ表示
    Public Property AEC_Img_Enb_Change As Integer
    ''' <summary>
    ''' Read in ProcessDataGridViewKey. Delete then writes "" into every selected cell that is not
    ''' read-only, and the key is not passed on.
    ''' </summary>
    Public Property AEC_KeyCmdDelFlg As Boolean                            'True:Deleteキーでセル消去
    Public Property AEC_LeaveEv_Flg As GRID_LEAVE
    ''' <summary>
    ''' Read in OnCellMouseDown. The insert and delete actions only do something for rows below
    ''' AEC_RowCount.
    ''' </summary>
    Public Property AEC_LineMenuFlag As Boolean                            'True:行挿入・削除メニュー
    Public Property AEC_Txt_Enb_Change As Integer
    Public Property Aec_Img_Click_Flg As Boolean = True                    'True:クリックでイメージ切替
    ''' <summary>
    ''' OnCellFormatting applies the check colour only to cells without their own Style.BackColor,
    ''' so an error highlight set on the cell style stays visible.
    ''' </summary>
    Public Property AEC_SelectCellColor_Flg As Boolean                     'True:チェックONセルを着色

    'True:行番号表示
    Public Property AEC_LineNoFlag As Boolean
        Get
            Return m_LineNoFlag
        End Get
        Set(ByVal value As Boolean)
            m_LineNoFlag = value
            ' Changing the flag renumbers the headers at once. Turning it off leaves the existing
            ' header text in place, because Set_LineNo returns early when the flag is False.
            Set_LineNo()
        End Set
    End Property
    Private m_LineNoFlag As Boolean

    'グリッド全体の読み取り専用
    Public Property AEC_ReadOnly_Flg As Boolean
        Get
            Return MyBase.ReadOnly
        End Get
        Set(ByVal value As Boolean)
            ' The value passes straight through to DataGridView.ReadOnly and is not stored
            ' anywhere else.
            MyBase.ReadOnly = value
        End Set
    End Property

    'データ行数（行番号表示・行メニューの対象行数）
    Public Property AEC_RowCount As Integer
        Get
            Return m_DataRowCount
        End Get
        Set(ByVal value As Integer)
            m_DataRowCount = value
            ' This count decides which rows Set_LineNo numbers and which rows Line_Insert and
            ' Line_Delete act on. OnCellEndEdit can raise it, and the line menu moves it up or
            ' down by one.
            Set_LineNo()
        End Set
    End Property
    Private m_DataRowCount As Integer

    '--- GARDENIA_* : AEC_* と同じ設定
    Public Property GARDENIA_CellBackColorNotEdit As Color
        Get
            ' None of the GARDENIA_* properties has storage of its own. Each one reads and writes
            ' the matching AEC_* property, so the setters with side effects (line numbers, row
            ' count, read-only) run whichever name is used.
            Return AEC_CellBackColorNotEdit
        End Get
        Set(ByVal value As Color)
            AEC_CellBackColorNotEdit = value
        End Set
    End Property
    Public Property GARDENIA_CellForeColorNotEdit As Color
        Get
            Return AEC_CellForeColorNotEdit
        End Get
        Set(ByVal value As Color)
            AEC_CellForeColorNotEdit = value
        End Set
    End Property
    Public Property GARDENIA_CellColorCheckOn As Color
        Get
            Return AEC_CellColorCheckOn
        End Get
        Set(ByVal value As Color)
            AEC_CellColorCheckOn = value
        End Set
    End Property
    Public Property GARDENIA_CellPst_ReadOnlyFlg As Boolean
        Get
            Return AEC_CellPst_ReadOnlyFlg
        End Get
        Set(ByVal value As Boolean)
            AEC_CellPst_ReadOnlyFlg = value
        End Set
    End Property
    Public Property GARDENIA_Cell_Col_Flg As Boolean
        Get
            Return AEC_Cell_Col_Flg
        End Get
        Set(ByVal value As Boolean)
            AEC_Cell_Col_Flg = value
        End Set
    End Property
    Public Property GARDENIA_Cell_EditFlg As Boolean
        Get
            Return AEC_Cell_EditFlg
        End Get
        Set(ByVal value As Boolean)
            AEC_Cell_EditFlg = value
        End Set
    End Property
    Public Property GARDENIA_Cell_MAX_Value As Double
        Get
            Return AEC_Cell_MAX_Value
        End Get
        Set(ByVal value As Double)
            AEC_Cell_MAX_Value = value
        End Set
    End Property
    Public Property GARDENIA_Cell_MIN_Value As Double
        Get
            Return AEC_Cell_MIN_Value
        End Get
        Set(ByVal value As Double)
            AEC_Cell_MIN_Value = value
        End Set
    End Property
    Public Property GARDENIA_EnterFlg As Boolean
        Get
            Return AEC_EnterFlg
        End Get
        Set(ByVal value As Boolean)
            AEC_EnterFlg = value
        End Set
    End Property
    Public Property GARDENIA_GridName As String
        Get
            Return AEC_GridName
        End Get
        Set(ByVal value As String)
            AEC_GridName = value
        End Set
    End Property
    Public Property GARDENIA_Gyo_CFlg As Boolean
        Get
            Return AEC_Gyo_CFlg
        End Get
        Set(ByVal value As Boolean)
            AEC_Gyo_CFlg = value
        End Set
    End Property
    Public Property GARDENIA_Gyo_Nmax As Integer
        Get
            Return AEC_Gyo_Nmax
        End Get
        Set(ByVal value As Integer)
            AEC_Gyo_Nmax = value
        End Set
    End Property
    Public Property GARDENIA_HelpMsgCtl As ToolStripStatusLabel
        Get
            Return AEC_HelpMsgCtl
        End Get
        Set(ByVal value As ToolStripStatusLabel)
            AEC_HelpMsgCtl = value
        End Set
    End Property
    Public Property GARDENIA_HelpMsgFlag As Boolean
        Get
            Return AEC_HelpMsgFlag
        End Get
        Set(ByVal value As Boolean)
            AEC_HelpMsgFlag = value
        End Set
    End Property
    Public Property GARDENIA_Img_Enb_Change As Integer
        Get
            Return AEC_Img_Enb_Change
        End Get
        Set(ByVal value As Integer)
            AEC_Img_Enb_Change = value
        End Set
    End Property
    Public Property GARDENIA_KeyCmdDelFlg As Boolean
        Get
            Return AEC_KeyCmdDelFlg
        End Get
        Set(ByVal value As Boolean)
            AEC_KeyCmdDelFlg = value
        End Set
    End Property
    Public Property GARDENIA_LeaveEv_Flg As GRID_LEAVE
        Get
            Return AEC_LeaveEv_Flg
        End Get
        Set(ByVal value As GRID_LEAVE)
            AEC_LeaveEv_Flg = value
        End Set
    End Property
    Public Property GARDENIA_LineMenuFlag As Boolean
        Get
            Return AEC_LineMenuFlag
        End Get
        Set(ByVal value As Boolean)
            AEC_LineMenuFlag = value
        End Set
    End Property
    Public Property GARDENIA_LineNoFlag As Boolean
        Get
            Return AEC_LineNoFlag
        End Get
        Set(ByVal value As Boolean)
            ' This goes through the AEC_LineNoFlag setter, so Set_LineNo runs here too.
            AEC_LineNoFlag = value
        End Set
    End Property
    Public Property GARDENIA_ReadOnly_Flg As Boolean
        Get
            Return AEC_ReadOnly_Flg
        End Get
        Set(ByVal value As Boolean)
            AEC_ReadOnly_Flg = value
        End Set
    End Property
    Public Property GARDENIA_RowCount As Integer
        Get
            Return AEC_RowCount
        End Get
        Set(ByVal value As Integer)
            AEC_RowCount = value
        End Set
    End Property
    Public Property GARDENIA_SelectCellColor_Flg As Boolean
        Get
            Return AEC_SelectCellColor_Flg
        End Get
        Set(ByVal value As Boolean)
            AEC_SelectCellColor_Flg = value
        End Set
    End Property
    Public Property GARDENIA_Txt_Enb_Change As Integer
        Get
            Return AEC_Txt_Enb_Change
        End Get
        Set(ByVal value As Integer)
            AEC_Txt_Enb_Change = value
        End Set
    End Property
    Public Property Gardenia_Img_Click_Flg As Boolean
        Get
            Return Aec_Img_Click_Flg
        End Get
        Set(ByVal value As Boolean)
            Aec_Img_Click_Flg = value
        End Set
    End Property

    '*******************************************************************************
    '   表示中データ・エラー
    '*******************************************************************************
    Public Property Dsp_Grid_IdxC As Integer        '表示しているデータのIndex(c)
    ''' <summary>
    ''' The pair is compared with the IdxC and IdxR of every recorded error. Set both before calling
    ''' HighlightGridErrorBackColor after other data is shown, or the highlight will belong to the
    ''' previous data.
    ''' </summary>
    Public Property Dsp_Grid_IdxR As Integer        '表示しているデータのIndex(r)

    'ヘルプメッセージ（列, 行）。行のメッセージがなければその列の行0のものを表示する
    Public Property AEC_HelpMsgTxt(ByVal c As Integer, ByVal r As Integer) As String
        Get
            Dim s As String = Nothing
            ' Lookup order is the exact cell, then row 0 of the same column, then "". For example,
            ' if only "3,0" is stored, cell (3, 7) shows that text and cell (4, 7) shows "".
            If HelpMsg.TryGetValue(c & "," & r, s) Then Return s
            If HelpMsg.TryGetValue(c & ",0", s) Then Return s
            Return ""
        End Get
        Set(ByVal value As String)
            ' Writing through the base method means the property and set_AEC_HelpMsgTxt always
            ' fill the same dictionary key.
            set_AEC_HelpMsgTxt(c, r, value)
        End Set
    End Property

    '*******************************************************************************
    '   列の作成
    '*******************************************************************************
    'n 列のテキスト列を作成する
    Public Sub Set_GridofRowCount_TxtAll(ByVal n As Integer)
        ' ImgCols is cleared together with Columns, so it never holds columns that are gone from
        ' the grid. Is_ImgCol relies on this. With n = 0 the grid is left without columns.
        Columns.Clear() : ImgCols.Clear()
        For i As Integer = 0 To n - 1
            Dim col As New DataGridViewTextBoxColumn
            col.SortMode = DataGridViewColumnSortMode.NotSortable
            Columns.Add(col)
        Next
    End Sub

    '行ができたら、表示前でも左上のセルをカレントセルにする（呼び出し側は CurrentCell があるものとして使う）
    Protected Overrides Sub OnRowsAdded(ByVal e As DataGridViewRowsAddedEventArgs)
        MyBase.OnRowsAdded(e)
        ' MyBase runs first so RowsAdded handlers fire as usual. The first cell is then selected
        ' only if no cell is current yet and columns exist, whichever rows were added.
        If CurrentCell Is Nothing AndAlso ColumnCount > 0 Then CurrentCell = Rows(0).Cells(0)
    End Sub

    'n 列のイメージ（チェック）列を作成する
    Public Sub Set_GridofRowCount_ImgAll(ByVal n As Integer, ByVal img As Image)
        Columns.Clear() : ImgCols.Clear()
        For i As Integer = 0 To n - 1
            ' Each column is created through New_ImgCol so that it is also registered in ImgCols.
            Columns.Add(New_ImgCol(img))
        Next
    End Sub

    '列 c をイメージ（チェック）列にする
    Public Sub Set_GridofCol_Image(ByVal c As Integer, ByVal img As Image)
        ' Replace_Col keeps the old column's header, name, data binding, width and position.
        Replace_Col(c, New_ImgCol(img))
    End Sub

    '列 c をコンボボックス列にする（Lst は "a|b|c"、sel は既定の選択）
    Public Sub Set_GridofCol_ComboBox(ByVal c As Integer, ByVal Lst As String, Optional ByVal sel As Integer = 0)
        Dim col As New DataGridViewComboBoxColumn
        ' "a|b|c" becomes three items. sel is a zero-based index into these items.
        col.Items.AddRange(Split(Lst, "|"))
        col.DisplayStyle = DataGridViewComboBoxDisplayStyle.DropDownButton
        Replace_Col(c, col)
        ' Only cells that are still Nothing take the default, so values already entered stay as
        ' they are.
        Set_Col_Default(c, col.Items(sel))
    End Sub

    '列 c を選択不可にできるコンボボックス列にする（リストは src）
    Public Sub Set_GridofCol_DisabledComboBox(ByVal c As Integer, ByVal src As BindingSource, ByVal sel As Integer)
        Dim col As New DataGridViewComboBoxColumn
        col.DataSource = src
        col.DisplayStyle = DataGridViewComboBoxDisplayStyle.DropDownButton
        Replace_Col(c, col)
        ' The default is applied only when src has more than sel items, so a short or empty source
        ' leaves the cells untouched.
        If src.Count > sel Then Set_Col_Default(c, src(sel))
    End Sub

    'セル(c, r)のコンボボックスのリストを src にする
    Public Sub Set_GridofCell_DisabledComboBox(ByVal c As Integer, ByVal r As Integer, ByVal src As BindingSource, ByVal sel As Integer)
        ' The cell must already be a combo box cell, for example after
        ' Set_GridofCol_DisabledComboBox. Otherwise the implicit conversion throws
        ' InvalidCastException.
        Dim cell As DataGridViewComboBoxCell = Rows(r).Cells(c)
        cell.DataSource = src
        If src.Count > sel Then cell.Value = src(sel)
    End Sub

    'セル(c, r)を cell に替える（Mono の Cells(c) = cell は置き換えずに差し込むので、押し出された元のセルを除く）
    Public Sub Set_Cell(ByVal c As Integer, ByVal r As Integer, ByVal cell As DataGridViewCell)
        Rows(r).Cells(c) = cell
        ' After the assignment, one cell too many means the displaced cell now sits at c + 1.
        ' Where assignment replaces the cell, the count already matches ColumnCount and nothing is
        ' removed.
        If Rows(r).Cells.Count > ColumnCount Then Rows(r).Cells.RemoveAt(c + 1)
    End Sub

    'セル(c, r)のコンボボックスの選択可・不可
    Public Sub Set_DisabledComboBoxEnabled(ByVal r As Integer, ByVal c As Integer, ByVal Enb As Boolean)
        ' This method takes (r, c), while most other cell methods here take (c, r).
        Dim cell As DataGridViewComboBoxCell = Rows(r).Cells(c)
        cell.ReadOnly = Not Enb
        If Enb Then
            cell.DisplayStyle = DataGridViewComboBoxDisplayStyle.DropDownButton
        Else
            ' A disabled cell becomes read-only and loses its drop-down button, so it looks like
            ' plain text.
            cell.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
        End If
    End Sub

    Private Function New_ImgCol(ByVal img As Image) As DataGridViewImageColumn
        Dim col As New DataGridViewImageColumn
        col.Image = img
        ' Cell values are True/False check states. OnCellFormatting turns them into the image that
        ' is shown.
        col.ValueType = GetType(Boolean)
        col.SortMode = DataGridViewColumnSortMode.NotSortable
        ' This is the only place that adds to ImgCols, so only columns built here count as check
        ' columns.
        ImgCols.Add(col)
        Return col
    End Function

    Private Sub Replace_Col(ByVal c As Integer, ByVal col As DataGridViewColumn)
        ' The name, DataPropertyName and header are copied so that Err_Cells can still find the
        ' column by the same key.
        Dim old As DataGridViewColumn = Columns(c)
        col.HeaderText = old.HeaderText
        col.Name = old.Name
        col.DataPropertyName = old.DataPropertyName
        col.Width = old.Width
        col.SortMode = DataGridViewColumnSortMode.NotSortable
        Columns.RemoveAt(c)
        Columns.Insert(c, col)
    End Sub

    '既定の選択：今ある行の空のセルに入れる
    Private Sub Set_Col_Default(ByVal c As Integer, ByVal v As Object)
        For Each row As DataGridViewRow In Rows
            ' The new-row placeholder is skipped so that a default does not turn it into a real
            ' row.
            If Not row.IsNewRow AndAlso row.Cells(c).Value Is Nothing Then row.Cells(c).Value = v
        Next
    End Sub

    ''' <summary>
    ''' Membership in this list, checked by Is_ImgCol, decides whether clicking, formatting and
    ''' Set_CellTVal treat a column as a check column.
    ''' </summary>
    Private ImgCols As New List(Of DataGridViewColumn)

    '*******************************************************************************
    '   イメージ（チェック）セル
    '*******************************************************************************
    Private ImgTrue As New Dictionary(Of Integer, Image)
    Private ImgFalse As New Dictionary(Of Integer, Image)
    ''' <summary>
    ''' The three dictionaries are keyed by column index, not by column object, so the images stay
    ''' with the index when columns are replaced.
    ''' </summary>
    Private ImgEnbFalse As New Dictionary(Of Integer, Image)

    '列 i のチェックONのイメージ
    Public Property Img_Val_True(ByVal i As Integer) As Image
        Get
            Return Get_Img(ImgTrue, i)
        End Get
        Set(ByVal value As Image)
            ' Storing Nothing reads back the same as a missing key, so OnCellFormatting falls back
            ' to the column's own Image.
            ImgTrue(i) = value
        End Set
    End Property
    '列 i のチェックOFFのイメージ
    Public Property Img_Val_False(ByVal i As Integer) As Image
        Get
            Return Get_Img(ImgFalse, i)
        End Get
        Set(ByVal value As Image)
            ImgFalse(i) = value
        End Set
    End Property
    '列 i の選択不可（読み取り専用）セルのイメージ
    Public Property Img_Enb_False(ByVal i As Integer) As Image
        Get
            Return Get_Img(ImgEnbFalse, i)
        End Get
        Set(ByVal value As Image)
            ImgEnbFalse(i) = value
        End Set
    End Property

    Private Function Get_Img(ByVal d As Dictionary(Of Integer, Image), ByVal i As Integer) As Image
        Dim img As Image = Nothing
        ' When the key is missing, TryGetValue leaves img as Nothing.
        d.TryGetValue(i, img)
        Return img
    End Function

    'セル(r, c)のチェック状態
    Public ReadOnly Property Img_Val(ByVal r As Integer, ByVal c As Integer) As Boolean
        Get
            ' Img_Val and GetChecked take (r, c), the reverse of Set_CellTVal.
            Return Chk_Val(Rows(r).Cells(c).Value)
        End Get
    End Property

    Public Function GetChecked(ByVal r As Integer, ByVal c As Integer) As Boolean
        Return Chk_Val(Rows(r).Cells(c).Value)
    End Function

    'セルの値 → チェック状態（Nothing・空は OFF、"True"・"1"・True は ON）
    Private Function Chk_Val(ByVal v As Object) As Boolean
        ' The checks run in order. Nothing or DBNull gives False, a Boolean is returned as it is,
        ' "" gives False, "0" gives False, "2.5" gives True, "true" in any case gives True, and
        ' any other text such as "yes" gives False.
        If v Is Nothing OrElse IsDBNull(v) Then Return False
        If TypeOf v Is Boolean Then Return v
        If CStr(v) = "" Then Return False
        If IsNumeric(v) Then Return Val(v) <> 0
        Return CStr(v).ToUpper = "TRUE"
    End Function

    Private Function Is_ImgCol(ByVal c As Integer) As Boolean
        ' The range test comes first, so c = -1 for a header click never reaches Columns(c).
        Return c >= 0 AndAlso c < Columns.Count AndAlso ImgCols.Contains(Columns(c))
    End Function

    'セル(c, r)の値を文字列 s でセットする（イメージ列はチェック状態）。グリッドにないセルは何もしない
    Public Sub Set_CellTVal(ByVal c As Integer, ByVal r As Integer, ByVal s As String)
        ' Or evaluates all four comparisons, but none of them indexes the grid, so out-of-range
        ' cells simply return.
        If c < 0 Or c >= Columns.Count Or r < 0 Or r >= Rows.Count Then Exit Sub
        If Is_ImgCol(c) Then
            ' In a check column the string is stored as a Boolean, so "1" stores True and ""
            ' stores False.
            Rows(r).Cells(c).Value = Chk_Val(s)
        Else
            Rows(r).Cells(c).Value = s
        End If
    End Sub

    'セル(c, r)のチェックを Cal(Row0 + r, c) にする（0 は OFF、それ以外は ON）
    Public Sub Set_CheckData(ByVal Cal(,) As Integer, ByVal Row0 As Integer)
        For r As Integer = 0 To Rows.Count - 1
            For c As Integer = 0 To Columns.Count - 1
                ' Grid row r takes array row Row0 + r. Cal therefore needs at least Row0 +
                ' Rows.Count rows and Columns.Count columns. Every column is written, not only the
                ' check columns.
                Rows(r).Cells(c).Value = (Cal(Row0 + r, c) <> 0)
            Next
        Next
    End Sub

    Protected Overrides Sub OnCellClick(ByVal e As DataGridViewCellEventArgs)
        'イメージセルはクリックでON/OFF（フォームの CellClick より先に切り替える）
        If Aec_Img_Click_Flg AndAlso e.RowIndex >= 0 AndAlso Is_ImgCol(e.ColumnIndex) Then
            Dim cell As DataGridViewCell = Rows(e.RowIndex).Cells(e.ColumnIndex)
            If Not cell.ReadOnly Then cell.Value = Not Chk_Val(cell.Value)
        End If
        MyBase.OnCellClick(e)
    End Sub

    Protected Overrides Sub OnCellFormatting(ByVal e As DataGridViewCellFormattingEventArgs)
        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
            Dim cell As DataGridViewCell = Rows(e.RowIndex).Cells(e.ColumnIndex)
            If Is_ImgCol(e.ColumnIndex) Then
                Dim Chk_On As Boolean = Chk_Val(cell.Value)
                Dim img As Image
                If cell.ReadOnly Then
                    ' A read-only cell always shows the disabled image, whatever its check state.
                    img = Img_Enb_False(e.ColumnIndex)
                ElseIf Chk_On Then
                    img = Img_Val_True(e.ColumnIndex)
                Else
                    img = Img_Val_False(e.ColumnIndex)
                End If
                ' If no image is set for this column and state, the column's own Image is used.
                If img Is Nothing Then img = CType(Columns(e.ColumnIndex), DataGridViewImageColumn).Image
                e.Value = img
                e.FormattingApplied = True
                ' Error highlighting sets Style.BackColor, so the check colour never hides it.
                If Chk_On AndAlso AEC_SelectCellColor_Flg AndAlso cell.Style.BackColor.IsEmpty Then e.CellStyle.BackColor = AEC_CellColorCheckOn
            ElseIf cell.ReadOnly AndAlso cell.Style.BackColor.IsEmpty Then
                '編集不可セルの色
                e.CellStyle.BackColor = AEC_CellBackColorNotEdit
                ' The fore colour changes together with the back colour, and only for cells
                ' without their own back colour.
                e.CellStyle.ForeColor = AEC_CellForeColorNotEdit
            End If
        End If
        ' The base call comes last, so CellFormatting handlers receive the chosen image and
        ' colours and can still change them.
        MyBase.OnCellFormatting(e)
    End Sub

    Protected Overrides Sub OnDataError(ByVal displayErrorDialogIfNoHandler As Boolean, ByVal e As DataGridViewDataErrorEventArgs)
        'リストにない値・イメージ列の値はエラーダイアログを出さない
        e.ThrowException = False
        ' Passing False and setting ThrowException to False means no dialog and no exception, but
        ' DataError handlers are still raised.
        MyBase.OnDataError(False, e)
    End Sub

    '*******************************************************************************
    '   書式・入力値
    '*******************************************************************************
    Private KetaFmt As New Dictionary(Of String, String)        'キー："列" または "列,行"
    ''' <summary>
    ''' Both dictionaries are always written together under the same key, so KetaNum(k) exists for
    ''' every key that Keta_Key returns.
    ''' </summary>
    Private KetaNum As New Dictionary(Of String, Boolean)       'True:数値のみ入力

    '列 c の数値書式
    Public Sub Set_KetaMoji(ByVal c As Integer, ByVal fmt As String, ByVal flg As Boolean)
        ' A column key never contains a comma, so it cannot collide with a cell key such as "3,5".
        KetaFmt(CStr(c)) = fmt
        KetaNum(CStr(c)) = flg
    End Sub

    'セル(c, r)の数値書式
    Public Sub Set_KetaMoji(ByVal c As Integer, ByVal r As Integer, ByVal fmt As String, ByVal flg As Boolean)
        KetaFmt(c & "," & r) = fmt
        KetaNum(c & "," & r) = flg
    End Sub

    Private Function Keta_Key(ByVal c As Integer, ByVal r As Integer) As String
        ' The cell key wins over the column key. With "2" and "2,4" both set, cell (2, 4) uses
        ' "2,4" and cell (2, 5) uses "2". Nothing means the cell is neither formatted nor
        ' filtered.
        If KetaFmt.ContainsKey(c & "," & r) Then Return c & "," & r
        If KetaFmt.ContainsKey(CStr(c)) Then Return CStr(c)
        Return Nothing
    End Function

    ''' <summary>
    ''' Holds the last accepted value of each cell. It is filled by Set_GridofCellEditData and
    ''' updated after every edit, and OnCellEndEdit restores a cell from it.
    ''' </summary>
    Private EditData As New Dictionary(Of DataGridViewCell, Object)

    '表示データの記録（入力が不正な場合はこの値に戻す）
    Public Sub Set_GridofCellEditData()
        ' Call this after loading data, so that rejected input returns to the loaded value.
        ' Clearing first drops the cells of rows that no longer exist.
        EditData.Clear()
        For Each row As DataGridViewRow In Rows
            For Each cell As DataGridViewCell In row.Cells
                EditData(cell) = cell.Value
            Next
        Next
    End Sub

    'セル選択色
    Public Sub Set_CellColorSelected(ByVal fore As Color, ByVal back As Color)
        DefaultCellStyle.SelectionForeColor = fore
        DefaultCellStyle.SelectionBackColor = back
    End Sub

    '文字列の幅（ピクセル）
    Public Function Get_StringWidth(ByVal s As String, ByVal fnt As Font) As Integer
        ' A Nothing font falls back to the grid's own Font.
        If fnt Is Nothing Then fnt = Font
        Return TextRenderer.MeasureText(s, fnt).Width
    End Function

    Protected Overrides Sub OnEditingControlShowing(ByVal e As DataGridViewEditingControlShowingEventArgs)
        ' The editing control can be reused for many cells, so the handler is removed before it is
        ' added. This keeps exactly one handler attached.
        RemoveHandler e.Control.KeyPress, AddressOf Edit_KeyPress
        AddHandler e.Control.KeyPress, AddressOf Edit_KeyPress
        MyBase.OnEditingControlShowing(e)
    End Sub

    '数値のみのセルは数字・小数点・符号以外を受け付けない
    Private Sub Edit_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If CurrentCell Is Nothing Then Exit Sub
        Dim k As String = Keta_Key(CurrentCell.ColumnIndex, CurrentCell.RowIndex)
        ' Cells without a format, or whose format allows text, accept any key.
        If k Is Nothing OrElse Not KetaNum(k) Then Exit Sub
        ' Only characters are filtered here, not their position, so text such as "1-2" can be
        ' typed. OnCellEndEdit rejects it because it is not numeric.
        If Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = "."c Or e.KeyChar = "-"c Or Char.IsControl(e.KeyChar)) Then e.Handled = True
    End Sub

    Protected Overrides Sub OnCellEndEdit(ByVal e As DataGridViewCellEventArgs)
        Dim cell As DataGridViewCell = Rows(e.RowIndex).Cells(e.ColumnIndex)
        Dim k As String = Keta_Key(e.ColumnIndex, e.RowIndex)
        Dim s As String = If(cell.Value Is Nothing, "", CStr(cell.Value))
        ' Worked case with format "0.00" and range 0 to 100: "12.3" becomes "12.30", "150" is
        ' reverted, and "abc" is reverted on a numbers-only key but kept otherwise. An empty cell
        ' is left as it is.
        If k IsNot Nothing AndAlso s <> "" Then
            If IsNumeric(s) AndAlso In_Range(Val(s)) Then
                cell.Value = Format(Val(s), KetaFmt(k))          '書式で表示
            ElseIf KetaNum(k) Or IsNumeric(s) Then
                Dim v As Object = Nothing                         '数値でない・範囲外は記録した値に戻す
                EditData.TryGetValue(cell, v)
                ' If no value was recorded for the cell, v stays Nothing and the cell becomes
                ' empty.
                cell.Value = v
            End If
        End If
        ' Every edit, accepted or reverted, becomes the value that the next rejected input returns
        ' to.
        EditData(cell) = cell.Value
        '値のある最後の行までをデータ行とする（行番号表示）
        If AEC_LineNoFlag AndAlso e.RowIndex >= AEC_RowCount AndAlso s <> "" Then
            Dim n As Integer = 0
            For r As Integer = 0 To Rows.Count - 1
                For Each c As DataGridViewCell In Rows(r).Cells
                    If c.Value IsNot Nothing AndAlso CStr(c.Value) <> "" Then n = r + 1
                Next
            Next
            If n > AEC_RowCount Then AEC_RowCount = n
        End If
        ' The base call raises CellEndEdit after any revert, so the Dictionary_Event_CGrid handler
        ' sees the final value.
        MyBase.OnCellEndEdit(e)
    End Sub

    Private Function In_Range(ByVal d As Double) As Boolean
        ' Equal limits switch checking off. With MIN 0 and MAX 100, 100 passes and 100.5 fails.
        If AEC_Cell_MAX_Value = AEC_Cell_MIN_Value Then Return True
        Return d >= AEC_Cell_MIN_Value And d <= AEC_Cell_MAX_Value
    End Function

    '*******************************************************************************
    '   ヘルプメッセージ・キー操作・行番号・行メニュー
    '*******************************************************************************
    Protected Overrides Sub OnCellEnter(ByVal e As DataGridViewCellEventArgs)
        ' The text includes the row-0 fallback from AEC_HelpMsgTxt, so an empty result clears the
        ' label.
        If AEC_HelpMsgFlag AndAlso AEC_HelpMsgCtl IsNot Nothing Then AEC_HelpMsgCtl.Text = AEC_HelpMsgTxt(e.ColumnIndex, e.RowIndex)
        MyBase.OnCellEnter(e)
    End Sub

    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        If AEC_EnterFlg AndAlso keyData = Keys.Enter Then
            ' Enter that arrives while a cell is being edited is committed first, so the typed
            ' value passes through OnCellEndEdit before the current cell moves. Returning True
            ' stops the default move down.
            EndEdit()
            Move_NextCell()
            Return True
        End If
        Return MyBase.ProcessDialogKey(keyData)
    End Function

    Protected Overrides Function ProcessDataGridViewKey(ByVal e As KeyEventArgs) As Boolean
        If AEC_EnterFlg AndAlso e.KeyData = Keys.Enter Then
            Move_NextCell()
            Return True
        End If
        ' True is returned even when every selected cell is read-only. In a check column, "" later
        ' reads as unchecked through Chk_Val.
        If AEC_KeyCmdDelFlg AndAlso e.KeyData = Keys.Delete Then
            For Each cell As DataGridViewCell In SelectedCells
                If Not cell.ReadOnly Then cell.Value = ""
            Next
            Return True
        End If
        Return MyBase.ProcessDataGridViewKey(e)
    End Function

    'Enter：右のセルへ、行の最後なら次の行の最初のセルへ
    Private Sub Move_NextCell()
        If CurrentCell Is Nothing Then Exit Sub
        Dim r As Integer = CurrentCell.RowIndex
        Dim c As Integer = CurrentCell.ColumnIndex
        Do
            c += 1
            ' Past the last column, the move wraps to column 0 of the next row. From the last cell
            ' of the last row, the current cell stays where it is.
            If c >= Columns.Count Then
                c = 0 : r += 1
                If r >= Rows.Count Then Exit Sub
            End If
            ' Hidden columns and hidden rows are skipped. For example, with 3 visible columns, (2,
            ' r) moves to (0, r + 1).
            If Columns(c).Visible AndAlso Rows(r).Visible Then Exit Do
        Loop
        CurrentCell = Rows(r).Cells(c)
    End Sub

    'データ行に行番号、それ以降は空白
    Private Sub Set_LineNo()
        If Not m_LineNoFlag Then Exit Sub
        For r As Integer = 0 To Rows.Count - 1
            ' Numbering is 1-based. With a count of 2 and 4 rows, the headers read "1", "2", "",
            ' "". Blanking the rows past the count clears old numbers.
            If r < m_DataRowCount Then
                Rows(r).HeaderCell.Value = CStr(r + 1)
            Else
                Rows(r).HeaderCell.Value = ""
            End If
        Next
    End Sub

    Private LineMenu As ContextMenuStrip
    ''' <summary>
    ''' The menu is built on the first right-click. Its handlers read LineMenu_Row when clicked, so
    ''' they act on the row that was last right-clicked.
    ''' </summary>
    Private LineMenu_Row As Integer

    Protected Overrides Sub OnCellMouseDown(ByVal e As DataGridViewCellMouseEventArgs)
        MyBase.OnCellMouseDown(e)
        '右クリック：行挿入・行削除
        If AEC_LineMenuFlag AndAlso e.Button = MouseButtons.Right AndAlso e.RowIndex >= 0 Then
            If LineMenu Is Nothing Then
                LineMenu = New ContextMenuStrip
                LineMenu.Items.Add("行挿入", Nothing, Sub() Line_Insert(LineMenu_Row))
                LineMenu.Items.Add("行削除", Nothing, Sub() Line_Delete(LineMenu_Row))
            End If
            LineMenu_Row = e.RowIndex
            LineMenu.Show(Cursor.Position)
        End If
    End Sub

    '行 r に空白行を挿入する（最終行は押し出される）
    Friend Sub Line_Insert(ByVal r As Integer)
        ' Values move down from the bottom row, and the last row's values are lost. For example,
        ' with 5 rows and a count of 3, inserting at row 1 moves rows 1 to 3 into rows 2 to 4,
        ' blanks row 1 and sets the count to 4. Only values move; cell styles stay with their
        ' positions.
        If r >= AEC_RowCount Then Exit Sub
        EndEdit()
        For i As Integer = Rows.Count - 1 To r + 1 Step -1
            For c As Integer = 0 To Columns.Count - 1
                Rows(i).Cells(c).Value = Rows(i - 1).Cells(c).Value
            Next
        Next
        For c As Integer = 0 To Columns.Count - 1
            Rows(r).Cells(c).Value = ""
        Next
        AEC_RowCount = Math.Min(AEC_RowCount + 1, Rows.Count)
    End Sub

    '行 r を削除して詰める
    Friend Sub Line_Delete(ByVal r As Integer)
        ' Values move up one row and the last row is blanked. For example, with a count of 4,
        ' deleting row 1 moves rows 2 and up into rows 1 and up and sets the count to 3. EndEdit
        ' commits a pending edit before anything is copied.
        If r >= AEC_RowCount Then Exit Sub
        EndEdit()
        For i As Integer = r To Rows.Count - 2
            For c As Integer = 0 To Columns.Count - 1
                Rows(i).Cells(c).Value = Rows(i + 1).Cells(c).Value
            Next
        Next
        For c As Integer = 0 To Columns.Count - 1
            Rows(Rows.Count - 1).Cells(c).Value = ""
        Next
        AEC_RowCount -= 1
    End Sub

    '*******************************************************************************
    '   エラーセルのハイライト（Dictionary_Event_CGrid から記録される）
    '*******************************************************************************
    Private Structure Grid_Err
        Dim ColKey As String    '列名（Name・DataPropertyName・HeaderText）。該当列なしは行全体
        Dim Row As Integer      '行（-1 は列全体）
        Dim IdxC As Integer     'エラーのデータ Index(c)
        Dim IdxR As Integer     'エラーのデータ Index(r)
    End Structure
    Private ErrList As New List(Of Grid_Err)
    ''' <summary>
    ''' ErrList keeps errors for all data. ErrMarks covers only the cells coloured for the data
    ''' currently shown, together with the colour to restore.
    ''' </summary>
    Private ErrMarks As New Dictionary(Of DataGridViewCell, Color)     '着色したセルと元の背景色

    Friend Sub Add_GridError(ByVal ColKey As String, ByVal r As Integer, ByVal IdxC As Integer, ByVal IdxR As Integer)
        Dim er As Grid_Err
        er.ColKey = ColKey : er.Row = r : er.IdxC = IdxC : er.IdxR = IdxR
        ' Structure equality compares all four fields, so an identical error is recorded only
        ' once.
        If Not ErrList.Contains(er) Then ErrList.Add(er)
    End Sub

    '表示中のデータ(Dsp_Grid_IdxC, Dsp_Grid_IdxR)のエラーセルを着色する
    Public Sub HighlightGridErrorBackColor()
        Clear_ErrMarks()
        For Each er As Grid_Err In ErrList
            If er.IdxC = Dsp_Grid_IdxC And er.IdxR = Dsp_Grid_IdxR Then
                For Each cell As DataGridViewCell In Err_Cells(er)
                    ' The original colour is saved only the first time, so a cell hit by two
                    ' errors does not save the error colour as its original.
                    If Not ErrMarks.ContainsKey(cell) Then ErrMarks(cell) = cell.Style.BackColor
                    ' The colour is shared with Dictionary_Event_Custom, so grid and control
                    ' errors look the same.
                    cell.Style.BackColor = Dictionary_Event_Custom.Err_BackColor
                Next
            End If
        Next
    End Sub

    Private Function Err_Cells(ByVal er As Grid_Err) As List(Of DataGridViewCell)
        Dim lst As New List(Of DataGridViewCell)
        Dim c0 As Integer = -1
        For Each col As DataGridViewColumn In Columns
            ' The first column whose Name, DataPropertyName or HeaderText equals ColKey is used.
            ' If none matches, c0 stays -1 and every column counts.
            If col.Name = er.ColKey Or col.DataPropertyName = er.ColKey Or col.HeaderText = er.ColKey Then c0 = col.Index : Exit For
        Next
        For r As Integer = 0 To Rows.Count - 1
            ' For example, ColKey "Qty" matching column 2 with Row -1 gives column 2 in every row.
            ' An unmatched key with Row 3 gives all of row 3.
            If er.Row = -1 Or er.Row = r Then
                For c As Integer = 0 To Columns.Count - 1
                    If c0 = -1 Or c0 = c Then lst.Add(Rows(r).Cells(c))
                Next
            End If
        Next
        Return lst
    End Function

    Private Sub Clear_ErrMarks()
        For Each kv As KeyValuePair(Of DataGridViewCell, Color) In ErrMarks
            kv.Key.Style.BackColor = kv.Value
        Next
        ' Colours are restored before the list is emptied. HighlightGridErrorBackColor calls this
        ' first, so colours never pile up.
        ErrMarks.Clear()
    End Sub

    'エラーの記録と着色をすべて消す
    Friend Sub Clear_GridError()
        ErrList.Clear()
        Clear_ErrMarks()
    End Sub

    'セル(c, r)のエラーを消す。消した場合 True
    Friend Function Clear_CellError(ByVal c As Integer, ByVal r As Integer) As Boolean
        If r < 0 Or c < 0 Then Return False
        ' Only the lower bound is checked here. r and c must also be within the grid.
        Dim cell As DataGridViewCell = Rows(r).Cells(c)
        If Not ErrMarks.ContainsKey(cell) Then Return False
        ' Every record for the shown data that covers this cell is removed, including whole-row or
        ' whole-column ones. Re-highlighting then recolours the errors that remain for other
        ' cells.
        ErrList.RemoveAll(Function(er) er.IdxC = Dsp_Grid_IdxC And er.IdxR = Dsp_Grid_IdxR And Err_Cells(er).Contains(cell))
        HighlightGridErrorBackColor()
        Return True
    End Function
End Class

''' <summary>
''' Adds no members; all behaviour comes from AEC_GRID.
''' </summary>
Public Class GARDENIA_GRID
    Inherits AEC_GRID
End Class

Public Class AEC_ComboBox
    Inherits ComboBox
End Class

Public Class GARDENIA_ComboBox
    Inherits AEC_ComboBox
End Class

''' <summary>
''' The only value defined is None = 0.
''' </summary>
Public Enum GRID_LEAVE
    None = 0
End Enum
