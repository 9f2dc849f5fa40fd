' RCPrint_FB.exe(帳票: 床版の計算書)の代わり。帳票の体裁は作らない。
' 印刷(frmMain.ViewMenuAndBasicTabEvents.vb ProgressDialog_DoWork)が RCChkList.exe の次に起動する。床版ごとに 1 行(名前、厚さ、
' 計算方法、曲げモーメントとせん断力: 計算エンジンの FBp_Data.csv から)の一覧と、床版の結果ファイル
' FB_Ky_Data.csv / FB_Gk_Data.csv(RCJ_WIN.CAL の計算の種類で選ぶ)を並べた RCPrint_FB.pdt を書く。
Module RCPrint_FB

    Sub Main()
        Dim D As New CalData("RCJ_WIN.CAL")
        ' FBp_Data.csv: 版 / f,g / 照査の指定 3 行 / 床版数 / 床版ごとに 19 行(Read_FBpData の順。計算
        ' エンジンは疲労の荷重の記録を書かない)。10-12 行目が正曲げ、せん断力、負曲げ
        Dim FBp() As String = Read_Lines("FBp_Data.csv")
        Dim Lst As New List(Of String) From {"床版の一覧: 床版,厚さ(m),計算方法,M 法平 支点・支間,M 法直 支点・支間(kN・m/m),S 法平・法直(kN/m)"}
        If FBp.Length > 5 Then
            For i As Integer = 0 To CInt(Val(FBp(5))) - 1
                Dim r As Integer = 6 + i * 19
                Dim Hd() As String = FBp(r).Split(","c), Mn() As String = FBp(r + 11).Split(","c)
                Dim Mp() As String = FBp(r + 9).Split(","c), Sd() As String = FBp(r + 10).Split(","c)
                Lst.Add(String.Join(",", {"S" & (i + 1) & " 床版", Hd(5), Hd(0), Mn(0), Mp(0), Mn(1), Mp(1), Sd(0), Sd(1)}))
            Next
        End If
        Write_Report("RCPrint_FB.pdt", "床版の計算書", Lst, "FB_" & Sekkei_Name(D.Item("計算の種類")) & "_Data.csv")
    End Sub

End Module
