' プラットフォームの代わり: Windows の ChDrive と、shell32/ntdll/user32 の ShellExecute、FindExecutable、
' RtlGetVersion、GetDesktopWindow の Declare の代わりにプログラムへ組み込むスタブ(Windows 以外でも動く)。
Imports System.IO
Imports System.Text

''' <summary>
''' Unlike the Windows ShellExecute, this one ignores lpOperation, lpDirectory and nShowCmd, and
''' xdg-open is not passed lpParameters.
''' </summary>
Module Platform

    ''' <summary>ドライブ文字のあるパスの時だけドライブを変える(ドライブの無いパスでは何もしない)。</summary>
    Public Sub ChDrive(ByVal Drive As String)
        If Len(Drive) >= 2 AndAlso Mid(Drive, 2, 1) = ":" Then Microsoft.VisualBasic.FileSystem.ChDrive(Drive)
    End Sub

    ''' <summary>ShellExecute の親ウィンドウ(デスクトップ)。ハンドルは使わないので 0。</summary>
    Public Function GetDesktopWindow() As Integer
        Return 0
    End Function

    ''' <summary>
    ''' ファイルや URL をデスクトップの既定のアプリケーションで開く。Windows と同じく成功で 32 より大きい値、
    ''' 開くアプリケーションが無ければ 31(SE_ERR_NOASSOC)、ファイルが無ければ 2 を返す。
    ''' </summary>
    Public Function ShellExecute(ByVal hWnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
        If InStr(lpFile, "://") = 0 AndAlso Not File.Exists(lpFile) Then Return 2
        Dim Opener As String = Find_Opener()
        If Opener = "" Then Return 31
        Try
            If Opener = "*" Then
                Process.Start(New ProcessStartInfo(lpFile, lpParameters) With {.UseShellExecute = True})
            Else
                Process.Start(Opener, """" & lpFile & """")
            End If
            Return 42
        Catch ex As Exception
            Return 31
        End Try
    End Function

    ''' <summary>
    ''' ファイルを開くアプリケーションを lpResult に入れる。成功で 32 より大きい値、ファイルが無ければ 2、
    ''' 開くアプリケーションが無ければ 31 を返す。
    ''' </summary>
    Public Function FindExecutable(ByVal lpFile As String, ByVal lpDirectory As String, ByVal lpResult As StringBuilder) As Integer
        If Not File.Exists(lpFile) Then Return 2
        Dim Opener As String = Find_Opener()
        ' On Windows this always returns 31, whereas the Windows FindExecutable would name the
        ' associated program.
        If Opener = "" Or Opener = "*" Then Return 31
        lpResult.Append(Opener)
        Return 42
    End Function

    ''' <summary>Windows の版を返す API。Windows ではないので失敗(0 以外)を返す。</summary>
    Public Function RtlGetVersion(ByRef lpVersionInformation As OS_Check.OSVERSIONINFOEX) As Integer
        Return -1
    End Function

    ' Windows ではシェル("*")、それ以外では PATH にある xdg-open。どちらも無ければ ""。
    Private Function Find_Opener() As String
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then Return "*"
        For Each Dir As String In Split(Environment.GetEnvironmentVariable("PATH") & "", ":")
            If Dir <> "" AndAlso File.Exists(Path.Combine(Dir, "xdg-open")) Then Return Path.Combine(Dir, "xdg-open")
        Next
        Return ""
    End Function
End Module
