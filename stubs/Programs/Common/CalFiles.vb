' 外部プログラム(計算エンジン RCCalFBP/RCCreateData/RCMatrix/RCEffect/RCCalHRP と帳票 RCChkList/
' RCPrint_FB/RCPrint_HR)の代わりが共通に使う、RCJ_PATH(カレントディレクトリ)のファイルの読み書き。
' テキストはすべて Shift-JIS。
Imports System.Globalization
Imports System.IO
Imports System.Text

Friend Module CalFiles

    Friend ReadOnly SJIS As Encoding = Encoding.GetEncoding(932)

    ''' <summary>ファイルの全行。ファイルが無ければ空の配列。</summary>
    Friend Function Read_Lines(ByVal FileName As String) As String()
        If Not File.Exists(FileName) Then Return New String() {}
        Return File.ReadAllLines(FileName, SJIS)
    End Function

    Friend Sub Write_Lines(ByVal FileName As String, ByVal Lines As IEnumerable(Of String))
        File.WriteAllLines(FileName, Lines, SJIS)
    End Sub

    ''' <summary>
    ''' 呼び出し元の Chk_FLG_FILE が読むフラグファイル(1 行、1-11 桁の値 0 = 正常終了)を書く。
    ''' </summary>
    Friend Sub Write_Flag(ByVal FileName As String)
        Write_Lines(FileName, {Col11(0)})
    End Sub

    ''' <summary>11 桁右詰めの値(プログラムの ValToStr(v, "0", 11) と同じ欄)。</summary>
    Friend Function Col11(ByVal v As Integer) As String
        Return String.Format("{0,11}", v)
    End Function

    ''' <summary>値をコンマで区切った csv の 1 行(小数点は "."、プログラムの Val が読める形)。</summary>
    Friend Function Csv(ByVal ParamArray v() As Double) As String
        Return String.Join(",", v.Select(Function(x) x.ToString(CultureInfo.InvariantCulture)))
    End Function

    ''' <summary>計算の CAL_HR_FLG(Save_Cal_Hr_Flg: 1 行目 = 計算する荷重ケース n)の n。</summary>
    Friend Function Read_Case() As Integer
        Dim Lines() As String = Read_Lines("CAL_HR_FLG")
        If Lines.Length = 0 Then Return 0
        Return CInt(Val(Lines(0)))
    End Function

    ''' <summary>
    ''' S_Sekkei(0 = 許容応力度法)で決まる結果ファイル名の部分: "Ky" または "Gk"
    ''' (FB_Ky_Data.csv / FB_Gk_Data.csv、HR_Ky_Data{n}.csv / HR_Gk_Data{n}.csv)。
    ''' </summary>
    Friend Function Sekkei_Name(ByVal S_Sekkei As Double) As String
        If S_Sekkei = 0 Then Return "Ky"
        Return "Gk"
    End Function

    ''' <summary>
    ''' 帳票ファイル *.pdt(VIEWAEC2007 が表示し、印刷が始めに消す)を書く。表題の行、部材の一覧 Members の
    ''' 行の後に、元にした結果ファイルごとにその名前の行と全行を並べる(無いファイルは名前だけ)。Shift-JIS に
    ''' 無い文字は使わない(Mono はその代わりの "?" をファイルの先頭に置く)。
    ''' </summary>
    Friend Sub Write_Report(ByVal PdtName As String, ByVal Title As String, ByVal Members As IEnumerable(Of String), ByVal ParamArray Sources() As String)
        Dim Lines As New List(Of String) From {Title}
        Lines.AddRange(Members)
        For Each Src As String In Sources
            Lines.Add("[" & Src & "]")
            Lines.AddRange(Read_Lines(Src))
        Next
        Write_Lines(PdtName, Lines)
    End Sub

    ''' <summary>
    ''' 計算に渡されるプロジェクトのデータ RCJ_WIN.CAL(File_IO.WriteProjectText.vb SaveFileAs の書式)。1 行目は版、
    ''' 2 行目は名称、以降は 11 桁ずつの値の行で、多くは "$" の後に項目名を持つ。
    ''' </summary>
    Friend Class CalData
        Private ReadOnly Lines() As String

        Friend Sub New(ByVal FileName As String)
            Lines = Read_Lines(FileName)
        End Sub

        ''' <summary>1 行目の版の番号(SYS_VER_NUM)。</summary>
        Friend ReadOnly Property Version As Integer
            Get
                If Lines.Length = 0 Then Return 0
                Return CInt(Val(Lines(0)))
            End Get
        End Property

        ''' <summary>
        ''' "$" の後の項目名が Label で始まる最初の行の番号(From 行目から探す。既定は 3 行目)。無ければ -1。
        ''' </summary>
        Friend Function Find(ByVal Label As String, Optional ByVal From As Integer = 2) As Integer
            For i As Integer = Math.Max(From, 0) To Lines.Length - 1
                Dim p As Integer = InStr(Lines(i), "$")
                If p > 0 AndAlso Mid(Lines(i), p + 1).StartsWith(Label, StringComparison.Ordinal) Then Return i
            Next
            Return -1
        End Function

        ''' <summary>Row 行目(0 から)の文字列。行が無ければ空。</summary>
        Friend Function Line(ByVal Row As Integer) As String
            If Row < 0 OrElse Row >= Lines.Length Then Return ""
            Return Lines(Row)
        End Function

        ''' <summary>
        ''' 杭の位置(m)。Dir 0 = 法線平行方向(延長)、1 = 法線直角方向(幅)。項目「…の杭間隔」の後に杭の
        ''' 列数 + 1 行(File_IO.WriteProjectText.vb: T_Kui(1)～、最後は上部工の端)があり、先頭に上部工の始まり 0 を加える。
        ''' </summary>
        Friend Function Pile_Pos(ByVal Dir As Integer) As List(Of Double)
            Dim Name As String = If(Dir = 0, "法線平行方向", "法線直角方向")
            Dim r As Integer = Find(Name & "の杭間隔")
            Dim P As New List(Of Double) From {0}
            For i As Integer = 1 To CInt(Item(Name & "の杭の列数")) + 1
                P.Add(Fld(r + i, 0))
            Next
            Return P
        End Function

        ''' <summary>
        ''' 床版の荷重(kN/m2): 床版(舗装を含む厚さ Atu、m)の舗装を除いた部分の自重と舗装の自重
        ''' (項目「床版自重」「舗装厚」「舗装自重」)。
        ''' </summary>
        Friend Function Slab_Load(ByVal Atu As Double) As Double
            Dim Hoso As Double = Item("舗装厚")
            Return (Atu - Hoso) * Item("床版自重") + Hoso * Item("舗装自重")
        End Function

        ''' <summary>Row 行目(0 から)の k 番目の値(幅 Width の欄)。行が無ければ 0。</summary>
        Friend Function Fld(ByVal Row As Integer, ByVal k As Integer, Optional ByVal Width As Integer = 11) As Double
            If Row < 0 OrElse Row >= Lines.Length Then Return 0
            Return Val(Mid(Lines(Row), 1 + k * Width, Width))
        End Function

        ''' <summary>項目名 Label の行から Ofs 行後の k 番目の値。項目が無ければ 0。</summary>
        Friend Function Item(ByVal Label As String, Optional ByVal k As Integer = 0, Optional ByVal Ofs As Integer = 0) As Double
            Dim r As Integer = Find(Label)
            If r < 0 Then Return 0
            Return Fld(r + Ofs, k)
        End Function

        ''' <summary>
        ''' 部材 i(0 = 床版、1-4 = 法線平行方向１・２、法線直角方向１・２)の照査の指定を、FBp_Data.csv と
        ''' HRp_Data{n}.csv の 3 行(Eg / Sg,Tg / Hg)にする。版が 55101 より大きければ Sg0-2,Tg0-1 の
        ''' 5 つ、それ以外は Sg1,Sg2,Tg0,Tg1 の 4 つ(Read_FB_Shgn、Read_HR_Shgn と同じ分け方)。
        ''' </summary>
        Friend Function Check_Lines(ByVal i As Integer) As String()
            Dim Eg As Integer = Find("安全性（断面破壊）") + 1 + i
            Dim Sg As Integer = Find("使用性") + 1 + i
            Dim Tg As Integer = Find("耐久性") + 1 + i
            Dim Hg As Integer = Find("安全性（疲労破壊）") + 1 + i
            Dim SgTg As String
            If Version > 55101 Then
                SgTg = Csv(Fld(Sg, 0), Fld(Sg, 1), Fld(Sg, 2), Fld(Tg, 0), Fld(Tg, 1))
            Else
                SgTg = Csv(Fld(Sg, 1), Fld(Sg, 2), Fld(Tg, 0), Fld(Tg, 1))
            End If
            Return {Csv(Fld(Eg, 0), Fld(Eg, 1), Fld(Eg, 2)), SgTg, Csv(Fld(Hg, 0), Fld(Hg, 1))}
        End Function
    End Class

End Module
