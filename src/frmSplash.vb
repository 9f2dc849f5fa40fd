''' <summary>
''' Shows the system name and version, centering the name and right-aligning the version 20 pixels
''' in.
''' </summary>
Public Class frmSplash

	Private Sub frmSplash_Load(sender As Object, e As EventArgs) Handles Me.Load
		Me.LblSysName.Text = "RC横桟橋上部工3"
		Me.LblVersion.Text = "バージョン" & SysVer.SYSTEM_VER
		Me.LblSysName.Left = (Me.Width / 2 - Me.LblSysName.Width / 2)
		Me.LblVersion.Left = (Me.Width - Me.LblVersion.Width) - 20
	End Sub
End Class
