' RCCalHRP.exe(梁－設計部材力の計算)の代わり。構造解析はしない。
' 計算(frmMain.4.vb MenuItem_CalRun_Click)が荷重ケース n ごとに起動し、CHR_FLGn を確かめてから
' HRp_Data{n}.csv(FILE_IO_HR.Read_HRpData)を読む。HRp_Data{n}.csv を RCJ_WIN.CAL のその梁
' (n = 0-3: 法線平行方向１・２、法線直角方向１・２)の照査の指定で、部材の無い形で書く。
Module RCCalHRP

    Sub Main()
        Dim n As Integer = Read_Case()
        Dim D As New CalData("RCJ_WIN.CAL")
        ' 版 / 照査の指定 3 行 / sw_TKK,sw_TK_Cal / jbNum0,jbNum1,(空き),sw_Stn_st(部材 0)
        Dim HRp As New List(Of String) From {D.Version.ToString}
        HRp.AddRange(D.Check_Lines(n + 1))
        HRp.Add(Csv(0, 0))
        HRp.Add(Csv(0, 0, 0, 0))
        Write_Lines("HRp_Data" & n & ".csv", HRp)
        Write_Flag("CHR_FLG" & n)
    End Sub

End Module
