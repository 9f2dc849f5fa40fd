' RCFileCreate.exe(計算結果ファイルの保管と復元)の代わり。本当の処理をする。
' File_IO.ProgramFolderFiles.vb Run_RCFileCreate が CAL_FILE("Cal_RCj3" / 作業フォルダ RCJ_CPATH / n / S_Sekkei)を
' 書いてから、カレントディレクトリ RCJ_PATH で起動して終わるまで待つ。
'   n = 0  : 計算の結果ファイル(RCJ_PATH の *.csv と RCJ_WIN_SI.CAL)を RCJ_CPATH の Cal_RCj3.* に納め、
'            .rcz プロジェクト(RCJ_CPATH の zip)と一緒に保存されるようにする。
'   n ≠ 0 : Cal_RCj3.* から結果ファイルを RCJ_PATH に戻す(結果表示と印刷が読む。呼び出し元は先に
'            *.csv を、その呼び出し元は RCJ_WIN_SI.CAL を消している)。
' Cal_RCj3.RCL に共通の結果(RCJ_WIN_SI.CAL、Cal_Shgn.csv、SW_EDT_HR.csv、FBp_Data.csv、HRp_Data?.csv)、
' Cal_RCj3.Kyy(S_Sekkei = 0: 許容応力度法)/ Cal_RCj3.Gnk(限界状態設計法)にその設計法の結果
' (FB_Ky_Data.csv、HR_Ky_Data?.csv / FB_Gk_Data.csv、HR_Gk_Data?.csv)を納める。どちらも、ファイルごとに
' 「*名前,行数」の行とその行数の本文の行を並べたテキスト(Shift-JIS)。
Imports System.IO
Imports System.Text

Module RCFileCreate

    Private ReadOnly SJIS As Encoding = Encoding.GetEncoding(932)

    Sub Main()
        Dim Cal() As String = File.ReadAllLines("CAL_FILE", SJIS)
        ' 納め先は RCJ_CPATH(末尾に区切りを持つ)& "Cal_RCj3" & "."
        Dim Pack As String = Cal(1) & Cal(0) & "."
        Dim n As Integer = CInt(Val(Cal(2)))
        Dim Sekkei As String = If(Val(Cal(3)) = 0, "Kyy", "Gnk")

        If n = 0 Then
            Dim Common As New List(Of String)
            Dim Design As New List(Of String)
            If File.Exists("RCJ_WIN_SI.CAL") Then Common.Add("RCJ_WIN_SI.CAL")
            For Each f As String In Directory.GetFiles(".", "*.csv").Select(Function(x) Path.GetFileName(x)).OrderBy(Function(x) x)
                If f.Contains("_Ky_") Or f.Contains("_Gk_") Then Design.Add(f) Else Common.Add(f)
            Next
            Save_Pack(Pack & "RCL", Common)
            Save_Pack(Pack & Sekkei, Design)
            ' 別の設計法の結果は前の計算のものなので残さない
            File.Delete(Pack & If(Sekkei = "Kyy", "Gnk", "Kyy"))
        Else
            Load_Pack(Pack & "RCL")
            Load_Pack(Pack & Sekkei)
        End If
    End Sub

    ''' <summary>ファイル Names(RCJ_PATH)を 1 つのテキスト PackName に納める。</summary>
    Private Sub Save_Pack(ByVal PackName As String, ByVal Names As List(Of String))
        Dim Lines As New List(Of String)
        For Each f As String In Names
            Dim Body() As String = File.ReadAllLines(f, SJIS)
            Lines.Add("*" & f & "," & Body.Length)
            Lines.AddRange(Body)
        Next
        File.WriteAllLines(PackName, Lines, SJIS)
    End Sub

    ''' <summary>PackName に納めたファイルを RCJ_PATH に書き戻す。PackName が無ければ何もしない。</summary>
    Private Sub Load_Pack(ByVal PackName As String)
        If Not File.Exists(PackName) Then Exit Sub
        Dim Lines() As String = File.ReadAllLines(PackName, SJIS)
        Dim i As Integer = 0
        ' 「*名前,行数」で始まらない行(この書式でないファイル)に来たら終わる
        Do While i < Lines.Length AndAlso Lines(i).StartsWith("*") AndAlso Lines(i).Contains(",")
            Dim p As Integer = Lines(i).LastIndexOf(",")
            Dim f As String = Lines(i).Substring(1, p - 1)
            Dim Cnt As Integer = CInt(Val(Lines(i).Substring(p + 1)))
            File.WriteAllLines(f, Lines.Skip(i + 1).Take(Cnt), SJIS)
            i += 1 + Cnt
        Loop
    End Sub

End Module
