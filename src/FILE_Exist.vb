''' <summary>
''' Checks that a fixed list of executables exists in the current working directory and, if any are
''' missing, fills the shared error fields and shows the error form. The public routine calls the
''' private helper once per file name, passing one message buffer and one miss counter by reference.
''' </summary>
Module FILE_Exist
    Private Sub File_Exist_Chk_Mj(ByVal FileName As String, ByRef Mj As String, ByRef SW As Integer)
        Dim Work As String = FileName
        Dim MjBf As String
        ' The file is looked up under the process's current directory, not the application folder.
        If System.IO.File.Exists(System.IO.Directory.GetCurrentDirectory + "\" + Work) Then
            MjBf = ""
        Else
            ' Each missing file becomes one indented bullet line, and SW counts the misses.
            MjBf = "    ・" + Work + vbCr
            SW = SW + 1
        End If
        Mj = Mj + MjBf
    End Sub
    Public Sub File_Exist_Chk()
        Dim SW As Integer ' ファイル有無の異常の件数
        Dim No As Integer
        Dim ErCntW As Integer ' ｴﾗｰﾒｯｾｰｼﾞの数
        Dim ErMsgW As String ' ｴﾗｰﾒｯｾｰｼﾞのエリア

        ' Cleared before any error field is set so that no earlier values remain.
        Er_fg_Clear() ' ｴﾗｰ関連のﾌｨｰﾙﾄﾞをｸﾘｱｰする

        ErCntW = 5

        SW = 0
        ErMsgW = ""
        File_Exist_Chk_Mj("RCFileCreate.exe", ErMsgW, SW)
        File_Exist_Chk_Mj("RCChkList.exe", ErMsgW, SW)
        File_Exist_Chk_Mj("RCCreateData.exe", ErMsgW, SW)
        File_Exist_Chk_Mj("RCMatrix.exe", ErMsgW, SW)
        File_Exist_Chk_Mj("RCCalFBP.exe", ErMsgW, SW)
        File_Exist_Chk_Mj("RCCalHRP.exe", ErMsgW, SW)
        File_Exist_Chk_Mj("RCPrint_FB.exe", ErMsgW, SW)
        File_Exist_Chk_Mj("RCPrint_HR.exe", ErMsgW, SW)
        File_Exist_Chk_Mj("RCEffect.exe", ErMsgW, SW)
        File_Exist_Chk_Mj("VIEWAEC2007.exe", ErMsgW, SW)
        File_Exist_Chk_Mj("AutoVerUp.exe", ErMsgW, SW)

        No = ErPg_Ed_No
        If SW <> 0 Then
            ErMsgW = ErMsgW + "セットアップが正常に行われていない可能性がありますので" + vbCr + "本システムを終了して下さい"
            ErrIndex = 0
            ErNumber = 56 + ErCntW
            ErMsgMoji = "以下の実行ファイルが見つかりません"
            ErMsgMjDt = ErMsgW
            ErMsgTitl = "エラー"
            ErMsgPath = HlpPathE + "#page=" + (ErNumber.ToString)

            ' Reached only when at least one file is missing.
            frmError.Show_Dsp(0)
        End If
    End Sub
End Module
