' RCMatrix.exe(梁－フレーム計算、単杭剛比に係る計算)の代わり。構造解析はしない。
' 計算(frmMain.MenuCommands.vb MenuItem_CalRun_Click)が荷重ケース n ごとに起動し、CMT_FLGn を確かめる。
' CAL_HR_FLG の n について正常終了の CMT_FLGn を書く。
Module RCMatrix

    Sub Main()
        Write_Flag("CMT_FLG" & Read_Case())
    End Sub

End Module
