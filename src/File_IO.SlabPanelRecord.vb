' Stores and loads one impact-point setting record as a plain-text file of fixed-width columns,
' each field taking 11 characters. OpenFileAs_ShoBanData fills a Shoban_Data from a StreamReader,
' and SaveFileAs_ShoBanData writes one to a StreamWriter with the same line and column layout. A
' file therefore reads back only if both methods keep the same field order. The caller owns both
' streams and must position them at the record's first line.
Imports System.IO
Imports BRIRITRO.Include

Partial Module File_IO

#Region "衝撃打ち込み点設定 ファイルのオープン"
    ''' <summary>
    ''' Reads four header lines, then two lines for each of the eight (i, j, k) cells, so 20 lines
    ''' are consumed in all.
    ''' </summary>
    Public Sub OpenFileAs_ShoBanData(ByRef FB As Shoban_Data, ByVal Sr As StreamReader)
        Try
            Dim i, j, k As Integer
            Dim Buffer As String

            FB.Init_FB()

            Buffer = Sr.ReadLine()
            ' Field n starts at column 1 + 11 × (n − 1), so the seventh field, mdR, starts at
            ' column 67. Val yields 0 for a blank or non-numeric slice, so a short line gives
            ' zeros rather than an error.
            FB.llx = Val(Mid$(Buffer, 1, 11))
            FB.lly = Val(Mid$(Buffer, 12, 11))
            FB.lbx = Val(Mid$(Buffer, 23, 11))
            FB.lby = Val(Mid$(Buffer, 34, 11))
            FB.ldx = Val(Mid$(Buffer, 45, 11))
            FB.ldy = Val(Mid$(Buffer, 56, 11))
            FB.mdR = Val(Mid$(Buffer, 67, 11))

            Buffer = Sr.ReadLine()
            FB.Atu = Val(Mid$(Buffer, 1, 11))
            ' CInt rounds half to even, so a column holding 2.5 becomes 2.
            FB.Dsw = CInt(Val(Mid$(Buffer, 12, 11)))
            FB.sww = CInt(Val(Mid$(Buffer, 23, 11)))
            FB.hn3 = Val(Mid$(Buffer, 34, 11))
            FB.hnF = Val(Mid$(Buffer, 45, 11))
            FB.pt1 = CInt(Val(Mid$(Buffer, 56, 11)))
            FB.pt2 = CInt(Val(Mid$(Buffer, 67, 11)))

            Buffer = Sr.ReadLine()
            FB.Eta = Val(Mid$(Buffer, 1, 11))
            FB.Hhk = Val(Mid$(Buffer, 12, 11))
            FB.sw_H13 = CInt(Val(Mid$(Buffer, 23, 11)))
            FB.sw_TKE = CInt(Val(Mid$(Buffer, 34, 11)))
            FB.sw_TKs = CInt(Val(Mid$(Buffer, 45, 11)))

            Buffer = Sr.ReadLine()
            FB.Sdx = CSng(Val(Mid$(Buffer, 1, 11)))
            FB.Sdy = CSng(Val(Mid$(Buffer, 12, 11)))
            FB.Edx = CSng(Val(Mid$(Buffer, 23, 11)))
            FB.Edy = CSng(Val(Mid$(Buffer, 34, 11)))

            ' psw is not stored in the file and is always 1 after a load.
            FB.psw = 1

            ' k changes fastest, so the pairs come in the order (0,0,0), (0,0,1), (0,1,0) and so
            ' on. SaveFileAs_ShoBanData must write them in this same order.
            For i = 0 To 1
                For j = 0 To 1
                    For k = 0 To 1
                        Buffer = Sr.ReadLine()
                        FB.Pich(i, j, k) = Val(Mid$(Buffer, 1, 11))
                        FB.YKkb(i, j, k) = Val(Mid$(Buffer, 12, 11))

                        Buffer = Sr.ReadLine()
                        FB.Sykn(i, j, k) = CInt(Val(Mid$(Buffer, 1, 11)))
                        FB.Fkkn(i, j, k) = CInt(Val(Mid$(Buffer, 12, 11)))
                    Next
                Next
            Next

        Catch ex As Exception

            Throw ex

        End Try

    End Sub
#End Region

#Region "衝撃打ち込み点設定 ファイルの保存"
    ''' <summary>
    ''' Writes the lines in the exact order and column widths that OpenFileAs_ShoBanData reads. FB
    ''' is passed ByVal, but when Shoban_Data is a class, the mdR change below is still seen by the
    ''' caller.
    ''' </summary>
    Public Sub SaveFileAs_ShoBanData(ByVal FB As Shoban_Data, ByVal Sr As StreamWriter)
        Try
            Dim i, j, k As Integer
            Dim Buffer As String

            ' Sets mdR to 0 when IsNumeric rejects it, so the seventh column of the first line
            ' always holds a number.
            If IsNumeric(FB.mdR) = False Then
                FB.mdR = 0.0
            End If

            '4.2.1 3.2.4
            Buffer =
                StrTool.ValToStr(FB.llx, "##0.000", 11) &
                StrTool.ValToStr(FB.lly, "##0.000", 11) &
                StrTool.ValToStr(FB.lbx, "##0.000", 11) &
                StrTool.ValToStr(FB.lby, "##0.000", 11) &
                StrTool.ValToStr(FB.ldx, "##0.000", 11) &
                StrTool.ValToStr(FB.ldy, "##0.000", 11) &
                StrTool.ValToStr(FB.mdR, "##0.000", 11)
            Sr.WriteLine(Buffer)

            '4.2.1 3.2.5
            Buffer =
                StrTool.ValToStr(FB.Atu, "##0.000", 11) &
                StrTool.ValToStr(FB.Dsw, "0", 11) &
                StrTool.ValToStr(FB.sww, "0", 11) &
                StrTool.ValToStr(FB.hn3, "##0.000", 11) &
                StrTool.ValToStr(FB.hnF, "##0.000", 11) &
                StrTool.ValToStr(FB.pt1, "0", 11) &
                StrTool.ValToStr(FB.pt2, "0", 11)
            Sr.WriteLine(Buffer)

            '4.2.1 3.2.6
            Buffer =
                StrTool.ValToStr(FB.Eta, "##0.000", 11) &
                StrTool.ValToStr(FB.Hhk, "##0.000", 11) &
                StrTool.ValToStr(FB.sw_H13, "0", 11) &
                StrTool.ValToStr(FB.sw_TKE, "0", 11) &
                StrTool.ValToStr(FB.sw_TKs, "0", 11)
            Sr.WriteLine(Buffer)

            Buffer =
                StrTool.ValToStr(FB.Sdx, "##0.000", 11) &
                StrTool.ValToStr(FB.Sdy, "##0.000", 11) &
                StrTool.ValToStr(FB.Edx, "##0.000", 11) &
                StrTool.ValToStr(FB.Edy, "##0.000", 11)
            Sr.WriteLine(Buffer)


            For i = 0 To 1
                For j = 0 To 1
                    For k = 0 To 1
                        Buffer =
                            StrTool.ValToStr(FB.Pich(i, j, k), "##0", 11) &
                            StrTool.ValToStr(FB.YKkb(i, j, k), "##0", 11)
                        Sr.WriteLine(Buffer)

                        Buffer =
                            StrTool.ValToStr(FB.Sykn(i, j, k), "#0", 11) &
                            StrTool.ValToStr(FB.Fkkn(i, j, k), "#0", 11)
                        Sr.WriteLine(Buffer)
                    Next
                Next
            Next
        Catch ex As Exception

            Throw ex

        End Try


    End Sub
#End Region

End Module
