' 代替：メーカー製メッセージボックス部品 AS_MSGBOX（モジュール AS_MSG_BOX の AS_MSG）。
' Stands in for the maker's message-box library AS_MSGBOX. AS_MSG shows the prompt with the
' buttons, icon and default button that the MsgBoxStyle asks for and answers the user's choice.
' When no one is there to answer (the tests), the environment variable BRIRITRO_MSGBOX_ANSWER
' is set to a MsgBoxResult name or number ("Yes", "Cancel", "7" ...): AS_MSG then shows nothing
' and returns that answer. (Environment.UserInteractive is not used for this: under Mono it is
' always False, also for a desktop user.)
Namespace AS_MSGBOX

    Public Module AS_MSG_BOX

        ''' <summary>
        ''' メッセージボックスを表示し、押されたボタンを返す。owner は呼び出し側が常に Nothing を渡す
        ''' （親ウィンドウは現在のアクティブウィンドウ）。
        ''' </summary>
        Public Function AS_MSG(ByVal prompt As String, Optional ByVal buttons As MsgBoxStyle = MsgBoxStyle.OkOnly,
                               Optional ByVal title As String = Nothing, Optional ByVal owner As Object = Nothing) As MsgBoxResult
            Dim ans As String = Environment.GetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER")
            If Not String.IsNullOrEmpty(ans) Then
                Return CType([Enum].Parse(GetType(MsgBoxResult), ans, True), MsgBoxResult)
            End If
            ' title が Nothing のときはアプリケーション名が表題になる
            Return MsgBox(prompt, buttons, title)
        End Function

    End Module

End Namespace
