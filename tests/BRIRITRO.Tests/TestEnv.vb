''' <summary>
''' Starts the program for the tests as My.MyApplication does: the start-up globals, then the main
''' form (the program's default instance), shown so that its Load opens the blank new project;
''' later calls open a new blank project again, so no test sees what another left.
''' xunit.runner.json keeps every test on one thread, because the default form instances are
''' per thread.
''' </summary>
Friend Module TestEnv

    Function Start() As frmMain
        If RCJ_PATH = "" Then
            ' A fresh install: no work files left by an earlier run.
            Dim Dir As String = Path.GetDirectoryName(GetType(frmMain).Assembly.Location)
            If Directory.Exists(Path.Combine(Dir, "RCJ_C")) Then Directory.Delete(Path.Combine(Dir, "RCJ_C"), True)
            File.Delete(Path.Combine(Dir, "ZIPData.zip"))
            BRIRITRO.My.MyApplication.Set_Start_Path(Dir)
        End If
        Dim Main As frmMain = BRIRITRO.My.MyProject.Forms.frmMain
        If Not Main.Visible Then
            Main.Show()
            Application.DoEvents()
        Else
            ' Every test begins with the blank new project, as the File menu's New gives it.
            ' What a test left on the tabs is not read back.
            FState.Dirty = 0
            Array.Clear(Main.ToolBL, 0, Main.ToolBL.Length)
            ' New compares the work folder with the last packed project and may ask to save: No.
            Dim Answer As String = Environment.GetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER")
            Environment.SetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER", "No")
            GetType(frmMain).GetMethod("MenuItem_New_Click", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Main, {Main, EventArgs.Empty})
            Environment.SetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER", Answer)
        End If
        Return Main
    End Function

    ''' <summary>A 20 m x 10 m deck with n0 x n1 piles, typed on tab 0 as the user does.</summary>
    Sub Set_Piles(ByVal Main As frmMain, ByVal n0 As Integer, ByVal n1 As Integer)
        Main.Txt_gm00(1).Text = "20" : Main.Txt_gm00(2).Text = "10"
        Main.Txt_Pil(0).Text = n0.ToString : Main.Set_KuiCount_Data(0)
        Main.Txt_Pil(1).Text = n1.ToString : Main.Set_KuiCount_Data(1)
    End Sub
End Module
