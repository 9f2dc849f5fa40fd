''' <summary>
''' 他外力のタブ（frmM_OthGyk と 4 ページの frmM_OthGykB）、移動荷重の登録（frmTKList）、模式図のタブ、
''' タブ切替後の杭位置表（frmBKDsp）。4 × 3 本の杭の新規データで、各テストは変えたものを元に戻す。
''' </summary>
Public Class ForceAndSchematicTabTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own instance of this class, so the constructor and Dispose run around
    ''' every test, and Main is the form that TestEnv.Start returned for that test.
    ''' </summary>
    Private Main As frmMain

    ''' <summary>
    ''' Every test starts from a new project with 4 × 3 piles, so the tab and grid sizes the tests
    ''' expect do not depend on an earlier test.
    ''' </summary>
    Public Sub New()
        Main = TestEnv.Start()
        TestEnv.Set_Piles(Main, 4, 3)
    End Sub

    ''' <summary>
    ''' Turns off the pile-layout and schematic menu items and goes back to tab 0 before calling
    ''' TestEnv.Start again, as the constructor does.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Main.MenuItem_Dsp_KuiPos.Checked = False
        Main.MenuItem_Dsp_Moshiki.Checked = False
        If Not Main.ToolBt(0).Checked Then Main.ToolBt(0).Checked = True
        TestEnv.Start()
    End Sub

    <Fact>
    Public Sub Tab6_OpensAndKeepsTypedLoadsWhenLeft()
        Dim Gyk As frmM_OthGyk = BRIRITRO.My.MyProject.Forms.frmM_OthGyk

        ' Checking tool button 6 switches to the other-forces tab, and ToolBL(6) is expected to be
        ' set once it is shown.
        Main.ToolBt(6).Checked = True
        Assert.True(Main.ToolBL(6))

        Gyk.Chk_gm0600.Checked = True
        Gyk.FrmGyB(0).Txt_gm0604.Text = "12.5"
        ' 全行を埋めた区間：配列に入る 39 行が残る
        Dim Grid As DataGridView = Gyk.FrmGyB(0).GridofDKJ00
        For r As Integer = 0 To Grid.Rows.Count - 1
            Grid.Rows(r).Cells(0).Value = "1.000"
        Next
        ' The asserts below run only after switching back to tab 0, so they check what leaving tab
        ' 6 stored in Blgdata, not what the controls show.
        Main.ToolBt(0).Checked = True

        Assert.Equal(1, Blgdata.GPw.sw_zcl)
        Assert.Equal(12.5, Blgdata.GPw.FKaju(0, 0, 0))
        Assert.Equal(39, Blgdata.DKJ(0).GKJ(0).np)
    End Sub

    <Fact>
    Public Sub AddedMovingLoad_IsListedAndSaved_CancelAddsNone()
        Dim Gyk As frmM_OthGyk = BRIRITRO.My.MyProject.Forms.frmM_OthGyk
        Dim Fn As String = Path.Combine(Path.GetTempPath(), "ForceAndSchematicTabTests_RC3_Data.txt")
        Main.ToolBt(6).Checked = True

        ' Main.Enabled is asserted after each dialog so that a main form left disabled by the
        ' dialog fails the test.
        TK_Dialog("T-25", "250", "Bt_OK0")
        Assert.Equal(1, Blgdata.TKNum)
        Assert.Equal("T-25", Gyk.GridofTKList.Rows(0).Cells(0).Value)
        Assert.True(Main.Enabled)

        ' キャンセル: 一覧は変わらない
        TK_Dialog("T-14", "140", "Bt_Cancel0")
        Assert.Equal(1, Blgdata.TKNum)
        ' After the cancel, the second row of the list is still blank.
        Assert.Equal("", Gyk.GridofTKList.Rows(1).Cells(0).Value)
        Assert.True(Main.Enabled)

        Try
            SaveFileAs(Fn, 0)
            ' TKNum is cleared after saving, so the 1 read back can only come from the file;
            ' OpenFileAs returns 1 here after a successful read.
            Blgdata.TKNum = 0
            Assert.Equal(1, CInt(OpenFileAs(Fn)))
            Assert.Equal(1, Blgdata.TKNum)
            Assert.Equal("T-25", Trim(Blgdata.TK(1).Name))
            Assert.Equal(250.0, Blgdata.TK(1).STTK)
            ' SetTabData_Gyk refills the grid from the loaded Blgdata, so row 0 shows the name
            ' again.
            Gyk.SetTabData_Gyk()
            Assert.Equal("T-25", Gyk.GridofTKList.Rows(0).Cells(0).Value)
        Finally
            File.Delete(Fn)
        End Try
    End Sub

    <Fact>
    Public Sub CheckedMovingLoad_MarksTheSamePositionCellEachTimeTheDialogOpens()
        Dim Gyk As frmM_OthGyk = BRIRITRO.My.MyProject.Forms.frmM_OthGyk
        Main.ToolBt(6).Checked = True
        TK_Dialog("T-25", "250", "Bt_OK0")
        ' 梁は直接入力で、全幅方向の作用位置が 1 つだけ: データチェックは表の 1 行目の作用位置を記録する
        Blgdata.TK(1).sw_CalHr = 0
        Blgdata.TK(1).TKh(0).Ns = 1 : Blgdata.TK(1).TKh(0).DDx(0) = 2 : Blgdata.TK(1).TKh(0).Dpp(0) = 100

        Dim Colors As New List(Of Drawing.Color)
        Try
            Assert.Equal(1, Chk_Data_TK(Blgdata.TK(1), 0, 1))
            ' 一覧の名称をダブルクリックして 2 度開く: 2 度目も同じセルに印が付く
            Gyk.GridofTKList.CurrentCell = Gyk.GridofTKList(0, 0)
            ' Each pass opens the dialog through the grid's double-click handler, records the back
            ' colour of cell (0, 0), then cancels. The assert after the loop needs the mark on
            ' both openings, not only the first.
            For n As Integer = 1 To 2
                With_TK_Dialog(Sub() GetType(frmM_OthGyk).GetMethod("GridofTKList_CellDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Gyk, {Gyk.GridofTKList, New DataGridViewCellEventArgs(0, 0)}),
                               Sub(Dlg)
                                   Colors.Add(Dlg.GridofTKLstHr(0, 0).Style.BackColor)
                                   Dlg.Bt_Cancel0.PerformClick()
                               End Sub)
            Next
            Assert.Equal({Dictionary_Event_Custom.Err_BackColor, Dictionary_Event_Custom.Err_BackColor}, Colors)
        Finally
            ' Clears the grid flags of SER(2), the grid marks and the error flags, so later tests
            ' do not start with marked cells.
            SER(2).Get_Dictionary_Event_CGrid_Flg(0) : SER(2).Er_Col = 0 : SER(2).Er_Flg = 0
            FER.Egd.Register_ClearBackColor()
            Er_fg_Clear()
        End Try
    End Sub

    <Fact>
    Public Sub Tab7_ShowsTheSchematic()
        Main.ToolBt(7).Checked = True

        Assert.True(Main.MenuItem_Dsp_Moshiki.Checked)
        Assert.Equal(1, frmMSK_Flg)
        Assert.True(BRIRITRO.My.MyProject.Forms.frmMSK.Visible)
        ' 全体と法線平行方向の杭列 4 つ
        Assert.Equal(5, BRIRITRO.My.MyProject.Forms.frmMSK.Cmb_Msk.Items.Count)
    End Sub

    <Fact>
    Public Sub PileLayoutWindow_FollowsAToolButtonTabSwitch()
        Main.Chk_gm0001.Checked = True
        Main.MenuItem_Dsp_KuiPos.Checked = True
        Dim BK As frmBKDsp = BRIRITRO.My.MyProject.Forms.frmBKDsp

        ' 杭のタブの 1 ページ目（杭列ごとの杭寸法）: 杭位置表はその杭列を示す
        Main.ToolBt(1).Checked = True

        ' Tab 1 is the pile tab, and the page index follows the page selected in
        ' frmM_KuiSun.Tab_C001. The layout window must show that pile row (KuHNum of the page) in
        ' display mode 1.
        Assert.Equal(1, Sel_TabC_Index)
        Assert.Equal(BRIRITRO.My.MyProject.Forms.frmM_KuiSun.Tab_C001.SelectedIndex, Sel_TabP_Index)
        Assert.Equal(1, BK.sw_Dsp)
        Assert.Equal(KuHNum(Sel_TabP_Index), BK.Sel_HH)
    End Sub

    ' Open が開いた frmTKList が見えたところで Act を呼ぶ（Act がダイアログを閉じる）
    Private Function With_TK_Dialog(ByVal Open As Action, ByVal Act As Action(Of frmTKList)) As frmTKList
        Dim Dlg As frmTKList = Nothing
        ' The timer is started before Open and keeps ticking every 50 ms on the UI thread while
        ' Open runs, looking for the dialog; Act is expected to close it so that Open can return.
        Dim Tmr As New Timer With {.Interval = 50}
        AddHandler Tmr.Tick, Sub(s, e)
                                 Dlg = Application.OpenForms.OfType(Of frmTKList)().FirstOrDefault()
                                 ' Waits until the dialog is both found and visible, so Act never
                                 ' types into a form that is still loading.
                                 If Dlg Is Nothing OrElse Not Dlg.Visible Then Exit Sub
                                 ' Stopped before Act, so a tick during Act cannot call Act a
                                 ' second time.
                                 Tmr.Stop()
                                 Act(Dlg)
                             End Sub
        Tmr.Start()
        Open()
        ' Dlg is the last form found, and stays Nothing if the dialog never appeared.
        Tmr.Dispose()
        Return Dlg
    End Function

    ' 移動荷重追加登録で frmTKList を開き、開いた所で名称と定格荷重を入れて Btn のボタンで閉じる
    Private Sub TK_Dialog(ByVal Name As String, ByVal STTK As String, ByVal Btn As String)
        Dim Dlg As frmTKList = With_TK_Dialog(Sub() BRIRITRO.My.MyProject.Forms.frmM_OthGyk.Btn_gm0610.PerformClick(),
                                              Sub(D)
                                                  D.Txt_gm000.Text = Name
                                                  D.Txt_gm003.Text = STTK
                                                  ' Controls.Find searches child controls too; the
                                                  ' first control with that name is taken as the
                                                  ' button.
                                                  CType(D.Controls.Find(Btn, True)(0), Button).PerformClick()
                                              End Sub)
        ' Both OK and Cancel must leave the dialog disposed.
        Assert.True(Dlg.IsDisposed)
    End Sub

End Class
