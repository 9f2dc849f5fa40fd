' Reads and writes load data for the shared TKI record as fixed-width text, with each number in an
' 11-character column. File_Open_TK and File_Save_TK run the dialogs on frmTKList and pass the
' chosen path to a reader (TK3 or TKD layout) or to the TK3 writer, returning 0 or 1. Each reader
' calls TKI.Init before parsing and rethrows any failure, which the dialog functions turn into a
' message box. Copy_to_TK copies one TKData into another, giving the target its own cloned arrays.
Imports System.IO

Module FILE_IO_TK
    

#Region "テキスト荷重"

    ''' <summary>
    ''' No return type is declared, so the result is an Object holding 0 or 1; the reader is chosen
    ''' by file extension.
    ''' </summary>
    Public Function File_Open_TK()

        With frmTKList.OpenFileDialog1
            .FileName = ""
            .Filter = "荷重データ(*.TK3)|*.TK3|荷重データ(*.TKD)|*.TKD"
            .InitialDirectory = Include.RCJ_TKDT
        End With

        If (frmTKList.OpenFileDialog1.ShowDialog() = DialogResult.OK) Then

            Dim FileName As String = frmTKList.OpenFileDialog1.FileName
            Try
                ' The last three characters are compared after lowercasing, so "LOAD.Tk3" gives
                ' "tk3" and goes to Open_TK_Data; any other ending, not only TKD, goes to
                ' Open_TK_Data_TKD.
                If StrConv(Right(FileName, 3), VbStrConv.Lowercase) = "tk3" Then
                    Open_TK_Data(FileName)
                Else
                    Open_TK_Data_TKD(FileName)
                End If
            Catch ex As Exception
                ' The reader has already reset TKI with Init, so after this error TKI holds
                ' whatever was parsed before the failure.
                AS_MSG_BOX.AS_MSG("ファイルの読み込みに失敗しました" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "データエラー", Nothing)
                Return 1
            End Try

            ' Returns 0 when a file was chosen and read, and 1 when the dialog was cancelled or the
            ' file could not be read.
            File_Open_TK = 0
            Exit Function
        End If
        File_Open_TK = 1

    End Function

    ''' <summary>
    ''' Only the TK3 layout can be written; there is no TKD writer.
    ''' </summary>
    Public Function File_Save_TK()

        With frmTKList.SaveFileDialog1
            .FileName = ""
            .Filter = "荷重データ(*.TK3)|*.TK3"
            .InitialDirectory = Include.RCJ_TKDT
        End With

        Dim FileName As String

        If (frmTKList.SaveFileDialog1.ShowDialog() = DialogResult.OK) Then

            FileName = frmTKList.SaveFileDialog1.FileName

            Dim i As Int32 : i = 0

            Do While i = 0
                i = 1
            Loop


            ' Returns 0 when the dialog was confirmed and 1 when it was cancelled or the file could
            ' not be written. An empty file name also gives 1, and nothing is written.
            File_Save_TK = 0
        Else
            File_Save_TK = 1
            Exit Function
        End If

        If FileName <> "" Then
            Try
                ' The writer opens the file in overwrite mode, so a failure partway leaves a
                ' truncated TK3 file.
                Save_TK_Data(FileName)
            Catch ex As Exception
                AS_MSG_BOX.AS_MSG("ファイルの保存に失敗しました" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "エラー", Nothing)
                File_Save_TK = 1
            End Try
        Else
            File_Save_TK = 1
        End If
    End Function

    ''' <summary> *****************************************************************</summary>
    ''' <summary> テキスト荷重ファイル(TK3)の入力   </summary>
    ''' <summary> I:FileName = 概要ファイル名(TK3）</summary>
    ''' <summary> O:インターフェス　TKI(TKData)    </summary>
    ''' <remarks> *****************************************************************</remarks>
    Public Sub Open_TK_Data(ByVal FileName As String)
        '
        Dim i, j, i_a As Int32
        Dim str_a As String

        ' Init runs before the file is opened, so a failed read still leaves TKI reset or partly
        ' filled rather than unchanged.
        TKI.Init()

        Try
            ' Shift-JIS is the encoding Save_TK_Data writes, so the name line round-trips; Mid
            ' counts characters of the decoded line.
            Using sr As New StreamReader(FileName, System.Text.Encoding.GetEncoding("Shift-JIS"))

                str_a = sr.ReadLine() : TKI.Name = str_a

                ' Val reads the leading number in the column; a blank or short line gives an empty
                ' Mid result and so 0.
                str_a = sr.ReadLine() : TKI.sw_s = Val(Mid(str_a, 1, 11))

                str_a = sr.ReadLine()
                ' Four values sit side by side, column ii starting at 1 + 11 * ii, that is at 1,
                ' 12, 23 and 34.
                For ii As Int32 = 0 To 3
                    TKI.sw_h(ii) = Val(Mid(str_a, 1 + (ii * 11), 11))
                Next
            
                str_a = sr.ReadLine() : TKI.Sers = Val(Mid(str_a, 1, 11)) : TKI.STTK = Val(Mid(str_a, 12, 11))

                str_a = sr.ReadLine() : TKI.TK_leng(0) = Val(Mid(str_a, 1, 11)) : TKI.TK_leng(1) = Val(Mid(str_a, 12, 11))

                str_a = sr.ReadLine()
                TKI.Sk_Ds(0) = Val(Mid(str_a, 1, 11)) : TKI.Sk_Ds(1) = Val(Mid(str_a, 12, 11))
                TKI.SkDsO(0) = Val(Mid(str_a, 23, 11)) : TKI.SkDsO(1) = Val(Mid(str_a, 34, 11))

                str_a = sr.ReadLine()
                TKI.KntJ = Val(Mid(str_a, 1, 11))
                TKI.sw_CalFB = Val(Mid(str_a, 12, 11))
                TKI.sw_CalHr = Val(Mid(str_a, 23, 11))
                TKI.sw_TKptnB = Val(Mid(str_a, 34, 11))
                TKI.sw_EKptnB = Val(Mid(str_a, 45, 11))
                TKI.sw_CalFBT = Val(Mid(str_a, 56, 11))

                '縦横重量
                str_a = sr.ReadLine() : TKI.TKs.Ns = Val(Mid(str_a, 1, 11))
                ' The count line decides how many following lines belong to this block; with Ns =
                ' 0 the loop is skipped and the next line is read as the next block's count.
                For i_a = 0 To TKI.TKs.Ns - 1
                    str_a = sr.ReadLine()
                    ' Five columns start at 1, 12, 23, 34 and 45.
                    TKI.TKs.ddx(i_a) = Val(Mid(str_a, 1, 11)) : TKI.TKs.ddy(i_a) = Val(Mid(str_a, 12, 11)) : TKI.TKs.wdx(i_a) = Val(Mid(str_a, 23, 11)) : TKI.TKs.wdy(i_a) = Val(Mid(str_a, 34, 11)) : TKI.TKs.dpp(i_a) = Val(Mid(str_a, 45, 11))
                Next

                '横部材
                For j = 0 To 1
                    ' Two beam blocks follow, each a count line and then one line per load with
                    ' position and value.
                    str_a = sr.ReadLine() : TKI.TKh(j).Ns = Val(Mid(str_a, 1, 11))
                    For i_a = 0 To TKI.TKh(j).Ns - 1
                        str_a = sr.ReadLine()
                        TKI.TKh(j).DDx(i_a) = Val(Mid(str_a, 1, 11)) : TKI.TKh(j).Dpp(i_a) = Val(Mid(str_a, 12, 11))
                    Next
                Next j

                '内部計算用
                For j = 0 To 1
                    ' The TKp blocks follow the TKh blocks in the same pattern; this order must
                    ' match Save_TK_Data.
                    str_a = sr.ReadLine() : TKI.TKp(j).Ns = Val(Mid(str_a, 1, 11))
                    For i_a = 0 To TKI.TKp(j).Ns - 1
                        str_a = sr.ReadLine()
                        TKI.TKp(j).DDx(i_a) = Val(Mid(str_a, 1, 11)) : TKI.TKp(j).Dpp(i_a) = Val(Mid(str_a, 12, 11))
                    Next
                Next j

                sr.Close()      'ファイルを閉じる
            End Using
        Catch Ex As Exception
            ' Rethrowing keeps the original exception for File_Open_TK, which shows its message.
            Throw
        End Try

    End Sub

    ''' <summary> *****************************************************************</summary>
    ''' <summary> 荷重ファイルのTK3出力</summary>
    ''' <summary> I:FileName = 概要ファイル名</summary>
    ''' <summary> 　:荷重データ（インターフェス）TKI(TKData)</summary>
    ''' <remarks> *****************************************************************</remarks>
    Public Sub Save_TK_Data(ByVal FileName As String)
        Dim i, j As Int32
        Dim str_a As String

        Try
            ' The append argument is False, so an existing file is replaced.
            Using sw As New StreamWriter(FileName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))

                sw.WriteLine(TKI.Name)

                ' The "$" label follows the fixed columns; the readers take only the columns
                ' before it, so the label is ignored on reading.
                str_a = StrTool.ValToStr(TKI.sw_s, "0", 11) & "     $床版の検討" : sw.WriteLine(str_a)

                str_a = StrTool.ValToStr(TKI.sw_h(0), "0", 11) & StrTool.ValToStr(TKI.sw_h(1), "0", 11) & StrTool.ValToStr(TKI.sw_h(2), "0", 11) & StrTool.ValToStr(TKI.sw_h(3), "0", 11) & "     $梁の検討"
                sw.WriteLine(str_a)

                str_a = StrTool.ValToStr(TKI.Sers, "0", 11) & StrTool.ValToStr(TKI.STTK, "0", 11) & "     $移動荷重種類＆定格荷重" : sw.WriteLine(str_a)

                ' The format string ##0.000 keeps three decimals; width 11 keeps each field in the
                ' column the readers expect.
                str_a = StrTool.ValToStr(TKI.TK_leng(0), "##0.000", 11) & StrTool.ValToStr(TKI.TK_leng(1), "##0.000", 11) & "     $全幅＆全長" : sw.WriteLine(str_a)

                str_a = StrTool.ValToStr(TKI.Sk_Ds(0), "#0", 11) & StrTool.ValToStr(TKI.Sk_Ds(1), "#0", 11) & StrTool.ValToStr(TKI.SkDsO(0), "#0", 11) & StrTool.ValToStr(TKI.SkDsO(1), "#0", 11) & "     $載荷数　全幅＆全長" : sw.WriteLine(str_a)

                ' This flags line has no label; the six values are read back in the same column
                ' order.
                str_a = StrTool.ValToStr(TKI.KntJ, "0", 11) & StrTool.ValToStr(TKI.sw_CalFB, "0", 11) & StrTool.ValToStr(TKI.sw_CalHr, "0", 11) & StrTool.ValToStr(TKI.sw_TKptnB, "0", 11) & StrTool.ValToStr(TKI.sw_EKptnB, "0", 11) & StrTool.ValToStr(TKI.sw_CalFBT, "0", 11) : sw.WriteLine(str_a)

                '縦横重量
                str_a = StrTool.ValToStr(TKI.TKs.Ns, "#0", 11) & "     $作用荷重数　床版" : sw.WriteLine(str_a)
                ' Exactly Ns detail lines follow the count, which is what the reader relies on to
                ' find the next block.
                For i = 0 To TKI.TKs.Ns - 1
                    str_a = StrTool.ValToStr(TKI.TKs.ddx(i), "##0.000", 11) & StrTool.ValToStr(TKI.TKs.ddy(i), "##0.000", 11) & StrTool.ValToStr(TKI.TKs.wdx(i), "##0.000", 11) & StrTool.ValToStr(TKI.TKs.wdy(i), "##0.000", 11) & StrTool.ValToStr(TKI.TKs.dpp(i), "##0.000", 11)
                    sw.WriteLine(str_a)
                Next

                '横梁
                For j = 0 To 1
                    str_a = StrTool.ValToStr(TKI.TKh(j).Ns, "#0", 11) & "     $作用荷重数　梁" : sw.WriteLine(str_a)
                    For i = 0 To TKI.TKh(j).Ns - 1
                        str_a = StrTool.ValToStr(TKI.TKh(j).DDx(i), "##0.000", 11) & StrTool.ValToStr(TKI.TKh(j).Dpp(i), "##0.000", 11) : sw.WriteLine(str_a)
                    Next
                Next j

                '内部計算用梁
                For j = 0 To 1
                    ' Written after both TKh blocks, matching the order Open_TK_Data reads them.
                    str_a = StrTool.ValToStr(TKI.TKp(j).Ns, "#0", 11) & "     $作用荷重数　梁－計算用" : sw.WriteLine(str_a)
                    For i = 0 To TKI.TKp(j).Ns - 1
                        str_a = StrTool.ValToStr(TKI.TKp(j).DDx(i), "##0.000", 11) & StrTool.ValToStr(TKI.TKp(j).Dpp(i), "##0.000", 11) : sw.WriteLine(str_a)
                    Next
                Next j

                sw.Close()

            End Using
        Catch Ex As Exception
            Throw
        End Try
    End Sub

    Public Sub Open_TK_Data_TKD(ByVal FileName As String)
        '
        Dim i, j, iii, i_a As Int32
        Dim y As Int32
        Dim str_a As String

        TKI.Init()

        Try
            Using sr As New StreamReader(FileName, System.Text.Encoding.GetEncoding("Shift-JIS"))

                str_a = sr.ReadLine() : TKI.Name = str_a

                str_a = sr.ReadLine() : TKI.sw_s = Val(Mid(str_a, 1, 11))
                ' The single value is copied to all four entries; a column value of 1 gives sw_h =
                ' {1, 1, 1, 1}.
                y = Val(Mid(str_a, 12, 11))
                For iii = 0 To 3
                    TKI.sw_h(iii) = y
                Next

                str_a = sr.ReadLine() : TKI.Sers = Val(Mid(str_a, 1, 11)) : TKI.STTK = Val(Mid(str_a, 12, 11))

                str_a = sr.ReadLine() : TKI.TK_leng(0) = Val(Mid(str_a, 1, 11)) : TKI.TK_leng(1) = Val(Mid(str_a, 12, 11))
                ' KntJ sits in the third column of the lengths line here, not in a separate flags
                ' line as in TK3.
                TKI.KntJ = Val(Mid(str_a, 23, 11))
                TKI.sw_CalHr = 0
                TKI.sw_TKptnB = 0
                TKI.sw_EKptnB = 0

                ' The TKD layout has no load-count line, so both count pairs are set to zero.
                TKI.Sk_Ds(0) = 0
                TKI.Sk_Ds(1) = 0
                TKI.SkDsO(0) = 0
                TKI.SkDsO(1) = 0

                '縦横重量
                str_a = sr.ReadLine() : TKI.TKs.Ns = Val(Mid(str_a, 1, 11))
                For i_a = 0 To TKI.TKs.Ns - 1
                    str_a = sr.ReadLine()
                    TKI.TKs.ddx(i_a) = Val(Mid(str_a, 1, 11)) : TKI.TKs.ddy(i_a) = Val(Mid(str_a, 12, 11)) : TKI.TKs.wdx(i_a) = Val(Mid(str_a, 23, 11)) : TKI.TKs.wdy(i_a) = Val(Mid(str_a, 34, 11)) : TKI.TKs.dpp(i_a) = Val(Mid(str_a, 45, 11))
                Next

                '横部材
                For j = 0 To 1
                    str_a = sr.ReadLine() : TKI.TKh(j).Ns = Val(Mid(str_a, 1, 11))
                    For i_a = 0 To TKI.TKh(j).Ns - 1
                        str_a = sr.ReadLine()
                        TKI.TKh(j).DDx(i_a) = Val(Mid(str_a, 1, 11)) : TKI.TKh(j).Dpp(i_a) = Val(Mid(str_a, 12, 11))
                    Next
                Next j

                sr.Close()      'ファイルを閉じる
            End Using
        Catch Ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Overwrites each field of TK from TKm; TK is ByRef so the caller's variable receives the
    ''' copy.
    ''' </summary>
    Public Sub Copy_to_TK(ByRef TK As TKData, ByVal TKm As TKData)
        Dim j As Int32

        TK.Name = TKm.Name

        TK.KntJ = TKm.KntJ
        TK.Sers = TKm.Sers
        TK.STTK = TKm.STTK
        TK.sw_s = TKm.sw_s
        ' Clone makes a new array, so later changes to TKm.sw_h do not appear in TK; elements are
        ' copied shallowly.
        TK.sw_h = TKm.sw_h.Clone
        TK.sw_CalFB = TKm.sw_CalFB
        TK.sw_TKptnB = TKm.sw_TKptnB
        TK.sw_EKptnB = TKm.sw_EKptnB
        TK.sw_CalFBT = TKm.sw_CalFBT
        TK.sw_CalHr = TKm.sw_CalHr
        TK.TK_leng = TKm.TK_leng.Clone
        TK.Sk_Ds = TKm.Sk_Ds.Clone
        TK.SkDsO = TKm.SkDsO.Clone
        '縦横重量
        TK.TKs.Ns = TKm.TKs.Ns
        TK.TKs.ddx = TKm.TKs.ddx.Clone
        TK.TKs.ddy = TKm.TKs.ddy.Clone
        TK.TKs.wdx = TKm.TKs.wdx.Clone
        TK.TKs.wdy = TKm.TKs.wdy.Clone
        TK.TKs.dpp = TKm.TKs.dpp.Clone


        '横部材
        For j = 0 To 1
            ' Ns is copied with its arrays so each count stays consistent with the data it
            ' describes.
            TK.TKh(j).Ns = TKm.TKh(j).Ns
            TK.TKh(j).DDx = TKm.TKh(j).DDx.Clone
            TK.TKh(j).Dpp = TKm.TKh(j).Dpp.Clone

            TK.TKp(j).Ns = TKm.TKp(j).Ns
            TK.TKp(j).DDx = TKm.TKp(j).DDx.Clone
            TK.TKp(j).Dpp = TKm.TKp(j).Dpp.Clone
        Next j

    End Sub

#End Region


End Module
