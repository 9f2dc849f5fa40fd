' Handles the main form's menu, toolbar and status-bar events: opening, importing and saving
' files, running the calculation chain, showing results, opening help documents and running the
' update program. Most commands first switch the current drive and folder to RCJ_PATH, because the
' data, flag and PDF files below are all given by bare relative names. Set_FileOpen_Form is the
' shared reset used after a file is opened or imported. The calculation command runs external
' programs one after another, and checks a flag file after each before moving on. Disp_Rslt is the
' shared result path used by both the calculation and the result menu.
Option Strict Off
Option Explicit On

Imports System.Threading
Imports AS_MSG_BOX
Imports Microsoft.VisualBasic.FileIO
Imports GARDENIA_GRID

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '基礎グリッドパラメーター

    Public Sub Set_FileOpen_Form(SW As Integer)

        ' Resets the form after a file is loaded. SW = 0 also calls Run_RCFileCreate(1); callers
        ' pass 0 after opening a recent file and 1 after an import. The method clears toolbar
        ' flags, grid rows, working variables and the four menu check marks, then puts the first
        ' tab back in front.
        Dim ii As Integer

        'ファイルオープン時ファイルの新規作成
        If SW = 0 Then
            Run_RCFileCreate(1)
        End If

        'Toolbar CheckON/Off
        For ii = 0 To ToolBL.Length - 1
            ' Clears every ToolBL entry. The loop follows the array's length, so it still covers
            ' the whole array if the array is resized.
            ToolBL(ii) = False
        Next

        'グリッド行数０設定
        GridofPile(0).RowCount = 0
        ' Both pile grids are emptied so rows from the previous file cannot remain on screen.
        GridofPile(1).RowCount = 0


        '変数クリア
        TKN = 0
        ' SelPtnB gets -1 rather than 0, which sets it apart from index 0.
        SelPtnB = -1


        'メニューチェックマーククリア
        For ii = 0 To 3
            ' Only indices 0 to 3 of Chk_gm030 are cleared, so the frmM_JbkHri array must have at
            ' least four entries.
            frmM_JbkHri.Chk_gm030(ii).Checked = False
        Next ii

        '最終ﾀﾌﾞON
        If ToolBt(0).Checked = True Then
            ' Assigning True to a button that is already checked raises no CheckedChanged event in
            ' WinForms, so the click routine for tab 0 is called directly in that case.
            Set_Tool_Bt_Click(0)
        Else
            ToolBt(0).Checked = True
        End If

        'ステータスバーをクリア
        FER.Ecd.Register_ClearBackColor()
        ' Clears the background colour on both FER registers. This resets the status display that
        ' the previous file left behind.
        FER.Egd.Register_ClearBackColor()

    End Sub

    '-------------------------------------------------------------------------------
    '   ファイルの調査
    '-------------------------------------------------------------------------------
    Private Sub MenuItem_Import_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuItem_Import.Click

        ' buf holds File_Open_Import's return code; 0 means the import succeeded.
        Dim buf As Integer

        ' Sets the working folder before ChkRCJData and the import, so the relative file names
        ' they use resolve inside RCJ_PATH.
        ChDrive(RCJ_PATH)
        ChDir(RCJ_PATH)

        'メニュー表示RESET
        F_ToolStripMenuItem00.DropDown.Visible = False
        ' Closes the File drop-down first, so the menu is not left open over the import dialog.
        ChkRCJData()
        buf = File_Open_Import(0, "")
        If buf = 0 Then
            ' Passing 1 skips Run_RCFileCreate in Set_FileOpen_Form. The form is reset only when
            ' the import returned 0.
            Call Set_FileOpen_Form(1)
        End If

    End Sub

    '-------------------------------------------------------------------------------
    '   上書保存
    '-------------------------------------------------------------------------------
    Private Sub MenuItem_Save_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuItem_Save.Click, ToolStripButton3.Click

        ' ChkRCJData always runs before the save, so the saved file reflects the current form
        ' data. The same order is kept for Save As.
        ChkRCJData()
        File_Save()

    End Sub

    '-------------------------------------------------------------------------------
    '   名前付き保存
    '-------------------------------------------------------------------------------
    Private Sub MenuItem_SaveAs_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuItem_SaveAs.Click

        ChkRCJData()
        File_SaveAs()

    End Sub

    '-------------------------------------------------------------------------------
    '   検定連結
    '-------------------------------------------------------------------------------
    Private Sub MenuItem_Print_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuItem_Print.Click, ToolStripButton5.Click

        ' Sets the working folder first, because every Dir and Kill call below uses bare file
        ' names or wildcards.
        ChDrive(RCJ_PATH)
        ChDir(RCJ_PATH)

        ' Chk_Protect_Attest runs first. A negative SP_MODE after it stops the command before any
        ' file is deleted.
        Call Chk_Protect_Attest()
        If SP_MODE < 0 Then Exit Sub

        ' Kill raises an error when no file matches its pattern. Each Kill in this method is
        ' therefore guarded by a Dir call, which returns an empty string when nothing matches.
        If (Dir("RCJ_WIN_SI.CAL", FileAttribute.Normal)) <> "" Then
            Kill("RCJ_WIN_SI.CAL")
        End If

        'ファイルの新規作成
        Run_RCFileCreate(1)

        '帳票計算リザルトファイルを削除
        If (Dir("*.pfm", FileAttribute.Normal)) <> "" Then
            ' The wildcard Kill removes every matching result file, not only the first one Dir
            ' found.
            Kill("*.pfm")
        End If
        If (Dir("*.pdt", FileAttribute.Normal)) <> "" Then
            Kill("*.pdt")
        End If
        If (Dir("*.pzk", FileAttribute.Normal)) <> "" Then
            Kill("*.pzk")
        End If

        'RCJファイルの名称をRCJ_WIN.CALに
        Call SaveFileAs("RCJ_WIN.CAL", 1)

        'CALとCAL_SIのデータ検証
        Select Case CInt(OpenFileAs_CHK(RCJ_PATH & "\RCJ_WIN.CAL", RCJ_PATH & "\RCJ_WIN_SI.CAL"))
            Case 1, 2
                '計算と現在のバージョン不一致
                If AS_MSG("計算を行ったバージョンと現在使用しているバージョンが異なります" & vbCr & _
                          vbCr & _
                          "計算結果を表示しますか？", _
                              vbYesNo Or _
                              vbCritical Or _
                              vbQuestion Or _
                              vbDefaultButton2, _
                          "確認", Nothing) = vbNo Then
                    ' The prompts use vbDefaultButton2, so pressing Enter selects No and cancels
                    ' the report.
                    Exit Sub
                End If
            Case 3
                '計算のデータと最終データが異なる
                If AS_MSG("計算を行ったデータと現在のデータが異なります" & vbCr & _
                          vbCr & _
                          "計算結果を表示しますか？", _
                              vbYesNo Or _
                              vbCritical Or _
                              vbQuestion Or _
                              vbDefaultButton2, _
                          "確認", Nothing) = vbNo Then
                    Exit Sub
                End If
            Case 4
                '計算未処理
                AS_MSG("計算が実行されておりません" & vbCr & _
                       "計算を行ってから帳票印刷を行って下さい", vbCritical, "注意", Nothing)
                Exit Sub
        End Select

        ' Shows the progress dialog modally while ProgressDialog_DoWork runs. The dialog is
        ' disposed once it closes.
        Dim d As ProgressDialog = New ProgressDialog(System_Name, AddressOf ProgressDialog_DoWork, 100)
        d.ShowDialog(Me)
        d.Dispose()

        '２００７で開く
        Dim p As System.Diagnostics.Process = System.Diagnostics.Process.Start("VIEWAEC2007.exe", "/NotEdit /PDTOPEN")
        ' Polls every 10 ms until the external viewer exits. This blocks the UI thread, so the
        ' main form does not respond until the viewer is closed.
        Do While Not p.HasExited
            Thread.Sleep(10)
        Loop
        p.Close()
        p.Dispose()

    End Sub

    '-------------------------------------------------------------------------------
    '   最近使ったファイル
    '-------------------------------------------------------------------------------
    Private Sub MenuItem_RecentFile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuItem_RecentFile00.Click, MenuItem_RecentFile01.Click, MenuItem_RecentFile02.Click, MenuItem_RecentFile03.Click, MenuItem_RecentFile04.Click
        ' buf is the recent-file slot taken from the menu item's name, from 0 to 4.
        Dim buf As Integer
        Dim i As Integer

        ' Character 20 of "MenuItem_RecentFile03" starts "03", so Val gives slot 3.
        buf = Val(Mid(sender.name, 20))

        ChkRCJData()
        ' The working folder is set after ChkZIPData and before the file checks, so the relative
        ' names those checks use resolve in RCJ_PATH.
        Call ChkZIPData(RCJ_PATH, RCJ_CPATH)
        ChDrive(RCJ_PATH)
        ChDir(RCJ_PATH)

        'エラーリスト表示
        If frmError.Visible Then
            ' Closes any open error list, since its entries belong to the file being replaced.
            frmError.Close()
        End If

        'ファイルの存在確認
        If System.IO.File.Exists(RecentFile(buf).Text) = False Then
            Call AS_MSG(RecentFile(buf).Text & "を開けません。移動または削除されている可能性があります", MsgBoxStyle.Critical, "読み込みエラー", Nothing)

            ' Deletes the registry entry of the missing file, under the "RCJ_SI3X" application
            ' key.
            Call DeleteSetting("RCJ_SI3X", "Recent Files", "RecentFile" & buf)

            ' Compacts the list by moving each later entry down one slot. For example, if slot 1
            ' is missing, slot 2 moves to 1, slot 3 to 2 and slot 4 to 3. GetSetting returns an
            ' empty string for an absent key, so empty slots are skipped.
            For i = buf + 1 To 4
                Dim s As String = GetSetting("RCJ_SI3X", "Recent Files", "RecentFile" & i)
                If s <> "" Then
                    Call SaveSetting("RCJ_SI3X", "Recent Files", "RecentFile" & i - 1, s)
                    Call DeleteSetting("RCJ_SI3X", "Recent Files", "RecentFile" & i)
                End If
            Next

            ' GetRecentFile is called after the registry entries are rearranged, and the command
            ' then ends without opening anything.
            Call GetRecentFile()
            Exit Sub
        End If

        'ファイルを開く
        Call File_Open(1, RecentFile(buf).Text)

        'FILE_NEW_FLG
        FILE_NEW_FLG = 0

        ' FILE_NEW_FLG is set to 0 before Set_FileOpen_Form(0) runs. Passing 0 means the reset
        ' also calls Run_RCFileCreate(1).
        Call Set_FileOpen_Form(0)

    End Sub

    '-------------------------------------------------------------------------------
    '   Exitメニューが選択されたとき
    '-------------------------------------------------------------------------------
    Private Sub MenuItem_Exit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuItem_Exit.Click

        ' Closing the form goes through the form's normal closing events rather than ending the
        ' program directly.
        Me.Close()

    End Sub

    '-------------------------------------------------------------------------------
    '   最近使ったインポートファイル
    '-------------------------------------------------------------------------------
    Private Sub MenuItem_ImportRecentFile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuItem_ImportRecentFile00.Click, MenuItem_ImportRecentFile01.Click, MenuItem_ImportRecentFile02.Click, MenuItem_ImportRecentFile03.Click, MenuItem_ImportRecentFile04.Click
        ' buf is the recent-import slot, from 0 to 4, read from the last digit of the menu item's
        ' name.
        Dim buf As Integer
        Dim i As Integer
        Dim s As String

        ChDrive(RCJ_PATH)
        ChDir(RCJ_PATH)

        ' Character 27 of "MenuItem_ImportRecentFile02" is "2", so buf is 2. Only that one digit
        ' is read, which works for slots 00 to 04.
        buf = Val(Mid(sender.name, 27, 1))

        ChkRCJData()

        ' The working folder is set again after ChkRCJData, so the existence check and the import
        ' resolve relative names in RCJ_PATH.
        ChDrive(RCJ_PATH)
        ChDir(RCJ_PATH)

        'ファイルの存在確認
        If System.IO.File.Exists(RecentImpFile(buf).Text) = False Then
            Call AS_MSG(RecentImpFile(buf).Text & "を開けません。移動または削除されている可能性があります", MsgBoxStyle.Critical, "読み込みエラー", Nothing)

            ' Works the same way as the recent-file handler but on the "Recent ImpFiles" section:
            ' the missing slot is deleted, the later slots are shifted down, and GetRecentFile_Imp
            ' is called.
            Call DeleteSetting("RCJ_SI3X", "Recent ImpFiles", "RecentImpFile" & buf)

            For i = buf + 1 To 4
                s = GetSetting("RCJ_SI3X", "Recent ImpFiles", "RecentImpFile" & i)
                If s <> "" Then
                    Call SaveSetting("RCJ_SI3X", "Recent ImpFiles", "RecentImpFile" & i - 1, s)
                    Call DeleteSetting("RCJ_SI3X", "Recent ImpFiles", "RecentImpFile" & i)
                End If
            Next
            Call GetRecentFile_Imp()
            Exit Sub
        End If

        'ファイルを開く
        Call File_Open_Import(1, RecentImpFile(buf).Text)

        ' Set_FileOpen_Form(1) runs after the import call whatever File_Open_Import returned,
        ' unlike the Import menu, which checks for 0 first.
        Call Set_FileOpen_Form(1)

    End Sub

    '-------------------------------------------------------------------------------
    '   データ入力
    '-------------------------------------------------------------------------------
    Private Sub MenuItem_Input_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuItem_Input000.Click, MenuItem_Input001.Click, MenuItem_Input002.Click, MenuItem_Input003.Click, MenuItem_Input004.Click, MenuItem_Input005.Click, MenuItem_Input006.Click, MenuItem_Input007.Click, MenuItem_Input008.Click, MenuItem_Input009.Click, MenuItem_Input010.Click, MenuItem_Input011.Click

        ' ii is the input page number, taken from the menu item's name.
        Dim ii As Integer
        ' Character 16 of "MenuItem_Input007" starts "07", so ii is 7. "MenuItem_Input011" gives
        ' 11, and that selects ToolBt(11).
        ii = Val(Mid(sender.name, 16))

        'Toolbar
        ToolBt(ii).Checked = True

    End Sub

    '-------------------------------------------------------------------------------
    '   計算実行
    '-------------------------------------------------------------------------------
    Private Sub MenuItem_CalRun_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuItem_CalRun.Click, ToolStripButton4.Click

        ' r holds each check's return code. flg is the case index 0 to 3, used in the calculation
        ' loops and in the flag-file names.
        Dim r As Integer
        Dim flg As Integer

        'エラーリスト表示
        If frmError.Visible Then
            ' Closes any open error list so that only errors from this run are shown.
            frmError.Close()
        End If

        ChDrive(RCJ_PATH)
        ChDir(RCJ_PATH)


        Call Chk_Protect_Attest()
        ' A negative SP_MODE after the protection check stops the run before any file is touched.
        If SP_MODE < 0 Then Exit Sub

        '計算を実施するに当たり、データが整っているか整合性を確認する
        ChkRCJData()

        ' Only a return of 1 from Chk_Data stops the run. Any nonzero return from Chk_Data_PST
        ' stops it. Both failures open the error form.
        r = Chk_Data()
        If r = 1 Then                                       'データチェック
            frmError.Show_Dsp(1)
            Exit Sub
        End If

        r = Chk_Data_PST()
        If r <> 0 Then
            frmError.Show_Dsp(1)
            Exit Sub
        End If

        '不要（内部）ファイルの削除
        If (Dir("*.csv", FileAttribute.Normal)) <> "" Then
            ' Removes intermediate and flag files left by an earlier run. The CCD_FLG, CMT_FLG and
            ' CEK_FLG checks below then see only files written during this run.
            Kill("*.csv")
        End If
        If (Dir("CCD_FLG*", FileAttribute.Normal)) <> "" Then
            Kill("CCD_FLG*")
        End If
        If (Dir("CMT_FLG*", FileAttribute.Normal)) <> "" Then
            Kill("CMT_FLG*")
        End If
        If (Dir("CEK_FLG*", FileAttribute.Normal)) <> "" Then
            Kill("CEK_FLG*")
        End If
        If (Dir("CHK_DAT*", FileAttribute.Normal)) <> "" Then
            Kill("CHK_DAT*")
        End If
        If (Dir("CAL_DATA", FileAttribute.Normal)) <> "" Then
            Kill("CAL_DATA")
        End If
        If (Dir("PIR_KuiPST.pPST", FileAttribute.Normal)) <> "" Then
            Kill("PIR_KuiPST.pPST")
        End If

        'ファイルを上書き保存してよいか確認する
        If CInt(SaveCheck()) = 2 Then Exit Sub              'キャンセル選択した場合は終了

        'RCJのデータをＣＡＬファイルに保存
        Call SaveFileAs("RCJ_WIN.CAL", 1)          '最終データと計算データを一致させる為に残す
        ' Writes the data to both CAL files, so OpenFileAs_CHK in Disp_Rslt later compares two
        ' files written at the same moment.
        Call SaveFileAs("RCJ_WIN_SI.CAL", 1)       'SAVE数をカウントしない

        ' The PST parameter file is written only when PST_FLG is nonzero and KuiHky is 1.
        If PST_FLG <> 0 And Blgdata.KuiSun.KuiHky = 1 Then
            ''杭パラメータ－ファイルの保存（PST）
            Call SaveFileAs_KuiPST("PIR_KuiPST.pPST")
        End If

        'データファイル作成
        Call Save_TIME_AND_CAL_DATA()

        ' Clears FState.CAL and saves the form position. The form is then disabled until one of
        ' the two exits below enables it again.
        FState.CAL = 0
        Call Save_MF_POS(Me)
        Me.Enabled = False

        'プログレスバーの表示のため「RCCalFBP」をプロセスで起動させる
        Dim p1 As System.Diagnostics.Process
        ' Each external program is started and waited for in turn. Its result is read back only
        ' from files, through Chk_FLG_FILE, not from the process.
        p1 = System.Diagnostics.Process.Start("RCCalFBP.exe")
        p1.WaitForExit()
        p1.Close()
        p1.Dispose()

        ' The FB stage must pass, with Chk_FLG_FILE returning 0, before anything else runs. A
        ' nonzero return falls through to EXES.
        If Chk_FLG_FILE("CFB_FLG", 10, 10) = 0 Then         'FB計算成功

            ' The pile cases run only when KPtn(1) is nonzero. Each case flg runs only when
            ' sw_Hr_Cal(flg) is nonzero.
            If Blgdata.Kihon.KPtn(1) <> 0 Then

                For flg = 0 To 3

                    If Blgdata.Kihon.sw_Hr_Cal(flg) <> 0 Then

                        '*CHRFLG*指定をして計算するかのフラグを記憶するＲＣＪファイル/////////////////////
                        Call Save_Cal_Hr_Flg(flg)

                        ''''計算制御ファイル作成（C＋＋）###################################
                        Dim p2 As System.Diagnostics.Process
                        p2 = System.Diagnostics.Process.Start("RCCreateData.exe")
                        p2.WaitForExit()
                        p2.Close()
                        p2.Dispose()

                        ' For each case the order is fixed: build data, check the piles, matrix,
                        ' effect, then the pile stress program. The flag checks use stages 0 to 3
                        ' with suffix flg, for example CMT_FLG2 at stage 1 for case 2. The first
                        ' failure jumps to EXES and skips every later case.
                        If Chk_Data_Kui(flg) <> 0 Then
                            GoTo EXES
                        End If

                        If Chk_FLG_FILE("CCD_FLG" & flg, 0, flg) <> 0 Then
                            GoTo EXES
                        End If

                        ''''単杭剛比に係る計算（C++）@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@
                        Dim p3 As System.Diagnostics.Process
                        p3 = System.Diagnostics.Process.Start("RCMatrix.exe")
                        p3.WaitForExit()
                        p3.Close()
                        p3.Dispose()

                        If Chk_FLG_FILE("CMT_FLG" & flg, 1, flg) <> 0 Then
                            GoTo EXES
                        End If

                        '''''単杭変形と杭頭力の影響# # # # # # # # # # # # # # # # # # # # # # # # # # # # # # # # # # # # # # #
                        Dim p4 As System.Diagnostics.Process
                        p4 = System.Diagnostics.Process.Start("RCEffect.exe")
                        p4.WaitForExit()
                        p4.Close()
                        p4.Dispose()

                        If Chk_FLG_FILE("CEK_FLG" & flg, 2, flg) <> 0 Then
                            GoTo EXES
                        End If

                        '''''杭の応力計算（P.285) $ $ $ $ $ $ $ $ $ $ $ $ $ $ $ $ $ $ $ $ $ $ $ $ $ $ $ $ $ $ $ $ $ $ $ $ $ $ $
                        Dim p6 As System.Diagnostics.Process
                        p6 = System.Diagnostics.Process.Start("RCCalHRP.exe")
                        p6.WaitForExit()
                        p6.Close()
                        p6.Dispose()

                        If Chk_FLG_FILE("CHR_FLG" & flg, 3, flg) <> 0 Then
                            GoTo EXES
                        End If

                    End If

                Next flg
            End If

            '杭頭固定度計算
            Call Cal_Common_RT.Read_CalShgn()     'ＣＡＬ＿ＳＨＧＮファイル読込

            '中立杭について
            Call Cal_Common_RT.Read_EDT_HR()      'EDT_HRファイルを読込
            Call Cal_Common_RT.Khn.Cal_Neutral()

            ' The FB check runs only when Read_FBpData returns 0. A nonzero Examin_FB result ends
            ' the run through EXES.
            If FILE_IO_FB.Read_FBpData() = 0 Then                   'FBPファイルを読込テーブルに格納する
                If Cal_FB.Examin_FB() <> 0 Then GoTo EXES           'フーチング計算
                Call FILE_IO_FB.Print_Rslt_FB()
            End If

            ' This loop runs for all four cases whatever sw_Hr_Cal says. A case is examined and
            ' printed only when Read_HRpData(flg) returns 0.
            For flg = 0 To 3

                If FILE_IO_HR.Read_HRpData(flg) = 0 Then       '単杭帳票作成パラメータｰ転送処理
                    Call Cal_HR.Examin_HR(flg)                        '杭検定計算
                    Call FILE_IO_HR.Print_Rslt_HR(flg)                        '杭結果ファイル書込
                End If

            Next flg

            ' On success, Run_RCFileCreate(0) runs and then the results are shown through
            ' Disp_Rslt before the form is enabled again.
            Call Run_RCFileCreate(0)
            Call Disp_Rslt()
            Me.Enabled = True
            Me.Focus()
            Exit Sub

        End If

