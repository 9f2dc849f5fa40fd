''' <summary>
''' エラー一覧（モードレス）。チェックが書いたエラー番号・タイトル・メッセージと、
''' Er_fg の入力箇所（タブ・ページ）を表示し、入力箇所への移動とエラーの説明を開く。
''' </summary>
Public Class frmError

    '****************************************************************************************************
    '*機能………エラー内容の表示                                                                         *
    '*入力値……Mode  0:実行ファイルが見つからない（起動時）  1:データチェック・計算のエラー               *
    '****************************************************************************************************
    Public Sub Show_Dsp(ByVal Mode As Integer)
        Dim i As Integer

        ' Err_Dsp_Flg stays 0 while the form is filled and becomes 1 only after it is shown and
        ' placed.
        Err_Dsp_Flg = 0

        'エラー内容
        Lbl_gm00.Text = ErMsgTitl & "　（エラー番号 " & ErNumber.ToString & "）"
        Lbl_gm01.Text = ErMsgMoji
        ' The checks break the detail lines with Chr(13) alone, which a TextBox does not show as a
        ' new line.
        Txt_gm00.Lines = Split(Replace(ErMsgMjDt, vbCrLf, vbCr), vbCr)

        'エラーの入力箇所（タブ・ページ）
        Lst_Er.Items.Clear()
        ' With Mode 0, or when Er_fg is Nothing, no locations are listed and the jump button ends
        ' up disabled.
        If Mode <> 0 And IsNothing(Er_fg) = False Then
            For i = 0 To Er_fg.Length - 1
                ' Btn_Jump_Click reads Er_fg at the list's selected index, so entries must be
                ' added in Er_fg order with none skipped.
                Lst_Er.Items.Add(frmMain.ToolBt(Er_fg(i).ErTabIdx).Text & " － " & Er_fg(i).ErPsName)
            Next
        End If
        ' A stored ErrIndex outside the list, such as -1, leaves nothing selected.
        If ErrIndex >= 0 And ErrIndex < Lst_Er.Items.Count Then Lst_Er.SelectedIndex = ErrIndex
        Btn_Jump.Enabled = (Lst_Er.Items.Count > 0)

        Me.Show()
        ' frmErr_Flg is set before frmMain.frmErr_Show positions the window and is cleared again
        ' in FormClosing.
        frmErr_Flg = 1
        ' 杭位置表・模式図の空いている側に配置
        frmMain.frmErr_Show()

        Err_Dsp_Flg = 1
    End Sub

    Private Sub frmError_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        frmErr_Flg = 0

    End Sub

    '-------------------------------------------------------------------------------
    '   入力箇所へ移動（選択したエラーのタブとページを表示する）
    '-------------------------------------------------------------------------------
    Private Sub Btn_Jump_Click(sender As Object, e As EventArgs) Handles Btn_Jump.Click, Lst_Er.DoubleClick
        Dim ix As Integer
        Dim TabIdx As Integer
        Dim i As Integer

        ix = Lst_Er.SelectedIndex
        ' With no item selected, a click or double-click does nothing.
        If ix < 0 Then Exit Sub

        TabIdx = Er_fg(ix).ErTabIdx
        ' Checking the tool button runs frmMain's tab switch, as a click on it does.
        frmMain.ToolBt(TabIdx).Checked = True

        ' Pages are matched by caption against ErPsName; if none matches, the tab keeps its
        ' current page.
        For i = 0 To frmMain.Tab_gm(TabIdx).TabPages.Count - 1
            If frmMain.Tab_gm(TabIdx).TabPages(i).Text = Er_fg(ix).ErPsName Then
                frmMain.Tab_gm(TabIdx).SelectedIndex = i
                Exit For
            End If
        Next

        ' Focus returns to the main form while this list stays open.
        frmMain.Activate()
    End Sub

    '-------------------------------------------------------------------------------
    '   エラーの説明（エラーメッセージ説明 PDF の該当ページ）
    '-------------------------------------------------------------------------------
    Private Sub Btn_Help_Click(sender As Object, e As EventArgs) Handles Btn_Help.Click

        ' HlpEXE is started with ErMsgPath as its command-line argument.
        Process.Start(HlpEXE, ErMsgPath)

    End Sub

    Private Sub Btn_Close_Click(sender As Object, e As EventArgs) Handles Btn_Close.Click

        Me.Close()

    End Sub
End Class
