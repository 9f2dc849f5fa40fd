''' <summary>
''' The parts RCJ_SW.DAT switches on (部分載荷の設定, 床版の有無 ...), catalogue sizes of the 格点式ST
''' struts, the open project's 土質条件 copy and the beam-check highlight.
''' Each test starts from a new blank project (TestEnv.Start); the strut test puts back the strut
''' globals it set.
''' </summary>
Public Class SwitchTests

    ' The user types into row r: column, text, column, text ...
    Private Shared Sub Type_Row(ByVal Grid As DataGridView, ByVal r As Integer, ParamArray Cs() As Object)
        For i As Integer = 0 To Cs.Length - 1 Step 2
            Grid.CurrentCell = Grid(Cs(i), r)
            Grid.BeginEdit(False)
            Grid.EditingControl.Text = Cs(i + 1)
            Grid.EndEdit()
        Next
    End Sub

    ' A new project with 4 x 3 piles typed on tab 0, showing tab t.
    Private Shared Function Start_On_Tab(ByVal t As Integer) As frmMain
        Dim Main As frmMain = TestEnv.Start()
        TestEnv.Set_Piles(Main, 4, 3)
        Main.ToolBt(t).Checked = True
        Return Main
    End Function

    <Fact>
    Public Sub PartialLoading_SetInFrmBJkj_CountsAsAChangeAndIsSaved()
        Start_On_Tab(8)
        Dim Cal As frmM_CalJkn = BRIRITRO.My.MyProject.Forms.frmM_CalJkn
        ' The shipped RCJ_SW.DAT (read at start) shows the group 載荷範囲の設定, clear of the group below.
        Assert.Equal(1, sw_RCBKHR)
        Assert.True(Cal.Gpb_gm0803.Bottom < Cal.Gpb_gm0804.Top)

        Cal.Chk_gm0820.Checked = True
        Assert.True(Cal.Btn_gm0880.Enabled)
        S_B_Index = 0
        Dim Dlg As frmBJkj = BRIRITRO.My.MyProject.Forms.frmBJkj
        Dlg.Show()
        Type_Row(Dlg.GridofBJKj, 0, 0, "2", 1, "8")
        Dlg.Bt_OK.PerformClick()
        Cal.GetTabData_Cal()
        Assert.Equal(-1, Cal.ChkTabData_Cal())

        Dim F As String = RCJ_CPATH & "RC3_Data.txt"
        SaveFileAs(F, 0)
        Assert.Equal(0, Cal.ChkTabData_Cal())
        Blgdata.Cal.sw_BbnJkj(0) = 0 : Blgdata.Cal.BJKj(0).ns = 0
        OpenFileAs(F)
        Cal.SetTabData_Cal()
        Assert.True(Cal.Chk_gm0820.Checked)
        Assert.Equal(1, Blgdata.Cal.BJKj(0).ns)
        Assert.Equal(8.0, Blgdata.Cal.BJKj(0).dxj(0))
        Assert.Equal(0, Cal.ChkTabData_Cal())
    End Sub

    <Fact>
    Public Sub ShearRebarSpacingChosenOnTab8_IsNotAChangeOnceSaved()
        Dim Main As frmMain = Start_On_Tab(8)
        Dim Cal As frmM_CalJkn = BRIRITRO.My.MyProject.Forms.frmM_CalJkn
        ' Options of the group the shipped sw_KyS_HR shows, and the one beside it.
        Cal.Opt_gm0863.Checked = True
        Cal.Opt_gm0865.Checked = True
        Main.ChkRCJData()
        Assert.Equal(-1, FState.Dirty)

        SaveFileAs(RCJ_CPATH & "RC3_Data.txt", 0)
        Main.ChkRCJData()
        Assert.Equal(0, FState.Dirty)
    End Sub

    <Fact>
    Public Sub SlabPresence_SetInFrmSbnExt_CountsAsAChangeAndIsSaved()
        Dim Main As frmMain = Start_On_Tab(4)
        Dim Hri As frmM_JbkHri = BRIRITRO.My.MyProject.Forms.frmM_JbkHri
        Hri.Tab_C004.SelectedIndex = 1
        ' The shipped switches show the button 床版の有無 on the beam pages.
        Assert.True(Hri.FrmHrB(0).Btn_gm0318.Visible)

        TKJ_Index = 0
        Dim Dlg As frmSbnExt = BRIRITRO.My.MyProject.Forms.frmSbnExt
        Dlg.Show()
        ' The user unticks the left slab of span 2.
        Assert.True(Dlg.GridofSbn.GetChecked(1, 0))
        Dlg.GridofSbn.Rows(1).Cells(0).Value = False
        Dlg.Bt_OK.PerformClick()
        Assert.Equal(1, Blgdata.JBK.RC(0).SBswL(1))
        Main.ChkRCJData()
        Assert.Equal(-1, FState.Dirty)

        Dim F As String = RCJ_CPATH & "RC3_Data.txt"
        SaveFileAs(F, 0)
        Blgdata.JBK.RC(0).SBswL(1) = 0
        OpenFileAs(F)
        Assert.Equal(1, Blgdata.JBK.RC(0).SBswL(1))
        Assert.Equal(0, Blgdata.JBK.RC(0).SBswR(1))
    End Sub

    <Fact>
    Public Sub PileJointDetail_ShownInFrmKuiSun_IsSavedAndReadBack()
        Start_On_Tab(1)
        Pil_Tab = 0 : Pil_Ret = 1
        Dim Dlg As frmKuiSun = BRIRITRO.My.MyProject.Forms.frmKuiSun
        Dlg.Show()
        ' KUITGTFLG of the shipped switches shows 継手位置詳細設定 and its joint grid.
        Assert.True(Dlg.Chk_gm02.Visible)
        Dlg.Chk_gm02.Checked = True
        Type_Row(Dlg.GridofTgt, 0, 0, "-5", 1, "800", 3, "12")
        Dlg.Btn_OK.PerformClick()
        Dim n As Integer = KuHNum(0)
        Assert.Equal(1, Pile(n).KRow(1).Kui.Tgt_N)

        Dim F As String = RCJ_CPATH & "RC3_Data.txt"
        SaveFileAs(F, 0)
        Pile(n).KRow(1).Kui.Tgtsw = 0 : Pile(n).KRow(1).Kui.Tgt_N = 0
        OpenFileAs(F)
        Assert.Equal(1, Pile(n).KRow(1).Kui.Tgtsw)
        Assert.Equal(1, Pile(n).KRow(1).Kui.Tgt_N)
        Assert.Equal(800.0, Pile(n).KRow(1).Kui.Tgt_Kuik(0))
    End Sub

    <Fact>
    Public Sub PileJointGrid_LastCatalogueDiameter_OffersItsThicknesses()
        Start_On_Tab(1)
        Pil_Tab = 0 : Pil_Ret = 1
        Dim Dlg As frmKuiSun = BRIRITRO.My.MyProject.Forms.frmKuiSun
        Dlg.Show()
        Try
            Dlg.Chk_gm02.Checked = True
            Dlg.Chk_gm0400.Checked = True
            ' The last diameter of the catalogue, chosen in the joint grid's catalogue column.
            Dim Kt As KtlogKuiSunData = Blgdata.Kt_Kui(Blgdata.Kt_Num)
            Type_Row(Dlg.GridofTgt, 0, 0, "-5", 2, Format(Kt.Kuikei, "###0.0"))
            Assert.False(Dlg.GridofTgt(4, 0).ReadOnly)
            Assert.Equal(Format(Kt.Atsu(0), "#0.0"), Dlg.GridofTgt(4, 0).Value)
        Finally
            Dlg.Btn_Cancel.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub CatalogueStrut_TakesOnlyCatalogueSizes_AndReopensWhole()
        TestEnv.Start()
        Dim Frm As frmM_KuiPST = BRIRITRO.My.MyProject.Forms.frmM_KuiPST
        Dim G As AEC_GRID = Frm.GridofPSTList
        Dim Old_Kui0 As Integer = Blgdata.Kihon.KuiCount(0), Old_Kui1 As Integer = Blgdata.Kihon.KuiCount(1)
        Dim Old_Hky As Integer = Blgdata.KuiSun.KuiHky, Old_KST As Sanbashi_Strut_Data = KST
        Try
            Blgdata.Kihon.KuiCount(0) = 1 : Blgdata.Kihon.KuiCount(1) = 2
            Blgdata.KuiSun.KuiHky = 1
            ReDim KST.PST(1)
            Frm.SetTabData_PST()
            ' Two struts of 610 x 11, which the catalogue does not hold; the first takes catalogue values.
            For r As Integer = 0 To 1
                Type_Row(G, r, 0, "1", 3, "2", 6, "610", 7, "11")
            Next
            Type_Row(G, 0, 10, "1", 11, "-1", 12, "-3")
            Type_Row(G, 0, 8, "1")
            Assert.IsType(Of DataGridViewComboBoxCell)(G.Rows(0).Cells(6))
            Assert.Equal("318.5", G.Rows(0).Cells(6).Value)
            ' The row keeps its cells in place: カタログ値 and the sleeve stay where they were typed.
            Assert.Equal(G.ColumnCount, G.Rows(0).Cells.Count)
            Assert.Equal("1", G.Rows(0).Cells(8).Value)
            Assert.Equal("-3.000", G.Rows(0).Cells(12).Value)
            Type_Row(G, 0, 6, "406.4")
            Assert.Equal("6.4", G.Rows(0).Cells(7).Value)
            Frm.GetTabData_PST()

            Dim F As String = RCJ_CPATH & "PST_Data.txt"
            FILE_IO_PST.SaveFileAs_KuiPST(F)
            ReDim KST.PST(1)
            FILE_IO_PST.OpenFileAs_KuiPST(F)

            Assert.Equal(2, KST.PST(1).Num)
            Assert.Equal(406.4, KST.PST(1).Stt(1).Kei)
            Assert.Equal(1, KST.PST(1).Stt(1).ktlog)
            Assert.Equal(-1.0, KST.PST(1).Stt(1).Sykn(0).P_Hyko(0))
            Assert.Equal(610.0, KST.PST(1).Stt(2).Kei)
            ' カタログ値 off: the row takes any size again.
            Frm.SetTabData_PST()
            Type_Row(G, 0, 8, "0")
            Assert.IsType(Of DataGridViewTextBoxCell)(G.Rows(0).Cells(6))
            Assert.Equal("406.4", G.Rows(0).Cells(6).Value)
            Assert.Equal(G.ColumnCount, G.Rows(0).Cells.Count)
            Assert.Equal("-3.000", G.Rows(0).Cells(12).Value)
        Finally
            Blgdata.Kihon.KuiCount(0) = Old_Kui0 : Blgdata.Kihon.KuiCount(1) = Old_Kui1
            Blgdata.KuiSun.KuiHky = Old_Hky
            KST = Old_KST
            Frm.SetTabData_PST()
        End Try
    End Sub

    <Fact>
    Public Sub OpenedProject_ShowingTab5_LeavesItUnchanged()
        Dim Main As frmMain = TestEnv.Start()
        TestEnv.Set_Piles(Main, 2, 2)
        Main.ToolBt(5).Checked = True
        Blgdata.Kihon.alf(0) = 1.5 : Blgdata.Kihon.alf(1) = 2.5
        Dim F As String = RCJ_CPATH & "RC3_Data.txt"
        SaveFileAs(F, 0)
        OpenFileAs(F)
        Main.Set_FileOpen_Form(1)

        Main.ToolBt(5).Checked = True
        Main.ChkRCJData()
        Assert.Equal("1.5", BRIRITRO.My.MyProject.Forms.frmM_KuiDos.Txt_gm0501.Text)
        Assert.Equal(0, FState.Dirty)
    End Sub

    <Fact>
    Public Sub NoBeamLineChosen_HighlightsTheFourBeamCheckBoxes()
        TestEnv.Start()
        Dim Hri As frmM_JbkHri = BRIRITRO.My.MyProject.Forms.frmM_JbkHri
        Try
            Blgdata.Kihon.KPtn(1) = 1
            Blgdata.Kihon.B_Length = 20 : Blgdata.Kihon.B_Width = 10
            Blgdata.Kihon.Jobu_Up = 3 : Blgdata.Kihon.Jobu_Dw = 1
            Blgdata.Kihon.KuiCount(0) = 2 : Blgdata.Kihon.KuiCount(1) = 2

            Assert.Equal(1, Chk_Data())
            Assert.Equal("梁の検討箇所が選択されておりません", ErMsgMoji)
            For Each Chk As CheckBox In {Hri.Chk_gm0300, Hri.Chk_gm0301, Hri.Chk_gm0302, Hri.Chk_gm0303}
                Assert.Equal(Dictionary_Event_Custom.Err_BackColor, Chk.BackColor)
            Next
        Finally
            FER.Ecd.Register_ClearBackColor()
            Er_fg_Clear()
        End Try
    End Sub
End Class
