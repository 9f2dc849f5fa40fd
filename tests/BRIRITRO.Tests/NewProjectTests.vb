Imports System.Reflection

''' <summary>
''' A new project whose piles are typed on tab 0: the beams, slabs and per-pile tables follow the
''' typed layout (frmM_JbkHri.Set_Knt_Pos), the tabs open and keep what is typed, and the project
''' saves and reopens. Tab 6 is left out of the tours: ForceAndSchematicTabTests opens it.
''' </summary>
Public Class NewProjectTests

    Private Shared Sub Invoke(ByVal Frm As Object, ByVal Name As String, ByVal e As EventArgs, Optional ByVal Sender As Object = Nothing)
        Frm.GetType().GetMethod(Name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Frm, {If(Sender, Frm), e})
    End Sub

    ' n0 × n1 piles with the slab and beam design on, as a new user types them.
    Private Shared Function Start_Typed(ByVal n0 As Integer, ByVal n1 As Integer) As frmMain
        Dim Main As frmMain = TestEnv.Start()
        Main.Chk_gm0000.Checked = True : Main.Chk_gm0001.Checked = True
        TestEnv.Set_Piles(Main, n0, n1)
        Return Main
    End Function

    ' Every input tab but 6, each opened by its tool button and left for the next, then tab 0.
    Private Shared Sub Tour(ByVal Main As frmMain)
        For t As Integer = 1 To 11
            If t <> 6 Then Main.ToolBt(t).Checked = True
        Next
        Main.ToolBt(0).Checked = True
    End Sub

    <Fact>
    Public Sub TypedPiles_SetUpBeamsSlabsAndPerPileTables_AndEveryTabOpens()
        Dim Main As frmMain = Start_Typed(4, 3)

        ' 法線平行方向の梁は 4 支点、法線直角方向の梁は 3 支点
        Assert.Equal({4, 4, 3, 3}, Blgdata.Num)
        Assert.Equal(4 * 3 - 1, Blgdata.JBK.RC(0).Hr.Length)
        Assert.Equal(3 * 2 - 1, HRNm(2).p.Length)
        Assert.Equal(3, Blgdata.Cal.KNHT(0))
        Assert.Equal(4, Blgdata.Cal.KSHH.GetUpperBound(1))
        Assert.Equal(3, Blgdata.GPw.yHH)
        Assert.Equal(2, Blgdata.GPw.yHT)
        Assert.True(Draw_BK.FBD.Np > 0)

        ' Leaving tab 8 compares the piles with the blank project's (no piles).
        Tour(Main)
    End Sub

    ' Corner slabs (codes 0 not checked, 1 four edges fixed, 2 and 3 three edges fixed, 4
    ' cantilever), by the file readers' routine and then by tab 2's: only codes 2 and 3 have
    ' free-edge lengths, as the slab editor gives them, and an unchecked corner has ratio 0.
    <Fact>
    Public Sub CornerSlabs_FreeEdgesOnlyWhenThreeEdgesAreFixed()
        Start_Typed(4, 3)
        For Each Build As Action In {Sub() Set_Shoban.Set_Shoban_Data_Gkk_GK1234(0, 0.3, 0.3, 0.3, 0.3, 0, 3, 1, 4),
                                     Sub() Set_Shoban.Set_Shoban_Data_Gkk(0, 0.3, 0.3, 0.3, 0.3)}
            Build()
            With Blgdata.JBK
                Assert.Equal(0.0, .FBgk(0).mdR)
                Assert.Equal({.FBgk(1).llx, .FBgk(1).lly}, {.FBgk(1).hn3, .FBgk(1).hnF})
                Assert.Equal({0.0, 0.0, 0.0, 0.0}, {.FBgk(2).hn3, .FBgk(2).hnF, .FBgk(3).hn3, .FBgk(3).hnF})
            End With
        Next
    End Sub

    <Fact>
    Public Sub ChangedCounts_KeepWhatWasTypedOnTheTabs()
        Dim Main As frmMain = Start_Typed(4, 3)

        Type_Slab_And_Beam(Main)
        Main.Txt_Pil(0).Text = "5" : Main.Set_KuiCount_Data(0)
        Main.Txt_Pil(1).Text = "4" : Main.Set_KuiCount_Data(1)
        Tour(Main)

        Assert.Equal({5, 5, 4, 4}, Blgdata.Num)
        Assert.Equal(5, Blgdata.Cal.KNHH(1))
        Assert.Equal(4, Blgdata.GPw.yHH)
        Assert_Slab_And_Beam(Main)
    End Sub

    ' Piles of one direction cut to 1 and then to none: the project still saves, and its
    ' snapshot has no rows for the beams of that direction.
    <Fact>
    Public Sub PilesCutToNone_TheProjectStillSaves()
        Dim Main As frmMain = Start_Typed(4, 3)
        Dim Fn As String = Path.Combine(Path.GetTempPath(), "NewProjectTests_NoPiles_RC3_Data.txt")
        Try
            Main.ChkRCJData() : SaveFileAs(Fn, 0)
            Main.Txt_Pil(0).Text = "1" : Main.Set_KuiCount_Data(0)
            Main.Txt_Pil(0).Text = "0" : Main.Set_KuiCount_Data(0)
            ' The beam positions are set again (as a change of the slab edges on tab 2 does).
            BRIRITRO.My.MyProject.Forms.frmM_JbkHri.Set_Knt_Pos()
            Assert.Equal(0, Blgdata.Num(0))
            Main.ChkRCJData() : SaveFileAs(Fn, 0)
            Assert.Null(Chk_Blg.JBK.RC(0).Hr)
        Finally
            File.Delete(Fn)
        End Try
    End Sub

    <Fact>
    Public Sub WithTab8Shown_SaveCloseNewAndOpenWork_AndGiveBackTheValues()
        Dim Main As frmMain = Start_Typed(4, 3)
        Dim Rcz As String = Path.Combine(Path.GetTempPath(), "NewProjectTests.rcz")
        Dim Old_Recent() As String = Keep_Recent(ThisKey, "RecentFile")
        Dim Old_State As File_IO.FormState = FState
        Try
            Type_Slab_And_Beam(Main)
            Blgdata.Cal.KSHH(1, 3) = 2.5 : Blgdata.GPw.PYht(0, 1) = 1.25
            Main.ToolBt(8).Checked = True

            Main.ChkRCJData()
            File_SaveData(Rcz, 1, 0)
            Dim e As New FormClosingEventArgs(CloseReason.UserClosing, False)
            Environment.SetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER", "Cancel")
            Invoke(Main, "frmMain_FormClosing", e)
            Environment.SetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER", "No")
            Invoke(Main, "MenuItem_New_Click", EventArgs.Empty)
            Assert.Equal(0, Blgdata.Num(0))
            Main.ToolBt(8).Checked = True
            File_IO.File_Open(1, Rcz) : Main.Set_FileOpen_Form(0)

            Assert.Equal({4, 4, 3, 3}, Blgdata.Num)
            Assert.Equal(2.5, Blgdata.Cal.KSHH(1, 3))
            Assert.Equal(1.25, Blgdata.GPw.PYht(0, 1))
            Assert_Slab_And_Beam(Main)
        Finally
            Environment.SetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER", Nothing)
            Put_Recent(ThisKey, "RecentFile", Old_Recent) : GetRecentFile()
            File.Delete(Rcz) : File.Delete(Path.ChangeExtension(Rcz, ".ifmd"))
            FState = Old_State
        End Try
    End Sub

    <Fact>
    Public Sub PileNumberAndUpliftDialogs_ListARowPerPileRowAndSpan()
        Dim Main As frmMain = Start_Typed(4, 3)
        Dim Cal As frmM_CalJkn = BRIRITRO.My.MyProject.Forms.frmM_CalJkn
        Dim Rows As New List(Of Integer)
        ' While each modal dialog is up: count its shown rows, type into the last one, press OK
        ' (a dialog seen twice is closed, so the test cannot hang).
        Dim Seen As New List(Of Form)
        Dim Tmr As New Timer With {.Interval = 100}
        AddHandler Tmr.Tick,
            Sub()
                For Each Frm As Form In Application.OpenForms
                    If Not Frm.Visible OrElse Not (TypeOf Frm Is frmKuiNum OrElse TypeOf Frm Is frmPYat) Then Continue For
                    If Seen.Contains(Frm) Then Frm.Close() : Return
                    Seen.Add(Frm)
                    Dim Grid As DataGridView = If(TypeOf Frm Is frmKuiNum, CType(Frm, frmKuiNum).GridofKuiNum, CType(Frm, frmPYat).GridofPYat02)
                    Dim n As Integer = Grid.Rows.Cast(Of DataGridViewRow).Count(Function(r) r.Visible)
                    Rows.Add(n)
                    If n > 0 Then Grid.Rows(n - 1).Cells(0).Value = "1.500"
                    CType(Frm.Controls.Find("Bt_OK", True)(0), Button).PerformClick()
                    Return
                Next
            End Sub
        Tmr.Start()
        Try
            Main.ToolBt(8).Checked = True
            Invoke(Cal, "Btn_gm0800_Click", EventArgs.Empty, Cal.Btn_gm0802)
            Invoke(BRIRITRO.My.MyProject.Forms.frmM_OthGyk, "Btn_gm0600_Click", EventArgs.Empty)
        Finally
            Tmr.Dispose()
            Main.Enabled = True
        End Try

        ' 法線直角方向1: one row per pile of the row (3), and 2 spans of that beam
        Assert.Equal({3, 2}, Rows)
        Assert.Equal(1.5, Blgdata.Cal.KSHT(0, 2))
        Assert.Equal(1.5, Blgdata.GPw.PYht(0, 1))
    End Sub

    ' .pr2 and .pir written in their readers' line order (tests/BRIRITRO.Tests/Data): 3 × 2 piles,
    ' the first and last pile rows on the deck's edges, so the end slabs there have no length.
    <Theory>
    <InlineData("Deck.pr2")>
    <InlineData("Deck.pir")>
    Public Sub Import_HoldsBeamsAndSlabs(ByVal Name As String)
        Dim Main As frmMain = TestEnv.Start()
        Dim Old_Recent() As String = Keep_Recent(ThisKey_Imp, "RecentImpFile")
        Try
            File_Open_Import(1, Path.Combine(Path.GetDirectoryName(GetType(NewProjectTests).Assembly.Location), "Data", Name))
            Main.Set_FileOpen_Form(1)

            Assert.EndsWith("Deck", Main.Text)
            Assert.Equal({3, 3, 2, 2}, Blgdata.Num)
            Assert.Equal(1.3, Blgdata.GPw.PYht(0, 1))
            Main.ToolBt(2).Checked = True
            Assert.True(BRIRITRO.My.MyProject.Forms.frmM_JbkFlr.Cmb_gm0200.Items.Count > 0)
            Main.ToolBt(4).Checked = True
            Assert.Equal(5.0 - 3.5 - 0.1, Blgdata.JBK.RC(0).H(0), 6)
        Finally
            Put_Recent(ThisKey_Imp, "RecentImpFile", Old_Recent) : GetRecentFile_Imp()
        End Try
    End Sub

    ' A .pr2 with a single pile in a row is refused: the program goes back to a new project.
    <Fact>
    Public Sub Import_SinglePileRow_IsRefusedAndGivesANewProject()
        Dim Main As frmMain = TestEnv.Start()
        Dim Old_Recent() As String = Keep_Recent(ThisKey_Imp, "RecentImpFile")
        Dim F As String = Path.Combine(Path.GetTempPath(), "NewProjectTests_OnePile.pr2")
        Dim Sjis As Text.Encoding = Text.Encoding.GetEncoding(932)
        Dim L() As String = File.ReadAllLines(Path.Combine(Path.GetDirectoryName(GetType(NewProjectTests).Assembly.Location), "Data", "Deck.pr2"), Sjis)
        L(58) = L(58).Replace("          2 ", "          1 ")   ' $KuiCount(1)
        File.WriteAllLines(F, L, Sjis)
        Environment.SetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER", "Ok")
        Try
            File_Open_Import(1, F)

            Assert.Equal(rcj_newName, Main.Text)
            Assert.Equal(0.0, Blgdata.Kihon.B_Length)
        Finally
            Environment.SetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER", Nothing)
            Put_Recent(ThisKey_Imp, "RecentImpFile", Old_Recent) : GetRecentFile_Imp()
            File.Delete(F)
        End Try
    End Sub

    ' The recent-file list in the shared registry, items 1 to 4, kept and put back.
    Private Shared Function Keep_Recent(ByVal Key As String, ByVal Item As String) As String()
        Return Enumerable.Range(0, 5).Select(Function(i) GetSetting(ThisApp, Key, Item & i)).ToArray()
    End Function

    Private Shared Sub Put_Recent(ByVal Key As String, ByVal Item As String, ByVal Old() As String)
        For i As Integer = 1 To 4
            If Old(i) <> "" Then
                SaveSetting(ThisApp, Key, Item & i, Old(i))
            ElseIf GetSetting(ThisApp, Key, Item & i) <> "" Then
                DeleteSetting(ThisApp, Key, Item & i)
            End If
        Next
    End Sub

    ' Tab 2: the first beam width and the first slab's 衝撃係数; tab 4: the first section of
    ' 法線平行方向1 and the cover of its first support.
    Private Shared Sub Type_Slab_And_Beam(ByVal Main As frmMain)
        Dim Flr As frmM_JbkFlr = BRIRITRO.My.MyProject.Forms.frmM_JbkFlr
        Dim HrB As frmM_JbkHriB = BRIRITRO.My.MyProject.Forms.frmM_JbkHri.FrmHrB(0)
        Main.ToolBt(2).Checked = True
        Flr.GridofJBKSun0.Rows(0).Cells(0).Value = "0.800"
        Flr.Tab_C002.SelectedIndex = 2
        Flr.Cmb_gm0200.SelectedIndex = 0
        Flr.Txt_gm0213.Text = "1.5"
        Main.ToolBt(4).Checked = True
        HrB.GridofRCJBK_Sun00.Rows(0).Cells(0).Value = "20.000"
        HrB.GridofRCJBK_Sun00.Rows(0).Cells(1).Value = "1.200"
        HrB.GridofRCJBK_Sun00.Rows(0).Cells(2).Value = "0.800"
        HrB.Txt_gm0310.Text = "0.150"
        Main.ToolBt(0).Checked = True
    End Sub

    Private Shared Sub Assert_Slab_And_Beam(ByVal Main As frmMain)
        Dim Flr As frmM_JbkFlr = BRIRITRO.My.MyProject.Forms.frmM_JbkFlr
        Dim HrB As frmM_JbkHriB = BRIRITRO.My.MyProject.Forms.frmM_JbkHri.FrmHrB(0)
        Main.ToolBt(2).Checked = True
        Flr.Tab_C002.SelectedIndex = 0
        Assert.Equal("0.800", Flr.GridofJBKSun0.Rows(0).Cells(0).Value)
        Flr.Tab_C002.SelectedIndex = 2
        Flr.Cmb_gm0200.SelectedIndex = 0
        Assert.Equal("1.5", Flr.Txt_gm0213.Text)
        Main.ToolBt(4).Checked = True
        Assert.Equal("1.200", HrB.GridofRCJBK_Sun00.Rows(0).Cells(1).Value)
        Assert.Equal("0.150", HrB.Txt_gm0310.Text)
        Main.ToolBt(0).Checked = True
    End Sub

End Class
