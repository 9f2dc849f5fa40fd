''' <summary>
''' The calculation (frmMain.MenuCommands.vb MenuItem_CalRun_Click) through the outside programs beside
''' BRIRITRO.exe, and RCFileCreate keeping its results with the project. The licence stand-in
''' always refuses, so each test begins behind the check and runs the handler's own steps.
''' </summary>
Public Class EngineTests

    ' 起動して終わるまで待つ(計算の手順と同じ)
    Private Shared Sub Run(ByVal Exe As String)
        ' Blocks until the program exits, so any flag or data file it writes is complete before
        ' the next Chk_FLG_FILE or Chk_Data_Kui call reads it; Close then frees the process
        ' object.
        Dim p As System.Diagnostics.Process = System.Diagnostics.Process.Start(Exe)
        p.WaitForExit()
        p.Close()
    End Sub

    ' MenuItem_CalRun_Click のライセンス確認より後(データの確認の後、結果の表示の前まで)
    Friend Shared Sub Run_Calculation()
        ' The programs started below are given bare file names, so the current directory has to be
        ' RCJ_PATH before the first Run.
        Directory.SetCurrentDirectory(RCJ_PATH)
        ' Old csv results go first, so a file left by an earlier run cannot make a later read or
        ' File.Exists assert pass.
        For Each f As String In Directory.GetFiles(RCJ_PATH, "*.csv")
            File.Delete(f)
        Next
        SaveFileAs("RCJ_WIN.CAL", 1)
        SaveFileAs("RCJ_WIN_SI.CAL", 1)
        Save_TIME_AND_CAL_DATA()

        Run("RCCalFBP.exe")
        Assert.Equal(0, Chk_FLG_FILE("CFB_FLG", 10, 10))
        ' Only load cases whose sw_Hr_Cal entry is nonzero run; the tests set entry 0 alone, so
        ' only case n = 0 goes through the four programs.
        For flg As Integer = 0 To 3
            If Blgdata.Kihon.sw_Hr_Cal(flg) = 0 Then Continue For
            ' CAL_HR_FLG is written before the four programs start, since they take the case
            ' number from it; each flag is checked right after its program, so a failure points at
            ' that step.
            Save_Cal_Hr_Flg(flg)
            Run("RCCreateData.exe")
            Assert.Equal(0, Chk_Data_Kui(flg))
            Assert.Equal(0, Chk_FLG_FILE("CCD_FLG" & flg, 0, flg))
            Run("RCMatrix.exe")
            Assert.Equal(0, Chk_FLG_FILE("CMT_FLG" & flg, 1, flg))
            Run("RCEffect.exe")
            Assert.Equal(0, Chk_FLG_FILE("CEK_FLG" & flg, 2, flg))
            Run("RCCalHRP.exe")
            Assert.Equal(0, Chk_FLG_FILE("CHR_FLG" & flg, 3, flg))
        Next

        Cal_Common_RT.Read_CalShgn()
        Cal_Common_RT.Read_EDT_HR()
        Cal_Common_RT.Khn.Cal_Neutral()
        Assert.Equal(0, FILE_IO_FB.Read_FBpData())
        Assert.Equal(0, Cal_FB.Examin_FB())
        FILE_IO_FB.Print_Rslt_FB()
        ' The same sw_Hr_Cal filter as above, so HRp_Data is read only for cases that were
        ' calculated.
        For flg As Integer = 0 To 3
            If Blgdata.Kihon.sw_Hr_Cal(flg) = 0 Then Continue For
            Assert.Equal(0, FILE_IO_HR.Read_HRpData(flg))
            Cal_HR.Examin_HR(flg)
            FILE_IO_HR.Print_Rslt_HR(flg)
        Next
    End Sub

    ''' <summary>
    ''' With S_Sekkei = 0, Head "HR" and Tail "0" give RCJ_PATH\HR_Ky_Data0.csv; any other S_Sekkei
    ''' gives HR_Gk_Data0.csv.
    ''' </summary>
    Private Shared Function Result_Name(ByVal Head As String, ByVal Tail As String) As String
        Return Path.Combine(RCJ_PATH, Head & If(Blgdata.Kihon.S_Sekkei = 0, "_Ky_", "_Gk_") & "Data" & Tail & ".csv")
    End Function

    <Fact>
    Public Sub CalculationRunsThroughTheEngineToTheResultFiles()
        TestEnv.Start()
        ' Blgdata is shared by all tests, so the values changed here are kept and put back in
        ' Finally even when an assert fails.
        Dim OldK0 As Integer = Blgdata.Kihon.KPtn(0), OldK1 As Integer = Blgdata.Kihon.KPtn(1)
        Dim OldHr As Integer = Blgdata.Kihon.sw_Hr_Cal(0)
        Blgdata.Kihon.KPtn(0) = 1 : Blgdata.Kihon.KPtn(1) = 1 : Blgdata.Kihon.sw_Hr_Cal(0) = 1
        Try
            Run_Calculation()

            ' The project's values came back through Cal_Shgn.csv and HRp_Data0.csv.
            Assert.Equal(Blgdata.Kihon.S_Sekkei, Cal_Common_RT.Khn.S_Sekkei)
            Assert.Equal(1, Cal_Common_RT.Khn.KPtn(1))
            Assert.Equal(Blgdata.Kihon.Fck, Cal_Common_RT.Khn.Fck, 1)
            Assert.Equal(Blgdata.Gnk.Cal_Eg(1, 0), FILE_IO_HR.Gkh(0).Cal_HR_Eg(0))
            Assert.Equal(1, FILE_IO_HR.Hek(0).CAL_FLG)
            Assert.True(File.Exists(Result_Name("FB", "")))
            Assert.True(File.Exists(Result_Name("HR", "0")))
        Finally
            Blgdata.Kihon.KPtn(0) = OldK0 : Blgdata.Kihon.KPtn(1) = OldK1 : Blgdata.Kihon.sw_Hr_Cal(0) = OldHr
        End Try
    End Sub

    <Fact>
    Public Sub ResultsKeptByRCFileCreateComeBackAfterSaveAndReopen()
        TestEnv.Start()
        Dim Rcz As String = Path.Combine(Path.GetTempPath(), "EngineTests.rcz")
        Dim OldK0 As Integer = Blgdata.Kihon.KPtn(0), OldK1 As Integer = Blgdata.Kihon.KPtn(1)
        Dim OldHr As Integer = Blgdata.Kihon.sw_Hr_Cal(0)
        Blgdata.Kihon.KPtn(0) = 1 : Blgdata.Kihon.KPtn(1) = 1 : Blgdata.Kihon.sw_Hr_Cal(0) = 1
        Try
            Run_Calculation()
            ' Packing runs before File_SaveData, so the Cal_RCj3 files it writes exist when the
            ' project is saved.
            Run_RCFileCreate(0)
            Dim Fb As String = File.ReadAllText(Result_Name("FB", ""))
            Dim Si As String = File.ReadAllText(Path.Combine(RCJ_PATH, "RCJ_WIN_SI.CAL"))
            File_SaveData(Rcz, 1, 0)

            ' Gone from the program's folder, then the project is opened again (Disp_Rslt's steps).
            File.Delete(Result_Name("FB", ""))
            File.Delete(Path.Combine(RCJ_PATH, "RCJ_WIN_SI.CAL"))
            Assert.Equal(0, CInt(File_Open_SetFMenu(Rcz)))
            Run_RCFileCreate(1)

            Assert.Equal(Fb, File.ReadAllText(Result_Name("FB", "")))
            Assert.Equal(Si, File.ReadAllText(Path.Combine(RCJ_PATH, "RCJ_WIN_SI.CAL")))
            Assert.True(File.Exists(Result_Name("HR", "0")))
            Assert.True(File.Exists(Path.Combine(RCJ_PATH, "Cal_Shgn.csv")))
        Finally
            Blgdata.Kihon.KPtn(0) = OldK0 : Blgdata.Kihon.KPtn(1) = OldK1 : Blgdata.Kihon.sw_Hr_Cal(0) = OldHr
            File.Delete(Rcz)
        End Try
    End Sub

End Class
