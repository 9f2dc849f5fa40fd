' Reads and writes the small settings files kept in the RCJ_PATH folder, and starts the external
' RCFileCreate.exe there. Every routine first makes RCJ_PATH the current drive and directory, so
' the bare file names it opens, deletes or runs resolve inside that folder. Files are read and
' written as Shift-JIS text, with one value per line.
Imports System.IO
Imports AS_MSGBOX

Partial Module File_IO
    '##############################################################################
    '#    RFファイル作成処理
    '##############################################################################
    Public Sub Run_RCFileCreate(ByVal n As Integer)
        Dim r As Process

        ' カレントディレクトを変更
        ChDrive(RCJ_PATH)
        ChDir(RCJ_PATH)
        '   ALLの場合
        If n <> 0 Then
            '   作成済のCSVファイルをＤＥＬ
            If Dir$("*.csv", vbNormal) <> "" Then Kill("*.csv")
            If Dir$("CEK_FLG", vbNormal) <> "" Then Kill("CEK_FLG")
            If Dir$("CAL_FLG", vbNormal) <> "" Then Kill("CAL_FLG")
        End If
        Call Save_CAL_FILE(n)
        r = Process.Start("RCFileCreate.exe")
        ' The calling thread blocks until the program exits, so its output files are in place when
        ' this Sub returns.
        r.WaitForExit()
        r.Close()
        r.Dispose()
    End Sub

    Public Sub Read_RCJ_SW()
        Dim sPath As String

        ' カレントディレクトを変更
        ChDrive(RCJ_PATH)
        ChDir(RCJ_PATH)

        Try
            sPath = "RCJ_SW.DAT"
            Using sr As New System.IO.StreamReader(sPath, System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' Each of the ten lines contributes only its first 10 characters, converted with
                ' Val, so text after them is ignored and a non-numeric start gives 0; the line
                ' order decides which switch gets which value.
                sw_Kt_Ksn = Val(Mid$(sr.ReadLine, 1, 10))
                sw_RCJ_HR = Val(Mid$(sr.ReadLine, 1, 10))
                sw_JSN_HR = Val(Mid$(sr.ReadLine, 1, 10))
                sw_STN_HR = Val(Mid$(sr.ReadLine, 1, 10))
                sw_GYK_HR = Val(Mid$(sr.ReadLine, 1, 10))
                sw_KyS_HR = Val(Mid$(sr.ReadLine, 1, 10))
                sw_RCJuPn = Val(Mid$(sr.ReadLine, 1, 10))
                sw_RCJSbn = Val(Mid$(sr.ReadLine, 1, 10))
                sw_RCBKHR = Val(Mid$(sr.ReadLine, 1, 10))
                '非共面スポット処理対応 2018.04.18 START
                KUITGTFLG = Val(Mid$(sr.ReadLine, 1, 10))
                '非共面スポット処理対応 2018.04.18 END
                sr.Close()
            End Using
        Catch ex As Exception
            ' Any failure, such as a missing file, resets all ten switches to these defaults,
            ' including those already read.
            sw_Kt_Ksn = 1
            sw_RCJ_HR = 1
            sw_JSN_HR = 1
            sw_STN_HR = 1
            sw_GYK_HR = 0
            sw_KyS_HR = 0
            sw_RCJuPn = 0
            sw_RCJSbn = 0
            sw_RCBKHR = 0
            KUITGTFLG = 0
        End Try
    End Sub

    Public Sub Save_HTML_EXEPATH_FILE(ByVal EXE_Path As String)
        Dim sPath As String

        ' カレントディレクトを変更
        ChDrive(RCJ_PATH)
        ChDir(RCJ_PATH)

        Try
            sPath = "HTML_EXE_PATH"
            ' Passing False overwrites the file so it holds only the given path; write errors are
            ' swallowed.
            Using sr As New StreamWriter(sPath, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                sr.WriteLine(EXE_Path)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Structure FormState
        Public CAL As Integer    ' 測定時
        Public Dirty As Integer     'データ更新の有無を示すフラグ変数
    End Structure

    Public Sub Save_MF_POS(ByVal Form As System.Windows.Forms.Form)
        Dim sPath As String

        ' カレントディレクトを変更
        ChDrive(RCJ_PATH)
        ChDir(RCJ_PATH)
        Try
            Dim Cond As String
            sPath = "MF_POS"
            Using sr As New StreamWriter(sPath, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' Position and size are written as four lines in the order X, Y, width, height.
                Cond = ValToStr(Form.Location.X, "####0.0", 11)
                sr.WriteLine(Cond)
                Cond = ValToStr(Form.Location.Y, "####0.0", 11)
                sr.WriteLine(Cond)
                Cond = ValToStr(Form.Size.Width, "####0.0", 11)
                sr.WriteLine(Cond)
                Cond = ValToStr(Form.Size.Height, "####0.0", 11)
                sr.WriteLine(Cond)
            End Using
        Catch ex As Exception
        End Try
    End Sub
End Module
