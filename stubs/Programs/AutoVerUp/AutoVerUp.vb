' AutoVerUp.exe(更新の確認)の代わり。frmMain.MenuCommands.vb MenuItem_Update_Click が起動して終了コードを見る
' (0 = 何もしない、3 = プログラムを終える)。新しい版は無いと答える(終了コード 0)。
Module AutoVerUp

    Function Main() As Integer
        Return 0
    End Function

End Module
