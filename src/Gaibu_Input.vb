''' <summary>
''' Reads a comma-separated steel pipe pile catalogue into Blgdata.Kt_Kui, grouping consecutive rows
''' with equal diameter into one element whose thickness arrays grow row by row.
''' </summary>
Module Gaibu_Input

    ''' <summary>
    ''' 鋼管杭カタログ(Kt_s_jpn.kui)を Blgdata.Kt_Kui(0..Kt_Num) に読み込む。
    ''' 1行に1断面: 杭径(mm), 厚さ(mm), 断面積(cm2), 断面二次モーメント(cm4), 断面係数(cm3), 断面二次半径(cm) をカンマ区切り。
    ''' 同じ杭径の行が続く間は同じ要素の厚さ違い(Ns 個)になる。
    ''' </summary>
    Public Sub Read_KokanKui_Data(ByVal FileName As String)
        Dim n As Integer = -1, k As Integer
        Dim Dt() As String

        Using Sr As New IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
            Do Until Sr.EndOfStream
                Dt = Split(Sr.ReadLine(), ",")
                ' Rows with fewer than six fields are skipped without advancing anything.
                If Dt.Length < 6 Then Continue Do

                '杭径が変われば次の要素
                If n < 0 OrElse Val(Dt(0)) <> Blgdata.Kt_Kui(n).Kuikei Then
                    n = n + 1
                    ' The array grows only past its bound, so slots beyond Kt_Num from a larger
                    ' earlier array keep old data.
                    If n > UBound(Blgdata.Kt_Kui) Then ReDim Preserve Blgdata.Kt_Kui(n)
                    Blgdata.Kt_Kui(n).Kuikei = Val(Dt(0))
                    Blgdata.Kt_Kui(n).Ns = 0
                End If

                With Blgdata.Kt_Kui(n)
                    k = .Ns
                    ReDim Preserve .Atsu(k), .a(k), .Im(k), .z(k), .r(k)
                    .Atsu(k) = Val(Dt(1))
                    .a(k) = Val(Dt(2))
                    .Im(k) = Val(Dt(3))
                    .z(k) = Val(Dt(4))
                    .r(k) = Val(Dt(5))
                    .Ns = k + 1
                End With
            Loop
        End Using

        ' An empty file leaves this at -1.
        Blgdata.Kt_Num = n      '最後の要素番号
    End Sub

End Module
