''' <summary>
''' バージョン情報（モーダル）。製品名とバージョン SysVer.SYSTEM_VER を表示する。
''' </summary>
Public Class frmAbout

    Private Sub frmAbout_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The name is a literal here, not read from System_Name.
        Me.LblSysName.Text = "RC横桟橋上部工3"
        Me.LblVersion.Text = "バージョン" & SysVer.SYSTEM_VER
    End Sub
End Class
