Imports System.Reflection

''' <summary>
''' The modal dialogs of the input tabs (frmKuiSun, frmKTKj, frmKuiNum, frmPYat, frmSbnExt), the
''' pile spacing grids of tab 0 and the place of the error list (frmError).
''' </summary>
Public Class DialogTests

    ' Opens a dialog as its caller does and presses one of its buttons inside the modal loop.
    Private Sub Answer(ByVal Dlg As Form, ByVal Btn As String, ByVal Open As Action)
        Dim T As New Timer With {.Interval = 50}
        Dim n As Integer = 0
        AddHandler T.Tick, Sub()
                               n += 1
                               If Dlg.Visible Then
                                   T.Stop()
                                   CType(Dlg.Controls.Find(Btn, True)(0), Button).PerformClick()
                               ElseIf n = 100 Then
                                   ' Never shown: end the modal loop, so that the test fails and
                                   ' does not hang.
                                   T.Stop()
                                   Dlg.Close()
                               End If
                           End Sub
        T.Start()
        Open()
        T.Dispose()
    End Sub

    <Fact>
    Public Sub MainWindowTakesInputAfterOkAndCancelOfEachDialog()
        Dim Main As frmMain = TestEnv.Start()
        TestEnv.Set_Piles(Main, 2, 2)
        Dim F As BRIRITRO.My.MyProject.MyForms = BRIRITRO.My.MyProject.Forms
        Dim DblClick As MethodInfo = GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim Ix As Integer() = {0, 2}
        Dim Lbl As String() = {"法線平行方向１", "法線直角方向１"}
        ' One span in both directions, its beam tables sized as the project readers size them.
        For Each i As Integer In Ix
            Blgdata.Num(i) = 1
            Blgdata.JBK.RC(i).Init_Hr(1, 2)
        Next
        Dim Old As Object() = {TKJ_Index, S_K_Index, Pil_Tab, Pil_Ret}
        For k As Integer = 0 To 1
            Dim Bt As String = If(k = 0, "OK", "Cancel")
            TKJ_Index = Ix(k) : S_K_Index = Ix(k)

            ' The pile grid's double-click opens frmKuiSun and disposes it afterwards.
            Dim Kui As frmKuiSun = F.frmKuiSun
            Answer(Kui, "Btn_" & Bt, Sub() DblClick.Invoke(F.frmM_KuiSun.GridofKuiSun, {New DataGridViewCellEventArgs(0, 0)}))
            Assert.True(Main.Enabled)
            Assert.True(Kui.IsDisposed)

            Answer(F.frmKTKj, "Bt_" & Bt, Sub() F.frmKTKj.ShowDialog())
            Assert.True(Main.Enabled)
            ' The next open runs Load again on the index of its caller.
            Assert.Equal(Lbl(k), F.frmKTKj.Lbl_gm.Text)
            Answer(F.frmKuiNum, "Bt_" & Bt, Sub() F.frmKuiNum.ShowDialog())
            Assert.True(Main.Enabled)
            Assert.Equal(Lbl(k), F.frmKuiNum.Lbl_gm.Text)
            Answer(F.frmSbnExt, "Bt_" & Bt, Sub() F.frmSbnExt.ShowDialog())
            Assert.True(Main.Enabled)
            Assert.Equal(Lbl(k), F.frmSbnExt.Lbl_gm.Text)
            Answer(F.frmPYat, "Bt_" & Bt, Sub() F.frmPYat.ShowDialog())
            Assert.True(Main.Enabled)
        Next
        TKJ_Index = Old(0) : S_K_Index = Old(1) : Pil_Tab = Old(2) : Pil_Ret = Old(3)
    End Sub

    <Fact>
    Public Sub PileDialog_CopyTargetsAreOffWithOnePileRow()
        Dim Main As frmMain = TestEnv.Start()
        Dim Old As Object() = {Pil_Tab, Pil_Ret}
        Try
            ' One pile row across the face line leaves no other row to copy to; two rows leave one.
            For Each n1 As Integer In {1, 2}
                TestEnv.Set_Piles(Main, 2, n1)
                Pil_Tab = 0 : Pil_Ret = 1
                Dim Dlg As frmKuiSun = BRIRITRO.My.MyProject.Forms.frmKuiSun
                Dlg.Show()
                Assert.Equal(n1 > 1, Dlg.Btn_gm0410.Enabled)
                Assert.Equal(n1 > 1, Dlg.Btn_gm0401.Enabled)
                Dlg.Btn_Cancel.PerformClick()
            Next
        Finally
            Pil_Tab = Old(0) : Pil_Ret = Old(1)
        End Try
    End Sub

    <Fact>
    Public Sub RefusedPileSpacingShowsTheKeptValue()
        Dim Main As frmMain = TestEnv.Start()
        TestEnv.Set_Piles(Main, 3, 2)
        Main.Tab_gm(0).SelectedIndex = 1
        Dim Old_Ans As String = Environment.GetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER")
        Environment.SetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER", "Ok")
        Try
            ' Both grids: the second row's spacing, 9.500 along the face line, 9.000 across it.
            For Each Kept As String In {"9.500", "9.000"}
                Dim Grid As GARDENIA_GRID = Main.GridofPile(If(Kept = "9.500", 0, 1))
                Grid.Focus()
                Grid.CurrentCell = Grid(0, 1)
                Grid.BeginEdit(False)
                Grid.EditingControl.Text = "40"
                Grid.CurrentCell = Grid(0, 0)
                Assert.Equal(Kept, Grid(0, 1).Value)

                ' The next edit is taken, not put back.
                Grid.CurrentCell = Grid(0, 1)
                Grid.BeginEdit(False)
                Grid.EditingControl.Text = "1"
                Grid.CurrentCell = Grid(0, 0)
                Assert.Equal("1.000", Grid(0, 1).Value)
            Next
        Finally
            Environment.SetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER", Old_Ans)
            Main.Tab_gm(0).SelectedIndex = 0
        End Try
    End Sub

    <Fact>
    Public Sub ErrorListShowsWholeAboveTheMainWindow()
        Dim Main As frmMain = TestEnv.Start()
        ' As a failed data check shows it; no side window is set to the top.
        Dim Er As frmError = BRIRITRO.My.MyProject.Forms.frmError
        Er.Show_Dsp(1)
        Assert.True(Screen.GetBounds(Main).Contains(Er.Bounds))
        Assert.True(Er.Bottom <= Main.Top)
        Er.Close()
    End Sub
End Class
