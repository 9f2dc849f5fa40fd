' RCPrint_HR.exe(帳票: 梁の計算書)の代わり。帳票の体裁は作らない。
' 印刷(frmMain.5.vb ProgressDialog_DoWork)が計算した梁 n ごとに PLT_HR_FLG(n / 帳票の通し番号 p)を
' 書いてから起動する。梁 n の結果ファイル HR_Ky_Data{n}.csv / HR_Gk_Data{n}.csv(RCJ_WIN.CAL の計算の
' 種類で選ぶ)を並べた RCPrint_HR{p}.pdt を書く。
Module RCPrint_HR

    Sub Main()
        Dim Flg() As String = Read_Lines("PLT_HR_FLG")
        Dim n As Integer = CInt(Val(Flg(0)))
        Dim p As Integer = CInt(Val(Flg(1)))
        Dim D As New CalData("RCJ_WIN.CAL")
        Write_Report("RCPrint_HR" & p & ".pdt", "梁の計算書 " & (n + 1),
                     "HR_" & Sekkei_Name(D.Item("計算の種類")) & "_Data" & n & ".csv")
    End Sub

End Module
