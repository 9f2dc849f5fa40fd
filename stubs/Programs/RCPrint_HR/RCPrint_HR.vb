' RCPrint_HR.exe(帳票: 梁の計算書)の代わり。帳票の体裁は作らない。
' 印刷(frmMain.ViewMenuAndBasicTabEvents.vb ProgressDialog_DoWork)が計算した梁 n ごとに PLT_HR_FLG(n / 帳票の通し番号 p)を
' 書いてから起動する。梁 n の部材ごとに 1 行(支点部・支間部の名前、位置、幅、高さ、上側・下側の曲げ
' モーメントとせん断力: 計算エンジンの HRp_Data{n}.csv から)の一覧と、結果ファイル HR_Ky_Data{n}.csv /
' HR_Gk_Data{n}.csv(RCJ_WIN.CAL の計算の種類で選ぶ)を並べた RCPrint_HR{p}.pdt を書く。
Module RCPrint_HR

    Sub Main()
        Dim Flg() As String = Read_Lines("PLT_HR_FLG")
        Dim n As Integer = CInt(Val(Flg(0)))
        Dim p As Integer = CInt(Val(Flg(1)))
        Dim D As New CalData("RCJ_WIN.CAL")
        Write_Report("RCPrint_HR" & p & ".pdt", "梁の計算書 " & (n + 1), Members(n),
                     "HR_" & Sekkei_Name(D.Item("計算の種類")) & "_Data" & n & ".csv")
    End Sub

    ''' <summary>
    ''' HRp_Data{n}.csv(Read_HRpData の順)の部材の一覧。6 行目が支点部の数、支間部の数、(空き)、sw_Stn_st で、
    ''' 部材ごとに 1 行目が (空き),位置,幅,高さ、上側・下側ごとに補正係数の行、鉄筋の行(4 つ目が段数)と
    ''' 段数分の行、せん断補強筋の行、16 行、上側・下側の荷重ケースと Mdeg,Sdeg の 4 行、… の計 233 行と段数分。
    ''' </summary>
    Private Function Members(ByVal n As Integer) As List(Of String)
        Dim L() As String = Read_Lines("HRp_Data" & n & ".csv")
        Dim Lst As New List(Of String) From {"部材の一覧: 部材,位置(m),幅(m),高さ(m),M 上側・下側(kN・m),S 上側・下側(kN)"}
        If L.Length < 6 Then Return Lst
        Dim c() As String = L(5).Split(","c)
        Dim nS As Integer = CInt(Val(c(0))), nK As Integer = CInt(Val(c(1))), Stn As Integer = CInt(Val(c(3)))
        Dim r As Integer = 6
        For j As Integer = 0 To nS + nK - 1
            Dim Name As String
            If j >= nS Then
                Name = "支間部" & (j - nS + 1)
            ElseIf Stn = 0 Then
                Name = "支点部" & (j + 1)
            Else
                Name = "支点部" & (j \ 2 + 1) & If(j Mod 2 = 0, " 左側", " 右側")
            End If
            Dim Hd() As String = L(r).Split(","c)
            Dim q As Integer = r + 1
            For k As Integer = 0 To 1
                q += 2 + CInt(Val(L(q + 1).Split(","c)(3)))
            Next
            ' せん断補強筋の行、16 行、荷重ケースの行の次が上側の Mdeg,Sdeg、その 2 行後が下側
            Dim Up() As String = L(q + 18).Split(","c), Dw() As String = L(q + 20).Split(","c)
            Lst.Add(String.Join(",", {Name, Hd(1), Hd(2), Hd(3), Up(0), Dw(0), Up(1), Dw(1)}))
            r = q + 1 + 16 + 4 + 105 + 2 + 90 + 10
        Next
        Return Lst
    End Function

End Module
