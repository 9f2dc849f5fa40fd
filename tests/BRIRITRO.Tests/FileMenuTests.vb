''' <summary>
''' The File menu (frmMain.MenuCommands.vb, File_IO.vb): the recent files and recent imports, the title of a
''' saved project, and the help links (Msg_Lst.Set_HelpName) that the ヘルプ buttons and the error
''' window hand the opener. The recent lists live in Mono's registry, which other programs share:
''' each test keeps the values it touches and puts them back.
''' </summary>
Public Class FileMenuTests

    ' 節 Section の値 Name1..Name4 を Values にする(無いものは消す)
    Private Shared Sub Set_Recent(ByVal Section As String, ByVal Name As String, ByVal ParamArray Values() As String)
        For n As Integer = 1 To 4
            If n <= Values.Length AndAlso Values(n - 1) <> "" Then
                SaveSetting(ThisApp, Section, Name & n, Values(n - 1))
            ElseIf GetSetting(ThisApp, Section, Name & n) <> "" Then
                DeleteSetting(ThisApp, Section, Name & n)
            End If
        Next
    End Sub

    Private Shared Function Get_Recent(ByVal Section As String, ByVal Name As String) As String()
        Return Enumerable.Range(1, 4).Select(Function(n) GetSetting(ThisApp, Section, Name & n)).ToArray()
    End Function

    ' メニューに出ている項目(上から)
    Private Shared Function Shown(ByVal Items() As ToolStripMenuItem) As String()
        Return Items.Where(Function(m) m.Available).Select(Function(m) m.Text).ToArray()
    End Function

    ' frmMain の File メニューの項目を押す(メッセージには答え Reply が決まっている)
    Private Shared Sub Click(ByVal Main As frmMain, ByVal Handler As String, ByVal Item As ToolStripMenuItem, Optional ByVal Reply As String = "No")
        Dim Answer As String = Environment.GetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER")
        Environment.SetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER", Reply)
        Try
            GetType(frmMain).GetMethod(Handler, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Main, {Item, EventArgs.Empty})
        Finally
            Environment.SetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER", Answer)
        End Try
    End Sub

    ' 二つの一覧(ファイルと取込)を控えて空にし、Body の後で元に戻す
    Private Shared Sub With_Empty_Lists(ByVal Body As Action)
        Dim OldF() As String = Get_Recent(ThisKey, "RecentFile")
        Dim OldI() As String = Get_Recent(ThisKey_Imp, "RecentImpFile")
        Try
            Set_Recent(ThisKey, "RecentFile") : Set_Recent(ThisKey_Imp, "RecentImpFile")
            GetRecentFile() : GetRecentFile_Imp()
            Body()
        Finally
            Set_Recent(ThisKey, "RecentFile", OldF) : Set_Recent(ThisKey_Imp, "RecentImpFile", OldI)
            GetRecentFile() : GetRecentFile_Imp()
        End Try
    End Sub

    <Fact>
    Public Sub ThreeSavedProjectsAreListedNewestFirstAndEachOpens()
        Dim Main As frmMain = TestEnv.Start()
        Dim Dir As String = Path.Combine(Path.GetTempPath(), "FileMenuTests")
        Dim R() As String = {"R1", "R2", "R3"}.Select(Function(n) Path.Combine(Dir, n & ".rcz")).ToArray()
        Directory.CreateDirectory(Dir)
        Try
            With_Empty_Lists(
                Sub()
                    ' Save As of three projects, as File_SaveAs hands them on.
                    For Each f As String In R
                        File_SaveData(f, 1, 1)
                    Next
                    Assert.Equal(frmMainName & "R3", Main.Text)
                    Assert.Equal(Dir & "/", RCJ_FPath)
                    Assert.Equal({R(2), R(1), R(0)}, Shown(RecentFile))

                    ' The last item, opened three times, comes to the top each time.
                    For Each i As Integer In {0, 1, 2}
                        Click(Main, "MenuItem_RecentFile_Click", RecentFile(3))
                        Assert.Equal(frmMainName & "R" & i + 1, Main.Text)
                        Assert.Equal(R(i), RecentFile(1).Text)
                    Next
                    Assert.Equal({R(2), R(1), R(0), ""}, Get_Recent(ThisKey, "RecentFile"))
                    Assert.Equal({R(2), R(1), R(0)}, Shown(RecentFile))
                End Sub)
        Finally
            Directory.Delete(Dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub OpeningAMissingRecentFileOrImportRemovesExactlyThatOne()
        Dim Main As frmMain = TestEnv.Start()
        Dim Gone As String = Path.Combine(Path.GetTempPath(), "FileMenuTests_gone")
        With_Empty_Lists(
            Sub()
                Set_Recent(ThisKey, "RecentFile", Gone & "A.rcz", Gone & "B.rcz", Gone & "C.rcz")
                GetRecentFile()
                Click(Main, "MenuItem_RecentFile_Click", RecentFile(2))
                Assert.Equal({Gone & "A.rcz", Gone & "C.rcz", "", ""}, Get_Recent(ThisKey, "RecentFile"))
                Assert.Equal({Gone & "A.rcz", Gone & "C.rcz"}, Shown(RecentFile))

                Set_Recent(ThisKey_Imp, "RecentImpFile", Gone & "A.prz", Gone & "B.prz", Gone & "C.prz")
                GetRecentFile_Imp()
                Click(Main, "MenuItem_ImportRecentFile_Click", RecentImpFile(2))
                Assert.Equal({Gone & "A.prz", Gone & "C.prz", "", ""}, Get_Recent(ThisKey_Imp, "RecentImpFile"))
                Assert.Equal({Gone & "A.prz", Gone & "C.prz"}, Shown(RecentImpFile))
                ' Down to the last one, which then leaves the menu too.
                Click(Main, "MenuItem_ImportRecentFile_Click", RecentImpFile(1))
                Click(Main, "MenuItem_ImportRecentFile_Click", RecentImpFile(1))
                Assert.Empty(Shown(RecentImpFile))
            End Sub)
    End Sub

    ' 開くもの(受け取った引数をファイルに書くスクリプト)に Click が渡した URL
    Private Shared Function Handed_Url(ByVal Click As Action) As Uri
        Dim Handed As String = HlpEXE & ".txt"
        File.Delete(Handed)
        Click()
        Dim Limit As Date = Now.AddSeconds(20)
        Do Until File.Exists(Handed) OrElse Now > Limit
            Threading.Thread.Sleep(50)
        Loop
        Return New Uri(File.ReadAllText(Handed))
    End Function

    <Fact>
    Public Sub HelpButtonAndErrorLinkHandTheOpenerAPdfFileUrlWithItsPage()
        TestEnv.Start()
        Dim Old As String = HlpEXE
        HlpEXE = Path.Combine(Path.GetTempPath(), "FileMenuTests_opener")
        File.WriteAllText(HlpEXE, "#!/bin/sh" & vbLf & "printf '%s' ""$@"" > ""$0.tmp"" && mv ""$0.tmp"" ""$0.txt""" & vbLf)
        Process.Start("chmod", "+x " & HlpEXE).WaitForExit()
        Try
            ' frmM_EksJkn's ヘルプ button: HlpNm(10, 0), the manual at page 82.
            Dim Eks As frmM_EksJkn = BRIRITRO.My.MyProject.Forms.frmM_EksJkn
            Dim Url As Uri = Handed_Url(Sub() GetType(frmM_EksJkn).GetMethod("Bt_Help_Click", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Eks, {Eks.Bt_Help100, EventArgs.Empty}))
            Assert.True(Url.IsFile)
            Assert.Equal(Path.Combine(RCJ_PATH, "操作説明.pdf"), Url.LocalPath)
            Assert.True(File.Exists(Url.LocalPath))
            Assert.Equal("#page=82", Url.Fragment)

            ' The blank project chooses neither slab nor beam: error page 8 of the explanations.
            Assert.Equal(1, Chk_Data())
            Dim Er As frmError = BRIRITRO.My.MyProject.Forms.frmError
            Er.Show_Dsp(1)
            Url = Handed_Url(Sub() Er.Btn_Help.PerformClick())
            Er.Close()
            Assert.Equal(Path.Combine(RCJ_PATH, "エラーメッセージ_説明.pdf"), Url.LocalPath)
            Assert.True(File.Exists(Url.LocalPath))
            Assert.Equal("#page=8", Url.Fragment)
        Finally
            HlpEXE = Old
            FER.Ecd.Register_ClearBackColor()
            File.Delete(Path.Combine(Path.GetTempPath(), "FileMenuTests_opener"))
            File.Delete(Path.Combine(Path.GetTempPath(), "FileMenuTests_opener.txt"))
        End Try
    End Sub

    ' ヘルプ → 更新 with an edit not saved: Cancel at the save prompt stops there. The updater is not
    ' started (a stand-in for AutoVerUp.exe notes it if it is), and the edit stays unsaved.
    <Fact>
    Public Sub CancellingTheSavePromptOfUpdateStartsNoUpdater()
        Dim Main As frmMain = TestEnv.Start()
        Dim Name As String = Main.Txt_gm00(0).Text
        Dim Title As String = Main.Text
        Dim Dir As String = Directory.GetCurrentDirectory()     ' 更新 moves to the program folder
        Dim Exe As String = Path.Combine(RCJ_PATH, "AutoVerUp.exe")
        File.Move(Exe, Exe & ".keep")
        File.WriteAllText(Exe, "#!/bin/sh" & vbLf & "touch ""$0.ran""" & vbLf)
        Process.Start("chmod", "+x " & Exe).WaitForExit()
        Try
            If Not Main.ToolBt(0).Checked Then Main.ToolBt(0).Checked = True
            Main.Txt_gm00(0).Text = Name & "変更"
            Click(Main, "MenuItem_Update_Click", Main.MenuItem_Update, "Cancel")
            Assert.False(File.Exists(Exe & ".ran"))
            Assert.Equal(-1, FState.Dirty)
            Assert.Equal(Title, Main.Text)
        Finally
            Directory.SetCurrentDirectory(Dir)
            Main.Txt_gm00(0).Text = Name
            File.Delete(Exe & ".ran") : File.Delete(Exe)
            File.Move(Exe & ".keep", Exe)
        End Try
    End Sub

    ' 開く of an oldest-format .pjr that cannot be read: a message and 1, as the .pj2 reader does, not 0 as
    ' on success. The file is blank (read as 0) but for the version, 2 x 2 piles, two members of each
    ' kind, and the count of bar layers at line 99, of which the reader holds 3 at most.
    <Fact>
    Public Sub APjrFileThatCannotBeReadGivesOne()
        TestEnv.Start()
        Dim F As String = Path.Combine(Path.GetTempPath(), "FileMenuTests_old.pjr")
        Dim Lines() As String = Enumerable.Repeat("", 99).ToArray()
        Lines(0) = "31200" : Lines(54) = "2" : Lines(55) = "2"
        Lines(65) = Space(33) & "2" : Lines(67) = Space(33) & "2"
        Dim Answer As String = Environment.GetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER")
        Environment.SetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER", "OK")
        Try
            ' 3 layers: the same file loads.
            Lines(98) = "3" : File.WriteAllLines(F, Lines)
            Assert.Equal(0, CInt(OpenFileAs_pjr(F)))
            Lines(98) = "4" : File.WriteAllLines(F, Lines)
            Assert.Equal(1, CInt(OpenFileAs_pjr(F)))
        Finally
            Environment.SetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER", Answer)
            File.Delete(F)
            TestEnv.Start()
        End Try
    End Sub

End Class
