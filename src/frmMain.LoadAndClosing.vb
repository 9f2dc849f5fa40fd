Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '-------------------------------------------------------------------------------
    '   起動時の処理
    '-------------------------------------------------------------------------------
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        '表示設定の読込
        Call Read_RCJ_SW()

        '最近使ったファイル
        Call GetRecentFile()
        Call GetRecentFile_Imp()

        '新規書類(タイトルも設定される)
        Call MenuItem_New_Click(Me, EventArgs.Empty)

        '実行ファイルの有無(新規書類がエラーウィンドウを閉じるので、その後)
        Call File_Exist_Chk()

        '表示ウィンドウ
        Call frmDsp_Show()

        '起動時に最新バージョンをチェック
        g_VerCheckFlag = CBool(GetSetting(ThisApp_Web, "Settings", "VerCheck", "False"))
        ' The menu check mirrors the stored flag, which falls back to False when no setting
        ' exists; FormClosing writes it back, so a change made in the menu lasts into the next
        ' run.
        MenuItem_NewVer.Checked = g_VerCheckFlag
        ' The update check runs last, after the new document and display window are set up.
        If g_VerCheckFlag = True Then Call MenuItem_Update_Click(Me, EventArgs.Empty)
    End Sub

    '-------------------------------------------------------------------------------
    '   終了時の処理
    '-------------------------------------------------------------------------------
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' The update job sets AUTO_SW and quits without asking.
        If AUTO_SW = False Then
            Call ChkRCJData()
            ' A result of 2 cancels closing and skips everything below, so the setting is not
            ' saved and work files stay.
            If SaveCheck() = 2 Then
                e.Cancel = True
                Exit Sub
            End If
        End If

        SaveSetting(ThisApp_Web, "Settings", "VerCheck", g_VerCheckFlag.ToString)

        '表示ウィンドウを閉じる
        If frmBKDsp_Flg <> 0 Then frmBKDsp.Close()
        ' Each window is closed only when its flag is nonzero.
        If frmMSK_Flg <> 0 Then frmMSK.Close()
        If Include.frmErr_Flg <> 0 Then frmError.Close()

        '作業ファイルの削除
        Call Delete_File(RCJ_PATH + "\ZIPData.zip")
        ' Work files are removed last, after the other windows are closed.
        Call DeleteFolder(RCJ_CPATH)
    End Sub
End Class
