''' <summary>
''' Moves a set of BanData records, held in the shared Bn array with count BnNum, between memory and
''' line-oriented, comma-separated Shift-JIS text files, together with the Gkf selection values and
''' some Khn values. Read_FBpData loads an input file. Print_Rslt_FB and Read_Rslt_FB write and read
''' back a result file whose name and body layout both depend on Khn.S_Sekkei. Each file opens with
''' a version number and the four header lines handled by Read_FB_Shgn and Print_FB_Shgn. Every
''' reader takes lines in a fixed order and picks fields by position, so a writer and its matching
''' reader must change together. BanData also carries the per-record arrays, an Init that sizes
''' them, and calculations that fill derived values such as effective depths, steel ratios and
''' bar-choice lists.
''' </summary>
Module FILE_IO_FB
    ''' <summary>
    ''' Records shared by every reader and writer here. Each reader replaces this with a new array
    ''' of BnNum elements and runs Init on each element before filling its fields.
    ''' </summary>
    Public Bn() As BanData
    ''' <summary>
    ''' Number of records. The writers loop from 0 to BnNum - 1 rather than over Bn.Length, so it
    ''' must not exceed the current length of Bn when a result file is written.
    ''' </summary>
    Public BnNum As Integer
    ''' <summary>
    ''' Its arrays must already be sized, for example by Genk_FB_List.Init, before Read_FB_Shgn
    ''' stores into them, because that routine indexes them without allocating.
    ''' </summary>
    Public Gkf As Genk_FB_List

    ''' <summary>
    ''' Consumes exactly four lines from the current position of Sr: the Khn.f/Khn.g pairs, the Eg
    ''' values, the Sg and Tg values, and the Hg values. It then refreshes the flag copy. The caller
    ''' must already have read the version line and passes its number in chk_ver_num, which decides
    ''' how the third line is split. A missing line makes ReadLine return Nothing and the following
    ''' Split throws; the public callers turn that into a return value of 1.
    ''' </summary>
    Private Sub Read_FB_Shgn(ByVal Sr As System.IO.StreamReader, ByVal chk_ver_num As Integer)
        Dim i As Integer
        Dim strdata As String
        Dim sp_strdata() As String
        strdata = Sr.ReadLine()
        sp_strdata = strdata.Split(","c)
        ' The first line holds four fields in the order f(0), g(0), f(1), g(1), matching what
        ' Print_FB_Shgn writes. Val gives 0 for a field that does not start with a number.
        Khn.f(0) = Val(sp_strdata(0))
        Khn.g(0) = Val(sp_strdata(1))
        Khn.f(1) = Val(sp_strdata(2))
        Khn.g(1) = Val(sp_strdata(3))
        strdata = Sr.ReadLine()
        sp_strdata = strdata.Split(","c)
        ' One Eg element is filled per field. A line with fewer than three fields leaves the
        ' remaining elements at their earlier values, while more fields than the array holds raise
        ' an index error.
        For i = 0 To sp_strdata.Length - 1
            Gkf.Cal_FB_Eg(i) = Val(sp_strdata(i))
        Next
        strdata = Sr.ReadLine()
        sp_strdata = strdata.Split(","c)
        ' For version numbers above 55101 the line has five fields: Sg(0..2) from fields 0 to 2
        ' and Tg(0..1) from fields 3 and 4. This is the layout Print_FB_Shgn always produces.
        If chk_ver_num > 55101 Then
            '強制とする場合、今後はこちらに統一
            For i = 0 To Gkf.Cal_FB_Sg.Length - 1
                Gkf.Cal_FB_Sg(i) = Val(sp_strdata(i))
            Next
            For i = 0 To Gkf.Cal_FB_Tg.Length - 1
                Gkf.Cal_FB_Tg(i) = Val(sp_strdata(i + 3))
            Next
        Else
            ' At or below 55101 the line has four fields and no Sg(0). Fields 0 and 1 go to Sg(1)
            ' and Sg(2), fields 2 and 3 go to Tg, and Sg(0) keeps whatever value it already had.
            For i = 0 To 1
                Gkf.Cal_FB_Sg(i + 1) = Val(sp_strdata(i))
            Next
            For i = 0 To Gkf.Cal_FB_Tg.Length - 1
                Gkf.Cal_FB_Tg(i) = Val(sp_strdata(i + 2))
            Next
        End If
        strdata = Sr.ReadLine()
        sp_strdata = strdata.Split(","c)
        For i = 0 To sp_strdata.Length - 1
            Gkf.Cal_FB_Hg(i) = Val(sp_strdata(i))
        Next
        ' Must come after all four lines are parsed, because Set_Cal_Flg copies the Eg, Sg, Tg and
        ' Hg values just read into Cal_FB_Flg. Gkf is a module field, so the call updates it in
        ' place.
        Gkf.Set_Cal_Flg()
    End Sub

    ''' <summary>
    ''' Writes the four header lines that Read_FB_Shgn reads, always using the five-field form of
    ''' the third line. A file written here is therefore split correctly only when the version line
    ''' before it is above 55101. Khn.f and Khn.g keep three decimals, and every Gkf value is
    ''' written as a whole number.
    ''' </summary>
    Private Sub Print_FB_Shgn(ByVal Sr As System.IO.StreamWriter)
        Dim strdata As String
        strdata = Format(Khn.f(0), "#0.000") & "," & Format(Khn.g(0), "#0.000") &
            "," & Format(Khn.f(1), "#0.000") & "," & Format(Khn.g(1), "#0.000")
        Sr.WriteLine(strdata)
        ' Exactly three Eg values are written even though the reader accepts any count, so
        ' Cal_FB_Eg must have at least three elements.
        strdata = Format(Gkf.Cal_FB_Eg(0), "0") & "," & Format(Gkf.Cal_FB_Eg(1), "0") &
            "," & Format(Gkf.Cal_FB_Eg(2), "0")
        Sr.WriteLine(strdata)
        strdata = Format(Gkf.Cal_FB_Sg(0), "0") & "," & Format(Gkf.Cal_FB_Sg(1), "0") &
            "," & Format(Gkf.Cal_FB_Sg(2), "0") &
            "," & Format(Gkf.Cal_FB_Tg(0), "0") & "," & Format(Gkf.Cal_FB_Tg(1), "0")
        Sr.WriteLine(strdata)
        strdata = Format(Gkf.Cal_FB_Hg(0), "0") & "," & Format(Gkf.Cal_FB_Hg(1), "0")
        Sr.WriteLine(strdata)
    End Sub

    '報告書
    Public Function Read_FBpData() As Integer
        ' Read_FBpData loads FBp_Data.csv from RCJ_PATH, replacing Bn, BnNum and the header values
        ' in Khn and Gkf. It returns 0 on success and 1 if anything throws, such as a missing
        ' file, a short line or an early end of file; Bn may then be left partly filled. After the
        ' version line and the four header lines comes a line with the record count, then one
        ' block per record whose length depends on sw_Hg_TK and Tk.dpN.
        Dim strdata As String
        Dim Sp_strdata() As String
        Dim i, j, k, m As Integer
        Dim chk_ver_num As Integer
        ' Changes the process-wide current drive and directory before a relative file name is
        ' opened. Later relative opens, including those in Print_Rslt_FB and Read_Rslt_FB, resolve
        ' against this directory too.
        ChDrive(RCJ_PATH)
        ChDir(RCJ_PATH)
        Try
            ' The file is decoded as Shift-JIS, the same encoding the result writers use, so text
            ' fields such as SName keep their characters across files.
            Using Sr As New System.IO.StreamReader("FBp_Data.csv", System.Text.Encoding.GetEncoding("Shift-JIS"))
                strdata = Sr.ReadLine()
                chk_ver_num = Val(strdata)
                Read_FB_Shgn(Sr, chk_ver_num)
                strdata = Sr.ReadLine()
                BnNum = Val(strdata)
                ' ReDim without Preserve discards the previous records. A count of 0 gives an
                ' empty array, so no record blocks are read.
                ReDim Bn(BnNum - 1)
                For i = 0 To Bn.Length - 1
                    ' BanData is a structure, so Init and the assignments below act on the array
                    ' element itself. Copying Bn(i) into a local variable first would change only
                    ' the copy.
                    Bn(i).Init()
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    ' The first line of a record has six fields: Dsw, Ssw, sw, sw_h13, sw_TKK and
                    ' BAtsu, in that order.
                    Bn(i).Dsw = Val(sp_strdata(0))
                    Bn(i).Ssw = Val(sp_strdata(1))
                    Bn(i).sw = Val(sp_strdata(2))
                    Bn(i).sw_h13 = Val(sp_strdata(3))
                    Bn(i).sw_TKK = Val(sp_strdata(4))
                    Bn(i).BAtsu = Val(sp_strdata(5))
                    ' Eight lines follow, one per (j, k, m) with m changing fastest: (0,0,0),
                    ' (0,0,1), (0,1,0) and so on up to (1,1,1). Each line gives Pich, Ykth, SKei
                    ' and FKei for that index.
                    For j = 0 To 1
                        For k = 0 To 1
                            For m = 0 To 1
                                strdata = Sr.ReadLine()
                                sp_strdata = strdata.Split(","c)
                                Bn(i).Pich(j, k, m) = Val(sp_strdata(0))
                                Bn(i).Ykth(j, k, m) = Val(sp_strdata(1))
                                Bn(i).SKei(j, k, m) = Val(sp_strdata(2))
                                Bn(i).FKei(j, k, m) = Val(sp_strdata(3))
                            Next
                        Next
                    Next
                    ' For each m, one line of four moments and one line of two shear values
                    ' follow. Field index j * 2 + k maps field 0 to (0,0), 1 to (0,1), 2 to (1,0)
                    ' and 3 to (1,1). Every four-field line in this module uses the same mapping.
                    For m = 0 To 1
                        strdata = Sr.ReadLine()
                        sp_strdata = strdata.Split(","c)
                        For j = 0 To 1
                            For k = 0 To 1
                                Bn(i).Mdeg(j, k, m) = Val(sp_strdata(j * 2 + k))
                            Next
                        Next
                        strdata = Sr.ReadLine()
                        sp_strdata = strdata.Split(","c)
                        For j = 0 To 1
                            Bn(i).Sdeg(j, m) = Val(sp_strdata(j))
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).Mdsg(j, k) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    ' The Sdsg line may hold two or four fields. The first two always fill column
                    ' 0. Only a four-field line also fills column 1; otherwise column 1 keeps the
                    ' zero that Init left.
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    For j = 0 To 1
                        Bn(i).Sdsg(j, 0) = Val(sp_strdata(j))
                    Next
                    If sp_strdata.Length = 4 Then
                        For j = 0 To 1
                            Bn(i).Sdsg(j, 1) = Val(sp_strdata(j + 2))
                        Next
                    End If
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).Mdhg(j, k) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    ' Two lines of Mmmd follow, one per m, each with four fields in the j * 2 + k
                    ' order.
                    For m = 0 To 1
                        strdata = Sr.ReadLine()
                        sp_strdata = strdata.Split(","c)
                        For j = 0 To 1
                            For k = 0 To 1
                                Bn(i).Mmmd(j, k, m) = Val(sp_strdata(j * 2 + k))
                            Next
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    Bn(i).sw_Hg_TK = Val(sp_strdata(0))
                    ' A nonzero sw_Hg_TK means this record continues with three more fixed lines
                    ' and dpN value lines. With zero those lines are absent, and the Tk values,
                    ' Pmax, Wxmx, Wymx, m_du, m_dup and Vpdhg stay at their default values.
                    If Bn(i).sw_Hg_TK <> 0 Then
                        strdata = Sr.ReadLine()
                        sp_strdata = strdata.Split(","c)
                        Bn(i).Sers = Val(sp_strdata(0))
                        ' SName is taken as the raw field text. A comma inside it would shift
                        ' every later field on the line by one.
                        Bn(i).SName = sp_strdata(1)
                        Bn(i).Tk.TKJju = Val(sp_strdata(2))
                        Bn(i).Tk.STTK = Val(sp_strdata(3))
                        Bn(i).Tk.SumTK = Val(sp_strdata(4))
                        strdata = Sr.ReadLine()
                        sp_strdata = strdata.Split(","c)
                        Bn(i).Pmax(0) = Val(sp_strdata(0))
                        ' Pmax(1) is not read but derived by scaling Pmax(0) by Khn.Gf(1, 0); for
                        ' example, a factor of 1.2 and a Pmax(0) of 50 give 60. Khn.Gf therefore
                        ' has to be set before this file is loaded.
                        Bn(i).Pmax(1) = Khn.Gf(1, 0) * Bn(i).Pmax(0)
                        Bn(i).Wxmx = Val(sp_strdata(1))
                        Bn(i).Wymx = Val(sp_strdata(2))
                        Bn(i).m_du = Val(sp_strdata(3))
                        Bn(i).m_dup = Val(sp_strdata(4))
                        Bn(i).Vpdhg = Val(sp_strdata(5))
                        strdata = Sr.ReadLine()
                        ' dpN tells how many of the following lines each hold one Dpp value.
                        ' Tk.Init sizes Dpp to 101 elements, so a count above 101 throws and the
                        ' load returns 1.
                        Bn(i).Tk.dpN = Val(strdata)
                        For j = 0 To Bn(i).Tk.dpN - 1
                            strdata = Sr.ReadLine()
                            Bn(i).Tk.Dpp(j) = Val(strdata)
                        Next
                    End If
                Next
                Sr.Close()
            End Using
        Catch ex As Exception
            ' Any failure is reduced to the return value 1 without the exception detail. Records
            ' already read stay in Bn.
            Return (1)
        End Try
        Return (0)
    End Function
    '強制報告書書き込み
    Public Function Print_Rslt_FB()
        ' Print_Rslt_FB writes the result file, overwriting any existing one. It is named
        ' FB_Ky_Data.csv when Khn.S_Sekkei is 0 and FB_Gk_Data.csv otherwise. The layout is
        ' SYS_VER_NUM on the first line, then the four header lines from Print_FB_Shgn, then the
        ' body from the matching writer. It returns 0 on success and 1 when opening or writing
        ' fails, which can leave a partly written file.
        Dim Fn As String
        Dim Ver As String

        If Khn.S_Sekkei = 0 Then
            Fn = "FB_Ky_Data.csv"
        Else
            Fn = "FB_Gk_Data.csv"
        End If

        Try
            ' The False argument truncates rather than appends. The name is relative, so the file
            ' goes to the current directory, which Read_FBpData sets to RCJ_PATH.
            Using Sr As New System.IO.StreamWriter(Fn, False, System.Text.Encoding.GetEncoding("Shift-JIS"))

                ' The version comes first because Read_Rslt_FB passes the first line to
                ' Read_FB_Shgn to choose the header layout. Print_FB_Shgn always writes the
                ' five-field layout, so SYS_VER_NUM must be above 55101 for the read-back to line
                ' up.
                Ver = SYS_VER_NUM
                Sr.WriteLine(Ver)
                Call Print_FB_Shgn(Sr)
                ' Uses the same test as the file name, so the body layout always matches the name.
                ' Read_Rslt_FB relies on Khn.S_Sekkei having the same value when reading back.
                If Khn.S_Sekkei = 0 Then
                    Call Print_Rslt_FB_Ky(Sr)
                Else
                    Call Print_Rslt_FB_Gk(Sr)
                End If
                Sr.Close()
            End Using
        Catch ex As Exception
            Return (1)
        End Try
        Return (0)
    End Function
    ''' <summary>
    ''' Writes the body that Read_Rslt_FB_Gk reads back. It starts with a count line, then gives
    ''' each record a fixed run of lines plus the variable Dpp and per-(j, k) Tk lines, and ends
    ''' with one line of Khn values. Lines for (j, k) pairs list values in the order (0,0), (0,1),
    ''' (1,0), (1,1). Some lines end with a trailing Japanese label after a comma; the reader skips
    ''' it because it uses only the leading fields. Exceptions pass up to Print_Rslt_FB, which turns
    ''' them into 1.
    ''' </summary>
    Public Function Print_Rslt_FB_Gk(ByVal Sr As System.IO.StreamWriter)
        Dim i, j, k, l As Integer
        Dim m As Integer = 0
        Try
            Dim strdata As String = Format(BnNum, "#0")
            Sr.WriteLine(strdata)
            m += 1
            For i = 0 To BnNum - 1
                ' Fourteen lines are written per l, with l going 0 then 1: Pich, Ykth, m_dy, mdy2,
                ' tkKK, tKKd, tkK2, tK2d, Kmax, Kdmx, Kmin, Kdmn, Assg and Pwwg, each with four
                ' values. Unlike the input file, l is the outer loop here, so all lines for l = 0
                ' come before those for l = 1.
                For l = 0 To 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            ' The ##0 format rounds to a whole number, so any fraction in Pich,
                            ' Ykth or m_dy is lost on a write and read-back.
                            strdata = strdata + Format(Bn(i).Pich(j, k, l), "##0") & ","
                        Next
                    Next
                    strdata = strdata + "ピッチ"
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).Ykth(j, k, l), "##0") & ","
                        Next
                    Next
                    strdata = strdata + "有効かぶり"
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).m_dy(j, k, l), "##0") & ","
                        Next
                    Next
                    strdata = strdata + "有効高さ"
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).mdy2(j, k, l), "##0") & ","
                        Next
                    Next
                    strdata = strdata + "有効高さ２"
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).tkKK(j, k, l), "##0")
                            ' A separator follows every value except the last one, at (1,1). This
                            ' line therefore has exactly four fields and no label, unlike the
                            ' labelled lines above.
                            If Not (j = 1 And k = 1) Then
                                strdata = strdata + ","
                            End If
                        Next
                    Next
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).tKKd(j, k, l), "##0.00")
                            If Not (j = 1 And k = 1) Then
                                strdata = strdata + ","
                            End If
                        Next
                    Next
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).tkK2(j, k, l), "##0")
                            If Not (j = 1 And k = 1) Then
                                strdata = strdata + ","
                            End If
                        Next
                    Next
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).tK2d(j, k, l), "##0.00")
                            If Not (j = 1 And k = 1) Then
                                strdata = strdata + ","
                            End If
                        Next
                    Next
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).Kmax(j, k, l), "##0")
                            If Not (j = 1 And k = 1) Then
                                strdata = strdata + ","
                            End If
                        Next
                    Next
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).Kdmx(j, k, l), "##0.00")
                            If Not (j = 1 And k = 1) Then
                                strdata = strdata + ","
                            End If
                        Next
                    Next
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).Kmin(j, k, l), "##0")
                            If Not (j = 1 And k = 1) Then
                                strdata = strdata + ","
                            End If
                        Next
                    Next
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).Kdmn(j, k, l), "##0.00")
                            If Not (j = 1 And k = 1) Then
                                strdata = strdata + ","
                            End If
                        Next
                    Next
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).Assg(j, k, l), "####0.000")
                            If Not (j = 1 And k = 1) Then
                                strdata = strdata + ","
                            End If
                        Next
                    Next
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            ' Eight fixed decimals are written for this ratio, matching the 8 that
                            ' Cal_Bn_Shgn_Data passes to Marume.rnd455 when computing it.
                            strdata = strdata + Format(Bn(i).Pwwg(j, k, l), "0.00000000")
                            If Not (j = 1 And k = 1) Then
                                strdata = strdata + ","
                            End If
                        Next
                    Next
                    Sr.WriteLine(strdata)
                    m += 1
                Next
                ' Written once per record, after the l loop. These averaged values come from
                ' Cal_Bn_Shgn_Data, which sets them only when both tkKK(0, n, p) and tkKK(1, n, p)
                ' are nonzero.
                strdata = Format(Bn(i).Bd_es, "0.000") & "," & Format(Bn(i).Bp_es, "0.000") & "," & Format(Bn(i).Br_es, "0.000") &
                    "," & Format(Bn(i).m_dy_s, "0.000") & "," & Format(Bn(i).m_dpws, "0.000000")
                Sr.WriteLine(strdata)
                m += 1
                ' Pmax(0) is written here and Pmax(1) on a later line. Read_Rslt_FB_Gk therefore
                ' restores both from the file instead of deriving Pmax(1) the way Read_FBpData
                ' does.
                strdata = Format(Bn(i).Wxmx, "#0.000") & "," & Format(Bn(i).Wymx, "#0.000") & "," & Format(Bn(i).Pmax(0), "##0.000") &
                    "," & Format(Bn(i).m_du, "##0.000") & "," & Format(Bn(i).m_dup, "##0.000")
                Sr.WriteLine(strdata)
                m += 1
                ' One line per l with six values: Bd(0..1), Bp(0..1) and Bn(0..1). Inside this
                ' expression Bn(i).Bn is the BanData member, not the module-level array.
                For l = 0 To 1
                    strdata = ""
                    For j = 0 To 1
                        strdata = strdata + Format(Bn(i).Bd(j, l), "0.000") & ","
                    Next
                    For j = 0 To 1
                        strdata = strdata + Format(Bn(i).Bp(j, l), "0.000") & ","
                    Next
                    For j = 0 To 1
                        strdata = strdata + Format(Bn(i).Bn(j, l), "0.000")
                        If j = 0 Then
                            strdata = strdata + ","
                        End If
                    Next
                    Sr.WriteLine(strdata)
                    m += 1
                Next
                ' Four lines are written per l: labelled Mdeg, then Asng, Mueg and MdMu, each with
                ' four values.
                For l = 0 To 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).Mdeg(j, k, l), "####0.000") & ","
                        Next
                    Next
                    strdata = strdata + "終局－曲げ"
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).Asng(j, k, l), "####0.000")
                            If Not (j = 1 And k = 1) Then
                                strdata = strdata + ","
                            End If
                        Next
                    Next
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).Mueg(j, k, l), "####0.000")
                            If Not (j = 1 And k = 1) Then
                                strdata = strdata + ","
                            End If
                        Next
                    Next
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).MdMu(j, k, l), "####0.000")
                            If Not (j = 1 And k = 1) Then
                                strdata = strdata + ","
                            End If
                        Next
                    Next
                    Sr.WriteLine(strdata)
                    m += 1
                Next
                ' Two values and a label share one line. The reader takes Vpcdeg and Pmax(1) from
                ' fields 0 and 1.
                strdata = Format(Bn(i).Vpcdeg, "##0.000") & "," & Format(Bn(i).Pmax(1), "##0.000") & "," & "終局－押し抜きせん断"
                Sr.WriteLine(strdata)
                m += 1
                ' Three two-value lines are written per l: Sdeg, Vcdeg and egVdVcd, each for j = 0
                ' and 1.
                For l = 0 To 1
                    strdata = Format(Bn(i).Sdeg(0, l), "##0.000") & "," & Format(Bn(i).Sdeg(1, l), "##0.000")
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = Format(Bn(i).Vcdeg(0, l), "##0.000") & "," & Format(Bn(i).Vcdeg(1, l), "##0.000")
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = Format(Bn(i).egVdVcd(0, l), "##0.000") & "," & Format(Bn(i).egVdVcd(1, l), "##0.000")
                    Sr.WriteLine(strdata)
                    m += 1
                Next
                ' The lines from here on cover two-dimensional (j, k) arrays with no l index, each
                ' written as four values.
                strdata = ""
                For j = 0 To 1
                    For k = 0 To 1
                        strdata = strdata + Format(Bn(i).Mdsg(j, k), "##0.000") & ","
                    Next
                Next
                strdata = strdata + "使用－曲げひび割れ"
                Sr.WriteLine(strdata)
                m += 1
                strdata = ""
                For j = 0 To 1
                    For k = 0 To 1
                        strdata = strdata + Format(Bn(i).Cfsg(j, k), "##0.000")
                        If Not (j = 1 And k = 1) Then
                            strdata = strdata + ","
                        End If
                    Next
                Next
                Sr.WriteLine(strdata)
                m += 1
                strdata = ""
                For j = 0 To 1
                    For k = 0 To 1
                        strdata = strdata + Format(Bn(i).JKBs(j, k), "##0.000")
                        If Not (j = 1 And k = 1) Then
                            strdata = strdata + ","
                        End If
                    Next
                Next
                Sr.WriteLine(strdata)
                m += 1
                strdata = ""
                For j = 0 To 1
                    For k = 0 To 1
                        strdata = strdata + Format(Bn(i).kksg(j, k), "##0.000000")
                        If Not (j = 1 And k = 1) Then
                            strdata = strdata + ","
                        End If
                    Next
                Next
                Sr.WriteLine(strdata)
                m += 1
                strdata = ""
                For j = 0 To 1
                    For k = 0 To 1
                        ' SGse and SGsc share one line of eight values. The comma added between
                        ' the two groups is what lets the reader take SGsc from fields 4 to 7.
                        strdata = strdata + Format(Bn(i).SGse(j, k), "##0.000000")
                        If Not (j = 1 And k = 1) Then
                            strdata = strdata + ","
                        End If
                    Next
                Next
                strdata = strdata + ","
                For j = 0 To 1
                    For k = 0 To 1
                        strdata = strdata + Format(Bn(i).SGsc(j, k), "##0.000000")
                        If Not (j = 1 And k = 1) Then
                            strdata = strdata + ","
                        End If
                    Next
                Next
                Sr.WriteLine(strdata)
                m += 1
                strdata = ""
                For j = 0 To 1
                    For k = 0 To 1
                        strdata = strdata + Format(Bn(i).Wlsg(j, k), "##0.000")
                        If Not (j = 1 And k = 1) Then
                            strdata = strdata + ","
                        End If
                    Next
                Next
                Sr.WriteLine(strdata)
                m += 1
                strdata = ""
                For j = 0 To 1
                    For k = 0 To 1
                        strdata = strdata + Format(Bn(i).Wlim(j, k), "##0.000")
                        If Not (j = 1 And k = 1) Then
                            strdata = strdata + ","
                        End If
                    Next
                Next
                Sr.WriteLine(strdata)
                m += 1
                ' Always writes six values per j, covering both columns of Sdsg, Vcdsg and
                ' sgVdVcd. The reader also accepts a three-value line and then leaves column 1
                ' untouched.
                For j = 0 To 1
                    strdata = Format(Bn(i).Sdsg(j, 0), "##0.000") & "," & Format(Bn(i).Vcdsg(j, 0), "##0.000") & "," & Format(Bn(i).sgVdVcd(j, 0), "#0.000") & "," &
                        Format(Bn(i).Sdsg(j, 1), "##0.000") & "," & Format(Bn(i).Vcdsg(j, 1), "##0.000") & "," & Format(Bn(i).sgVdVcd(j, 1), "#0.000")
                    Sr.WriteLine(strdata)
                    m += 1
                Next
                ' Four lines, one per (j, k) with k changing fastest, each with five values.
                For j = 0 To 1
                    For k = 0 To 1
                        strdata = Format(Bn(i).ddcw(j, k), "##0") & "," & Format(Bn(i).dwwl(j, k), "#0.000000") & "," & Format(Bn(i).ddDd(j, k), "#0.00000") & "," & Format(Bn(i).dCdd(j, k), "#0.000") & "," & Format(Bn(i).CdCi(j, k), "#0.000")
                        Sr.WriteLine(strdata)
                        m += 1
                    Next
                Next
                ' Each (j, k) gets a kkhg/Cchg line, a labelled line of Mmmd for l = 0 and 1, then
                ' two four-value stress lines, one per l. That makes four lines per pair and
                ' sixteen in all.
                For j = 0 To 1
                    For k = 0 To 1
                        strdata = Format(Bn(i).kkhg(j, k), "#0.000000") & "," & Format(Bn(i).Cchg(j, k), "#0.000000")
                        Sr.WriteLine(strdata)
                        m += 1
                        strdata = ""
                        For l = 0 To 1
                            strdata = strdata + Format(Bn(i).Mmmd(j, k, l), "##0.000") + ","
                        Next
                        strdata = strdata + "永久・変動での各曲げモーメント"
                        Sr.WriteLine(strdata)
                        m += 1
                        For l = 0 To 1
                            strdata = Format(Bn(i).SGpc(j, k, l), "###0.000") & "," & Format(Bn(i).SGps(j, k, l), "###0.000") & "," & Format(Bn(i).SGpu(j, k, l), "###0.000") & "," & Format(Bn(i).SGpt(j, k, l), "###0.000")
                            Sr.WriteLine(strdata)
                            m += 1
                        Next
                    Next
                Next
                ' SName is written unquoted, so a comma inside it would shift Tk.TKJju, STTK and
                ' SumTK on read-back. This line is written for every record whatever sw_Hg_TK
                ' holds.
                strdata = Format(Bn(i).Sers, "0") & "," & Bn(i).SName & "," & Format(Bn(i).Tk.TKJju, "###0.000") & "," & Format(Bn(i).Tk.STTK, "###0.000") & "," & Format(Bn(i).Tk.SumTK, "###0.000")
                Sr.WriteLine(strdata)
                m += 1
                ' The count line comes before its dpN value lines so that the reader knows how
                ' many to consume. A count of zero writes no value lines.
                strdata = Format(Bn(i).Tk.dpN, "#0")
                Sr.WriteLine(strdata)
                m += 1
                For j = 0 To Bn(i).Tk.dpN - 1
                    strdata = Format(Bn(i).Tk.Dpp(j), "##0.000")
                    Sr.WriteLine(strdata)
                    m += 1
                Next
                ' For each (j, k), one header line carries nn, the count of detail lines that
                ' follow, then come nn five-value lines and one four-value line. The reader uses
                ' nn the same way, so it must not exceed 101, the third-dimension size set by
                ' TK_Stress.Init.
                For j = 0 To 1
                    For k = 0 To 1
                        strdata = Format(Bn(i).Tk.nn(j, k), "#0") & "," & Format(Bn(i).Tk.Ns(j, k), "######0") & "," & Format(Bn(i).Tk.Nc(j, k), "######0") & "," & Format(Bn(i).Tk.Bc(j, k), "##0.000")
                        Sr.WriteLine(strdata)
                        m += 1
                        For l = 0 To Bn(i).Tk.nn(j, k) - 1
                            strdata = Format(Bn(i).Tk.Nnnn(j, k, l), "######0") & "," & Format(Bn(i).Tk.nsgs(j, k, l), "##0.000") & "," & Format(Bn(i).Tk.nsgc(j, k, l), "##0.000") & "," & Format(Bn(i).Tk.nnis(j, k, l), "######0") & "," & Format(Bn(i).Tk.nnic(j, k, l), "######0")
                            Sr.WriteLine(strdata)
                            m += 1
                        Next
                        strdata = Format(Bn(i).Fsrd(j, k), "###0.000") & "," & Format(Bn(i).sgFd(j, k), "#0.000") & "," & Format(Bn(i).Fcrd(j, k), "###0.000") & "," & Format(Bn(i).cgFd(j, k), "#0.000")
                        Sr.WriteLine(strdata)
                        m += 1
                    Next
                Next
                strdata = Format(Bn(i).Vpdhg, "###0.000") & "," & Format(Bn(i).Vpcdhg, "###0.000") & "," & Format(Bn(i).Vrpdhg, "###0.000") & "," & Format(Bn(i).VrdVrpd, "###0.000")
                Sr.WriteLine(strdata)
                m += 1
            Next
            ' Written once after all records: five Khn values and a label. Read_Rslt_FB_Gk reads
            ' this as its final line.
            strdata = Format(Khn.Alfd, "#0.000") & "," & Format(Khn.Alfk, "#0.000") & "," & Format(Khn.Alfp, "#0.000") &
                "," & Format(Khn.mdYd, "#0.000") & "," & Format(Khn.Ylim(0), "#0.000") & "," & "中性化の検討"
            Sr.WriteLine(strdata)

        Catch ex As Exception
            Throw ex
        End Try

        Return 0
    End Function
    ''' <summary>
    ''' Writes the shorter body that Read_Rslt_FB_Ky reads: a count line and, per record, only lines
    ''' indexed by l, with nothing after the last record. For each l it writes 15 lines, which are
    ''' the Gk list without mdy2 but with kkeg and jjeg. It then writes six lines per l: labelled
    ''' Mdeg, Asng, labelled SGpc and SGps, labelled Sdeg and labelled Taul. Each record therefore
    ''' takes 42 lines.
    ''' </summary>
    Public Function Print_Rslt_FB_Ky(ByVal Sr As System.IO.StreamWriter)
        Dim i, j, k, l As Integer
        Dim m As Integer = 0
        Try
            Dim strdata As String = Format(BnNum, "#0")
            Sr.WriteLine(strdata)
            m += 1
            For i = 0 To BnNum - 1
                ' All fifteen lines for l = 0 come before those for l = 1, matching the read loop.
                For l = 0 To 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).Pich(j, k, l), "##0") & ","
                        Next
                    Next
                    strdata = strdata + "ピッチ"
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).Ykth(j, k, l), "##0") & ","
                        Next
                    Next
                    strdata = strdata + "有効かぶり"
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).m_dy(j, k, l), "##0") & ","
                        Next
                    Next
                    strdata = strdata + "有効高さ"
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).tkKK(j, k, l), "##0")
                            If Not (j = 1 And k = 1) Then
                                strdata = strdata + ","
                            End If
                        Next
                    Next
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).tKKd(j, k, l), "##0.00")
                            If Not (j = 1 And k = 1) Then
                                strdata = strdata + ","
                            End If
                        Next
                    Next
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).tkK2(j, k, l), "##0")
                            If Not (j = 1 And k = 1) Then
                                strdata = strdata + ","
                            End If
                        Next
                    Next
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).tK2d(j, k, l), "##0.00")
                            If Not (j = 1 And k = 1) Then
                                strdata = strdata + ","
                            End If
                        Next
                    Next
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).Kmax(j, k, l), "##0")
                            If Not (j = 1 And k = 1) Then
                                strdata = strdata + ","
                            End If
                        Next
                    Next
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).Kdmx(j, k, l), "##0.00")
                            If Not (j = 1 And k = 1) Then
                                strdata = strdata + ","
                            End If
                        Next
                    Next
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).Kmin(j, k, l), "##0")
                            If Not (j = 1 And k = 1) Then
                                strdata = strdata + ","
                            End If
                        Next
                    Next
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).Kdmn(j, k, l), "##0.00")
                            If Not (j = 1 And k = 1) Then
                                strdata = strdata + ","
                            End If
                        Next
                    Next
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).Assg(j, k, l), "####0.000")
                            If Not (j = 1 And k = 1) Then
                                strdata = strdata + ","
                            End If
                        Next
                    Next
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).Pwwg(j, k, l), "0.00000000")
                            If Not (j = 1 And k = 1) Then
                                strdata = strdata + ","
                            End If
                        Next
                    Next
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            ' kkeg and jjeg appear only in this layout; the Gk writer does not
                            ' write them.
                            strdata = strdata + Format(Bn(i).kkeg(j, k, l), "0.00000000")
                            If Not (j = 1 And k = 1) Then
                                strdata = strdata + ","
                            End If
                        Next
                    Next
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).jjeg(j, k, l), "0.00000000")
                            If Not (j = 1 And k = 1) Then
                                strdata = strdata + ","
                            End If
                        Next
                    Next
                    Sr.WriteLine(strdata)
                    m += 1
                Next
                For l = 0 To 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).Mdeg(j, k, l), "####0.000") & ","
                        Next
                    Next
                    strdata = strdata + "曲げモーメントの設計用値"
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).Asng(j, k, l), "####0.000")
                            If Not (j = 1 And k = 1) Then
                                strdata = strdata + ","
                            End If
                        Next
                    Next
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).SGpc(j, k, l), "##0.000") & ","
                        Next
                    Next
                    strdata = strdata + "応力度－コンクリート"
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        For k = 0 To 1
                            strdata = strdata + Format(Bn(i).SGps(j, k, l), "##0.000") & ","
                        Next
                    Next
                    strdata = strdata + "応力度－鉄筋"
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    ' Sdeg and Taul have no k index, so these lines carry two values followed by a
                    ' trailing comma and label.
                    For j = 0 To 1
                        strdata = strdata + Format(Bn(i).Sdeg(j, l), "##0.000") & ","
                    Next
                    strdata = strdata + "せん断力の設計用値"
                    Sr.WriteLine(strdata)
                    m += 1
                    strdata = ""
                    For j = 0 To 1
                        strdata = strdata + Format(Bn(i).Taul(j, l), "##0.000") & ","
                    Next
                    strdata = strdata + "せん断付着応力度"
                    Sr.WriteLine(strdata)
                    m += 1
                Next
            Next
        Catch ex As Exception
            Throw ex
        End Try

        Return 0
    End Function
    '世界標準用
    Public Function Read_Rslt_FB()
        ' Read_Rslt_FB reopens the result file chosen by the same Khn.S_Sekkei test as
        ' Print_Rslt_FB. It reads the version line, hands it to Read_FB_Shgn for the four header
        ' lines, then dispatches to the matching body reader. It returns 0 on success and 1 on any
        ' failure, such as a missing file or a body that ends early. In that case the shared Bn,
        ' BnNum, Khn and Gkf values may be partly replaced.
        Dim Fn As String
        Dim chk_ver_num As Integer

        ' If Khn.S_Sekkei has changed since the file was written, the other file is opened; if
        ' that file is missing, the function returns 1.
        If Khn.S_Sekkei = 0 Then
            Fn = "FB_Ky_Data.csv"
        Else
            Fn = "FB_Gk_Data.csv"
        End If
        Try
            Using Sr As New System.IO.StreamReader(Fn, System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' Val takes the leading number of the version line and gives 0 for an empty or
                ' non-numeric line, which selects the layout for versions up to 55101.
                chk_ver_num = Val(Sr.ReadLine())
                Call Read_FB_Shgn(Sr, chk_ver_num)

                If Khn.S_Sekkei = 0 Then
                    Call Read_Rslt_FB_Ky(Sr)
                Else
                    Call Read_Rslt_FB_Gk(Sr)
                End If
                Sr.Close()
            End Using
        Catch ex As Exception
            Return (1)
        End Try
        Return (0)
    End Function
    ''' <summary>
    ''' Parses the layout written by Print_Rslt_FB_Gk line for line. Each read below matches one
    ''' WriteLine there in the same position, so adding or moving a field means changing both. Only
    ''' leading fields are used, so trailing labels are skipped. Exceptions go up to Read_Rslt_FB,
    ''' including the NullReferenceException raised when ReadLine returns Nothing at the end of the
    ''' stream.
    ''' </summary>
    Public Function Read_Rslt_FB_Gk(ByVal Sr As System.IO.StreamReader)
        Dim strdata As String
        Dim sp_strdata() As String
        Dim i, j, k, l As Integer
        Dim m As Integer = 0
        Try
            strdata = Sr.ReadLine()
            sp_strdata = strdata.Split(","c)
            m += 1
            ' The count is the first field of its own line, and ReDim discards earlier records. A
            ' count of 0 gives an empty array and no record blocks, but the final Khn line is
            ' still expected.
            BnNum = Val(sp_strdata(0))
            ReDim Bn(BnNum - 1)
            For i = 0 To BnNum - 1
                ' Init must run before any element is stored, because a fresh structure element
                ' has no arrays allocated.
                Bn(i).Init()
                For l = 0 To 1
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).Pich(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).Ykth(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).m_dy(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).mdy2(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).tkKK(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).tKKd(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).tkK2(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).tK2d(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).Kmax(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).Kdmx(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).Kmin(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).Kdmn(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).Assg(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).Pwwg(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                Next
                strdata = Sr.ReadLine()
                sp_strdata = strdata.Split(","c)
                m += 1
                Bn(i).Bd_es = Val(sp_strdata(0))
                Bn(i).Bp_es = Val(sp_strdata(1))
                Bn(i).Br_es = Val(sp_strdata(2))
                Bn(i).m_dy_s = Val(sp_strdata(3))
                Bn(i).m_dpws = Val(sp_strdata(4))
                strdata = Sr.ReadLine()
                sp_strdata = strdata.Split(","c)
                m += 1
                Bn(i).Wxmx = Val(sp_strdata(0))
                Bn(i).Wymx = Val(sp_strdata(1))
                Bn(i).Pmax(0) = Val(sp_strdata(2))
                Bn(i).m_du = Val(sp_strdata(3))
                Bn(i).m_dup = Val(sp_strdata(4))
                ' Six fields per l, split by position: fields 0-1 into Bd, 2-3 into Bp and 4-5
                ' into the member Bn.
                For l = 0 To 1
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        Bn(i).Bd(j, l) = Val(sp_strdata(j + 0))
                        Bn(i).Bp(j, l) = Val(sp_strdata(j + 2))
                        Bn(i).Bn(j, l) = Val(sp_strdata(j + 4))
                    Next
                Next
                For l = 0 To 1
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).Mdeg(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).Asng(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).Mueg(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).MdMu(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                Next
                strdata = Sr.ReadLine()
                sp_strdata = strdata.Split(","c)
                m += 1
                Bn(i).Vpcdeg = Val(sp_strdata(0))
                ' Pmax(1) is taken from the file here rather than derived from Khn.Gf as in
                ' Read_FBpData.
                Bn(i).Pmax(1) = Val(sp_strdata(1))
                For l = 0 To 1
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        Bn(i).Sdeg(j, l) = Val(sp_strdata(j))
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        Bn(i).Vcdeg(j, l) = Val(sp_strdata(j))
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        Bn(i).egVdVcd(j, l) = Val(sp_strdata(j))
                    Next
                Next
                strdata = Sr.ReadLine()
                sp_strdata = strdata.Split(","c)
                m += 1
                For j = 0 To 1
                    For k = 0 To 1
                        Bn(i).Mdsg(j, k) = Val(sp_strdata(j * 2 + k))
                    Next
                Next
                strdata = Sr.ReadLine()
                sp_strdata = strdata.Split(","c)
                m += 1
                For j = 0 To 1
                    For k = 0 To 1
                        Bn(i).Cfsg(j, k) = Val(sp_strdata(j * 2 + k))
                    Next
                Next
                strdata = Sr.ReadLine()
                sp_strdata = strdata.Split(","c)
                m += 1
                For j = 0 To 1
                    For k = 0 To 1
                        Bn(i).JKBs(j, k) = Val(sp_strdata(j * 2 + k))
                    Next
                Next
                strdata = Sr.ReadLine()
                sp_strdata = strdata.Split(","c)
                m += 1
                For j = 0 To 1
                    For k = 0 To 1
                        Bn(i).kksg(j, k) = Val(sp_strdata(j * 2 + k))
                    Next
                Next
                strdata = Sr.ReadLine()
                sp_strdata = strdata.Split(","c)
                m += 1
                For j = 0 To 1
                    For k = 0 To 1
                        Bn(i).SGse(j, k) = Val(sp_strdata(j * 2 + k))
                    Next
                Next
                ' SGsc comes from the same line as SGse, offset by 4, so fields 4 to 7 map to
                ' (0,0) through (1,1).
                For j = 0 To 1
                    For k = 0 To 1
                        Bn(i).SGsc(j, k) = Val(sp_strdata(j * 2 + k + 4))
                    Next
                Next
                strdata = Sr.ReadLine()
                sp_strdata = strdata.Split(","c)
                m += 1
                For j = 0 To 1
                    For k = 0 To 1
                        Bn(i).Wlsg(j, k) = Val(sp_strdata(j * 2 + k))
                    Next
                Next
                strdata = Sr.ReadLine()
                sp_strdata = strdata.Split(","c)
                m += 1
                For j = 0 To 1
                    For k = 0 To 1
                        Bn(i).Wlim(j, k) = Val(sp_strdata(j * 2 + k))
                    Next
                Next
                For j = 0 To 1
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    Bn(i).Sdsg(j, 0) = Val(sp_strdata(0))
                    Bn(i).Vcdsg(j, 0) = Val(sp_strdata(1))
                    Bn(i).sgVdVcd(j, 0) = Val(sp_strdata(2))
                    ' Only a six-field line carries column 1. A three-field line leaves column 1
                    ' of Sdsg, Vcdsg and sgVdVcd at the zero set by Init.
                    If sp_strdata.Length = 6 Then
                        Bn(i).Sdsg(j, 1) = Val(sp_strdata(3))
                        Bn(i).Vcdsg(j, 1) = Val(sp_strdata(4))
                        Bn(i).sgVdVcd(j, 1) = Val(sp_strdata(5))
                    End If
                Next
                For j = 0 To 1
                    For k = 0 To 1
                        strdata = Sr.ReadLine()
                        sp_strdata = strdata.Split(","c)
                        m += 1
                        Bn(i).ddcw(j, k) = Val(sp_strdata(0))
                        Bn(i).dwwl(j, k) = Val(sp_strdata(1))
                        Bn(i).ddDd(j, k) = Val(sp_strdata(2))
                        Bn(i).dCdd(j, k) = Val(sp_strdata(3))
                        Bn(i).CdCi(j, k) = Val(sp_strdata(4))
                    Next
                Next
                For j = 0 To 1
                    For k = 0 To 1
                        strdata = Sr.ReadLine()
                        sp_strdata = strdata.Split(","c)
                        m += 1
                        Bn(i).kkhg(j, k) = Val(sp_strdata(0))
                        Bn(i).Cchg(j, k) = Val(sp_strdata(1))
                        strdata = Sr.ReadLine()
                        sp_strdata = strdata.Split(","c)
                        m += 1
                        ' The Mmmd line lists l = 0 and l = 1 for the current (j, k). Its trailing
                        ' label is field 2 and is not read.
                        For l = 0 To 1
                            Bn(i).Mmmd(j, k, l) = Val(sp_strdata(l))
                        Next
                        For l = 0 To 1
                            strdata = Sr.ReadLine()
                            sp_strdata = strdata.Split(","c)
                            m += 1
                            Bn(i).SGpc(j, k, l) = Val(sp_strdata(0))
                            Bn(i).SGps(j, k, l) = Val(sp_strdata(1))
                            Bn(i).SGpu(j, k, l) = Val(sp_strdata(2))
                            Bn(i).SGpt(j, k, l) = Val(sp_strdata(3))
                        Next
                    Next
                Next
                strdata = Sr.ReadLine()
                sp_strdata = strdata.Split(","c)
                m += 1
                Bn(i).Sers = Val(sp_strdata(0))
                ' Splitting on commas yields SName as the raw second field, with no trimming.
                Bn(i).SName = sp_strdata(1)
                Bn(i).Tk.TKJju = Val(sp_strdata(2))
                Bn(i).Tk.STTK = Val(sp_strdata(3))
                Bn(i).Tk.SumTK = Val(sp_strdata(4))
                strdata = Sr.ReadLine()
                sp_strdata = strdata.Split(","c)
                m += 1
                Bn(i).Tk.dpN = Val(sp_strdata(0))
                ' dpN comes from the file and sets how many lines the loop reads. A value above
                ' 101 indexes past Dpp and the load fails with 1.
                For j = 0 To Bn(i).Tk.dpN - 1
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    Bn(i).Tk.Dpp(j) = Val(sp_strdata(0))
                Next
                For j = 0 To 1
                    For k = 0 To 1
                        strdata = Sr.ReadLine()
                        sp_strdata = strdata.Split(","c)
                        m += 1
                        Bn(i).Tk.nn(j, k) = Val(sp_strdata(0))
                        Bn(i).Tk.Ns(j, k) = Val(sp_strdata(1))
                        Bn(i).Tk.Nc(j, k) = Val(sp_strdata(2))
                        Bn(i).Tk.Bc(j, k) = Val(sp_strdata(3))
                        ' nn(j, k) is converted from Val's Double into the Integer array and used
                        ' directly as the number of detail lines to read.
                        For l = 0 To Bn(i).Tk.nn(j, k) - 1
                            strdata = Sr.ReadLine()
                            sp_strdata = strdata.Split(","c)
                            m += 1
                            Bn(i).Tk.Nnnn(j, k, l) = Val(sp_strdata(0))
                            Bn(i).Tk.nsgs(j, k, l) = Val(sp_strdata(1))
                            Bn(i).Tk.nsgc(j, k, l) = Val(sp_strdata(2))
                            Bn(i).Tk.nnis(j, k, l) = Val(sp_strdata(3))
                            Bn(i).Tk.nnic(j, k, l) = Val(sp_strdata(4))
                        Next
                        strdata = Sr.ReadLine()
                        sp_strdata = strdata.Split(","c)
                        m += 1
                        Bn(i).Fsrd(j, k) = Val(sp_strdata(0))
                        Bn(i).sgFd(j, k) = Val(sp_strdata(1))
                        Bn(i).Fcrd(j, k) = Val(sp_strdata(2))
                        Bn(i).cgFd(j, k) = Val(sp_strdata(3))
                    Next
                Next
                strdata = Sr.ReadLine()
                sp_strdata = strdata.Split(","c)
                m += 1
                Bn(i).Vpdhg = Val(sp_strdata(0))
                Bn(i).Vpcdhg = Val(sp_strdata(1))
                Bn(i).Vrpdhg = Val(sp_strdata(2))
                Bn(i).VrdVrpd = Val(sp_strdata(3))
            Next
            ' Read once after all records; these values overwrite the current Khn values.
            strdata = Sr.ReadLine()
            sp_strdata = strdata.Split(","c)
            Khn.Alfd = Val(sp_strdata(0))
            Khn.Alfk = Val(sp_strdata(1))
            Khn.Alfp = Val(sp_strdata(2))
            Khn.mdYd = Val(sp_strdata(3))
            Khn.Ylim(0) = Val(sp_strdata(4))
        Catch ex As Exception
            Throw ex
        End Try
        Return 0
    End Function
    '報告書
    Public Function Read_Rslt_FB_Ky(ByVal Sr As System.IO.StreamReader)
        ' Read_Rslt_FB_Ky parses the layout from Print_Rslt_FB_Ky: 42 lines per record after the
        ' count line, with nothing after the last record. It replaces Bn and BnNum but, unlike the
        ' Gk reader, sets no Khn values. Fields this layout does not carry, such as mdy2, Mueg,
        ' the Tk data and the averaged values, keep the defaults of a fresh element. Exceptions
        ' pass to Read_Rslt_FB, which returns 1.
        Dim strdata As String
        Dim sp_strdata() As String
        Dim i, j, k, l As Integer
        Dim m As Integer = 0
        Try
            strdata = Sr.ReadLine()
            sp_strdata = strdata.Split(","c)
            m += 1
            BnNum = Val(sp_strdata(0))
            ReDim Bn(BnNum - 1)
            For i = 0 To BnNum - 1
                Bn(i).Init()
                For l = 0 To 1
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).Pich(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).Ykth(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).m_dy(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).tkKK(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).tKKd(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).tkK2(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).tK2d(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).Kmax(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).Kdmx(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).Kmin(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).Kdmn(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).Assg(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).Pwwg(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    ' kkeg and jjeg exist only in this layout and follow Pwwg for each l.
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).kkeg(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).jjeg(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                Next
                For l = 0 To 1
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).Mdeg(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).Asng(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).SGpc(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        For k = 0 To 1
                            Bn(i).SGps(j, k, l) = Val(sp_strdata(j * 2 + k))
                        Next
                    Next
                    ' The Sdeg and Taul lines hold two values before the label; fields 0 and 1 map
                    ' to j.
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        Bn(i).Sdeg(j, l) = Val(sp_strdata(j))
                    Next
                    strdata = Sr.ReadLine()
                    sp_strdata = strdata.Split(","c)
                    m += 1
                    For j = 0 To 1
                        Bn(i).Taul(j, l) = Val(sp_strdata(j))
                    Next
                Next
            Next
        Catch ex As Exception
            Throw ex
        End Try
        Return 0
    End Function
    ''' <summary>
    ''' Five Integer arrays filled from the header lines. Eg, Sg, Tg and Hg hold the values as
    ''' stored in the file, and Cal_FB_Flg is a flattened ten-entry copy built by Set_Cal_Flg. Init
    ''' must be called before Read_FB_Shgn, because the reader and Set_Cal_Flg index these arrays
    ''' without allocating them.
    ''' </summary>
    Public Structure Genk_FB_List
        Public Cal_FB_Eg() As Integer
        Public Cal_FB_Sg() As Integer
        Public Cal_FB_Tg() As Integer
        Public Cal_FB_Hg() As Integer
        Public Cal_FB_Flg() As Integer
        ''' <summary>
        ''' Sizes Eg and Sg to three elements, Tg and Hg to two and the flags to ten, with every
        ''' value zero. Calling it again discards the current values.
        ''' </summary>
        Public Sub Init()
            ReDim Cal_FB_Eg(3 - 1)
            ReDim Cal_FB_Sg(3 - 1)
            ReDim Cal_FB_Tg(2 - 1)
            ReDim Cal_FB_Hg(2 - 1)
            ReDim Cal_FB_Flg(10 - 1)
        End Sub
        ''' <summary>
        ''' Flattens the four arrays into one index range: 0-2 from Eg, 3-4 from Sg(1) and Sg(2),
        ''' 5-6 from Tg, 7-8 from Hg and 9 from Sg(0). Sg(0) is placed last, after the values that
        ''' the header layout for versions up to 55101 also carries. It must be called again
        ''' whenever the source arrays change, as Read_FB_Shgn does.
        ''' </summary>
        Public Sub Set_Cal_Flg()
            Cal_FB_Flg(0) = Cal_FB_Eg(0)
            Cal_FB_Flg(1) = Cal_FB_Eg(1)
            Cal_FB_Flg(2) = Cal_FB_Eg(2)
            Cal_FB_Flg(3) = Cal_FB_Sg(1)
            Cal_FB_Flg(4) = Cal_FB_Sg(2)
            Cal_FB_Flg(5) = Cal_FB_Tg(0)
            Cal_FB_Flg(6) = Cal_FB_Tg(1)
            Cal_FB_Flg(7) = Cal_FB_Hg(0)
            Cal_FB_Flg(8) = Cal_FB_Hg(1)
            Cal_FB_Flg(9) = Cal_FB_Sg(0)
        End Sub
    End Structure
    ''' <summary>
    ''' One record, made up mostly of fixed-size arrays indexed by 0 or 1, plus scalars that are
    ''' read, written or derived by its methods. Three-index arrays are used as (j, k, l) and
    ''' two-index arrays as (j, k) or (j, l) throughout the readers and writers. Being a structure,
    ''' it is copied on assignment, so changes must go through the array element itself, as the
    ''' module code does with Bn(i).
    ''' </summary>
    Public Structure BanData
        Public BAtsu As Double     '厚-2008.12.05追加

        Public tkKK(,,) As Double '設計用曲げ引張鉄筋量
        Public tkK2(,,) As Double '設計用圧縮鉄筋量
        Public tKKd(,,) As Double '設計用曲げ引張鉄筋径
        Public tK2d(,,) As Double '設計用圧縮鉄筋径
        '2005追加
        Public Assg(,,) As Double '    '2005追加
        '2005変更2014/12/12
        Public Kmax(,,) As Double   '2005追加
        '2005変更2014/12/12
        Public Kmin(,,) As Double   '2005追加
        '2005変更2014/12/12
        Public Kdmx(,,) As Double   '2005追加
        '2005変更2014/12/12
        Public Kdmn(,,) As Double   '2005追加
        '以上は正方向、負方向の大小別に入れておく。
        '2014/12/12
        Public hk() As TKK_List1
        '2005 配筋本数での並びは削除 若干並びが変わるところがある。

        '2014/10/29 "+1"を追加
        Public Dsw As Integer
        Public Ssw As Integer '２本だけｶｳﾝﾄさせるための ON-OFF
        '   0=1本で表示 1=２本で表示
        Public sw As Integer
        Public sw_h13 As Integer
        Public sw_TKK As Integer '' added 2002/02/22

        Public Pich(,,) As Double       'ピッチ
        Public Ykth(,,) As Double  '有効かぶり
        Public SKei(,,) As Integer
        Public FKei(,,) As Integer
        Public m_dy(,,) As Double  '有効高さ
        Public mdy2(,,) As Double  '有効高さ２（ｺﾝｸﾘｰﾄ面～鉄筋重心位置） 2000/11/08
        Public Pwwg(,,) As Double  '引張鉄筋比

        Public Mdeg(,,) As Double  '終局曲げ用設計曲げモーメント値
        Public Sdeg(,) As Double '終局曲げ用設計せん断値
        Public Mdsg(,) As Double   '使用曲げひび割れ用設計曲げモーメント値
        Public Sdsg(,) As Double   '使用曲げひび割れ用設計せん断値
        Public Mdhg(,) As Double '応力度用設計曲げモーメント値
        Public Mmmd(,,) As Double '永久、変動での各曲げモーメント
        ''' <summary>
        ''' Two entries: index 0 is read from the files, and index 1 is derived in Read_FBpData or
        ''' read back by Read_Rslt_FB_Gk.
        ''' </summary>
        Public Pmax() As Double

        Public Wxmx As Double    '有効幅の最大値
        Public Wymx As Double    '有効長さの最大値
        Public Sers As Integer    '切り捨て安全係数
        Public SName As String   '切り捨て安全係数
        Public Tk As TK_Stress
        Public kkeg(,,) As Double     '引張鉄筋比める時用
        Public jjeg(,,) As Double '押し抜き用
        Public Taul(,) As Double    '荷重側の付着応力度計算用付着応力度

        '2000/11/08 以下追加
        Public Asng(,,) As Double   '計算上必要な引張鉄筋量
        Public Mueg(,,) As Double     '類似断面A用押し抜き断面係数
        Public MdMu(,,) As Double '類似断面B用押し抜き断面係数
        '2000/11/09 以上追加

        Public Bd(,) As Double
        Public Bp(,) As Double
        ''' <summary>
        ''' Inside the structure this name refers to the member array, not the module-level Bn.
        ''' Cal_Bn_Shgn_Data sets it to 1.
        ''' </summary>
        Public Bn(,) As Double      '各部数の設計用定数
        Public Vcdeg(,) As Double '押し抜き用設計せん断力
        Public egVdVcd(,) As Double   '設計せん断力に対する押し抜き用設計せん断力の比
        Public m_dy_s As Double  '有効高さの平均  2002/04/02
        Public m_dpws As Double  '有効高さの平均  2004/01/09
        Public m_du As Double    '支間－押し抜き計算時
        Public m_dup As Double   '支間－押し抜き計算時
        Public Bd_es As Double
        Public Bp_es As Double   '平均値で求めた各部数の設計用定数
        Public Br_es As Double
        Public Vpcdeg As Double '押し抜き用設計せん断力
        Public kksg(,) As Double
        Public SGse(,) As Double
        Public SGsc(,) As Double
        Public JKBs(,) As Double    '平均付着応力度の計算
        Public Cfsg(,) As Double '曲げひび割れの間隔と幅
        Public Wlsg(,) As Double '曲げひび割れ
        Public Wlim(,) As Double '曲げひび割れ
        Public sgBd() As Double '曲げひび割れ
        Public sgBp() As Double '曲げひび割れ
        Public sgBn() As Double '曲げひび割れ
        Public Vcdsg(,) As Double '曲げひび割れ単純せん断範囲外
        Public sgVdVcd(,) As Double '曲げひび割れ単純せん断範囲外比
        'メソッドのサブルーチン化をしたときに追加
        Public ddcw(,) As Double
        Public dwwl(,) As Double
        Public ddDd(,) As Double
        Public dCdd(,) As Double
        Public CdCi(,) As Double
        ''' <summary>
        ''' Read_FBpData treats a nonzero value as a sign that the extra Tk and Pmax lines follow
        ''' for this record. The result writers do not consult it.
        ''' </summary>
        Public sw_Hg_TK As Integer
        Public kkhg(,) As Double
        Public Cchg(,) As Double
        'メソッドのサブルーチン化をしたときに追加
        Public SGpc(,,) As Double '永久、変動での応力度
        Public SGpu(,,) As Double
        Public SGpt(,,) As Double
        Public SGps(,,) As Double
        Public Fsrd(,) As Double '永久荷重時
        Public sgFd(,) As Double '永久荷重時
        Public Fcrd(,) As Double '永久荷重時
        Public cgFd(,) As Double '永久荷重時
        Public Vpdhg As Double  '永久作用、積載荷重に対する設計せん断力
        Public Vpcdhg As Double '単純せん断の範囲の内、外部の短期設計せん断力
        Public Vrpdhg As Double '被りｺﾝｸﾘｰﾄを考慮した場合
        Public VrdVrpd As Double

        ''' <summary>
        ''' Allocates every array with an upper bound of 1 in each dimension, giving two entries per
        ''' index. It builds the 2 x 2 x 2 hk tree with every np at zero and calls Tk.Init. The
        ''' per-leaf lists stay unallocated until SetCal_As grows them with ReDim Preserve. It must
        ''' run before any reader or method indexes the arrays, and it does not reset scalar fields.
        ''' </summary>
        Public Sub Init()

            ReDim Pich(1, 1, 1)   'ピッチ
            ReDim Ykth(1, 1, 1)
            ReDim SKei(1, 1, 1)
            ReDim FKei(1, 1, 1)

            ReDim m_dy(1, 1, 1)
            ReDim mdy2(1, 1, 1)   '有効高さ２（ｺﾝｸﾘｰﾄ面～鉄筋重心位置） 2000/11/08
            ReDim tkKK(1, 1, 1)
            ReDim tkK2(1, 1, 1)
            ReDim tKKd(1, 1, 1)
            ReDim tK2d(1, 1, 1)
            '2005追加
            ReDim Assg(1, 1, 1)
            ReDim Pwwg(1, 1, 1)
            '2014/12/12
            ReDim Kmax(1, 1, 1)
            '2014/12/12
            ReDim Kmin(1, 1, 1)
            '2014/12/12
            ReDim Kdmx(1, 1, 1)
            '2014/12/12
            ReDim Kdmn(1, 1, 1)


            ReDim Pmax(1)
            ReDim kkeg(1, 1, 1) '２方向(X,Y)の引張鉄筋比
            ReDim jjeg(1, 1, 1)
            ReDim Taul(1, 1)
            ReDim Mdeg(1, 1, 1)
            ReDim Sdeg(1, 1)
            ReDim Mueg(1, 1, 1)
            ReDim MdMu(1, 1, 1)
            '2000/11/09 以上追加
            ReDim Asng(1, 1, 1)

            ReDim Bd(1, 1)
            ReDim Bp(1, 1)
            ReDim Bn(1, 1)
            '2005追加
            ReDim Vcdeg(1, 1)
            ReDim egVdVcd(1, 1)
            '2005追加
            ReDim Mdsg(1, 1)
            ReDim Sdsg(1, 1)
            '2005追加
            ReDim SGsc(1, 1)
            ReDim kksg(1, 1)
            ReDim SGse(1, 1)
            ReDim JKBs(1, 1)
            '2005追加１行
            ReDim Cfsg(1, 1)
            ReDim Wlsg(1, 1)
            ReDim Wlim(1, 1)
            ReDim sgBd(1)
            ReDim sgBp(1)
            ReDim sgBn(1)
            '2005追加
            ReDim Vcdsg(1, 1)
            '2005追加
            ReDim sgVdVcd(1, 1)
            '以下2003/06/06追加
            ReDim ddcw(1, 1)
            ReDim dwwl(1, 1)
            ReDim ddDd(1, 1)
            ReDim dCdd(1, 1)
            ReDim CdCi(1, 1)
            '応力度計算(を永久、積載)2005追加
            ReDim Mdhg(1, 1)
            ReDim Mmmd(1, 1, 1)
            ReDim SGpu(1, 1, 1)
            ReDim SGpt(1, 1, 1)
            ReDim SGps(1, 1, 1)
            ReDim SGpc(1, 1, 1)
            '2003 ----------------------2003/06/24追加
            ReDim Cchg(1, 1)
            ReDim kkhg(1, 1)
            '2005追加
            ReDim Fsrd(1, 1)
            ReDim sgFd(1, 1)
            ReDim Fcrd(1, 1)
            ReDim cgFd(1, 1)

            ReDim hk(1)
            '2014/10/29 "+1"を追加
            For i As Integer = 0 To 0 + 1
                ReDim hk(i).st(1)
                For j As Integer = 0 To 0 + 1
                    ReDim hk(i).st(j).du(1)
                    For k As Integer = 0 To 0 + 1
                        hk(i).st(j).du(k).np = 0
                    Next
                Next
            Next
            Tk.Init()
        End Sub

        ''' <summary>
        ''' For each of the eight hk leaves, builds a list of bar choices sorted ascending by tkA.
        ''' Each size nt from Khn.sw_min_TK(0) to Khn.sw_max_TK(0) adds a single-size entry. When
        ''' Khn.sw_Cal_TK is nonzero, each nt also adds a two-size entry for every other size Mt,
        ''' with both orders included. With three sizes that gives 3 entries, or 3 + 3 x 2 = 9 with
        ''' pairs. Entries are appended after the np already present, and Pich, the TKK, tkA and KTK
        ''' tables and the Khn limits must be set first.
        ''' </summary>
        Public Sub SetCal_As()
            Dim Temp, Temp2 As Double
            '2014/10/29 "+1"を追加
            For i As Integer = 0 To 0 + 1
                For j As Integer = 0 To 0 + 1
                    For k As Integer = 0 To 0 + 1
                        Dim nt As Integer
                        ' Temp is 1000 divided by the pitch, truncated by Int: Pich 125 gives 8,
                        ' and Pich 150 gives 6 (6.67 truncated). It scales the per-size tkA values
                        ' into the totals stored below.
                        Temp = Int(1000 / Pich(i, j, k))
                        For nt = Khn.sw_min_TK(0) To Khn.sw_max_TK(0)
                            Dim lim As Integer = hk(i).st(j).du(k).np
                            ' Each append grows all five parallel arrays to np + 1 elements with
                            ' ReDim Preserve. This keeps them the same length, so one index
                            ' describes one choice.
                            ReDim Preserve hk(i).st(j).du(k).TKK(lim)
                            ReDim Preserve hk(i).st(j).du(k).TK2(lim)
                            ReDim Preserve hk(i).st(j).du(k).tkA(lim)
                            ReDim Preserve hk(i).st(j).du(k).TKd(lim)
                            ReDim Preserve hk(i).st(j).du(k).T2d(lim)

                            hk(i).st(j).du(k).TKK(lim) = TKK(nt)
                            hk(i).st(j).du(k).TK2(lim) = 0
                            hk(i).st(j).du(k).tkA(lim) = Temp * tkA(nt)
                            hk(i).st(j).du(k).TKd(lim) = KTK(nt)
                            hk(i).st(j).du(k).T2d(lim) = 0
                            hk(i).st(j).du(k).np += 1
                            If Khn.sw_Cal_TK <> 0 Then
                                For Mt As Integer = Khn.sw_min_TK(0) To Khn.sw_max_TK(0)
                                    ' Skipping Mt = nt stops a size being paired with itself; the
                                    ' single entry above already covers that size.
                                    If nt = Mt Then Continue For
                                    Dim lim2 As Integer = hk(i).st(j).du(k).np
                                    ReDim Preserve hk(i).st(j).du(k).TKK(lim2)
                                    ReDim Preserve hk(i).st(j).du(k).TK2(lim2)
                                    ReDim Preserve hk(i).st(j).du(k).tkA(lim2)
                                    ReDim Preserve hk(i).st(j).du(k).TKd(lim2)
                                    ReDim Preserve hk(i).st(j).du(k).T2d(lim2)

                                    hk(i).st(j).du(k).TKK(lim2) = TKK(nt)
                                    hk(i).st(j).du(k).TK2(lim2) = TKK(Mt)
                                    hk(i).st(j).du(k).tkA(lim2) = Temp * (tkA(nt) + tkA(Mt))
                                    hk(i).st(j).du(k).TKd(lim2) = KTK(nt)
                                    hk(i).st(j).du(k).T2d(lim2) = KTK(Mt)
                                    hk(i).st(j).du(k).np += 1
                                Next
                            End If
                        Next
                        '入替え
                        For l As Integer = hk(i).st(j).du(k).np To 2 Step -1
                            For m As Integer = 1 To l - 1
                                If hk(i).st(j).du(k).tkA(m - 1) > hk(i).st(j).du(k).tkA(m) Then
                                    Temp2 = hk(i).st(j).du(k).tkA(m - 1)
                                    hk(i).st(j).du(k).tkA(m - 1) = hk(i).st(j).du(k).tkA(m)
                                    hk(i).st(j).du(k).tkA(m) = Temp2
                                    Temp2 = hk(i).st(j).du(k).TKK(m - 1)
                                    hk(i).st(j).du(k).TKK(m - 1) = hk(i).st(j).du(k).TKK(m)
                                    hk(i).st(j).du(k).TKK(m) = Temp2
                                    Temp2 = hk(i).st(j).du(k).TK2(m - 1)
                                    hk(i).st(j).du(k).TK2(m - 1) = hk(i).st(j).du(k).TK2(m)
                                    hk(i).st(j).du(k).TK2(m) = Temp2
                                    Temp2 = hk(i).st(j).du(k).TKd(m - 1)
                                    hk(i).st(j).du(k).TKd(m - 1) = hk(i).st(j).du(k).TKd(m)
                                    hk(i).st(j).du(k).TKd(m) = Temp2
                                    Temp2 = hk(i).st(j).du(k).T2d(m - 1)
                                    hk(i).st(j).du(k).T2d(m - 1) = hk(i).st(j).du(k).T2d(m)
                                    hk(i).st(j).du(k).T2d(m) = Temp2
                                End If
                            Next
                        Next
                    Next
                Next
            Next
        End Sub

        ''' <summary>
        ''' Stores m_dy(k, m, n) and mdy2(k, m, n) for one case. It returns hetd squared minus 4 x
        ''' Gb(0, 0) x Gi(6) x the absolute Mdeg(k, m, n) x 1000000 / (1.7 x Fcd(0) x 1000), or 0
        ''' when that value is negative. The depth starts as BAtsu x 1000 minus Ykth(k, m, n); with
        ''' BAtsu 0.2 and Ykth 40, hetd is 200 - 40 = 160. The result is converted to Integer on
        ''' return.
        ''' </summary>
        Public Function Cal_dy(ByVal i As Integer, ByVal k As Integer,
        ByVal m As Integer, ByVal n As Integer) As Integer

            Dim Temp1, Temp2, Temp4, Temp5, Temp6 As Double
            Dim netd, hetd As Double
            Dim hEd2, hEd As Double

            ' netd selects the other n index, 1 when n is 0 and 0 otherwise, so mdy2 starts from
            ' the Ykth value on the opposite side.
            If n = 0 Then
                netd = 1
            Else
                netd = 0
            End If
            Temp1 = Mdeg(k, m, n)
            Temp1 = Math.Abs(Temp1)
            hetd = BAtsu * 1000 - Ykth(k, m, n)
            hEd2 = Ykth(k, m, netd)
            hEd = 1.7 * Khn.Fcd(0) * 1000
            Temp4 = Khn.Gb(0, 0)
            Temp5 = Khn.Gi(6)
            ' Only for m = 0 and n = 0 with sw_h13 on, both depths grow by the smaller of g(m) x
            ' 1000 / 3 and f(m) x 1000 as returned by Marume.rnd455. For example, g(0) 0.06 and
            ' f(0) 0.03 give 20 and 30, so 20 is added and hetd 160 becomes 180. Equal values take
            ' the g branch.
            If m = 0 And n = 0 And sw_h13 <> 0 Then
                If (Marume.rnd455(Khn.g(m) / 3 * 1000, 0) <= Marume.rnd455(Khn.f(m) * 1000, 0)) Then
                    hetd = hetd + Marume.rnd455(Khn.g(m) * 1000 / 3, 0)
                    hEd2 = hEd2 + Marume.rnd455(Khn.g(m) * 1000 / 3, 0)
                Else
                    hetd = hetd + Marume.rnd455(Khn.f(m) * 1000, 0)
                    hEd2 = hEd2 + Marume.rnd455(Khn.f(m) * 1000, 0)
                End If
            End If
            ' Stored before the sign check, so the depths are updated even when 0 is returned.
            m_dy(k, m, n) = hetd
            mdy2(k, m, n) = hEd2
            ' hEd must be nonzero. A larger moment makes the subtracted term bigger, and once it
            ' exceeds hetd squared the function returns 0 instead of a negative value.
            Temp6 = (hetd * hetd - 4 * Temp4 * Temp5 * Temp1 * 1000000.0 / hEd)
            If Temp6 < 0 Then
                Return 0
            End If
            Temp2 = Temp6
            Return Temp2
        End Function

        ''' <summary>
        ''' Fills the derived values for case (m, n, p). These are Assg from Cal_FB.Cal_As, the
        ''' ratio Pwwg, the factors Bd, Bp and Bn when n = 0, and Kmax/Kmin with their diameters.
        ''' When both m directions have tkKK, it also sets the averages m_dy_s, m_dpws, Bd_es, Bp_es
        ''' and Br_es. m_dy(m, n, p) must already be computed by Cal_dy. The averages read Assg and
        ''' m_dy for both m, so they are correct only once both directions have been processed for
        ''' this n and p. Always returns 0.
        ''' </summary>
        Public Function Cal_Bn_Shgn_Data(ByVal m As Integer, ByVal n As Integer, ByVal p As Integer)

            Dim mb, d(1) As Double
            Dim j As Integer
            Dim Tks0, Tks1 As Double
            Dim Dtka(1) As Double
            Dim DKTK(1) As Double
            Dim Temp(1) As Double
            Dim Tempd(1) As Double

            Assg(m, n, p) = Cal_FB.Cal_As(tkKK(m, n, p), tkK2(m, n, p), Pich(m, n, p))
            ' Pwwg is Assg / 1000 / m_dy; for example, Assg 1000 and m_dy 200 give 0.005.
            Pwwg(m, n, p) = Marume.rnd455(Assg(m, n, p) / 1000 / m_dy(m, n, p), 8)
            Tks0 = m_dy(m, n, p)
            Tks1 = Pwwg(m, n, p)
            If n = 0 Then
                ' Bd is (100 / (depth / 10)) to the power 0.25, capped at 1.5. Depth 500 gives
                ' 2^0.25 = 1.189, while depth 160 gives 6.25^0.25 = 1.581, which the cap cuts to
                ' 1.5. Bp is (100 x Pwwg)^(1/3), so 0.005 gives 0.5^(1/3) = 0.794, and Bn is fixed
                ' at 1. These three are set only for n = 0.
                Bd(m, p) = Marume.rnd455((100 / (Tks0 / 10)) ^ 0.25, 3)
                If Bd(m, p) > 1.5 Then Bd(m, p) = 1.5
                Bp(m, p) = Marume.rnd455((100 * Tks1) ^ (1 / 3), 3)
                If Bp(m, p) > 1.5 Then Bp(m, p) = 1.5
                Bn(m, p) = 1
            End If
            ' Orders the two bar values so that Temp(0) holds the larger and Temp(1) the smaller,
            ' with their diameters following. On a tie the tkK2 pair goes first.
            If tkKK(m, n, p) > tkK2(m, n, p) Then
                Temp(0) = tkKK(m, n, p)
                Temp(1) = tkK2(m, n, p)
                Tempd(0) = tKKd(m, n, p)
                Tempd(1) = tK2d(m, n, p)
            Else
                Temp(0) = tkK2(m, n, p)
                Temp(1) = tkKK(m, n, p)
                Tempd(0) = tK2d(m, n, p)
                Tempd(1) = tKKd(m, n, p)
            End If
            'Modify Kmax, Kmin Temp before 2014/02/19
            If Temp(1) = 0 Then Temp(1) = Temp(0)
            ' Together with the line above, a zero smaller value or diameter is replaced by the
            ' larger one. So tkKK 13 with tkK2 0 gives Kmax = Kmin = 13 rather than a zero
            ' minimum.
            If Tempd(1) = 0 Then Tempd(1) = Tempd(0)
            Kmax(m, n, p) = Temp(0)
            Kdmx(m, n, p) = Tempd(0)
            Kmin(m, n, p) = Temp(1)
            Kdmn(m, n, p) = Tempd(1)

            ' The averages need bars in both m directions. If either tkKK(0, n, p) or tkKK(1, n,
            ' p) is zero, the function stops here and leaves m_dy_s, m_dpws, Bd_es, Bp_es and
            ' Br_es unchanged.
            If tkKK(0, n, p) = 0 Then
                Return 0
            End If
            If tkKK(1, n, p) = 0 Then
                Return 0
            End If
            '平均値計算
            For j = 0 To 1
                Dtka(j) = m_dy(j, n, p)
                DKTK(j) = Marume.rnd455(Assg(j, n, p) / 1000 / Dtka(j), 6)
            Next
            ' m_dy_s is the plain mean of the two directions' depths, so depths 200 and 180 give
            ' 190. m_dpws is the mean of their ratios.
            m_dy_s = (Dtka(0) + Dtka(1)) / 2
            mb = m_dy_s
            m_dpws = (DKTK(0) + DKTK(1)) / 2
            d(0) = Marume.rnd455((100 / (mb / 10)) ^ 0.25, 3)
            If d(0) > 1.5 Then d(0) = 1.5
            d(1) = Marume.rnd455((100 * m_dpws) ^ (1 / 3), 3)
            If d(1) > 1.5 Then d(1) = 1.5
            Bd_es = d(0)
            Bp_es = d(1)
            ' Br_es is 1 + 1 / (1 + 0.25 x m_du / mean depth); m_du 2000 with a mean depth of 200
            ' gives 1 + 1 / 3.5 = 1.286. m_du must be set before the call.
            Br_es = Marume.rnd455(1 + 1 / (1 + 0.25 * m_du / mb), 3)

            Return 0
        End Function

        ''' <summary>
        ''' Holds the Tk part of a record: three scalars, the Dpp list whose used length is dpN, and
        ''' per-(j, k) counts nn that tell how many entries of the five l-indexed arrays are used.
        ''' </summary>
        Public Structure TK_Stress
            Public TKJju As Double
            Public STTK As Double      '3500kgf/cm2の場合 6000kgf/cm2ならK6
            Public SumTK As Double
            Public dpN As Integer
            Public Dpp() As Double
            Public nn(,) As Integer
            Public Nc(,) As Double
            Public Ns(,) As Double
            Public Bc(,) As Double  '0 or 1
            Public Nnnn(,,) As Double
            Public nsgs(,,) As Double
            Public nsgc(,,) As Double
            Public nnis(,,) As Double
            Public nnic(,,) As Double

            ''' <summary>
            ''' Fixes capacity at 101 Dpp entries and 101 l entries per (j, k), which limits the dpN
            ''' and nn values the readers can accept. Every array starts at zero, so nn starts at 0.
            ''' </summary>
            Public Sub Init()

                ReDim Dpp(100)

                ReDim nn(1, 1)
                ReDim Bc(1, 1)
                ReDim Nc(1, 1)
                ReDim Ns(1, 1)
                ReDim Nnnn(1, 1, 100)
                ReDim nsgs(1, 1, 100)
                ReDim nsgc(1, 1, 100)
                ReDim nnis(1, 1, 100)
                ReDim nnic(1, 1, 100)
            End Sub
        End Structure

        ''' <summary>
        ''' Three nested levels, hk(i).st(j).du(k), each sized to two entries by BanData.Init. Only
        ''' the innermost level holds data.
        ''' </summary>
        Public Structure TKK_List1
            Public st() As TKK_List2

            Public Structure TKK_List2
                Public du() As TKK_List3

                Public Structure TKK_List3
                    ''' <summary>
                    ''' Count of used entries in the five parallel arrays below. SetCal_As writes at
                    ''' index np and then increments it, and BanData.Init sets it to 0.
                    ''' </summary>
                    Public np As Integer
                    Public TKK() As Double
                    Public TK2() As Double
                    Public TKd() As Double
                    Public T2d() As Double
                    Public tkA() As Double
                End Structure
            End Structure
        End Structure
    End Structure

End Module
