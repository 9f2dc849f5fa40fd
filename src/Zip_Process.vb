' Packs a working folder into a zip file and unpacks it again, using SYS_PATH\ZIPData.zip as a
' fixed intermediate copy in both directions. ChkZIPData compares the working folder's files
' against that intermediate archive by name and size, deletes the files, and marks the file state
' when they differ. Zip_OpenFile reads the PR3 and PST text entries straight from an archive
' without extracting it.
Imports System.IO
Imports System.IO.Compression
Module Zip_Process

    Public Sub File_to_Zip(ByVal SYS_PATH As String, ByVal SYS_CPATH As String, ByVal ZipFileName As String)

        ' ZipFile.CreateFromDirectory throws when the target already exists, so the previous
        ' intermediate archive is deleted first. It is left in place after the copy, and
        ' ChkZIPData later reads it.
        Dim cpy_FileName As String = SYS_PATH & "\ZIPData.zip"
        Delete_File(cpy_FileName)
        ZipFile.CreateFromDirectory(SYS_CPATH, cpy_FileName)
        File.Copy(cpy_FileName, ZipFileName, True)
    End Sub

    Public Sub Delete_File(ByVal FileName As String)
        If System.IO.File.Exists(FileName) = True Then
            My.Computer.FileSystem.DeleteFile(FileName)
        End If
    End Sub

    Public Sub Zip_to_File(ByVal SYS_PATH As String, ByVal SYS_CPATH As String, ByVal ZipFileName As String)
        ' A missing archive is ignored silently. ExtractToDirectory throws if a file it would
        ' create already exists in SYS_CPATH.
        If System.IO.File.Exists(ZipFileName) = False Then Exit Sub

        Dim cpy_FileName As String = SYS_PATH & "\ZIPData.zip"
        File.Copy(ZipFileName, cpy_FileName, True)
        Threading.Thread.Sleep(1000)
        ZipFile.ExtractToDirectory(cpy_FileName, SYS_CPATH)
    End Sub

    Public Sub ChkZIPData(ByVal SYS_PATH As String, ByVal SYS_CPATH As String)
        Dim ret As Integer = 0
        Dim ExitFlg As Integer
        ' cnt counts only top-level files, and DataSizes and the loop cover that many entries of
        ' FileNames. Each file visited is deleted after its size is recorded, so the working
        ' folder loses those files whatever the result.
        Dim cnt As Integer = Directory.GetFiles(SYS_CPATH, "*", SearchOption.TopDirectoryOnly).Length
        Dim FileNames As String()
        Dim DataSizes() As Long
        Dim FilePath As String
        FileNames = Directory.GetFiles(SYS_CPATH, "*", SearchOption.AllDirectories)
        ReDim DataSizes(cnt - 1)
        Dim i As Integer
        For i = 0 To cnt - 1
            Dim checkFile As New FileInfo(FileNames(i))
            FilePath = ""
            File_IO.GetFilePath(FileNames(i), FilePath, FileNames(i))
            DataSizes(i) = checkFile.Length
            checkFile.Delete()
        Next

        Dim cpy_FileName As String = SYS_PATH & "\ZIPData.zip"

        Dim zipFileCount As Integer = 0
        ' Without an intermediate archive, the file state is left untouched. With one, a different
        ' entry count or any file lacking an entry of the same Name and Length sets Dirty and CAL
        ' to -1. Names are compared with e.Name, which has no folder part.
        If File.Exists(cpy_FileName) Then
            Using TargetZipArc As ZipArchive = ZipFile.OpenRead(cpy_FileName)
                zipFileCount = TargetZipArc.Entries.Count
            End Using

            If cnt <> zipFileCount Then
                ret = -1
            Else
                Dim ZipFileNames(zipFileCount - 1) As String
                Dim ZipFileDataSizes(zipFileCount - 1) As Long
                i = 0
                Using TargetZipArc As ZipArchive = ZipFile.OpenRead(cpy_FileName)
                    For Each e As ZipArchiveEntry In TargetZipArc.Entries
                        ZipFileNames(i) = e.Name
                        ZipFileDataSizes(i) = e.Length
                        i = i + 1
                    Next
                End Using

                For i = 0 To FileNames.Length - 1
                    ExitFlg = 0
                    For j As Integer = 0 To ZipFileNames.Length - 1
                        ' The first entry with a matching name decides: equal sizes accept the
                        ' file, and different sizes reject it even if a later entry has the same
                        ' name.
                        If FileNames(i) = ZipFileNames(j) Then
                            If DataSizes(i) = ZipFileDataSizes(j) Then
                                ExitFlg = 1
                                Exit For
                            Else
                                ExitFlg = 0
                                Exit For
                            End If
                        End If
                    Next
                    If ExitFlg = 0 Then
                        ret = -1
                        Exit For
                    End If

                Next

            End If
        Else
            ret = 0
        End If

        If ret < 0 Then ret = -1

        If ret = -1 Then
            File_IO.FState.Dirty = ret
            File_IO.FState.CAL = ret
        End If

    End Sub


    ''' <summary>
    ''' Returns 0 unless a PR3_Data.txt entry exists, in which case it returns the result of
    ''' OpenFileAs_pr3. PST_Data.txt is then read if present, and its outcome does not change the
    ''' return value. Both entries are decoded as Shift-JIS, and errors opening the archive are not
    ''' caught here.
    ''' </summary>
    Public Function Zip_OpenFile(ByVal OpenFileName As String) As Integer
        Zip_OpenFile = 0
        '圧縮ファイルを開く
        Using TargetZipArc As ZipArchive = ZipFile.OpenRead(OpenFileName)
            'ZIPファイルから指定ファイルをそのままファイルに出力
            Dim pr3Entry As ZipArchiveEntry
            Dim PSTEntry As ZipArchiveEntry
            pr3Entry = TargetZipArc.GetEntry("PR3_Data.txt")
            If Not pr3Entry Is Nothing Then
                'エントリがあった時のみ取得できる
                Using reader As New StreamReader(pr3Entry.Open(), Text.Encoding.GetEncoding("shift_jis"))
                    'pr3ファイルを開く
                    Zip_OpenFile = File_IO.OpenFileAs_pr3(reader)
                End Using
            End If
            PSTEntry = TargetZipArc.GetEntry("PST_Data.txt")
            If PSTEntry Is Nothing Then Exit Function
            Using reader As New StreamReader(PSTEntry.Open(), Text.Encoding.GetEncoding("shift_jis"))
                'PSTファイル
                FILE_IO_PST.OpenFileAs_KuiPST(reader)
            End Using
        End Using

    End Function

End Module
