''' <summary>
''' データチェックのエラー箇所（コントロール）のハイライト。
''' 名前とコントロールを登録し、HighlightError(名前) でそのコントロールの背景色をエラー色にする。
''' ユーザーが入力するか、Register_ClearBackColor（新規・ファイルを開く）で元の色に戻る。
''' </summary>
Public Class Dictionary_Event_Custom

    ''' <summary>
    ''' This class only ever sets the flag back to 0, when user input clears a coloured control.
    ''' </summary>
    Public Err_Ocr_Flg As Integer       'エラー発生 0:なし 1,2:エラーのある部分

    'エラー色
    Friend Shared ReadOnly Err_BackColor As Color = Color.Pink
    '着色中のコントロールと元の背景色（すべてのインスタンスで共有）
    Private Shared Marked As New Dictionary(Of Control, Color)

    ''' <summary>
    ''' Names map per instance, but Marked is shared. A control coloured through one instance can be
    ''' cleared by any instance or by Mod_RadioButtons.
    ''' </summary>
    Private CtlMap As New Dictionary(Of String, Control)
    Private Hooked As New List(Of Control)

    '名前 → コントロールの登録
    Public Sub Set_PropertyControlMap(ByVal Name As String, ByVal Ctl As Control)
        ' Registering the same name again replaces the control. New controls get no input handlers
        ' until RegisterInputHandlers runs.
        CtlMap(Name) = Ctl
    End Sub

    '登録したコントロールをエラー色にする
    Public Sub HighlightError(ByVal Name As String)
        Dim Ctl As Control = Nothing
        If Not CtlMap.TryGetValue(Name, Ctl) OrElse Ctl Is Nothing Then Exit Sub
        ' Only the first colour is saved, so highlighting twice still restores the real original.
        If Not Marked.ContainsKey(Ctl) Then Marked(Ctl) = Ctl.BackColor
        Ctl.BackColor = Err_BackColor
    End Sub

    '登録したコントロール（その中の入力コントロールも）への入力でエラー色を消す
    Public Sub RegisterInputHandlers()
        For Each Ctl As Control In CtlMap.Values
            ' Hooked stops repeated calls from adding duplicate handlers. Controls registered
            ' later need another call.
            If Ctl IsNot Nothing AndAlso Not Hooked.Contains(Ctl) Then
                Hooked.Add(Ctl)
                Hook_Input(Ctl, Ctl)
            End If
        Next
    End Sub

    Private Sub Hook_Input(ByVal Ctl As Control, ByVal Target As Control)
        If TypeOf Ctl Is TextBox Then
            ' Text set while the box does not have focus, for example by code filling the form,
            ' leaves the mark in place.
            AddHandler Ctl.TextChanged, Sub(s, e) If Ctl.Focused Then Clear_Mark_On_Input(Target)
        ElseIf TypeOf Ctl Is ComboBox Then
            Dim Cmb As ComboBox = Ctl
            AddHandler Cmb.SelectionChangeCommitted, Sub(s, e) Clear_Mark_On_Input(Target)
            AddHandler Cmb.TextUpdate, Sub(s, e) Clear_Mark_On_Input(Target)
        ElseIf TypeOf Ctl Is ButtonBase Then
            AddHandler Ctl.Click, Sub(s, e) Clear_Mark_On_Input(Target)
        End If
        ' Every descendant clears the registered control, so typing in a text box inside a
        ' registered panel clears the panel's colour.
        For Each Child As Control In Ctl.Controls
            Hook_Input(Child, Target)
        Next
    End Sub

    Private Sub Clear_Mark_On_Input(ByVal Target As Control)
        ' The flag is reset only when a mark was actually removed.
        If Clear_Mark(Target) Then Err_Ocr_Flg = 0
    End Sub

    '登録したすべてのコントロールのエラー色を消す
    Public Sub Register_ClearBackColor()
        For Each Ctl As Control In CtlMap.Values
            If Ctl IsNot Nothing Then Clear_Mark(Ctl)
        Next
    End Sub

    'コントロールを元の色に戻す。着色していた場合 True
    Friend Shared Function Clear_Mark(ByVal Ctl As Control) As Boolean
        Dim c As Color
        If Not Marked.TryGetValue(Ctl, c) Then Return False
        Ctl.BackColor = c
        Marked.Remove(Ctl)
        Return True
    End Function
