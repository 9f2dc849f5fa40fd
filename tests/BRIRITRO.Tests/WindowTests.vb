Imports System.ComponentModel

''' <summary>
''' The error list (frmError), the schematic (frmMSK) and the progress dialog (ProgressDialog).
''' </summary>
Public Class WindowTests

    <Fact>
    Public Sub FailingDataCheckIsListedAndJumpSelectsItsTab()
        Dim Main As frmMain = TestEnv.Start()
        ' Basic data present, so the other tabs can be opened.
        TestEnv.Set_Piles(Main, 2, 2)
        Blgdata.Kihon.KPtn(0) = 1
        Blgdata.Kihon.B_Length = 20 : Blgdata.Kihon.B_Width = 10
        Blgdata.Kihon.Jobu_Up = 3 : Blgdata.Kihon.Jobu_Dw = 1
        Blgdata.Kihon.KuiCount(0) = 2 : Blgdata.Kihon.KuiCount(1) = 2
        ' Slab bar lower limit = upper limit: the error of tab 8, page "計算条件２".
        Blgdata.Cal.sw_min_TK(0) = 3 : Blgdata.Cal.sw_max_TK(0) = 3
        Assert.Equal(1, Chk_Data())

        Dim Er As frmError = BRIRITRO.My.MyProject.Forms.frmError
        Er.Show_Dsp(1)
        Assert.Equal(1, frmErr_Flg)
        Assert.Equal(1, Er.Lst_Er.Items.Count)
        Assert.Contains("計算条件２", CStr(Er.Lst_Er.Items(0)))

        Er.Lst_Er.SelectedIndex = 0
        Er.Btn_Jump.PerformClick()
        Assert.True(Main.ToolBt(8).Checked)
        Assert.Equal("計算条件２", Main.Tab_gm(8).SelectedTab.Text)

        Er.Close()
        Assert.Equal(0, frmErr_Flg)
    End Sub

    <Fact>
    Public Sub MissingProgramsAreShownWithoutInputPlace()
        TestEnv.Start()
        Dim Cur As String = Directory.GetCurrentDirectory()
        Dim Tmp As String = Path.Combine(Path.GetTempPath(), "WindowTests_noexe")
        Directory.CreateDirectory(Tmp)
        Directory.SetCurrentDirectory(Tmp)
        Try
            File_Exist_Chk()
        Finally
            Directory.SetCurrentDirectory(Cur)
        End Try

        Dim Er As frmError = BRIRITRO.My.MyProject.Forms.frmError
        Assert.Equal(1, frmErr_Flg)
        Assert.True(Array.IndexOf(Er.Txt_gm00.Lines, "    ・RCMatrix.exe") >= 0)
        Assert.Equal(0, Er.Lst_Er.Items.Count)
        Assert.False(Er.Btn_Jump.Enabled)
        Er.Close()
    End Sub

    <Fact>
    Public Sub SchematicFollowsTheTab()
        Dim Main As frmMain = TestEnv.Start()
        Include.length = 20 : Include.BWidth = 10 : Include.W_Wide = 0
        Kui_P(0) = 3 : Kui_P(1) = 2
        ReDim T_Pos(4) : ReDim Y_Pos(3)
        T_Pos(1) = 2 : T_Pos(2) = 10 : T_Pos(3) = 18 : T_Pos(4) = 20
        Y_Pos(1) = 2 : Y_Pos(2) = 8 : Y_Pos(3) = 10

        ' View menu: frmDsp_Show opens the schematic and fills its selector (closed first, as an
        ' earlier test may have left it open with the blank project's empty selector).
        Main.MenuItem_Dsp_Moshiki.Checked = False
        Main.MenuItem_Dsp_Moshiki.Checked = True
        Dim Msk As frmMSK = BRIRITRO.My.MyProject.Forms.frmMSK
        Assert.Equal(1, frmMSK_Flg)
        Assert.Equal(4, Msk.Cmb_Msk.Items.Count)

        ' Pile tab, page 0, per-row data: the schematic shows that tab's pile row.
        Blgdata.sw_cpy_Kui(0) = 1 : KuHNum(0) = 2
        Msk.Get_Sanbashi_Data(1, 0, -1, -1)
        Assert.Equal(2, Msk.Cmb_Msk.SelectedIndex)
        ' A tab about no pile row: the whole.
        Msk.Get_Sanbashi_Data(7, 0, -1, -1)
        Assert.Equal(0, Msk.Cmb_Msk.SelectedIndex)

        Main.MenuItem_Dsp_Moshiki.Checked = False
        Assert.Equal(0, frmMSK_Flg)
    End Sub

    <Fact>
    Public Sub ProgressDialogReturnsTheWorkersResult()
        TestEnv.Start()
        Dim d As New ProgressDialog("test", AddressOf Work_6, 100)
        d.ShowDialog()
        Assert.Equal(6, CInt(d.Result))
        d.Dispose()
    End Sub

    <Fact>
    Public Sub ProgressDialogClosesWhenTheWorkFails()
        TestEnv.Start()
        Dim d As New ProgressDialog("test", AddressOf Work_Fail, 100)
        d.ShowDialog()
        Assert.Null(d.Result)
        d.Dispose()
    End Sub

    Private Sub Work_6(ByVal sender As Object, ByVal e As DoWorkEventArgs)
        Dim bw As BackgroundWorker = CType(sender, BackgroundWorker)
        bw.ReportProgress(0, "計算結果読込中")
        bw.ReportProgress(6, "計算結果読込中")
        e.Result = 6
    End Sub

    Private Sub Work_Fail(ByVal sender As Object, ByVal e As DoWorkEventArgs)
        CType(sender, BackgroundWorker).ReportProgress(0, "計算結果読込中")
        Throw New IOException("read")
    End Sub
End Class
