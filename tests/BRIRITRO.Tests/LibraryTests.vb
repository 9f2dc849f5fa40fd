Imports System.Reflection

''' <summary>
''' メーカー製ライブラリの代替（StrTool、CalTool）とライセンスチェックを、プログラム自身の処理を通して確かめる。
''' AS_MSG は BRIRITRO_MSGBOX_ANSWER が設定されていると表示せずにその答えを返す。
''' </summary>
Public Class LibraryTests

    ''' <summary>フォームの Private なイベントハンドラーを呼ぶ（メニュー・ボタンのクリック）。</summary>
    Private Shared Sub Click(target As Object, handler As String)
        ' Passes Nothing as the sender, so only handlers that ignore their sender work here. A
        ' wrong handler name makes GetMethod return Nothing and the call throws.
        target.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {Nothing, EventArgs.Empty})
    End Sub

    ' 設計データを書いて読み戻す：StrTool.ValToStr の 11 桁固定の欄が Mid(s, 1 + 11k, 11) で読み戻せる。
    <Fact>
    Public Sub ProjectFile_WrittenAndReadBack_KeepsFieldValues()
        TestEnv.Start()
        Dim dat As String = Path.Combine(Path.GetTempPath(), "LibraryTests_RC3_Data.txt")
        Dim Old_Kihon = Blgdata.Kihon, Old_Cal = Blgdata.Cal
        Dim Old_Kobai As Double = Blgdata.Kihon.KobaiPos(1)
        ' The clone is a separate array, so the restore in Finally gets the values from before the
        ' test, not the array the test writes into.
        Dim Old_GanmaM(,) As Double = CType(Blgdata.Gnk.GanmaM.Clone(), Double(,))
        Try
            ' The values are non-default and include a negative one and three-decimal ones, so a
            ' misplaced or truncated 11-character field would show.
            Blgdata.Kihon.S_Sekkei = 1
            Blgdata.Cal.sw_Ne = 1
            Blgdata.Cal.sw_TK_KBR = 2
            Blgdata.Cal.sw_KBR_mx = 1
            Blgdata.Kihon.Fck = 30.5
            Blgdata.Kihon.F_Suishin = -12.345
            Blgdata.Kihon.KobaiPos(1) = 123.456
            Blgdata.Gnk.GanmaM(1, 0) = 1.05
            Blgdata.Gnk.GanmaM(1, 1) = 1.1
            Blgdata.Gnk.GanmaM(1, 2) = 1.15
            File_IO.SaveFileAs(dat, 0)

            ' Only these four are zeroed, so for them the asserts prove they were read from the
            ' file; the other fields show that reading did not overwrite them with different
            ' values.
            Blgdata.Kihon.S_Sekkei = 0
            Blgdata.Cal.sw_TK_KBR = 0
            Blgdata.Kihon.F_Suishin = 0
            Blgdata.Gnk.GanmaM(1, 2) = 0
            ' OpenFileAs returns 1 when the file was read.
            Assert.Equal(1, CInt(File_IO.OpenFileAs(dat)))

            Assert.Equal(1, Blgdata.Kihon.S_Sekkei)
            Assert.Equal(1, Blgdata.Cal.sw_Ne)
            Assert.Equal(2, Blgdata.Cal.sw_TK_KBR)
            Assert.Equal(1, Blgdata.Cal.sw_KBR_mx)
            Assert.Equal(30.5, Blgdata.Kihon.Fck)
            Assert.Equal(-12.345, Blgdata.Kihon.F_Suishin)
            Assert.Equal(123.456, Blgdata.Kihon.KobaiPos(1))
            Assert.Equal(1.05, Blgdata.Gnk.GanmaM(1, 0))
            Assert.Equal(1.1, Blgdata.Gnk.GanmaM(1, 1))
            Assert.Equal(1.15, Blgdata.Gnk.GanmaM(1, 2))
        Finally
            ' 読み込みで置き換わった配列を含め、変えた値を戻す
            Blgdata.Kihon.S_Sekkei = Old_Kihon.S_Sekkei
            Blgdata.Kihon.Fck = Old_Kihon.Fck
            Blgdata.Kihon.F_Suishin = Old_Kihon.F_Suishin
            Blgdata.Kihon.KobaiPos(1) = Old_Kobai
            Blgdata.Cal.sw_Ne = Old_Cal.sw_Ne
            Blgdata.Cal.sw_TK_KBR = Old_Cal.sw_TK_KBR
            Blgdata.Cal.sw_KBR_mx = Old_Cal.sw_KBR_mx
            ' GanmaM is restored by assigning the clone taken before the test.
            Blgdata.Gnk.GanmaM = Old_GanmaM
            IO.File.Delete(dat)
        End Try
    End Sub

    ' タブ5 地表面計算：傾斜杭の軸と法面の交点（CalTool.CalNode）が第1層の上端になる。
    <Fact>
    Public Sub GroundSurface_TiltedPile_MeetsSlope()
        Dim f As frmMain = TestEnv.Start()
        TestEnv.Set_Piles(f, 1, 1)
        Dim Old_Dsp As Boolean = f.MenuItem_Dsp_Moshiki.Checked
        Dim Old_Kihon = Blgdata.Kihon
        Dim Old_Kobai() As Double = CType(Blgdata.Kihon.KobaiPos.Clone(), Double())
        Dim Old_YPos() As Double = CType(Y_Pos.Clone(), Double())
        ' The saved arrays are sized (M1, N1) and filled from 1, matching the 1-based pile
        ' indexes; index 0 is unused.
        Dim M1 As Integer = Blgdata.Kihon.KuiCount(0), N1 As Integer = Blgdata.Kihon.KuiCount(1)
        Dim Old_Keisya(M1, N1) As Double, Old_Hyoko(M1, N1) As Double, Old_Np(M1, N1) As Integer
        For m As Integer = 1 To M1
            For n As Integer = 1 To N1
                Old_Keisya(m, n) = Include_Pile.Pile(m).KRow(n).Kui.Keisya
                Old_Hyoko(m, n) = Include_Pile.Pile(m).KRow(n).Doso.Hyoko(1)
                Old_Np(m, n) = Include_Pile.Pile(m).KRow(n).Doso.Np
            Next
        Next
        Try
            ' Switched off for the calculation and put back in Finally.
            f.MenuItem_Dsp_Moshiki.Checked = False
            ' 前面 -10、背面 -5、法勾配 0～20：法面は y = -10 + x/8（0 ≤ x ≤ 20）。
            Blgdata.Kihon.Suishin_HK = 0
            Blgdata.Kihon.Jobu_Up = 3.0
            Blgdata.Kihon.Jobu_Dw = 2.0
            Blgdata.Kihon.F_Suishin = -10.0
            Blgdata.Kihon.B_Suishin = -5.0
            Blgdata.Kihon.KobaiPos(0) = 0.0
            Blgdata.Kihon.KobaiPos(1) = 20.0
            ' 杭頭 (8, 2.5)、傾斜 10°：軸は x = 8 + (y - 2.5)·tan(-10°)。
            For m As Integer = 1 To M1
                For n As Integer = 1 To N1
                    ' Every pile row gets head position x = 8, and every pile gets a 10° tilt, so
                    ' pile (1, 1) has the head at (8, 2.5) used below.
                    Y_Pos(n) = 8.0
                    Include_Pile.Pile(m).KRow(n).Kui.Keisya = 10.0
                Next
            Next

            ' Runs the ground-surface calculation of tab 5 through its button handler.
            Click(BRIRITRO.My.MyProject.Forms.frmM_KuiDos, "Btn_gm0520_Click")

            ' 交点 x = 9.98403…, y = -8.75199…（鉛直杭なら -9.0）
            Assert.Equal(9.984030514368342, Include_Pile.Pile(1).KRow(1).Fsk(0).X(8), 9)
            Assert.Equal(-8.751996185703957, Include_Pile.Pile(1).KRow(1).Doso.Hyoko(1), 9)
        Finally
            f.MenuItem_Dsp_Moshiki.Checked = Old_Dsp
            Blgdata.Kihon.Suishin_HK = Old_Kihon.Suishin_HK
            Blgdata.Kihon.Jobu_Up = Old_Kihon.Jobu_Up
            Blgdata.Kihon.Jobu_Dw = Old_Kihon.Jobu_Dw
            Blgdata.Kihon.F_Suishin = Old_Kihon.F_Suishin
            Blgdata.Kihon.B_Suishin = Old_Kihon.B_Suishin
            Blgdata.Kihon.KobaiPos = Old_Kobai
            Y_Pos = Old_YPos
            For m As Integer = 1 To M1
                For n As Integer = 1 To N1
                    Include_Pile.Pile(m).KRow(n).Kui.Keisya = Old_Keisya(m, n)
                    Include_Pile.Pile(m).KRow(n).Doso.Hyoko(1) = Old_Hyoko(m, n)
                    Include_Pile.Pile(m).KRow(n).Doso.Np = Old_Np(m, n)
                Next
            Next
        End Try
    End Sub

    ' 床版の塩化物イオンに対する鉄筋腐食の照査：Cd = γcl·C0·(1 - erf(0.1·c / (2√(D·t))))。
    <Fact>
    Public Sub ChlorideCheck_Slab_UsesErrorFunction()
        TestEnv.Start()
        ' The three globals are kept and reassigned in Finally, because the test reinitialises
        ' them and resizes Bn.
        Dim sKhn = Cal_Common_RT.Khn, sBn = FILE_IO_FB.Bn, sGkf = FILE_IO_FB.Gkf
        Try
            Cal_Common_RT.Khn.Init()
            FILE_IO_FB.Gkf.Init()
            ReDim FILE_IO_FB.Bn(0)
            FILE_IO_FB.Bn(0).Init()
            FILE_IO_FB.Gkf.Cal_FB_Tg(1) = 1
            FILE_IO_FB.Bn(0).Wlim(0, 0) = 1.0
            ' かぶり c = 70（SW_Wlim = 0）、D = γc·Dk = 1、t = 49 年：erf の引数は 0.1/(2·7)·70 = 0.5。
            Cal_Common_RT.Khn.S_Sekkei = 1
            Cal_Common_RT.Khn.Ess = 200000.0
            Cal_Common_RT.Khn.Gm(0, 1) = 1.0
            Cal_Common_RT.Khn.Dk(0) = 1.0
            Cal_Common_RT.Khn.Taiyo_Nensu = 49.0
            Cal_Common_RT.Khn.Gcl = 1.0
            Cal_Common_RT.Khn.C0(0) = 2.0
            Cal_Common_RT.Khn.Gi(4) = 1.0
            Cal_Common_RT.Khn.Clim(0) = 1.0

            ' 2·(1 - erf(0.5)) = 0.959000244373907 ≤ Clim 1.0：合格
            Assert.Equal(0, Cal_FB.Cal_Genk_FB_sg_NaCl(0, 0, 0, 1))
            ' Since erf(0.5) ≈ 0.5205, 2·(1 - 0.5205) ≈ 0.9590.
            Assert.Equal(0.959000244373907, FILE_IO_FB.Bn(0).dCdd(0, 0), 12)
            ' Clim 0.9 では 1.066 > 1：不合格
            Cal_Common_RT.Khn.Clim(0) = 0.9
            ' 0.959 / 0.9 ≈ 1.066, so the same Cd now fails and the check returns 1.
            Assert.Equal(1, Cal_FB.Cal_Genk_FB_sg_NaCl(0, 0, 0, 1))
        Finally
            Cal_Common_RT.Khn = sKhn
            FILE_IO_FB.Bn = sBn
            FILE_IO_FB.Gkf = sGkf
        End Try
    End Sub

    ' 部材の照査：地震時の荷重ケース（Seg > 4）の梁のせん断耐力はそのケースの部材係数 γb(1,1) で割り、
    ' 床版の NG 数にはコンクリート応力度（項目 9）も数える。
    <Fact>
    Public Sub MemberChecks_SeismicShearFactor_AndSlabConcreteStressCounted()
        TestEnv.Start()
        Dim sKhn = Cal_Common_RT.Khn, sBn = FILE_IO_FB.Bn, sGkf = FILE_IO_FB.Gkf
        Dim sHek = CType(FILE_IO_HR.Hek.Clone(), FILE_IO_HR.Kihon_HR_List())
        Dim sGkh = CType(FILE_IO_HR.Gkh.Clone(), FILE_IO_HR.Genk_HR_List())
        Try
            Cal_Common_RT.Khn.Init()
            ' Gb(1, 0) differs from Gb(1, 1): dividing by 1.3 would give about 384.6 instead of
            ' 500, so the assert shows which factor the Seg 5 case uses.
            Cal_Common_RT.Khn.Gb(1, 0) = 1.3 : Cal_Common_RT.Khn.Gb(1, 1) = 1.0
            Cal_Common_RT.Khn.Fvcd(0) = 0.5 : Cal_Common_RT.Khn.Gi(1) = 1.0
            FILE_IO_HR.Gkh(0).Init() : FILE_IO_HR.Gkh(0).Cal_HR_Eg(1) = 1
            ReDim FILE_IO_HR.Hek(0).jb(0) : FILE_IO_HR.Hek(0).jb(0).Init()
            With FILE_IO_HR.Hek(0).jb(0)
                .m_db = 1000 : .ddy(0) = 1000 : .Bd(0) = 1 : .Bp(0) = 1 : .Bn(0) = 1
                .Sdeg(0) = 100 : .Seg(0) = 5 : .HTK.Kei = 0
            End With
            Cal_HR.Cal_Genk_HR_eg_s1(0, 0, 0)
            ' 1·1·1·0.5·1000·1000 / 1.0 / 1000
            Assert.Equal(500.0, FILE_IO_HR.Hek(0).jb(0).Vcdeg(0), 3)

            ' Only item 9 is switched on, and SGsc 20 exceeds 0.4·30 = 12, so the single NG
            ' counted must be the concrete stress.
            FILE_IO_FB.Gkf.Init() : FILE_IO_FB.Gkf.Cal_FB_Flg(9) = 1
            ReDim FILE_IO_FB.Bn(0) : FILE_IO_FB.Bn(0).Init()
            Cal_Common_RT.Khn.Fck = 30.0
            FILE_IO_FB.Bn(0).SGsc(0, 0) = 20.0   ' > 0.4·30
            Assert.Equal(1, Cal_FB.Chk_GK_FB_Data(0, 0, 0, 0))
        Finally
            Cal_Common_RT.Khn = sKhn : FILE_IO_FB.Bn = sBn : FILE_IO_FB.Gkf = sGkf
            FILE_IO_HR.Hek = sHek : FILE_IO_HR.Gkh = sGkh
        End Try
    End Sub

    ' 有効桁数の丸め：ちょうど 10 の累乗でも終わる。
    <Fact>
    Public Sub SignificantDigits_PowerOfTen_Ends()
        ' Runs on a worker task with a 5-second wait, so a rounding loop that never ends fails the
        ' test instead of hanging it; Result is read only after Wait succeeds.
        Dim t = Threading.Tasks.Task.Run(Function() Marume.Mrm_ykk(1000.0, 4))
        Assert.True(t.Wait(5000))
        Assert.Equal(1000.0, t.Result)
    End Sub

    ' 計算：ライセンスが無い（キーなし・Web 認証拒否）ので SP_MODE が負になり、CAL ファイルを書かずに止まる。
    <Fact>
    Public Sub Calculation_StopsAtLicenceCheck()
        Dim f As frmMain = TestEnv.Start()
        Dim cal As String = Path.Combine(RCJ_PATH, "RCJ_WIN.CAL")
        ' Deleted first, so its absence afterwards shows that the run wrote no CAL file.
        If IO.File.Exists(cal) Then IO.File.Delete(cal)
        Dim Old_Ans As String = Environment.GetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER")
        ' AS_MSG returns "Ok" without showing the licence messages.
        Environment.SetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER", "Ok")
        ' Starting from 0 means a negative SP_MODE afterwards can only come from the click.
        SP_MODE = 0
        Try
            Click(f, "MenuItem_CalRun_Click")

            Assert.True(SP_MODE < 0)
            Assert.False(IO.File.Exists(cal))
        Finally
            SP_MODE = 0
            Environment.SetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER", Old_Ans)
        End Try
    End Sub

    ' 印刷：ライセンスが無いので、最初に消す RCJ_WIN_SI.CAL にも触れずに止まる。
    <Fact>
    Public Sub Printing_StopsAtLicenceCheck()
        Dim f As frmMain = TestEnv.Start()
        Dim si As String = Path.Combine(RCJ_PATH, "RCJ_WIN_SI.CAL")
        ' An empty file is written first, so its existence afterwards shows that printing stopped
        ' before deleting it.
        IO.File.WriteAllText(si, "")
        Dim Old_Ans As String = Environment.GetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER")
        Environment.SetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER", "Ok")
        SP_MODE = 0
        Try
            Click(f, "MenuItem_Print_Click")

            Assert.True(SP_MODE < 0)
            Assert.True(IO.File.Exists(si))
        Finally
            ' SP_MODE and the answer variable are put back, and the test file is removed.
            SP_MODE = 0
            Environment.SetEnvironmentVariable("BRIRITRO_MSGBOX_ANSWER", Old_Ans)
            IO.File.Delete(si)
        End Try
    End Sub

End Class
