' RCChkList.exe(帳票: チェックリスト)の代わり。帳票の体裁は作らない。
' 印刷(frmMain.MenuCommands.vb MenuItem_Print_Click → frmMain.ViewMenuAndBasicTabEvents.vb ProgressDialog_DoWork)が最初に起動する。
' 計算の結果ファイル Cal_Shgn.csv(計算に必要な定数)を並べた帳票ファイル RCChkList.pdt を書く。
Module RCChkList

    Sub Main()
        Write_Report("RCChkList.pdt", "チェックリスト", New String() {}, "Cal_Shgn.csv")
    End Sub

End Module
