''' <summary>
''' Compares two text files (a numeric version on the first line, then the body) and copies
''' companion files with the extensions RCL, Gnk and Kyy from one folder and name to another.
''' Chk_File_Exist probes a file by opening it and reading one line. The two save routines use that
''' probe to pick which extensions Read_And_Save_File copies. OpenFileAs_CHK and Read_And_Save_File
''' both use file numbers 10 and 20, so calls to them must not overlap.
''' </summary>
Module FILE_IO_CK
    Public Dlg_RT_Flg As Integer = 0
    ''' <summary>
    ''' These are set from the first lines of the last files compared by OpenFileAs_CHK; Val turns
    ''' non-numeric text into 0.
    ''' </summary>
    Public CAL_SYS_VER, CHK_SYS_VER As Integer

    '＊＊＊＊＊    .DAT 比較    ＊＊＊＊＊
    Public Function OpenFileAs_CHK(ByVal Read_strFileName1 As String, ByVal Read_strFileName2 As String)
        Dim rFileNum1, rFileNum2, rCount As Integer
        Dim rVal1, rVal2 As String
        Dim Result As Object

        ' Result is 0 when both files match, 1 when the first file's version is higher, and 2 when
        ' it is lower. It is 3 when the bodies differ, which overrides 1 or 2, and 4 on any open
        ' or read error. For example, versions 5 and 3 with identical bodies give 1.
        Result = 0
        rFileNum1 = 10
        rFileNum2 = 20

        Try
            FileOpen(rFileNum1, Read_strFileName1, OpenMode.Input)
            FileOpen(rFileNum2, Read_strFileName2, OpenMode.Input)

            CHK_SYS_VER = Val(LineInput(rFileNum1))
            CAL_SYS_VER = Val(LineInput(rFileNum2))

            If CHK_SYS_VER > CAL_SYS_VER Then
                Result = 1
            ElseIf CHK_SYS_VER < CAL_SYS_VER Then
                Result = 2
            End If


            rCount = 1
            ' Only the first file's end stops the loop. Extra lines in the second file give 3
            ' after the loop, and a shorter second file makes LineInput throw, which gives 4.
            Do Until EOF(rFileNum1)
                rCount = rCount + 1
                rVal1 = LineInput(rFileNum1)
                rVal2 = LineInput(rFileNum2)
                If rVal1 <> rVal2 Then
                    Result = 3
                    Exit Do
                End If
            Loop
            If Not EOF(rFileNum2) Then
                Result = 3
            End If
            FileClose(rFileNum1)
            FileClose(rFileNum2)
        Catch exc As Exception
            ' Either open may have failed, so both numbers are closed here.
            FileClose(rFileNum1)
            FileClose(rFileNum2)
            Result = 4
        End Try
        Return Result

    End Function

    Public Sub Chk_And_Save_File(ByVal rFileName As String, ByVal rFldrName As String, ByVal wFileName As String, ByVal wFldrName As String)
        ' When source and destination are the same file, opening it for Output would empty it
        ' before it was read, so nothing is copied.
        If rFileName = wFileName And rFldrName = wFldrName Then
        Else
            ' A file is copied only if the source exists and has at least one line, and any
            ' existing destination is overwritten.
            If Chk_File_Exist(rFileName, rFldrName, "RCL") = 0 Then
                Read_And_Save_File(rFileName, rFldrName, wFileName, wFldrName, "RCL")
            End If
            If Chk_File_Exist(rFileName, rFldrName, "Gnk") = 0 Then
                Read_And_Save_File(rFileName, rFldrName, wFileName, wFldrName, "Gnk")
            End If
            If Chk_File_Exist(rFileName, rFldrName, "Kyy") = 0 Then
                Read_And_Save_File(rFileName, rFldrName, wFileName, wFldrName, "Kyy")
            End If
        End If
    End Sub
    Public Sub ChkBoth_And_Save_File(ByVal rFileName As String, ByVal rFldrName As String, ByVal wFileName As String, ByVal wFldrName As String)
        If rFileName = wFileName And rFldrName = wFldrName Then
        Else
            ' This routine also requires the destination probe to fail, so existing, non-empty
            ' destination files are kept.
            If Chk_File_Exist(rFileName, rFldrName, "RCL") = 0 And Chk_File_Exist(wFileName, wFldrName, "RCL") = 1 Then
                Read_And_Save_File(rFileName, rFldrName, wFileName, wFldrName, "RCL")
            End If
            If Chk_File_Exist(rFileName, rFldrName, "Gnk") = 0 And Chk_File_Exist(wFileName, wFldrName, "Gnk") = 1 Then
                Read_And_Save_File(rFileName, rFldrName, wFileName, wFldrName, "Gnk")
            End If
            If Chk_File_Exist(rFileName, rFldrName, "Kyy") = 0 And Chk_File_Exist(wFileName, wFldrName, "Kyy") = 1 Then
                Read_And_Save_File(rFileName, rFldrName, wFileName, wFldrName, "Kyy")
            End If
        End If
    End Sub

    Public Function Chk_File_Exist(ByVal FileName As String, ByVal FldrName As String, ByVal KCS As String) As Integer
        Dim rFileNum As Integer
        Dim rFileName As String
        rFileNum = FreeFile()
        ' The folder is joined without a separator, so it must end with one, e.g. "C:\chk\" & "A"
        ' & "." & "RCL".
        rFileName = FldrName & FileName & "." & KCS

        Try
            'オリジナル chkフォルダから開く
            FileOpen(rFileNum, rFileName, OpenMode.Input)
            ' LineInput throws at end of file, so an empty file counts as missing and gives 1.
            LineInput(rFileNum)
            FileClose(rFileNum)
        Catch exc As Exception
            FileClose(rFileNum)
            Return 1
        End Try
        Return 0

    End Function
    Public Function Read_And_Save_File(ByVal rFileName As String, ByVal rFldrName As String, ByVal wFileNmae As String, ByVal wFldrName As String, ByVal KCS As String)
        Dim rFullName, wFullName As String
        Dim rFileNmae, wFileName As Integer
        Dim rVal As String
        rFullName = rFldrName & rFileName & "." & KCS
        wFullName = wFldrName & wFileNmae & "." & KCS
        rFileNmae = 10
        wFileName = 20

        Try
            FileOpen(rFileNmae, rFullName, OpenMode.Input)
            ' Output mode creates or truncates the destination. With no Catch, errors reach the
            ' caller after Finally closes both numbers.
            FileOpen(wFileName, wFullName, OpenMode.Output)
            Do Until EOF(rFileNmae)
                rVal = LineInput(rFileNmae)
                ' PrintLine adds a line ending to every line, so the copy ends with one even if
                ' the source did not.
                PrintLine(wFileName, rVal)
            Loop

        Finally
            FileClose(rFileNmae)
            FileClose(wFileName)
        End Try
        Return 0
    End Function

End Module