' The shared failure exit. It enables the form again and shows the error list. Every GoTo and a
' failed FB flag check end here.
EXES:
        Me.Enabled = True
        Me.Focus()
        frmError.Show_Dsp(1)
        Exit Sub

    End Sub

    '-------------------------------------------------------------------------------
    '   計算結果帳票印刷
    '-------------------------------------------------------------------------------
    Private Sub MenuItem_RstDisp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuItem_RstDisp.Click

        ' Uses the same result path as a finished calculation, so the CAL file check runs here
        ' too.
        Call Disp_Rslt()

    End Sub

    ''' <summary>
    ''' Runs the result-building work in a progress dialog. It then saves RCJ_WIN.CAL, compares it
    ''' with RCJ_WIN_SI.CAL, and opens the result form only if the check passes or the user agrees
    ''' to go on.
    ''' </summary>
    Private Sub Disp_Rslt()
        Dim d As ProgressDialog = New ProgressDialog(System_Name, AddressOf ProgressDialog_DoWork_Disp_Rslt, 100)
        d.ShowDialog(Me)

        ' A Result of 999 from the work routine stops the display before the CAL files are
        ' touched. The dialog is disposed on both paths.
        If d.Result = 999 Then
            '内部データエラー
            d.Dispose()
            Exit Sub
        End If
        d.Dispose()


        ' Saving RCJ_WIN.CAL first makes the comparison below test the current form data against
        ' the data from the last calculation.
        Call SaveFileAs("RCJ_WIN.CAL", 1)

        'CALとCAL_SIのデータ検証
        Select Case CInt(OpenFileAs_CHK(RCJ_PATH & "\RCJ_WIN.CAL", RCJ_PATH & "\RCJ_WIN_SI.CAL"))
            Case 1, 2
                '計算と現在のバージョン不一致
                If AS_MSG("計算を行ったバージョンと現在使用しているバージョンが異なります" & vbCr & _
                          vbCr & _
                          "計算結果を表示しますか？", _
                              vbYesNo Or _
                              vbCritical Or _
                              vbQuestion Or _
                              vbDefaultButton2, _
                          "確認", Nothing) = vbNo Then
                    Exit Sub
                End If
            Case 3
                '計算のデータと最終データが異なる
                If AS_MSG("計算を行ったデータと現在のデータが異なります" & vbCr & _
                          vbCr & _
                          "計算結果を表示しますか？", _
                              vbYesNo Or _
                              vbCritical Or _
                              vbQuestion Or _
                              vbDefaultButton2, _
                          "確認", Nothing) = vbNo Then
                    Exit Sub
                End If
            Case 4
                '計算未処理
                AS_MSG("計算が実行されておりません" & vbCr & _
                       "計算を行ってから帳票印刷を行って下さい", vbCritical, "注意", Nothing)
                Exit Sub
        End Select

        frmRslt.ShowDialog()

    End Sub

    '-------------------------------------------------------------------------------
    '   操作説明書PDF
    '-------------------------------------------------------------------------------
    Private Sub MenuItem_HelpM_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuItem_HelpM.Click, ToolStripButton6.Click

        ' The PDF is opened by relative name, so it must be in RCJ_PATH, which is set as the
        ' current folder first.
        Dim pdf_file As String = ""
        Dim Hand As Integer
        Dim fileOpen As String
        Dim sOperation As String
        Dim String1 As String = Nothing
        Dim String2 As String = Nothing

        ChDrive(RCJ_PATH)
        ChDir(RCJ_PATH)

        'PDFファイルを開く
        If PST_FLG = 0 Then
            pdf_file = "操作説明.pdf"
        Else
            pdf_file = "操作説明.pdf"
        End If


        ' The desktop window is the owner handle, and show command 5 is SW_SHOW.
        Hand = GetDesktopWindow()
        fileOpen = pdf_file
        sOperation = "open"

        ' ShellExecute reports errors with small return values. A return of 31 or less is treated
        ' as having no program for .pdf files.
        If ShellExecute(Hand, sOperation, fileOpen, String1, String2, 5) <= 31 Then
            Call AS_MSG("pdfファイルに関連づけられたアプリケーションが見つかりません", vbExclamation, "メッセージ", Nothing)
        End If

    End Sub

    '-------------------------------------------------------------------------------
    '   商品概説書PDF
    '-------------------------------------------------------------------------------
    Private Sub MenuItem_HelpN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem_HelpN.Click

        Dim pdf_file As String
        Dim Hand As Integer
        Dim fileOpen As String
        Dim sOperation As String
        Dim String1 As String = Nothing
        Dim String2 As String = Nothing

        ChDrive(RCJ_PATH)
        ChDir(RCJ_PATH)

        'PDFファイルを開く
        pdf_file = "商品概説.pdf"

        Hand = GetDesktopWindow()
        fileOpen = pdf_file
        sOperation = "open"

        ' Same launch and failure test as the manual PDF, used here for the product overview PDF.
        If ShellExecute(Hand, sOperation, fileOpen, String1, String2, 5) <= 31 Then
            Call AS_MSG("pdfファイルに関連づけられたアプリケーションが見つかりません", vbExclamation, "メッセージ", Nothing)
        End If
    End Sub

    '-------------------------------------------------------------------------------
    '   バージョン情報
    '-------------------------------------------------------------------------------
    Private Sub MenuItem_HelpV_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem_HelpV.Click

        ' Opens the version information form modally.
        frmAbout.ShowDialog()

    End Sub

    '-------------------------------------------------------------------------------
    '   改訂履歴PDF
    '-------------------------------------------------------------------------------
    Private Sub MenuItem_RevRec_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuItem_RevRec.Click

        Dim rv_pdf As String
        Dim Hand As Integer
        Dim fileOpen As String
        Dim sOperation As String
        Dim String1 As String = Nothing
        Dim String2 As String = Nothing


        ' When SP_MODE is -1 the folder is not changed, so AutoVerUp.inf is read from whatever the
        ' current folder is.
        If SP_MODE <> -1 Then
            ChDrive(RCJ_PATH)
            ChDir(RCJ_PATH)
        End If
        ' File number 1 is hard-coded. The first six lines are read and discarded, and the seventh
        ' line is the path of the revision-history PDF.
        Microsoft.VisualBasic.FileSystem.FileOpen(1, "AutoVerUp.inf", OpenMode.Input)

        LineInput(1)                                                                               '標題
        LineInput(1)                                                                               'アップデートファイルの中で一番古い更新日付
        LineInput(1)                                                                               'アップデートファイルのパス名
        LineInput(1)
        LineInput(1)                                                                               'UpdateFileListファイルの中で一番新しい更新日付
        LineInput(1)
        ' If the file has fewer than seven lines, LineInput raises an error at the end of the
        ' file.
        rv_pdf = LineInput(1)
        FileClose(1)

        Hand = GetDesktopWindow()
        fileOpen = rv_pdf
        sOperation = "open"
        ' Here the ShellExecute return value is not checked, so a failed launch shows no message.
        ShellExecute(Hand, sOperation, fileOpen, String1, String2, 5)

    End Sub

    '-------------------------------------------------------------------------------
    '   更新
    '-------------------------------------------------------------------------------
    Private Sub MenuItem_Update_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuItem_Update.Click

        Dim AutoVerUpProc As System.Diagnostics.Process

        ChDrive(RCJ_PATH)
        ChDir(RCJ_PATH)
        ' The data check and save prompt are skipped when SP_MODE is -1. Otherwise a SaveCheck
        ' result of 2 cancels the update before the update program starts.
        If SP_MODE <> -1 Then
            ChkRCJData()
            If CInt(SaveCheck()) = 2 Then Exit Sub              'キャンセル選択した場合は終了
        End If

        AutoVerUpProc = System.Diagnostics.Process.Start("AutoVerUp.exe")
        AutoVerUpProc.WaitForExit()

        ' The action depends on the update program's exit code. Only code 3 ends this application.
        ' Codes 0 and all others simply release the process object.
        Select Case AutoVerUpProc.ExitCode
            Case 0
                ' なにもしない
                AutoVerUpProc.Close()
                AutoVerUpProc.Dispose()

            Case 259
                ' AutoVerUp正常起動中なので何もしない

            Case 3

                AutoVerUpProc.Close()
                AutoVerUpProc.Dispose()
                ' AUTO_SW is set before shutdown. End then stops the program at once, so no code
                ' after it runs.
                AUTO_SW = True
                Application.Exit()
                End

            Case Else
                ' なにもしない

                AutoVerUpProc.Close()
                AutoVerUpProc.Dispose()

        End Select

    End Sub

    '-------------------------------------------------------------------------------
    '   ファイルOpen時のバージョンチェック
    '-------------------------------------------------------------------------------
    Private Sub MenuItem_NewVer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuItem_NewVer.Click

        'g_VerCheckFlagの値変更
        If g_VerCheckFlag = True Then
            ' Flips g_VerCheckFlag, and the menu check mark then shows the new value.
            g_VerCheckFlag = False
        Else
            g_VerCheckFlag = True
        End If

        'メニューチェック設定
        MenuItem_NewVer.Checked = g_VerCheckFlag

    End Sub

    '-------------------------------------------------------------------------------
    '   マウスがTextBoxに入る
    '-------------------------------------------------------------------------------
    Private Sub Txt_gm_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles Txt_gm0019.Enter, Txt_gm0018.Enter, Txt_gm0017.Enter, Txt_gm0016.Enter, Txt_gm0015.Enter, _
                Txt_gm0014.Enter, Txt_gm0013.Enter, Txt_gm0012.Enter, Txt_gm0011.Enter, Txt_gm0010.Enter, Txt_gm0009.Enter, Txt_gm0008.Enter, _
                Txt_gm0007.Enter, Txt_gm0006.Enter, Txt_gm0005.Enter, Txt_gm0004.Enter, Txt_gm0003.Enter, Txt_gm0002.Enter, _
                Txt_gm0001.Enter, Txt_gm0000.Enter

        ' pp and ii are read from fixed positions in the control's name and passed to Disp_Msg.
        ' The second argument gives the control kind: 0 text box, 1 option button, 2 combo box, 3
        ' check box, 4 group box, 5 button.
        Dim ii As Integer
        Dim pp As Integer
        Dim r As System.Windows.Forms.TextBox


        r = CType(sender, TextBox)
        ' For "Txt_gm0013", Mid(7,2) gives "00", so pp is 0, and Mid(9,2) gives "13", so ii is 13.
        ii = Val(Mid(r.Name, 9, 2))
        pp = Val(Mid(r.Name, 7, 2))

        'テキストクリック処理フラグ
        MD_TXT_SEL_FLG = False

        ToolStripStatusLabel1.Text = Disp_Msg(pp, 0, ii)

    End Sub

    '-------------------------------------------------------------------------------
    '   マウスがOptionButtonに入る
    '-------------------------------------------------------------------------------
    Private Sub Opt_gm_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles Opt_gm0000.Enter, Opt_gm0001.Enter, Opt_gm0008.Enter, Opt_gm0009.Enter, Opt_gm0010.Enter, Opt_gm0011.Enter

        Dim ii As Integer
        Dim pp As Integer
        Dim r As System.Windows.Forms.RadioButton

        r = CType(sender, RadioButton)
        ' Same parsing as the text boxes: "Opt_gm0011" gives pp 0 and ii 11. The control names
        ' must keep the three-letter prefix and "_gm" for the positions to line up.
        pp = Val(Mid(r.Name, 7, 2))
        ii = Val(Mid(r.Name, 9, 2))
        ToolStripStatusLabel1.Text = Disp_Msg(pp, 1, ii)

    End Sub

    '-------------------------------------------------------------------------------
    '   マウスがComboBoxに入る
    '-------------------------------------------------------------------------------
    Private Sub Cmb_gm_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles Cmb_gm0001.Enter, Cmb_gm0002.Enter

        Dim ii As Integer
        Dim pp As Integer
        Dim r As System.Windows.Forms.ComboBox

        r = CType(sender, ComboBox)
        ' "Cmb_gm0002" gives pp 0 and ii 2, and kind 2 goes to Disp_Msg.
        pp = Val(Mid(r.Name, 7, 2))
        ii = Val(Mid(r.Name, 9, 2))
        ToolStripStatusLabel1.Text = Disp_Msg(pp, 2, ii)

    End Sub

    '-------------------------------------------------------------------------------
    '   マウスがCheckBoxに入る
    '-------------------------------------------------------------------------------
    Private Sub Chk_gm_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles Chk_gm0000.Enter, Chk_gm0001.Enter

        Dim ii As Integer
        Dim pp As Integer
        Dim r As System.Windows.Forms.CheckBox

        r = CType(sender, CheckBox)
        ' "Chk_gm0001" gives pp 0 and ii 1, and kind 3 goes to Disp_Msg.
        pp = Val(Mid(r.Name, 7, 2))
        ii = Val(Mid(r.Name, 9, 2))
        ToolStripStatusLabel1.Text = Disp_Msg(pp, 3, ii)

    End Sub

    '-------------------------------------------------------------------------------
    '　　マウスがGroupBoxに入る
    '-------------------------------------------------------------------------------
    Private Sub Gpb_gm_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Gpb_gm0000.MouseEnter, Gpb_gm0001.MouseEnter, Gpb_gm0002.MouseEnter, Gpb_gm0006.MouseEnter, Gpb_gm0007.MouseEnter, Gpb_gm0008.MouseEnter
        Dim ii As Integer
        Dim pp As Integer
        Dim r As System.Windows.Forms.GroupBox

        r = CType(sender, GroupBox)
        ' Group boxes update the status bar on MouseEnter rather than Enter. "Gpb_gm0007" gives pp
        ' 0 and ii 7.
        pp = Val(Mid(r.Name, 7, 2))
        ii = Val(Mid(r.Name, 9, 2))
        ToolStripStatusLabel1.Text = Disp_Msg(pp, 4, ii)

    End Sub
    '-------------------------------------------------------------------------------
    '   マウスがBUTTONに入る
    '-------------------------------------------------------------------------------
    Private Sub Bt_gm_Enter(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim ii As Integer
        Dim pp As Integer
        Dim r As System.Windows.Forms.Button

        r = CType(sender, Button)
        ' No Handles clause is attached to this method here. The name parsing is the same, with
        ' kind 5.
        pp = Val(Mid(r.Name, 7, 2))
        ii = Val(Mid(r.Name, 9, 2))
        ToolStripStatusLabel1.Text = Disp_Msg(pp, 5, ii)

    End Sub

    '-------------------------------------------------------------------------------
    '   マウスがタブに入る
    '-------------------------------------------------------------------------------
    Private Sub Tab_P_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles Tab_P000.MouseEnter, Tab_P001.MouseEnter, Tab_P002.MouseEnter, Tab_P070.MouseEnter

        ' Clears the status text when the pointer enters one of these tabs.
        ToolStripStatusLabel1.Text = ""

    End Sub

    ''' <summary>
    ''' Toggles the selection flag on each click. The first click after the box gains focus selects
    ''' all its text, and the next click leaves the caret where the user clicked.
    ''' </summary>
    Private Sub Txt_gm_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
   Handles Txt_gm0001.MouseDown, Txt_gm0002.MouseDown, Txt_gm0003.MouseDown, Txt_gm0004.MouseDown, _
           Txt_gm0005.MouseDown, Txt_gm0006.MouseDown, Txt_gm0007.MouseDown, Txt_gm0008.MouseDown, Txt_gm0009.MouseDown, _
           Txt_gm0010.MouseDown, Txt_gm0011.MouseDown, Txt_gm0012.MouseDown, Txt_gm0013.MouseDown, Txt_gm0014.MouseDown, _
           Txt_gm0015.MouseDown, Txt_gm0016.MouseDown, Txt_gm0017.MouseDown, Txt_gm0018.MouseDown, Txt_gm0019.MouseDown


        Dim r As System.Windows.Forms.TextBox

        r = CType(sender, TextBox)

        'クリック処理の設定
        If MD_TXT_SEL_FLG = False Then
            ' The flag alternates with each MouseDown, so clicks 1, 3, 5 select all the text and
            ' clicks 2, 4 do not, until Txt_gm_Enter resets it.
            MD_TXT_SEL_FLG = True
        Else
            MD_TXT_SEL_FLG = False
        End If

        If MD_TXT_SEL_FLG = True Then '連続クリック以外
            r.SelectAll()
        End If

    End Sub



End Class
