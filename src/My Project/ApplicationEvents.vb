Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' frmMain.New が使う共通変数を、frmMain を作る前に設定する。
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' The folder is taken from frmMain's assembly location, not the current directory.
            Call Set_Start_Path(IO.Path.GetDirectoryName(GetType(frmMain).Assembly.Location))
        End Sub

        ''' <summary>
        ''' RCJ_PATH はプログラムのフォルダ、RCJ_CPATH はその下の作業フォルダ RCJ_C\、RCJ_TKDT はデータフォルダ DATA(どちらも無ければ作る)。
        ''' </summary>
        Friend Shared Sub Set_Start_Path(ByVal Path As String)
            RCJ_PATH = Path
            ' RCJ_CPATH ends with a backslash but RCJ_TKDT does not, so code that appends a file
            ' name to RCJ_TKDT must add the separator.
            RCJ_CPATH = RCJ_PATH & "\RCJ_C\"
            RCJ_TKDT = RCJ_PATH & "\DATA"
            ' CreateDirectory leaves an existing folder as it is.
            IO.Directory.CreateDirectory(RCJ_CPATH)
            IO.Directory.CreateDirectory(RCJ_TKDT)
            System_Name = "RC横桟橋上部工3"
            frmMainName = System_Name & " - "
            rcj_newName = frmMainName & "無題"
        End Sub
    End Class
End Namespace
