' RCEffect.exe(梁－影響線計算、単杭変形と杭頭力の影響)の代わり。構造解析はしない。
' 計算(frmMain.MenuCommands.vb MenuItem_CalRun_Click)が荷重ケース n ごとに起動し、CEK_FLGn を確かめる。
' CAL_HR_FLG の n について正常終了の CEK_FLGn を書く。
Module RCEffect

    Sub Main()
        Write_Flag("CEK_FLG" & Read_Case())
    End Sub

End Module