End Class

''' <summary>
''' データチェックのエラー箇所（グリッドのセル）のハイライト。
''' Get_Highlight_Grid_Error で記録したセルを HighlightGridErrorBackColor で着色する。記録はグリッドが持ち、
''' 別のデータを表示し直したときもグリッドの HighlightGridErrorBackColor() で着色し直す。
''' </summary>
Public Class Dictionary_Event_CGrid

    Public Err_Ocr_Flg As Integer       'エラー発生 0:なし 1:あり

    Private GridMap As New Dictionary(Of String, AEC_GRID)

    '名前 → グリッドの登録。ユーザーがエラーセルを編集すると、そのセルのエラーを消す
    Public Sub Set_Property_Grid_Map(ByVal Name As String, ByVal Grid As AEC_GRID)
        If Not GridMap.ContainsValue(Grid) AndAlso Grid IsNot Nothing Then
            ' The handler is added once per grid object, even if the grid is registered under
            ' several names.
            AddHandler Grid.CellEndEdit, Sub(s, e) If Grid.Clear_CellError(e.ColumnIndex, e.RowIndex) Then Err_Ocr_Flg = 0
        End If
        GridMap(Name) = Grid
    End Sub

    ''' <summary>
    ''' エラーのセルを記録する。
    ''' </summary>
    ''' <param name="Name">登録したグリッドの名前</param>
    ''' <param name="ColKey">列名（該当する列がなければ行全体）</param>
    ''' <param name="r">行（-1 は列全体）</param>
    ''' <param name="IdxC">エラーのデータの Index（グリッドの Dsp_Grid_IdxC と比べる）</param>
    ''' <param name="IdxR">エラーのデータの Index（グリッドの Dsp_Grid_IdxR と比べる）</param>
    Public Sub Get_Highlight_Grid_Error(ByVal Name As String, ByVal ColKey As String, ByVal r As Integer, ByVal IdxC As Integer, ByVal IdxR As Integer)
        Dim Grid As AEC_GRID = Nothing
        ' An unknown name is ignored. Recording alone does not colour anything until
        ' HighlightGridErrorBackColor runs.
        If GridMap.TryGetValue(Name, Grid) AndAlso Grid IsNot Nothing Then Grid.Add_GridError(ColKey, r, IdxC, IdxR)
    End Sub

    '記録したエラーセルを着色する（グリッドが表示中のデータのもの）
    Public Sub HighlightGridErrorBackColor(ByVal Name As String)
        Dim Grid As AEC_GRID = Nothing
        If GridMap.TryGetValue(Name, Grid) AndAlso Grid IsNot Nothing Then Grid.HighlightGridErrorBackColor()
    End Sub

    '登録したすべてのグリッドのエラーの記録と着色を消す
    Public Sub Register_ClearBackColor()
        For Each Grid As AEC_GRID In GridMap.Values
            If Grid IsNot Nothing Then Grid.Clear_GridError()
        Next
    End Sub
End Class

''' <summary>
''' フォームのすべてのラジオボタンに、クリックでそのボタンを含むコントロールのエラー色を消す処理を付ける。
''' </summary>
Public Module Mod_RadioButtons
    Public Sub AddHandlerToRadioButtons(ByVal f As Control)
        For Each Ctl As Control In f.Controls
            If TypeOf Ctl Is RadioButton Then
                ' Removing the handler before adding it keeps repeated calls from stacking
                ' handlers. The recursion reaches every nested container.
                RemoveHandler Ctl.Click, AddressOf RadioButton_Click
                AddHandler Ctl.Click, AddressOf RadioButton_Click
            End If
            AddHandlerToRadioButtons(Ctl)
        Next
    End Sub

    Private Sub RadioButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim Ctl As Control = sender
        Do While Ctl IsNot Nothing
            ' The walk goes from the button up through its parents, so a registered group box
            ' clears when one of its radio buttons is clicked. Err_Ocr_Flg is not changed here.
            Dictionary_Event_Custom.Clear_Mark(Ctl)
            Ctl = Ctl.Parent
        Loop
    End Sub
End Module
