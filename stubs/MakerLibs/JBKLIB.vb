' 代替：メーカー製計算ライブラリ JBKLIB（CalTool、CAL_COMMON、SEKKEI、DATANMBR）。
' Stands in for the maker's calculation library JBKLIB: the error function and the plane
' geometry of CalTool, and the result/judge codes the checks of Cal_HR compare against.
Namespace JBKLIB

    Public Module CalTool

        ''' <summary>CalNode が見つけた交点の座標（CalNode が 1 を返した時だけ有効）。</summary>
        Public NodeX As Double
        Public NodeY As Double

        ''' <summary>
        ''' 誤差関数 erf(x) = 2/√π ∫0..x e^(-t²) dt。級数 2/√π·e^(-x²)·Σ 2^n·x^(2n+1)/(1·3·…·(2n+1))
        ''' （正の項だけで桁落ちが無い）。|x| ≥ 6 では倍精度で ±1。
        ''' </summary>
        Public Function erf(ByVal x As Double) As Double
            Dim ax As Double = Math.Abs(x)
            If ax >= 6.0 Then Return Math.Sign(x)
            Dim term As Double = ax
            Dim sum As Double = ax
            Dim n As Integer = 0
            Do While term > sum * 1.0E-17
                n += 1
                term = term * 2.0 * ax * ax / (2 * n + 1)
                sum += term
            Loop
            Dim r As Double = 2.0 / Math.Sqrt(Math.PI) * Math.Exp(-ax * ax) * sum
            If x < 0 Then Return -r
            Return r
        End Function

        ''' <summary>
        ''' 点 (x0,y0) から (x1,y1) へ向かう線に直角に、(x1,y1) から ofs だけ離れた点を (xo,yo) に返す。
        ''' 正の ofs は進む向きの左側（下向きの線なら +x 側）。戻り値は基線の長さ（0 なら (x1,y1) を返す）。
        ''' </summary>
        Public Function funCal_vrt(ByVal x0 As Double, ByVal y0 As Double, ByVal x1 As Double, ByVal y1 As Double,
                                   ByVal ofs As Double, ByRef xo As Double, ByRef yo As Double) As Double
            Dim L As Double = Math.Sqrt((x1 - x0) ^ 2 + (y1 - y0) ^ 2)
            xo = x1
            yo = y1
            If L = 0 Then Return 0
            xo = x1 - ofs * (y1 - y0) / L
            yo = y1 + ofs * (x1 - x0) / L
            Return L
        End Function

        ''' <summary>
        ''' 点1-点2 を通る直線と点3-点4 を通る直線の交点を (xo,yo) に返す。平行なら (xo,yo) はそのまま。
        ''' </summary>
        Public Sub funCal_ktn(ByVal x1 As Double, ByVal y1 As Double, ByVal x2 As Double, ByVal y2 As Double,
                              ByVal x3 As Double, ByVal y3 As Double, ByVal x4 As Double, ByVal y4 As Double,
                              ByRef xo As Double, ByRef yo As Double)
            Dim d As Double = (x2 - x1) * (y4 - y3) - (y2 - y1) * (x4 - x3)
            If d = 0 Then Exit Sub
            Dim t As Double = ((x3 - x1) * (y4 - y3) - (y3 - y1) * (x4 - x3)) / d
            xo = x1 + t * (x2 - x1)
            yo = y1 + t * (y2 - y1)
        End Sub

        ''' <summary>
        ''' 直線 y = a1·x + b1 と y = a2·x + b2 の交点を求める。交点の x が xmin と xmax の間（両端含む）に
        ''' あれば NodeX, NodeY に入れて 1 を返し、平行か範囲外なら 0 を返す。
        ''' </summary>
        Public Function CalNode(ByVal a1 As Double, ByVal b1 As Double, ByVal a2 As Double, ByVal b2 As Double,
                                ByVal xmin As Double, ByVal xmax As Double) As Integer
            If a1 = a2 Then Return 0
            Dim x As Double = (b2 - b1) / (a1 - a2)
            If x < Math.Min(xmin, xmax) OrElse x > Math.Max(xmin, xmax) Then Return 0
            NodeX = x
            NodeY = a1 * x + b1
            Return 1
        End Function

    End Module

    Public Class CAL_COMMON

        ''' <summary>照査結果。照査しない(UNNOCAL)と合格(COMPLETE)は 0、部材不足(BUZAIGEN)は 1。</summary>
        Public Enum RESULTTYPE
            UNNOCAL = 0
            COMPLETE = 0
            BUZAIGEN = 1
        End Enum

        ''' <summary>判定。nn = 合格、buzaigen = 部材不足。</summary>
        Public Enum judge
            nn = 0
            buzaigen = 1
        End Enum

        ''' <summary>疲労の応力の組（Srms / Srss の値）。</summary>
        Public Enum number
            nashi_m = 0
            toten_m = 1
            nashi_han = 2
            tentoku_han = 3
        End Enum

    End Class

    ''' <summary>設計法（Khn.S_Sekkei）。KENTIKU = 0（許容応力度法）、TIKU = 1。</summary>
    Public Enum SEKKEI
        KENTIKU = 0
        TIKU = 1
    End Enum

    ''' <summary>桁丸めの単位。ICHI = 1（Set_PdKetaMarume の単位 1.0）。</summary>
    Public Enum DATANMBR
        ICHI = 1
    End Enum

End Namespace
