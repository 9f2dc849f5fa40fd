Option Explicit On

Imports System.IO
Imports AS_MSG_BOX

Partial Module File_IO

    ''' <summary>
    ''' Reads the named file as Shift-JIS through the overload that takes a reader, returning 1 on
    ''' success and 0 on any failure.
    ''' </summary>
    Public Function OpenFileAs_pr3(ByVal OpenFileName As String) As Object
        Dim i1 As Integer
        i1 = 0
        Try
            Using sr As New System.IO.StreamReader(OpenFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' Set once the file opens, so the catch reports "file not found" only for open
                ' failures.
                i1 = 1
                Dim vr As Integer = OpenFileAs_pr3(sr)
                sr.Close()
                ' On a failed load both dirty flags keep their previous values.
                If (vr = 0) Then  'Error
                    OpenFileAs_pr3 = 0
                    Exit Function
                End If
                FState.Dirty = 0
                Dirty_state = 0
            End Using
        Catch ex As System.Exception
            If (i1 = 0) Then
                AS_MSG("ファイルが見つかりません", MsgBoxStyle.OkOnly, "エラー", Nothing)
            End If
            OpenFileAs_pr3 = 0
            Exit Function
        End Try

        OpenFileAs_pr3 = 1
    End Function
End Module
