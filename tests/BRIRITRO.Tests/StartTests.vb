Imports System.Reflection

''' <summary>
''' The start (My.MyApplication and frmMain's Load), New and closing of the main window.
''' </summary>
Public Class StartTests

    ''' <summary>
    ''' Calls a private instance handler of frmMain by name through reflection, with the form itself
    ''' as sender, as the event would. A wrong name makes GetMethod return Nothing, and the call
    ''' then fails.
    ''' </summary>
    Private Shared Sub Invoke(ByVal Main As frmMain, ByVal Name As String, ByVal e As EventArgs)
        GetType(frmMain).GetMethod(Name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Main, {Main, e})
    End Sub

    <Fact>
    Public Sub StartShowsTheTwelveInputTabsWithTheBlankProject()
        Dim Main As frmMain = TestEnv.Start()

        Assert.Equal(rcj_newName, Main.Text)
        Assert.Equal(12, Main.Tab_gm.Length)
        For i As Integer = 0 To 11
            Assert.Same(Main, Main.Tab_gm(i).Parent)
        Next
        Assert.True(Main.ToolBt(0).Checked)
        Assert.True(Directory.Exists(RCJ_CPATH))
    End Sub

    <Fact>
    Public Sub NewLoadsTheBlankProjectFromNewFileNwp()
        Dim Main As frmMain = TestEnv.Start()
        ' Both values are moved away from what the blank project gives, so the asserts below can
        ' only pass if New reads the file again.
        Blgdata.Kihon.B_Length = 35.5
        Blgdata.Cal.sw_min_TK(0) = 0

        Invoke(Main, "MenuItem_New_Click", EventArgs.Empty)

        Assert.Equal(0.0, Blgdata.Kihon.B_Length)
        ' The rebar lower limit, read after the heading of the calculation conditions.
        Assert.Equal(2, Blgdata.Cal.sw_min_TK(0))
        ' Loading the blank project leaves no unsaved change.
        Assert.Equal(0, FState.Dirty)
    End Sub

    <Fact>
    Public Sub ClosingWithUnsavedChangesAsksAndCancelKeepsTheWindow()
        Dim Main As frmMain = TestEnv.Start()
        ' -1 marks unsaved changes, so closing has to ask.
        FState.Dirty = -1
        Dim e As New FormClosingEventArgs(CloseReason.UserClosing, False)
        Environment.SetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER", "Cancel")
        Try
            Invoke(Main, "frmMain_FormClosing", e)
        Finally
            ' Cleared even if the handler throws, so later message boxes are not answered Cancel.
            Environment.SetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER", Nothing)
        End Try
        Assert.True(e.Cancel)
        Assert.True(Directory.Exists(RCJ_CPATH))
    End Sub
End Class
