' RCCreateData.exe(梁－部材作成、計算制御ファイルの作成)の代わり。構造解析はしない。
' 計算(frmMain.MenuCommands.vb MenuItem_CalRun_Click)が荷重ケース n ごとに CAL_HR_FLG を書いてから起動し、
' CHK_DATn(FILE_EO_CK.Chk_Data_Kui: 杭・土質・腐食・補強の入力の誤り)と CCD_FLGn(Chk_FLG_FILE)を読む。
' 誤りの無い(すべて 0 の)CHK_DATn と、正常終了の CCD_FLGn を書く。
Module RCCreateData

    Sub Main()
        Dim n As Integer = Read_Case()
        ' 1-3 行目と 5 行目 = フラグ(1-11 桁)と表題(12-22 桁)、4 行目 = p1
        Write_Lines("CHK_DAT" & n, Enumerable.Repeat(Col11(0), 5))
        Write_Flag("CCD_FLG" & n)
    End Sub

End Module
