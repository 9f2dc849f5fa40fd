' RCPrint_FB.exe(帳票: 床版の計算書)の代わり。帳票の体裁は作らない。
' 印刷(frmMain.5.vb ProgressDialog_DoWork)が RCChkList.exe の次に起動する。床版の結果ファイル
' FB_Ky_Data.csv / FB_Gk_Data.csv(RCJ_WIN.CAL の計算の種類で選ぶ)を並べた RCPrint_FB.pdt を書く。
Module RCPrint_FB

    Sub Main()
        Dim D As New CalData("RCJ_WIN.CAL")
        Write_Report("RCPrint_FB.pdt", "床版の計算書", "FB_" & Sekkei_Name(D.Item("計算の種類")) & "_Data.csv")
    End Sub

End Module
