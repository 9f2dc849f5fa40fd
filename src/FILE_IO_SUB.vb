''' <summary>
''' Deletes the files directly inside a folder and returns True when all were removed, leaving
''' subfolders and the folder itself in place.
''' </summary>
Module FILE_IO_SUB

  
#Region "フォルダ削除"

    ''' <summary>
    ''' フォルダ内のファイルを削除する
    ''' </summary>
    ''' <param name="astrDesFolderName">削除するフォルダパス</param>
    ''' <returns>成否</returns>
    Public Function DeleteFolder(ByVal astrDesFolderName As String) As Boolean
        'フラグに失敗を設定しておく
        Dim blnFlag As Boolean = False

        ' Any exception, such as a missing folder or a locked file, stops the loop and gives
        ' False; files already deleted stay deleted.
        Try
            'フォルダ内の全てのファイルを取得
            Dim astrFileName() As String _
                = System.IO.Directory.GetFiles(astrDesFolderName)
            'ファイル単位にループ
            Dim strFile As String
            For Each strFile In astrFileName
                'ファイル削除
                System.IO.File.Delete(strFile)
            Next

            'フラグに成功を設定
            blnFlag = True

        Catch ex As Exception

        End Try

        'フラグを返す
        Return blnFlag
    End Function

#End Region

End Module
