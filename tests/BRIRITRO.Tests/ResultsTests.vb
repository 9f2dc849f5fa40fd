''' <summary>
''' The calculation (frmMain.MenuCommands.vb MenuItem_CalRun_Click) with slabs and beams, the results window
''' (Disp_Rslt: frmRslt, frmRTList, frmR_Hr_Page) and the reports, through the engine and report
''' stand-ins beside BRIRITRO.exe. The licence stand-in always refuses, so each test runs the
''' handler's own steps after Chk_Protect_Attest.
''' </summary>
Public Class ResultsTests

    ''' <summary>
    ''' Includes NonPublic so that reflection reaches Private handlers, Private arrays and Friend
    ''' form parts. Shared members are not matched because only Instance is given.
    ''' </summary>
    Private Const Flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public

    ''' <summary>
    ''' A new project typed on tab 0 (deck, piles, materials, slab and beam design on): the typed piles
    ''' set up the beam and slab tables (frmM_JbkHri.Set_Knt_Pos); then the slab, beam, pile and load
    ''' values the calculation's data check asks for.
    ''' </summary>
    Private Shared Sub Set_Project(ByVal Main As frmMain, ByVal Len As Double, ByVal Wid As Double, ByVal n0 As Integer, ByVal n1 As Integer, ByVal Genk As Boolean)
        ' These deck values go straight into the shared Blgdata rather than through a form.
        ' Bn_Atsu_T gets the same 0.4 in all four slots, 0 to 3.
        With Blgdata.JBK
            .Jiju = 24.5 : .HosoAtsu = 0.05 : .HosoJiju = 22.5 : .Bn_Atsu = 0.4
            For i As Integer = 0 To 3 : .Bn_Atsu_T(i) = 0.4 : Next
        End With
        Main.Txt_gm00(1).Text = Len.ToString : Main.Txt_gm00(2).Text = Wid.ToString
        ' Each pile count is typed and then applied with its index, direction 0 before direction
        ' 1. The slab and beam loops below index tables sized by these calls, so this step must
        ' come first.
        Main.Txt_Pil(0).Text = n0.ToString : Main.Set_KuiCount_Data(0)
        Main.Txt_Pil(1).Text = n1.ToString : Main.Set_KuiCount_Data(1)
        Main.Txt_gm00(3).Text = "3.5" : Main.Txt_gm00(4).Text = "2.0"
        Main.Txt_gm00(14).Text = "24" : Main.Txt_gm00(15).Text = "25" : Main.Txt_gm00(16).Text = "200"
        Main.Txt_gm00(17).Text = "345" : Main.Txt_gm00(18).Text = "490" : Main.Txt_gm00(19).Text = "180"
        Main.Chk_gm0000.Checked = True : Main.Chk_gm0001.Checked = True
        If Genk Then Main.Opt_gm0001.Checked = True Else Main.Opt_gm0000.Checked = True
        ' ChkRCJData runs once every text box and option is set. Everything after it writes
        ' Blgdata directly, without going back through the form.
        Main.ChkRCJData()

        With Blgdata.JBK
            ' 床版の配筋: ピッチ 150、有効かぶり 70(すべての床版、上下段・X/Y・正負)
            For i As Integer = 0 To .np_FBn(0) - 1
                For j As Integer = 0 To .np_FBn(1) - 1
                    For k As Integer = 0 To 7
                        ' k from 0 to 7 spreads over the three two-valued indices like bits: k\4,
                        ' (k\2) Mod 2, k Mod 2. For example, k = 5 gives (1, 0, 1), so all eight
                        ' combinations are filled.
                        .HSp(i).FBn(j).Pich(k \ 4, (k \ 2) Mod 2, k Mod 2) = 150
                        .HSp(i).FBn(j).YKkb(k \ 4, (k \ 2) Mod 2, k Mod 2) = 70
                    Next
                Next
            Next
            ' 梁: 幅 0.8 m、高さ 1.2 m、上下 5 本の 1 段
            Assert.Equal({n0, n0, n1, n1}, Blgdata.Num)
            For i As Integer = 0 To 3
                Blgdata.Kihon.sw_Hr_Cal(i) = 1
                .RC(i).np = 1 : .RC(i).L(0) = If(i < 2, Len, Wid) : .RC(i).B(0) = 0.8 : .RC(i).H(0) = 1.2
                ' Every HariData on the line gets the same single layer of 5 bars for both m = 0
                ' and m = 1. RebarEdited… later relies on TKDN(0, 0) being 5.
                For Each Hr As HariData In .RC(i).Hr
                    For m As Integer = 0 To 1
                        Hr.TKDan(m) = 1 : Hr.TKDN(m, 0) = 5 : Hr.TKKN(m, 0) = 8
                        Hr.jkBh(m) = 100 : Hr.ykBh(m) = 100 : Hr.jkTK(m) = 100
                    Next
                Next
                Blgdata.CbHr(i).Kke(0, 0) = 1 : Blgdata.CbHr(i).Kss(0, 0) = 1
            Next
        End With
        ' Pile indices are 1-based here (1 to n0, 1 to n1), so every pile of the grid gets length
        ' 30, diameter 800 and thickness 12.
        For i As Integer = 1 To n0
            For j As Integer = 1 To n1
                Pile(i).KRow(j).Kui.length = 30 : Pile(i).KRow(j).Kui.Kuikei = 800 : Pile(i).KRow(j).Kui.Atsusa(0) = 12
            Next
        Next
        Blgdata.GPw.J_Kj_s(0) = 30 : Blgdata.GPw.J_Kj_h(0) = 30
        Blgdata.CbFB.Kke(0, 0) = 1 : Blgdata.CbFB.Kss(0, 0) = 1
        ' The allowable-stress project stops here. Only the Genk project fills Blgdata.Gnk and
        ' Taiyo_Nensu.
        If Not Genk Then Exit Sub
        ' 限界状態設計法: 係数、照査項目(断面破壊・使用性・性能の経時変化)とその値
        With Blgdata.Gnk
            For i As Integer = 0 To 2 : .GanmaM(0, i) = 1.3 : .GanmaM(1, i) = 1 : Next
            For i As Integer = 0 To 13 : For j As Integer = 0 To 3 : .GanmaF(i, j) = 1 : Next : Next
            For i As Integer = 0 To 6 : .GanmaI(i) = 1 : Next
            For i As Integer = 0 To 2 : For j As Integer = 0 To 3 : .GanmaB(i, j) = 1.1 : Next : Next
            ' For each of i = 0 to 4, column 0 of Cal_Eg, column 1 of Cal_Sg and both columns of
            ' Cal_Tg are set to 1.
            For i As Integer = 0 To 4 : .Cal_Eg(i, 0) = 1 : .Cal_Sg(i, 1) = 1 : .Cal_Tg(i, 0) = 1 : .Cal_Tg(i, 1) = 1 : Next
            For i As Integer = 0 To 1
                .W_C(i) = 0.5 : .Ganmacb(i) = 1.15 : .Betae(i) = 1.6 : .Ganmae(i) = 1.1 : .Cb_C(i) = 70
                .Clim(i) = 1.2 : .C0(i) = 4.5
            Next
            .Ganmacl = 1.3
        End With
        Blgdata.KuiSun.Taiyo_Nensu(1) = 50
    End Sub

    ''' <summary>MenuItem_CalRun_Click after the licence check, in order, up to Disp_Rslt.</summary>
    Private Shared Sub Run_Calculation(ByVal Main As frmMain)
        ' The current directory is set first because the tests later open relative names such as
        ' RCJ_WIN.CAL and RCPrint_FB.pdt, which resolve against RCJ_PATH.
        Directory.SetCurrentDirectory(RCJ_PATH)
        Main.ChkRCJData()
        ' Both checks must return 0. NoBeamLineChosen… shows Chk_Data returning 1 together with an
        ' ErMsgMoji message.
        Assert.Equal(0, Chk_Data())
        Assert.Equal(0, Chk_Data_PST())
        EngineTests.Run_Calculation()
        ' The file step runs here with 0, while the print test and the OK check run it with 1.
        Run_RCFileCreate(0)
    End Sub

    ' 30 m × 12 m、杭 4 × 3 本、許容応力度法の新しいプロジェクトを計算した
    Private Shared Function Calculated() As frmMain
        Dim Main As frmMain = TestEnv.Start()
        Set_Project(Main, 30, 12, 4, 3, False)
        Run_Calculation(Main)
        Return Main
    End Function

    ''' <summary>
    ''' 結果表示(frmMain.Disp_Rslt, the handler's last step). Look runs once frmRslt is shown, with
    ''' frmRslt and its frmRTList (when given), then frmRslt's OK closes it. Returns whether frmRslt was shown.
    ''' </summary>
    Private Shared Function Show_Results(ByVal Main As frmMain, ByVal Look As Action(Of frmRslt, frmRTList)) As Boolean
        Dim Seen As Boolean = False
        ' Disp_Rslt is invoked synchronously, so the checks can only run from Application.Idle
        ' while its window is pumping messages. Seen makes Look run once although Idle fires
        ' repeatedly, and the Visible test waits until frmRslt is actually on screen.
        Dim Idle As EventHandler =
            Sub(o, e)
                Dim F As frmRslt = Application.OpenForms.OfType(Of frmRslt).FirstOrDefault()
                If Seen OrElse F Is Nothing OrElse Not F.Visible Then Exit Sub
                Seen = True
                Try
                    ' Single throws unless exactly one frmRTList is open. The Finally block still
                    ' clicks OK, so the window closes and Invoke can return even when Look or an
                    ' Assert inside it fails.
                    If Look IsNot Nothing Then Look(F, Application.OpenForms.OfType(Of frmRTList).Single())
                Finally
                    F.Bt_OK.PerformClick()
                End Try
            End Sub
        AddHandler Application.Idle, Idle
        Try
            ' Disp_Rslt is reached by reflection because the test cannot call it directly. The
            ' handler is removed in Finally so idle events in later tests cannot reach it.
            GetType(frmMain).GetMethod("Disp_Rslt", Flags).Invoke(Main, Nothing)
        Finally
            RemoveHandler Application.Idle, Idle
        End Try
        ' Seen stays False when frmRslt never became visible, as with the No answer in the last
        ' test.
        Return Seen
    End Function

    ' コントロールやページ(Friend のフォームの部品、Private の配列)
    Private Shared Function Part(ByVal Obj As Object, ByVal Name As String) As Object
        ' A property is tried first and a field second. If neither exists, GetField returns
        ' Nothing and GetValue throws.
        Dim P As Reflection.PropertyInfo = Obj.GetType().GetProperty(Name, Flags)
        If P IsNot Nothing Then Return P.GetValue(Obj)
        Return Obj.GetType().GetField(Name, Flags).GetValue(Obj)
    End Function

    ' フォームのイベント処理を呼ぶ
    Private Shared Sub Raise(ByVal Obj As Object, ByVal Handler As String, ByVal Sender As Object, ByVal e As EventArgs)
        ' The handler is called with exactly (sender, e). A name matching more than one method
        ' makes GetMethod throw.
        Obj.GetType().GetMethod(Handler, Flags).Invoke(Obj, {Sender, e})
    End Sub

    ' グリッドのセルを選んでダブルクリックし、開いたテキストボックスに値を入れて離れる
    Private Shared Sub Edit_Cell(ByVal Frm As Object, ByVal Grid As DataGridView, ByVal Col As Integer, ByVal Row As Integer, ByVal Handler As String, ByVal Txt As TextBox, ByVal Value As String)
        ' The current cell is set before the double-click handler runs, and the handler gets the
        ' same Col and Row. The Leave handler is chosen by form type: frmRslt uses Txt_EdF_Leave
        ' and the beam page uses Txt_EdH000_Leave.
        Grid.CurrentCell = Grid(Col, Row)
        Raise(Frm, Handler & "_CellDoubleClick", Grid, New DataGridViewCellEventArgs(Col, Row))
        Assert.True(Txt.Visible)
        Txt.Text = Value
        Raise(Frm, If(TypeOf Frm Is frmRslt, "Txt_EdF_Leave", "Txt_EdH000_Leave"), Txt, EventArgs.Empty)
    End Sub

    Private Shared Function Column(ByVal Grid As DataGridView) As String
        ' Joins column 0 of every row. Seven judgement rows give, for example, "××××○○○", and an
        ' empty cell adds "".
        Return String.Join("", Enumerable.Range(0, Grid.RowCount).Select(Function(r) CStr(Grid.Rows(r).Cells(0).Value)))
    End Function

    <Fact>
    Public Sub CalculationShowsSlabsAndBeamMembersOfTwoProjectsOfDifferentSize()
        Dim Main As frmMain = TestEnv.Start()
        Dim Shown As New List(Of String)
        ' The second project gets a fresh TestEnv.Start. g is "0" for the Genk project and "1"
        ' otherwise, which picks the control names, for example Cmb_FB000 or Cmb_FB100.
        For Each Pj In {New With {.L = 30.0, .W = 12.0, .n0 = 4, .n1 = 3, .Genk = False},
                        New With {.L = 45.0, .W = 18.0, .n0 = 5, .n1 = 4, .Genk = True}}
            If Shown.Count > 0 Then Main = TestEnv.Start()
            Set_Project(Main, Pj.L, Pj.W, Pj.n0, Pj.n1, Pj.Genk)
            Run_Calculation(Main)
            Dim g As String = If(Pj.Genk, "0", "1")
            Assert.True(Show_Results(Main,
                Sub(F, RT)
                    ' 床版の一覧と、梁の 4 本のページ、検討結果一覧の床版と部材(支点部、支間部)
                    Dim Cmb As ComboBox = Part(F, "Cmb_FB" & g & "00")
                    Assert.Equal(FILE_IO_FB.BnNum, Cmb.Items.Count)
                    Assert.Equal("S1 床版", Cmb.Items(0))
                    Assert.Equal(4, CType(Part(F, "Tab_C00" & If(Pj.Genk, "1", "3")), TabControl).TabPages.Count)
                    Dim Hr As DataGridView = Part(RT, "GridofRTList" & g & "01")
                    ' With n0 = 4 there are 7 rows, four 支点部 rows followed by three 支間部 rows, so
                    ' row index n0 = 4 is 支間部1.
                    Assert.Equal(2 * Pj.n0 - 1, Hr.RowCount)
                    Assert.Equal("支間部1", Hr.Rows(Pj.n0).HeaderCell.Value)
                    Assert.Equal(FILE_IO_FB.BnNum, CType(Part(RT, "GridofRTList" & g & "00"), DataGridView).RowCount)
                    ' One beam value and one slab value are recorded per project. The final assert
                    ' needs them to differ between the two sizes.
                    Shown.Add(FILE_IO_HR.Hek(0).jb(0).Mdeg(0) & "/" & FILE_IO_FB.Bn(0).Mdeg(0, 0, 1))
                    ' OK・キャンセルのパネルは窓の中(部品が文字に合わせて拡大されていても)
                    Assert.True(F.ClientRectangle.Contains(CType(Part(F, "Pnl_gm000"), Control).Bounds))
                End Sub))
        Next
        Assert.NotEqual(Shown(0), Shown(1))
    End Sub

    <Fact>
    Public Sub RebarEditedInTheResultsChangesTheCheckAndOKPacksTheResults()
        Dim Main As frmMain = Calculated()
        Assert.True(Show_Results(Main,
            Sub(F, RT)
                ' 床版: 負曲げの配筋間隔 150 → 300
                Dim Fb As DataGridView = Part(RT, "GridofRTList100")
                Assert.Equal("○", Fb.Rows(0).Cells(0).Value)
                ' Row 5 of the slab rebar grid holds the negative-bending pitch. The asserts tie
                ' the edit to Pich(0, 0, 1) becoming 300 and to the slab's judgement turning from
                ' ○ to ×.
                Edit_Cell(F, F.GridofTK_FB100, 0, 5, "GridofTK_FB", F.Txt_EdF10, "300")
                Assert.Equal(300, FILE_IO_FB.Bn(0).Pich(0, 0, 1))
                Assert.Equal("×", Fb.Rows(0).Cells(0).Value)
                ' 梁(法線平行方向１): 支点部の上側の鉄筋本数 5 → 15
                F.Tool_Bt03.PerformClick()
                ' frmRH is a Private array of beam pages, and index 0 is the first beam line,
                ' shown after Tool_Bt03.
                Dim Page As frmR_Hr_Page = CType(Part(F, "frmRH"), frmR_Hr_Page())(0)
                Dim Hr As DataGridView = Part(RT, "GridofRTList101")
                Assert.Equal("××××○○○", Column(Hr))
                ' 0 本(段が無くなる)は断られ、5 本のまま
                Environment.SetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER", "Ok")
                Try
                    Edit_Cell(Page, Page.GridofTK_Hr100, 0, 2, "GridofTK_Hr", Page.Txt_EdH100, "0")
                Finally
                    Environment.SetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER", Nothing)
                End Try
                Assert.Equal(5, FILE_IO_HR.Hek(0).jb(0).TKDN(0, 0))
                Edit_Cell(Page, Page.GridofTK_Hr100, 0, 2, "GridofTK_Hr", Page.Txt_EdH100, "15")
                Assert.Equal("○○○○○○○", Column(Hr))
            End Sub))
        ' OK: 結果ファイルを書き、RCFileCreate がプロジェクトの作業フォルダに納めた
        Dim Kyy As String = File.ReadAllText(RCJ_CPATH & "Cal_RCj3.Kyy", Text.Encoding.GetEncoding(932))
        Assert.Contains("*FB_Ky_Data.csv,", Kyy)
        Assert.Contains("*HR_Ky_Data3.csv,", Kyy)
        ' Deleting the slab CSV from RCJ_PATH before the file step shows that the 300 read back
        ' cannot come from that copy.
        File.Delete(Path.Combine(RCJ_PATH, "FB_Ky_Data.csv"))
        Run_RCFileCreate(1)
        Assert.Equal(0, FILE_IO_FB.Read_Rslt_FB())
        Assert.Equal(300, FILE_IO_FB.Bn(0).Pich(0, 0, 1))
    End Sub

    <Fact>
    Public Sub PrintListsTheSlabsAndTheBeamMembers()
        Dim Main As frmMain = Calculated()
        ' MenuItem_Print_Click after the licence check, up to the viewer
        If File.Exists("RCJ_WIN_SI.CAL") Then File.Delete("RCJ_WIN_SI.CAL")
        Run_RCFileCreate(1)
        For Each f As String In Directory.GetFiles(RCJ_PATH, "*.pdt")
            File.Delete(f)
        Next
        SaveFileAs("RCJ_WIN.CAL", 1)
        Assert.Equal(0, CInt(OpenFileAs_CHK(RCJ_PATH & "\RCJ_WIN.CAL", RCJ_PATH & "\RCJ_WIN_SI.CAL")))
        ' The Private ProgressDialog_DoWork is bound to Main by name. ShowDialog returns only when
        ' the work ends, so the .pdt files exist before they are read.
        Dim Work As ComponentModel.DoWorkEventHandler = [Delegate].CreateDelegate(GetType(ComponentModel.DoWorkEventHandler), Main, "ProgressDialog_DoWork")
        Using d As New ProgressDialog(System_Name, Work, 100)
            d.ShowDialog(Main)
        End Using

        Dim Fb As String = File.ReadAllText("RCPrint_FB.pdt", Text.Encoding.GetEncoding(932))
        Assert.Contains(vbLf & "S1 床版,0.4,1,", Fb)
        For n As Integer = 0 To 3
            Dim Hr As String = File.ReadAllText("RCPrint_HR" & n & ".pdt", Text.Encoding.GetEncoding(932))
            Dim Last As Integer = If(n < 2, 4, 3)
            Assert.Contains("梁の計算書 " & (n + 1), Hr)
            Assert.Contains(vbLf & "支点部" & Last & ",", Hr)
            Assert.Contains(vbLf & "支間部" & (Last - 1) & ",", Hr)
        Next
    End Sub

    <Fact>
    Public Sub ResultsAskBeforeShowingWhenTheDataChangedSinceTheCalculation()
        Dim Main As frmMain = Calculated()
        ' Changing Jiju after the calculation makes the current data differ from the data that was
        ' calculated.
        Blgdata.JBK.Jiju = 23
        ' The previous answer is kept so that Finally can restore it, even if it was unset.
        Dim Answer As String = Environment.GetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER")
        Try
            ' 計算を行ったデータと現在のデータが異なります … 計算結果を表示しますか？
            Environment.SetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER", "No")
            ' Answering No means frmRslt is never shown, so Seen stays False. Look is Nothing
            ' because nothing is inspected.
            Assert.False(Show_Results(Main, Nothing))
            Environment.SetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER", "Yes")
            Assert.True(Show_Results(Main, Nothing))
        Finally
            Environment.SetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER", Answer)
        End Try
    End Sub

End Class
