Imports System.Reflection

''' <summary>
''' 入力タブの切替（ChkRCJData / Set_Tool_Bt_Click）、組合せの削除▼ボタン、鋼管杭カタログ、
''' 最近使ったインポートファイルの整理。各テストは変えたものを元に戻す。
''' </summary>
Public Class TabTests

    <Fact>
    Public Sub ToolButton_CarriesTab0EditsIntoBlgdataAndBack()
        Dim Main As frmMain = TestEnv.Start()
        ' Keeps the six tab-0 texts edited below and FState; the Finally block puts them back.
        Dim Old_Txt() As String = {Main.Txt_gm00(0).Text, Main.Txt_gm00(1).Text, Main.Txt_gm00(2).Text, Main.Txt_gm00(14).Text, Main.Txt_Pil(0).Text, Main.Txt_Pil(1).Text}
        Dim Old_State As File_IO.FormState = FState
        Try
            ' The edits are typed on tab 0, so that tab must be the one shown when another button
            ' is checked.
            If Not Main.ToolBt(0).Checked Then Main.ToolBt(0).Checked = True
            Main.Txt_gm00(0).Text = "桟橋A"
            Main.Txt_gm00(1).Text = "20"
            Main.Txt_gm00(2).Text = "10"
            Main.Txt_gm00(14).Text = "30"
            Main.Txt_Pil(0).Text = "3" : Main.Txt_Pil(1).Text = "2"

            ' 模式図のタブへ：基本条件の入力が Blgdata に入る
            Main.ToolBt(7).Checked = True
            Assert.Equal("桟橋A", Blgdata.Kihon.G_Name)
            ' The text "20" becomes 20.0, and the "30" of Txt_gm00(14) becomes Fck 30.0. Checking
            ' button 7 also unchecks button 0.
            Assert.Equal(20.0, Blgdata.Kihon.B_Length)
            Assert.Equal(30.0, Blgdata.Kihon.Fck)
            Assert.False(Main.ToolBt(0).Checked)

            ' 基本条件へ戻る：Blgdata から画面へ書き戻す
            Main.Txt_gm00(0).Text = "" : Main.Txt_gm00(14).Text = ""
            ' The boxes were blanked, so these texts can only come from Blgdata; Fck 30 is written
            ' back with one decimal as "30.0".
            Main.ToolBt(0).Checked = True
            Assert.Equal("桟橋A", Main.Txt_gm00(0).Text)
            Assert.Equal("30.0", Main.Txt_gm00(14).Text)
            Assert.False(Main.ToolBt(7).Checked)
        Finally
            If Not Main.ToolBt(0).Checked Then Main.ToolBt(0).Checked = True
            Main.Txt_gm00(0).Text = Old_Txt(0) : Main.Txt_gm00(1).Text = Old_Txt(1) : Main.Txt_gm00(2).Text = Old_Txt(2)
            Main.Txt_gm00(14).Text = Old_Txt(3) : Main.Txt_Pil(0).Text = Old_Txt(4) : Main.Txt_Pil(1).Text = Old_Txt(5)
            ' Reads the restored texts into Blgdata. FState is put back after this, as the read
            ' can mark the data changed.
            Main.ChkRCJData()
            FState = Old_State
        End Try
    End Sub

    <Fact>
    Public Sub ChkRCJData_EditedShownTab_MarksDataChanged()
        Dim Main As frmMain = TestEnv.Start()
        Dim Old_Name As String = Main.Txt_gm00(0).Text
        Dim Old_State As File_IO.FormState = FState
        Try
            If Not Main.ToolBt(0).Checked Then Main.ToolBt(0).Checked = True
            ' Both flags start at 0, so the -1 of each below comes from the name edit alone.
            FState.Dirty = 0 : FState.CAL = 0
            Main.Txt_gm00(0).Text = Old_Name & "変更"

            Main.ChkRCJData()

            Assert.Equal(-1, FState.Dirty)
            Assert.Equal(-1, FState.CAL)
        Finally
            Main.Txt_gm00(0).Text = Old_Name
            Main.ChkRCJData()
            FState = Old_State
        End Try
    End Sub

    <Fact>
    Public Sub DeleteButton_ClearsTheCombinationRowBesideIt()
        TestEnv.Start()
        Dim Frm As frmM_KMSkju = BRIRITRO.My.MyProject.Forms.frmM_KMSkju
        ' Cloning the CbHr array does not copy the Kke and Kss arrays its elements hold, so those
        ' are cloned one by one, as are CbFB's.
        Dim Old_Fb As Include.KMAWS_FB_Data = Blgdata.CbFB
        Dim Old_Hr() As Include.KMAWS_Hr_Data = Blgdata.CbHr.Clone()
        Old_Fb.Kke = Old_Fb.Kke.Clone() : Old_Fb.Kss = Old_Fb.Kss.Clone()
        For h As Integer = 0 To Old_Hr.Length - 1
            Old_Hr(h).Kke = Old_Hr(h).Kke.Clone() : Old_Hr(h).Kss = Old_Hr(h).Kss.Clone()
        Next
        Try
            ' A fresh 4 x 5 table of zeros. Row 1 (the second row, Case-2) has columns 0 and 3
            ' set, and row 2 has column 3.
            ReDim Blgdata.CbFB.Kke(3, 4)
            Blgdata.CbFB.Kke(1, 0) = 1 : Blgdata.CbFB.Kke(1, 3) = 1 : Blgdata.CbFB.Kke(2, 3) = 1
            Frm.SetTabData_KMS()
            Assert.True(Frm.GridofCombi_Fb00.Img_Val(1, 3))

            ' 床版・終局の 2 行目（Case-2）の削除▼
            GetType(Button).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Frm.Btn_gmF001, {EventArgs.Empty})
            ' The button clears its row on the grid. GetTabData_KMS then carries the grid into
            ' CbFB, where row 1 is all zero and row 2 keeps its 1.
            Frm.GetTabData_KMS()

            Assert.Equal(0, Blgdata.CbFB.Kke(1, 0))
            Assert.Equal(0, Blgdata.CbFB.Kke(1, 3))
            Assert.Equal(1, Blgdata.CbFB.Kke(2, 3))
        Finally
            Blgdata.CbFB = Old_Fb
            Blgdata.CbHr = Old_Hr
            ' Shows the restored combinations, so the grid no longer holds this test's rows.
            Frm.SetTabData_KMS()
        End Try
    End Sub

    <Fact>
    Public Sub ShippedPileCatalogue_FillsKtKui()
        TestEnv.Start()

        ' Kt_Num is the last index, not a count: entries 0 to 26, 27 diameters, from 318.5 up to
        ' 2000.0.
        Assert.Equal(26, Blgdata.Kt_Num)
        ' The third argument compares the doubles to 6 decimal places.
        Assert.Equal(318.5, Blgdata.Kt_Kui(0).Kuikei, 6)
        Assert.Equal(2, Blgdata.Kt_Kui(0).Ns)
        Assert.Equal(10.3, Blgdata.Kt_Kui(0).Atsu(1), 6)
        Assert.Equal(67.55, Blgdata.Kt_Kui(0).a(0), 6)
        Assert.Equal(2000.0, Blgdata.Kt_Kui(26).Kuikei, 6)
    End Sub

    <Fact>
    Public Sub MissingRecentImport_IsRemovedFromRecentImpFiles()
        Dim Main As frmMain = TestEnv.Start()
        ' The whole saved list, or Nothing when the section holds no key; Put_ImpList restores
        ' either.
        Dim Old_Lst As Object = GetAllSettings(ThisApp, ThisKey_Imp)
        Dim Old_Ans As String = Environment.GetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER")
        Dim Old_State As File_IO.FormState = FState
        Environment.SetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER", "Ok")
        Try
            ' One entry naming a file that does not exist; GetRecentFile_Imp builds the menu items
            ' from these settings.
            Put_ImpList({{"RecentImpFile1", Path.Combine(RCJ_PATH, "NoSuchFile.prz")}})
            GetRecentFile_Imp()

            Main.MenuItem_ImportRecentFile01.PerformClick()

            ' The entry's key is gone, so GetSetting returns its default, the empty string.
            Assert.Equal("", GetSetting(ThisApp, ThisKey_Imp, "RecentImpFile1"))
        Finally
            Put_ImpList(Old_Lst)
            Environment.SetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER", Old_Ans)
            FState = Old_State
        End Try
    End Sub

    ' "Recent ImpFiles" の中身を Lst（キー, 値 の 2 次元配列。Nothing は空）に置き換える
    Private Shared Sub Put_ImpList(ByVal Lst As Object)
        ' Deletes every key first and then saves each pair. Lst has the key in column 0 and the
        ' value in column 1, the shape GetAllSettings returns, so a list read earlier can be put
        ' back as it was.
        Dim Cur As Object = GetAllSettings(ThisApp, ThisKey_Imp)
        If Cur IsNot Nothing Then
            For i As Integer = 0 To UBound(Cur, 1)
                DeleteSetting(ThisApp, ThisKey_Imp, Cur(i, 0))
            Next
        End If
        If Lst IsNot Nothing Then
            For i As Integer = 0 To UBound(Lst, 1)
                SaveSetting(ThisApp, ThisKey_Imp, Lst(i, 0), Lst(i, 1))
            Next
        End If
    End Sub

End Class
