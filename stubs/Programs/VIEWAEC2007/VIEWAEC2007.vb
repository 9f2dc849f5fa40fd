' VIEWAEC2007.exe(帳票ビューア)の代わり。印刷(frmMain.MenuCommands.vb MenuItem_Print_Click)が帳票を作った後に
' "/NotEdit /PDTOPEN" で起動し、終わるまで待つ。/PDTOPEN で求められた帳票ファイル(カレントディレクトリ
' RCJ_PATH の *.pdt)の一覧を出す窓を開き、窓を閉じると終わる。
Imports System.IO
Imports System.Windows.Forms

Module VIEWAEC2007

    <STAThread>
    Sub Main(ByVal Args() As String)
        Dim Lst As New ListBox With {.Dock = DockStyle.Fill}
        If Args.Contains("/PDTOPEN", StringComparer.OrdinalIgnoreCase) Then
            Lst.Items.AddRange(Directory.GetFiles(Directory.GetCurrentDirectory, "*.pdt").Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f).ToArray)
        End If
        Dim Frm As New Form With {.Text = "VIEWAEC2007", .Width = 400, .Height = 300}
        Frm.Controls.Add(Lst)
        Application.Run(Frm)
    End Sub

End Module
