''' <summary>
''' Loads and saves the per-slot records held in Hek and Gkh as Shift-JIS CSV files, and defines the
''' structures and calculation routines for those records. Each file read here starts with a version
''' line and four switch lines, which Read_HR_Shgn reads and Print_HR_Shgn writes. A joint list
''' follows. Read_HRpData handles the HRp_Data{n}.csv layout, and the Rslt pair handles HR_Ky_Data
''' or HR_Gk_Data, chosen by Khn.S_Sekkei. Reading is purely positional, so each reader must follow
''' its writer's line and field order exactly. CAL_FLG is cleared before a read and set to 1 only
''' when the read finishes without an exception.
''' </summary>
Module FILE_IO_HR
    ''' <summary>
    ''' Four records, indexed by the slot number n (0 to 3) that also appears in each file name. An
    ''' n outside 0..3 throws in every routine of this module.
    ''' </summary>
    Public Hek(3) As Kihon_HR_List    'せん断補強Hrp_data
    ''' <summary>
    ''' Parallel to Hek for the same n. Each element's arrays must already be sized by
    ''' Genk_HR_List.Init before a read, because Read_HR_Shgn only assigns into them.
    ''' </summary>
    Public Gkh(3) As Genk_HR_List   'せん断補強データ


    ''' <summary>
    ''' Reads the four lines after the version line, in the order Print_HR_Shgn writes them, and
    ''' leaves the stream at the joint data for the caller. Every value goes through Val, so a blank
    ''' or non-numeric field becomes 0 instead of failing. A missing line, or a line with too many
    ''' fields for its target array, throws, and both callers turn that into a return of 1.
    ''' </summary>
    Private Sub Read_HR_Shgn(ByVal Sr As IO.StreamReader, ByVal n As Integer, ByVal chk_ver_num As Integer)
        Dim i As Integer, d_buf() As String
        Dim buf As String
        buf = Sr.ReadLine
        d_buf = buf.Split(",")  'csvなのでコンマで分割

        ' Fills Cal_HR_Eg from as many fields as the line holds. Init sizes it to three elements,
        ' so a fourth field throws.
        For i = 0 To d_buf.Length - 1
            Gkh(n).Cal_HR_Eg(i) = Val(d_buf(i))
        Next

        buf = Sr.ReadLine
        d_buf = buf.Split(",")  'csvなのでコンマで分割
        ' When the version number is above 55101, the line carries five fields: Sg(0..2), then
        ' Tg(0..1) from fields 3 and 4. Example: "1,0,1,0,1" gives Sg = (1,0,1) and Tg = (0,1).
        ' Older files carry four fields, handled in the Else branch.
        If chk_ver_num > 55101 Then
            For i = 0 To Gkh(n).Cal_HR_Sg.Length - 1
                Gkh(n).Cal_HR_Sg(i) = Val(d_buf(i))
            Next

            For i = 0 To Gkh(n).Cal_HR_Tg.Length - 1
                Gkh(n).Cal_HR_Tg(i) = Val(d_buf(i + 3)) '2014.10.08
            Next


        Else
            ' Shifted by one, so the old two-value layout lands in Sg(1) and Sg(2), the slots
            ' Set_Cal_Flg copies to flags 3 and 4. Sg(0) keeps whatever it held before this call.
            For i = 0 To 1
                Gkh(n).Cal_HR_Sg(i + 1) = Val(d_buf(i))
            Next

            For i = 0 To Gkh(n).Cal_HR_Tg.Length - 1
                Gkh(n).Cal_HR_Tg(i) = Val(d_buf(i + 2)) '2014.10.08
            Next
        End If

        buf = Sr.ReadLine
        d_buf = buf.Split(",")  'csvなのでコンマで分割
        ' Init sizes Hg to two elements, so a third field here throws.
        For i = 0 To d_buf.Length - 1
            Gkh(n).Cal_HR_Hg(i) = Val(d_buf(i))
        Next

        buf = Sr.ReadLine
        d_buf = buf.Split(",")  'csvなのでコンマで分割
        ' Fields 0 and 1 of the fourth line go to the Hek record, not Gkh. Extra fields are
        ' ignored.
        Hek(n).sw_TKK = Val(d_buf(0))                               '主筋呼び径公称値のスイッチ
        Hek(n).sw_TK_Cal = Val(d_buf(1))                            '主筋計算スイッチ
        ' Must come after all four lines are read. It copies the new Eg, Sg, Tg and Hg values into
        ' Cal_HR_Flg; calling it earlier would copy the previous values.
        Gkh(n).Set_Cal_Flg()
    End Sub
    '
    '   ph(n)構築   Print Hrp_data?.csv           
    '
    Private Sub Print_HR_Shgn(ByVal Sr As IO.StreamWriter, ByVal n As Integer)
        ' Writes the four switch lines in the order Read_HR_Shgn reads them. Format "0" rounds
        ' each value to a whole number. The second line always uses the five-field layout, so it
        ' reads back correctly only behind a version line above 55101.
        Dim buf As String

        buf = Format(Gkh(n).Cal_HR_Eg(0), "0") & "," & Format(Gkh(n).Cal_HR_Eg(1), "0") & "," & Format(Gkh(n).Cal_HR_Eg(2), "0")
        Sr.WriteLine(buf)
        buf = Format(Gkh(n).Cal_HR_Sg(0), "0") & "," & Format(Gkh(n).Cal_HR_Sg(1), "0") & "," & Format(Gkh(n).Cal_HR_Sg(2), "0") & "," & Format(Gkh(n).Cal_HR_Tg(0), "0") & "," & Format(Gkh(n).Cal_HR_Tg(1), "0")
        Sr.WriteLine(buf)
        buf = Format(Gkh(n).Cal_HR_Hg(0), "0") & "," & Format(Gkh(n).Cal_HR_Hg(1), "0")
        Sr.WriteLine(buf)

        ' Only the two switches are written; the reader ignores anything after field 1.
        buf = Format(Hek(n).sw_TKK, "0") & "," & Format(Hek(n).sw_TK_Cal, "0")
        Sr.WriteLine(buf)

    End Sub

    '
    '   Read Rslt Hrp_data.csv                     
    '
    Public Function Read_HRpData(ByVal n As Integer) As Integer
        ' Reads HRp_Data{n}.csv from RCJ_PATH into Hek(n) and Gkh(n); for example, n = 2 opens
        ' HRp_Data2.csv. On success it returns 0 and sets CAL_FLG to 1. On any exception inside
        ' the Try it returns 1, leaves CAL_FLG at 0 and may leave jb partly filled. Hek(n).jbNum
        ' and Gkh(n) must already be sized by their Init methods.
        Dim i As Integer
        ' The file name below is relative, so the drive and directory are switched first. This
        ' also sets the directory for later relative paths, such as those opened by Read_Rslt_HR
        ' and Print_Rslt_HR. These calls sit outside the Try, so a bad path throws to the caller
        ' instead of returning 1.
        ChDrive(RCJ_PATH)
        ChDir(RCJ_PATH)
        ' Cleared before the Try, so a read that fails at any point leaves the record marked as
        ' not calculated.
        Hek(n).CAL_FLG = 0
        ' Henko counts the lines consumed so far and appears in the error message. Chk_flg becomes
        ' 1 once the version line is read, so a missing file returns 1 with no message, while a
        ' damaged file shows one.
        Dim Henko As Integer = 0
        Dim Chk_flg As Integer = 0
        Dim spt() As String
        Dim j As Integer, k As Integer, m As Integer
        Dim chk_ver_num As Integer = 0

        Try

            Using sr As New IO.StreamReader("HRp_Data" & n & ".csv", System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' Val turns the first line into the number that Read_HR_Shgn compares with 55101.
                ' An empty first line gives 0, which selects the older layout.
                chk_ver_num = Val(sr.ReadLine)
                Henko += 1              'バージョン番号
                Chk_flg = 1
                Read_HR_Shgn(sr, n, chk_ver_num)
                Henko += 1              '柱幅
                Henko += 1              '柱ハンチ幅
                Henko += 1              '柱上端筋本数、径
                Henko += 1              '柱中段筋本数、径
                spt = sr.ReadLine.Split(",")
                Henko += 1              '柱下端筋本数、径
                ' Header fields 0 and 1 are two counts whose sum becomes jbNum(2), the number of
                ' joint blocks that follow. Field 2 is skipped and field 3 goes to sw_Stn_st.
                ' Example: "3,2,x,1" gives jbNum = (3,2,5) and five blocks.
                Hek(n).jbNum(0) = Val(spt(0))
                Hek(n).jbNum(1) = Val(spt(1))
                Hek(n).jbNum(2) = Hek(n).jbNum(0) + Hek(n).jbNum(1)

                Hek(n).sw_Stn_st = Val(spt(3))
                ' Reallocating jb discards any earlier joints. A total of 0 gives an empty array,
                ' and the loop below does not run.
                ReDim Hek(n).jb(Hek(n).jbNum(2) - 1)
                ' Each joint block is positional. With TKDan = (2,1), one block spans 236 lines: 1
                ' header, 4 and 3 lines for k = 0 and 1, 1 HTK line, 16 m_dS lines, 4 Meg/Mdeg
                ' lines, 105 maxSddeg lines, 2 Mdsg lines, 90 maxSddsg lines and 10 Srms lines.
                For j = 0 To Hek(n).jbNum(2) - 1
                    ' Init allocates fresh zero-filled arrays for this joint, so any value a line
                    ' does not supply stays 0.
                    Hek(n).jb(j).Init()
                    spt = sr.ReadLine.Split(",")
                    Henko += 1
                    ' Column 0 of this line is skipped. X and m_dTG are stored as read, while m_db
                    ' and m_dh are multiplied by 1000; the Rslt readers do not apply this scaling.
                    Hek(n).jb(j).X = Val(spt(1))
                    Hek(n).jb(j).m_db = Val(spt(2)) * 1000.0     'save
                    Hek(n).jb(j).m_dh = Val(spt(3)) * 1000.0     'save
                    Hek(n).jb(j).m_dTG = Val(spt(4)) '2014.05.07
                    ' k runs over 0 and 1, the index used by every two-element array of the joint.
                    For k = 0 To 1
                        spt = sr.ReadLine.Split(",")
                        Henko += 1
                        Hek(n).jb(j).HKsm(k) = Val(spt(0))
                        Hek(n).jb(j).HKss(k) = Val(spt(1))
                        spt = sr.ReadLine.Split(",")
                        Henko += 1
                        Hek(n).jb(j).JKBh(k) = Val(spt(0))
                        Hek(n).jb(j).JKTk(k) = Val(spt(1))
                        Hek(n).jb(j).YKBh(k) = Val(spt(2))                      '2012.10.26

                        ' TKDan(k) sets how many layer lines follow. TKDN and TKKN are sized (1,2)
                        ' by Init, so more than three layers throws.
                        Hek(n).jb(j).TKDan(k) = Val(spt(3))                     '20111110
                        For i = 0 To Hek(n).jb(j).TKDan(k) - 1
                            spt = sr.ReadLine.Split(",")
                            Henko += 1
                            Hek(n).jb(j).TKDN(k, i) = Val(spt(0))
                            Hek(n).jb(j).TKKN(k, i) = Val(spt(1))
                        Next
                    Next
                    ' On the HTK line, TKei is an index into TKK, and Kei is looked up from that
                    ' index instead of being read. A negative index gives Kei = 0. Aws is not
                    ' taken from this file.
                    spt = sr.ReadLine.Split(",")
                    Henko += 1                                                  '2012.10.26
                    Hek(n).jb(j).HTK.TKei = Val(spt(0))
                    Hek(n).jb(j).HTK.Cple = Val(spt(1))
                    Hek(n).jb(j).HTK.Pich = Val(spt(2))
                    Hek(n).jb(j).HTK.Angl = Val(spt(3))
                    If Hek(n).jb(j).HTK.TKei >= 0 Then
                        Hek(n).jb(j).HTK.Kei = TKK(Hek(n).jb(j).HTK.TKei)
                    Else
                        Hek(n).jb(j).HTK.Kei = 0
                    End If

                    ' Sixteen lines, each filling both columns of m_dS (fields 0–1) and m_dM
                    ' (fields 2–3) for row k, within Init's (15,1) bounds.
                    For k = 0 To 15
                        spt = sr.ReadLine.Split(",")
                        Henko += 1                                              '2014.05.08
                        For i = 0 To 1
                            Hek(n).jb(j).m_dS(k, i) = Val(spt(i))               '----
                            Hek(n).jb(j).m_dM(k, i) = Val(spt(i + 2))           '
                        Next
                    Next

                    ' Two lines per k: Meg/Seg, then Mdeg/Sdeg. Meg and Seg are Integer, so Val's
                    ' Double result is converted when assigned.
                    For k = 0 To 1
                        spt = sr.ReadLine.Split(",")
                        Henko += 1                                              '2014.05.08
                        Hek(n).jb(j).Meg(k) = Val(spt(0))                       '----
                        Hek(n).jb(j).Seg(k) = Val(spt(1))                       '
                        spt = sr.ReadLine.Split(",")
                        Henko += 1                                              '2014.05.08
                        Hek(n).jb(j).Mdeg(k) = Val(spt(0))                      '----
                        Hek(n).jb(j).Sdeg(k) = Val(spt(1))                      '
                    Next
                    ' Computes a default Vpdsg from the opposite index (i = 1 for k = 0, i = 0 for
                    ' k = 1) as |Gf(0,2) × m_dS(0,i) × HKss(i)|. Example: Gf(0,2) = 2, m_dS(0,1) =
                    ' -30 and HKss(1) = 10 give Vpdsg(0) = 600. The Mdsg lines below may replace
                    ' it.
                    For k = 0 To 1
                        If k = 0 Then
                            i = 1
                        Else
                            i = 0
                        End If
                        Hek(n).jb(j).Vpdsg(k) = Math.Abs(Khn.Gf(0, 2) * Hek(n).jb(j).m_dS(0, i) * Hek(n).jb(j).HKss(i))
                    Next
                    ' Seven groups, each with one summary line and then seven pairs of lines: 15
                    ' lines per group, 105 in all. Init sizes these arrays (6,2) and (6,6,2), and
                    ' only indexes 0 and 1 of the last dimension are filled here.
                    For k = 0 To 6
                        spt = sr.ReadLine.Split(",")
                        Henko += 1                                              '2014.05.08
                        For i = 0 To 1
                            Hek(n).jb(j).maxSddeg(k, i) = Val(spt(i))
                            Hek(n).jb(j).maxMddeg(k, i) = Val(spt(i + 2))
                        Next
                        For m = 0 To 6
                            spt = sr.ReadLine.Split(",")
                            Henko += 1                                          '2014.05.08
                            For i = 0 To 1
                                Hek(n).jb(j).Segex(k, m, i) = Val(spt(i))
                                Hek(n).jb(j).Megex(k, m, i) = Val(spt(i + 2))
                            Next
                            spt = sr.ReadLine.Split(",")
                            Henko += 1                                          '2014.05.08
                            For i = 0 To 1
                                Hek(n).jb(j).Gfseg(k, m, i) = Val(spt(i))
                                Hek(n).jb(j).Gfmeg(k, m, i) = Val(spt(i + 2))
                            Next
                        Next
                    Next
                    ' Fields 4 and 6 are optional. A line with at least five fields replaces the
                    ' Vpdsg default computed above, and one with at least seven also sets Mdse.
                    ' Shorter lines keep the default and Init's 0.
                    For k = 0 To 1
                        spt = sr.ReadLine.Split(",")
                        Henko += 1                                              '2014.05.08
                        Hek(n).jb(j).Mdsg(k) = Val(spt(0))
                        Hek(n).jb(j).Sdsg(k) = Val(spt(1))
                        If spt.Length > 4 Then
                            Hek(n).jb(j).Vpdsg(k) = Val(spt(4))
                        End If
                        If spt.Length > 6 Then
                            Hek(n).jb(j).Mdse(k) = Val(spt(6))
                        End If
                    Next
                    ' Same shape as the seven-group block but with six groups (90 lines), matching
                    ' the (5,2) and (5,6,2) bounds from Init.
                    For k = 0 To 5
                        spt = sr.ReadLine.Split(",")
                        Henko += 1                                              '2014.05.08
                        For i = 0 To 1
                            Hek(n).jb(j).maxSddsg(k, i) = Val(spt(i))
                            Hek(n).jb(j).maxMddsg(k, i) = Val(spt(i + 2))
                        Next
                        For m = 0 To 6
                            spt = sr.ReadLine.Split(",")
                            Henko += 1                                          '2014.05.08
                            For i = 0 To 1
                                Hek(n).jb(j).Ssgex(k, m, i) = Val(spt(i))
                                Hek(n).jb(j).Msgex(k, m, i) = Val(spt(i + 2))
                            Next
                            spt = sr.ReadLine.Split(",")
                            Henko += 1                                          '2014.05.08
                            For i = 0 To 1
                                Hek(n).jb(j).Gfssg(k, m, i) = Val(spt(i))
                                Hek(n).jb(j).Gfmsg(k, m, i) = Val(spt(i + 2))
                            Next
                        Next
                    Next
                    ' Five lines per k, ten in all, end the joint block. Srms and Srss are Integer
                    ' fields.
                    For k = 0 To 1
                        spt = sr.ReadLine.Split(",")
                        Henko += 1                                              '2014.05.08
                        Hek(n).jb(j).Srms(k) = Val(spt(0))
                        Hek(n).jb(j).Srss(k) = Val(spt(1))                      '2014.11.26

                        spt = sr.ReadLine.Split(",")
                        Henko += 1                                              '2014.05.08
                        Hek(n).jb(j).Mehg(k) = Val(spt(0))
                        Hek(n).jb(j).Sehg(k) = Val(spt(1))                      '2014.11.26alf500よりbw'2014.11.25

                        spt = sr.ReadLine.Split(",")
                        Henko += 1                                              '2014.05.08
                        Hek(n).jb(j).Mhhg(k) = Val(spt(0))
                        Hek(n).jb(j).Shhg(k) = Val(spt(1))                      '2014.11.26

                        spt = sr.ReadLine.Split(",")
                        Henko += 1                                              '2014.05.08
                        Hek(n).jb(j).STTKm(k) = Val(spt(0))
                        Hek(n).jb(j).SRKjm(k) = Val(spt(1))
                        Hek(n).jb(j).SmTKm(k) = Val(spt(2))
                        spt = sr.ReadLine.Split(",")
                        Henko += 1                                              '2014.05.08
                        Hek(n).jb(j).STTKs(k) = Val(spt(0))
                        Hek(n).jb(j).SRKjs(k) = Val(spt(1))
                        Hek(n).jb(j).SmTKs(k) = Val(spt(2))
                    Next

                Next

                sr.Close()
            End Using
        Catch ex As Exception
            ' The message names the file and Henko, the count of lines consumed when the exception
            ' arose. The failure is then reported through the return value.
            If Chk_flg <> 0 Then
                Call MsgBox("ファイル読込でエラーが発生しました HRpData" & n & ".csv   " & Henko & "行目")
            End If
            Return 1
        End Try

        ' Reached only when every line parsed, which is what marks the record as calculated.
        Hek(n).CAL_FLG = 1
        Return 0

    End Function

    '
    '   Read Rslt Hrp_data.csv                     
    '
    Public Function Read_Rslt_HR(ByVal n As Integer)
        ' Reads the result file for slot n with the Ky or Gk layout, chosen by Khn.S_Sekkei.
        ' Print_Rslt_HR uses the same switch, so a file must be read with the value it was written
        ' with. The path is relative to the current directory. Returns 0 with CAL_FLG = 1 on
        ' success, or 1 with CAL_FLG = 0 on any exception, including those rethrown by the layout
        ' readers.
        Dim csv As String
        Hek(n).CAL_FLG = 0      'Init

        ' S_Sekkei = 0 selects HR_Ky_Data{n}.csv; any other value selects HR_Gk_Data{n}.csv.
        If Khn.S_Sekkei = 0 Then
            csv = "HR_Ky_Data" & n & ".csv"
        Else
            csv = "HR_Gk_Data" & n & ".csv"
        End If

        Try
            Dim ver_num As Integer
            Using sr As New IO.StreamReader(csv, System.Text.Encoding.GetEncoding("Shift-JIS"))

                ' This version value, written by Print_Rslt_HR from SYS_VER_NUM, only decides the
                ' switch-line layout inside Read_HR_Shgn.
                ver_num = Val(sr.ReadLine) '2014.10.06
                Read_HR_Shgn(sr, n, ver_num) 'せん断補強Hrp_data

                ' The same S_Sekkei test as above, so the file name and the layout reader always
                ' agree within one call.
                If Khn.S_Sekkei = 0 Then
                    Read_Rslt_HR_Ky(sr, n)
                Else
                    Read_Rslt_HR_Gk(sr, n)
                End If
                sr.Close()
            End Using


        Catch ex As Exception
            Return 1
        End Try

        Hek(n).CAL_FLG = 1
        Return 0

    End Function

    '
    '   ph(n)構築   Print Rslt Hrp_data?.csv                     
    '
    Public Function Print_Rslt_HR(ByVal n As Integer)
        ' Writes Hek(n) and Gkh(n) to HR_Ky_Data{n}.csv or HR_Gk_Data{n}.csv, as chosen by
        ' Khn.S_Sekkei, replacing any existing file. The order matches what Read_Rslt_HR reads:
        ' version line, four switch lines, then layout-specific joint data. Returns 0, or 1 on any
        ' exception, in which case only the lines written so far remain. CAL_FLG is not changed
        ' here.
        Dim csv As String
        If Khn.S_Sekkei = 0 Then
            csv = "HR_Ky_Data" & n & ".csv"
        Else
            csv = "HR_Gk_Data" & n & ".csv"
        End If

        Try
            Dim buf As String
            Using Sr As New IO.StreamWriter(csv, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' SYS_VER_NUM becomes the version line that Read_Rslt_HR passes to Read_HR_Shgn.
                ' Since Print_HR_Shgn writes the five-field switch line, the value must be above
                ' 55101 for the file to read back into the same slots.
                buf = SYS_VER_NUM
                Sr.WriteLine(buf)

                Call Print_HR_Shgn(Sr, n)   'せん断補強Hrp_data
                If Khn.S_Sekkei = 0 Then
                    Call Print_Rslt_HR_Ky(Sr, n)
                Else
                    Call Print_Rslt_HR_Gk(Sr, n)
                End If

                Sr.Close()
            End Using
        Catch ex As Exception
            Return 1
        End Try
        Return 0
    End Function

    '
    '学校建築
    '
    '
    Public Function Read_Rslt_HR_Gk(ByVal Sr As IO.StreamReader, ByVal n As Integer)

        ' Reads the Gk joint data after the switch lines, following Print_Rslt_HR_Gk line by line,
        ' then one closing line of Khn values. Exceptions are rethrown to Read_Rslt_HR, which
        ' returns 1. jbNum must already hold three elements, because each is read by position.
        Try
            Dim spt() As String
            Dim k As Integer
            Dim i As Integer
            spt = Sr.ReadLine.Split(",")

            ' All three counts come from the file here, including the total jbNum(2) that sizes
            ' jb; Read_HRpData instead computes the total as a sum. The header needs at least
            ' three fields.
            For j = 0 To Hek(n).jbNum.Length - 1
                Hek(n).jbNum(j) = Val(spt(j))
            Next
            ' A total of 0 leaves jb empty, and reading goes straight to the closing Khn line.
            ReDim Hek(n).jb(Hek(n).jbNum(2) - 1)
            For j = 0 To Hek(n).jbNum(2) - 1
                Hek(n).jb(j).Init()
                spt = Sr.ReadLine.Split(",")

                ' This line starts at field 0, and m_db and m_dh are stored unscaled, as
                ' Print_Rslt_HR_Gk wrote them.
                Hek(n).jb(j).X = Val(spt(0))
                Hek(n).jb(j).m_db = Val(spt(1))
                Hek(n).jb(j).m_dh = Val(spt(2))
                Hek(n).jb(j).m_dTG = Val(spt(3))
                ' First pass over k = 0 and 1: eight fixed lines plus TKDan(k) layer lines for
                ' each k.
                For k = 0 To 1
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).HKsm(k) = Val(spt(0))
                    Hek(n).jb(j).HKss(k) = Val(spt(1))
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).JKBh(k) = Val(spt(0))
                    Hek(n).jb(j).JKTk(k) = Val(spt(1))
                    Hek(n).jb(j).YKBh(k) = Val(spt(2))
                    Hek(n).jb(j).TKDan(k) = Val(spt(3))
                    ' Layer lines here carry DKEI and DKED in fields 1 and 2, not the TKKN index
                    ' that HRp_Data stores.
                    For i = 0 To Hek(n).jb(j).TKDan(k) - 1
                        spt = Sr.ReadLine.Split(",")
                        Hek(n).jb(j).TKDN(k, i) = Val(spt(0))
                        Hek(n).jb(j).DKEI(k, i) = Val(spt(1))
                        Hek(n).jb(j).DKED(k, i) = Val(spt(2))
                    Next
                    spt = Sr.ReadLine.Split(",")

                    Hek(n).jb(j).ddy(k) = Val(spt(0))
                    Hek(n).jb(j).dy2(k) = Val(spt(1))
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).Ass(k) = Val(spt(0))
                    Hek(n).jb(j).pww(k) = Val(spt(1))
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).Bd(k) = Val(spt(0))
                    Hek(n).jb(j).Bp(k) = Val(spt(1))
                    Hek(n).jb(j).Bn(k) = Val(spt(2))

                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).kksg(k) = Val(spt(0))
                    Hek(n).jb(j).jjsg(k) = Val(spt(1))

                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).Cjsg(k) = Val(spt(0))
                    Hek(n).jb(j).cfi(k) = Val(spt(1))
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).Kmx(k) = Val(spt(0))                       '20111110
                    Hek(n).jb(j).Kmn(k) = Val(spt(1))                       '20111110
                Next

                ' Kei and Aws are read as written here, not derived from TKei.
                spt = Sr.ReadLine.Split(",")
                Hek(n).jb(j).HTK.TKei = Val(spt(0))
                Hek(n).jb(j).HTK.Kei = Val(spt(1))
                Hek(n).jb(j).HTK.Cple = Val(spt(2))
                Hek(n).jb(j).HTK.Pich = Val(spt(3))
                Hek(n).jb(j).HTK.Aws = Val(spt(4))                         '2014.11.28
                ' Second pass over k: 31 fixed lines plus Num(k) and Nns(k) variable lines for
                ' each k. Example: Num = 2 and Nns = 1 give 34 lines for that k.
                For k = 0 To 1
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).Asdn(k) = Val(spt(0))
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).Meg(k) = Val(spt(0))
                    Hek(n).jb(j).Mdeg(k) = Val(spt(1))

                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).Mueg(k) = Val(spt(0))                  '2017.05.22
                    Hek(n).jb(j).MdMu(k) = Val(spt(1))                  '2017.05.22
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).Seg(k) = Val(spt(0))
                    Hek(n).jb(j).Sdeg(k) = Val(spt(1))
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).Vcdeg(k) = Val(spt(0))
                    Hek(n).jb(j).Vsdeg(k) = Val(spt(1))
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).Vydeg(k) = Val(spt(0))                 '2017.05.22
                    Hek(n).jb(j).VdVyd(k) = Val(spt(1))                 '2017.05.22
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).Vwdeg(k) = Val(spt(0))                 '2017.05.22
                    Hek(n).jb(j).VdVwd(k) = Val(spt(1))                 '2017.05.22
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).Mdsg(k) = Val(spt(0))
                    Hek(n).jb(j).Mdse(k) = Val(spt(1))

                    spt = Sr.ReadLine.Split(",")                        '2014.11.26
                    Hek(n).jb(j).kkk1(k) = Val(spt(0))
                    Hek(n).jb(j).kkk2(k) = Val(spt(1))
                    Hek(n).jb(j).kkk3(k) = Val(spt(2))

                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).SGse(k) = Val(spt(0))
                    Hek(n).jb(j).dwsg(k) = Val(spt(1))
                    Hek(n).jb(j).wlim(k) = Val(spt(2))                  '2014.09.23
                    Hek(n).jb(j).SGsc(k) = Val(spt(3))                  '2017.05.22
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).Sdsg(k) = Val(spt(0))                  'mds omit
                    Hek(n).jb(j).Vpdsg(k) = Val(spt(1))
                    Hek(n).jb(j).Vcdsg(k) = Val(spt(2))                 '2017.05.22
                    Hek(n).jb(j).Sgwds(k) = Val(spt(3))
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).Cjkg(k) = Val(spt(0))
                    Hek(n).jb(j).dwl(k) = Val(spt(1))
                    Hek(n).jb(j).Ddd(k) = Val(spt(2))
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).Cdd(k) = Val(spt(0))                   '2014.01.14
                    Hek(n).jb(j).CdClim(k) = Val(spt(1))
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).Mehg(k) = Val(spt(0))
                    Hek(n).jb(j).Mhhg(k) = Val(spt(1))
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).pwhg(k, 0) = Val(spt(0))               '2014.01.07
                    Hek(n).jb(j).pwhg(k, 1) = Val(spt(1))               '2014.01.07

                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).kkhg(k) = Val(spt(0))                              '2017.03.24
                    Hek(n).jb(j).Cchg(k) = Val(spt(1))
                    Hek(n).jb(j).Bc(k) = Val(spt(2))                               '2017.03.24

                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).Sgsehg(k) = Val(spt(0))
                    Hek(n).jb(j).Sgtehg(k) = Val(spt(1))
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).Sgcehg(k) = Val(spt(0))
                    Hek(n).jb(j).Sgpehg(k) = Val(spt(1))
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).Sgphhg(k) = Val(spt(0))
                    Hek(n).jb(j).Sgchhg(k) = Val(spt(1))
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).STTKm(k) = Val(spt(0))
                    Hek(n).jb(j).SRKjm(k) = Val(spt(1))
                    Hek(n).jb(j).SmTKm(k) = Val(spt(2))
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).Num(k) = Val(spt(0))
                    Hek(n).jb(j).Srms(k) = Val(spt(1))
                    Hek(n).jb(j).nnsh(k) = Val(spt(2))
                    ' Num(k) rows follow. Nsh, nmis and nmic are sized (1,100) by Init, so at most
                    ' 101 rows fit.
                    For i = 0 To Hek(n).jb(j).Num(k) - 1
                        spt = Sr.ReadLine.Split(",")
                        Hek(n).jb(j).Nsh(k, i) = Val(spt(0))
                        Hek(n).jb(j).nmis(k, i) = Val(spt(1))
                        Hek(n).jb(j).nmic(k, i) = Val(spt(2))
                    Next

                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).Njs(k) = Val(spt(0))
                    Hek(n).jb(j).Njc(k) = Val(spt(1))
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).Fsrd(k) = Val(spt(0))
                    Hek(n).jb(j).Fcrd(k) = Val(spt(1))
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).hgSgFsrd(k) = Val(spt(0))          '2017.10.11
                    Hek(n).jb(j).hgSgFcrd(k) = Val(spt(1))          '2017.10.11
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).Sehg(k) = Val(spt(0))
                    Hek(n).jb(j).Shhg(k) = Val(spt(1))
                    Hek(n).jb(j).Vpdhg(k) = Val(spt(2))
                    Hek(n).jb(j).Vrdhg(k) = Val(spt(3))         '2017.10.09
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).STTKs(k) = Val(spt(0))
                    Hek(n).jb(j).SRKjs(k) = Val(spt(1))
                    Hek(n).jb(j).SmTKs(k) = Val(spt(2))

                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).Nns(k) = Val(spt(0))
                    Hek(n).jb(j).Srss(k) = Val(spt(1))
                    Hek(n).jb(j).nnss(k) = Val(spt(2))
                    ' Nns(k) rows follow, with the same 101-row bound as the Num rows.
                    For i = 0 To Hek(n).jb(j).Nns(k) - 1
                        spt = Sr.ReadLine.Split(",")
                        Hek(n).jb(j).Nss(k, i) = Val(spt(0))
                        Hek(n).jb(j).nsis(k, i) = Val(spt(1))
                        Hek(n).jb(j).nsic(k, i) = Val(spt(2))
                    Next

                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).Nks(k) = Val(spt(0))
                    Hek(n).jb(j).Nkc(k) = Val(spt(1))
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).Vcdhg(k) = Val(spt(0))                     '2014.01.30
                    Hek(n).jb(j).Vrcdhg(k) = Val(spt(1))
                    Hek(n).jb(j).hgVrdVrcd(k) = Val(spt(2))                 '2017.10.11

                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).Sgwpdhg(k) = Val(spt(0))                   '2014.05.16
                    Hek(n).jb(j).Sgwrdhg(k) = Val(spt(1))                   '2014.05.16
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).Fwsrd(k) = Val(spt(0))                     '2014.05.16
                    Hek(n).jb(j).hgSgFwsrd(k) = Val(spt(1))         '2017.10.11

                Next


            Next

            ' One closing line after all joints sets values on Khn, which is not indexed by n, so
            ' reading any slot overwrites them. Fields 4–7 go to Ylim(1) through Ylim(4). The text
            ' label that Print_Rslt_HR_Gk appends is ignored.
            spt = Sr.ReadLine.Split(",")
            Khn.Alfd = Val(spt(0))
            Khn.Alfk = Val(spt(1))
            Khn.Alfp = Val(spt(2))
            Khn.mdYd = Val(spt(3))
            For i = 0 To 3
                Khn.Ylim(i + 1) = Val(spt(i + 4))
            Next

        Catch ex As Exception
            ' Rethrown so the Catch in Read_Rslt_HR reports the failure; nothing is undone here.
            Throw ex
        End Try

        Return 0

    End Function

    '
    '   Read Rslt Hrp_data.csv  一般建築                   
    '
    Public Function Read_Rslt_HR_Ky(ByVal Sr As IO.StreamReader, ByVal n As Integer)

        ' Reads the Ky joint data. Each joint has a header line, then for each k five fixed lines
        ' plus TKDan(k) layer lines, one HTK line, then four lines per k; no Khn line follows.
        ' Example: TKDan = (2,2) gives 1 + 7 + 7 + 1 + 8 = 24 lines per joint. Exceptions go back
        ' to Read_Rslt_HR.
        Try
            Dim spt() As String
            Dim k As Integer
            Dim i As Integer
            spt = Sr.ReadLine.Split(",")
            ' Same header rule as the Gk reader: all three counts are read, and jbNum(2) sizes jb.
            For j = 0 To Hek(n).jbNum.Length - 1
                Hek(n).jbNum(j) = Val(spt(j))
            Next
            ReDim Hek(n).jb(Hek(n).jbNum(2) - 1)
            For j = 0 To Hek(n).jbNum(2) - 1
                Hek(n).jb(j).Init()
                spt = Sr.ReadLine.Split(",")

                Hek(n).jb(j).X = Val(spt(0))
                Hek(n).jb(j).m_db = Val(spt(1))
                Hek(n).jb(j).m_dh = Val(spt(2))
                Hek(n).jb(j).m_dTG = Val(spt(3))
                For k = 0 To 1
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).HKsm(k) = Val(spt(0))
                    Hek(n).jb(j).HKss(k) = Val(spt(1))
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).JKBh(k) = Val(spt(0))
                    Hek(n).jb(j).JKTk(k) = Val(spt(1))
                    Hek(n).jb(j).YKBh(k) = Val(spt(2))
                    Hek(n).jb(j).TKDan(k) = Val(spt(3))
                    For i = 0 To Hek(n).jb(j).TKDan(k) - 1
                        spt = Sr.ReadLine.Split(",")
                        Hek(n).jb(j).TKDN(k, i) = Val(spt(0))
                        Hek(n).jb(j).DKEI(k, i) = Val(spt(1))
                        Hek(n).jb(j).DKED(k, i) = Val(spt(2))
                    Next
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).ddy(k) = Val(spt(0))
                    Hek(n).jb(j).dy2(k) = Val(spt(1))
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).Ass(k) = Val(spt(0))
                    Hek(n).jb(j).pww(k) = Val(spt(1))
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).kkeg(k) = Val(spt(0))                          '2014.01.14
                    Hek(n).jb(j).jjeg(k) = Val(spt(1))
                Next
                spt = Sr.ReadLine.Split(",")
                Hek(n).jb(j).HTK.TKei = Val(spt(0))
                Hek(n).jb(j).HTK.Kei = Val(spt(1))
                Hek(n).jb(j).HTK.Cple = Val(spt(2))
                Hek(n).jb(j).HTK.Pich = Val(spt(3))
                Hek(n).jb(j).HTK.Aws = Val(spt(4))
                For k = 0 To 1
                    spt = Sr.ReadLine.Split(",")
                    ' Field order here is Mdeg, Sdeg, Meg, Seg on one line. The Gk layout instead
                    ' puts Meg before Mdeg, and Seg before Sdeg, on separate lines.
                    Hek(n).jb(j).Mdeg(k) = Val(spt(0))
                    Hek(n).jb(j).Sdeg(k) = Val(spt(1))                  '2014.09.19
                    Hek(n).jb(j).Meg(k) = Val(spt(2))
                    Hek(n).jb(j).Seg(k) = Val(spt(3))                   '2014.09.19
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).Asdn(k) = Val(spt(0))
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).SGcc(k) = Val(spt(0))
                    Hek(n).jb(j).SGss(k) = Val(spt(1))                  '2014.09.19
                    spt = Sr.ReadLine.Split(",")
                    Hek(n).jb(j).Taul(k) = Val(spt(0))
                    Hek(n).jb(j).Awws(k) = Val(spt(1))
                    ' Lines with only two fields stop after Awws, and the four later values stay 0
                    ' from Init. A line with three to five fields throws when it reaches a missing
                    ' index.
                    If spt.Length > 2 Then
                        Hek(n).jb(j).Sdck(k) = Val(spt(2))              '2017.11.09
                        Hek(n).jb(j).Sdsk(k) = Val(spt(3))              '2017.11.09
                        Hek(n).jb(j).SGsh(k) = Val(spt(4))              '2017.07.20
                        Hek(n).jb(j).Awks(k) = Val(spt(5))              '2016.04.11
                    End If
                Next
            Next

        Catch ex As Exception
            Throw ex
        End Try

        Return 0

    End Function
    '
    '   Print Rslt Hrp_data.csv  学校建築       
    '
    Public Function Print_Rslt_HR_Gk(ByVal Sr As IO.StreamWriter, ByVal n As Integer)
        ' Writes the joints of Hek(n) in the Gk layout. Each WriteLine here has a matching
        ' ReadLine in Read_Rslt_HR_Gk, so adding, removing or reordering a field means changing
        ' both. Exceptions are rethrown to Print_Rslt_HR.
        Try

            Dim buf As String
            Dim k As Integer
            Dim i As Integer
            ' jbNum(2) drives both this loop and the reader's ReDim, so it must not exceed the
            ' length of jb.
            buf = Format(Hek(n).jbNum(0), "#0") & "," & Format(Hek(n).jbNum(1), "#0") & "," & Format(Hek(n).jbNum(2), "#0")
            Sr.WriteLine(buf)
            For j = 0 To Hek(n).jbNum(2) - 1
                ' "##0.000" keeps three decimals, so these values round to 0.001 on a save and
                ' reload. Fields written with "0" or "#0" round to whole numbers.
                buf = Format(Hek(n).jb(j).X, "##0.000") & "," & _
                Format(Hek(n).jb(j).m_db, "##0.000") & "," & _
                Format(Hek(n).jb(j).m_dh, "##0.000") & "," & _
                Format(Hek(n).jb(j).m_dTG, "##0.000")
                Sr.WriteLine(buf)
                For k = 0 To 1
                    buf = Format(Hek(n).jb(j).HKsm(k), "##0.000") & "," & _
                    Format(Hek(n).jb(j).HKss(k), "##0.000")
                    Sr.WriteLine(buf)
                    ' TKDan is written with decimals, e.g. "2.000", and Val reads that back as 2
                    ' for the Integer field.
                    buf = Format(Hek(n).jb(j).JKBh(k), "##0.000") & "," & _
                    Format(Hek(n).jb(j).JKTk(k), "##0.000") & "," & _
                    Format(Hek(n).jb(j).YKBh(k), "##0.000") & "," & _
                    Format(Hek(n).jb(j).TKDan(k), "##0.000")   '20110412過去符号のないもの 20111226符号追加
                    Sr.WriteLine(buf)
                    For i = 0 To Hek(n).jb(j).TKDan(k) - 1
                        buf = Format(Hek(n).jb(j).TKDN(k, i), "#0") & "," & _
                        Format(Hek(n).jb(j).DKEI(k, i), "#0") & "," & _
                        Format(Hek(n).jb(j).DKED(k, i), "#0.0")
                        Sr.WriteLine(buf)
                    Next

                    buf = Format(Hek(n).jb(j).ddy(k), "###0.000") & "," & Format(Hek(n).jb(j).dy2(k), "###0.000")
                    Sr.WriteLine(buf)
                    buf = Format(Hek(n).jb(j).Ass(k), "###0.000") & "," & Format(Hek(n).jb(j).pww(k), "0.000000")
                    Sr.WriteLine(buf)
                    buf = Format(Hek(n).jb(j).Bd(k), "0.000") & "," & Format(Hek(n).jb(j).Bp(k), "0.000") & "," & Format(Hek(n).jb(j).Bn(k), "0.000")
                    Sr.WriteLine(buf)

                    buf = Format(Hek(n).jb(j).kksg(k), "0.000000") & "," & Format(Hek(n).jb(j).jjsg(k), "0.000000")
                    Sr.WriteLine(buf)
                    buf = Format(Hek(n).jb(j).Cjsg(k), "##0.000") & "," & Format(Hek(n).jb(j).cfi(k), "##0.000")
                    Sr.WriteLine(buf)
                    buf = Format(Hek(n).jb(j).Kmx(k), "#0") & "," & Format(Hek(n).jb(j).Kmn(k), "#0")
                    Sr.WriteLine(buf)
                Next
                ' TKei is written as is, so -1 for no entry survives the round trip.
                buf = Format(Hek(n).jb(j).HTK.TKei, "#0") & "," & _
                Format(Hek(n).jb(j).HTK.Kei, "#0") & "," & _
                Format(Hek(n).jb(j).HTK.Cple, "#0.0") & "," & _
                Format(Hek(n).jb(j).HTK.Pich, "##0") & "," & _
                Format(Hek(n).jb(j).HTK.Aws, "##0.000")                     '2014.11.25
                Sr.WriteLine(buf)
                For k = 0 To 1
                    buf = Format(Hek(n).jb(j).Asdn(k), "###0.000")
                    Sr.WriteLine(buf)   '2014.01.04
                    ' Meg and Seg are written with "0", matching their Integer type.
                    buf = Format(Hek(n).jb(j).Meg(k), "0") & "," & Format(Hek(n).jb(j).Mdeg(k), "###0.000")
                    Sr.WriteLine(buf)
                    buf = Format(Hek(n).jb(j).Mueg(k), "###0.000") & "," & Format(Hek(n).jb(j).MdMu(k), "#0.000")
                    Sr.WriteLine(buf)
                    buf = Format(Hek(n).jb(j).Seg(k), "0") & "," & Format(Hek(n).jb(j).Sdeg(k), "###0.000")
                    Sr.WriteLine(buf)
                    buf = Format(Hek(n).jb(j).Vcdeg(k), "###0.000") & "," & Format(Hek(n).jb(j).Vsdeg(k), "###0.000")
                    Sr.WriteLine(buf)
                    buf = Format(Hek(n).jb(j).Vydeg(k), "###0.000") & "," & Format(Hek(n).jb(j).VdVyd(k), "#0.000")
                    Sr.WriteLine(buf)
                    buf = Format(Hek(n).jb(j).Vwdeg(k), "###0.000") & "," & Format(Hek(n).jb(j).VdVwd(k), "#0.000")
                    Sr.WriteLine(buf)
                    buf = Format(Hek(n).jb(j).Mdsg(k), "###0.000") & "," & Format(Hek(n).jb(j).Mdse(k), "###0.000")
                    Sr.WriteLine(buf)
                    buf = Format(Hek(n).jb(j).kkk1(k), "0.00000") & "," & Format(Hek(n).jb(j).kkk2(k), "0.00000") & "," & Format(Hek(n).jb(j).kkk3(k), "0.00000") '2014.01.07
                    Sr.WriteLine(buf)

                    buf = Format(Hek(n).jb(j).SGse(k), "###0.000") & "," & _
                    Format(Hek(n).jb(j).dwsg(k), "###0.000") & "," & _
                    Format(Hek(n).jb(j).wlim(k), "###0.000") & "," & _
                    Format(Hek(n).jb(j).SGsc(k), "###0.000")            '2017.11.09

                    Sr.WriteLine(buf)
                    buf = Format(Hek(n).jb(j).Sdsg(k), "###0.000") & "," & _
                    Format(Hek(n).jb(j).Vpdsg(k), "###0.000") & "," & _
                    Format(Hek(n).jb(j).Vcdsg(k), "###0.000") & "," & _
                    Format(Hek(n).jb(j).Sgwds(k), "###0.000")       '2017.10.16暫定
                    Sr.WriteLine(buf)
                    buf = Format(Hek(n).jb(j).Cjkg(k), "##0.000") & "," & _
                    Format(Hek(n).jb(j).dwl(k), "##0.000000") & "," & _
                    Format(Hek(n).jb(j).Ddd(k), "##0.000000")
                    Sr.WriteLine(buf)
                    buf = Format(Hek(n).jb(j).Cdd(k), "##0.000") & "," & _
                    Format(Hek(n).jb(j).CdClim(k), "#0.000")                    '2014.01.14
                    Sr.WriteLine(buf)
                    buf = Format(Hek(n).jb(j).Mehg(k), "###0.000") & "," & _
                    Format(Hek(n).jb(j).Mhhg(k), "###0.000")                    '2014.01.07alf500より
                    Sr.WriteLine(buf)
                    buf = Format(Hek(n).jb(j).pwhg(k, 0), "0.000000") & "," & _
                    Format(Hek(n).jb(j).pwhg(k, 1), "0.000000")                 '2014.01.07
                    Sr.WriteLine(buf)

                    buf = Format(Hek(n).jb(j).kkhg(k), "#0.000000") & "," & _
                    Format(Hek(n).jb(j).Cchg(k), "#0.000000") & "," & _
                    Format(Hek(n).jb(j).Bc(k), "#0.000000")                     '2017.03.24
                    Sr.WriteLine(buf)

                    buf = Format(Hek(n).jb(j).Sgsehg(k), "###0.000") & "," & _
                    Format(Hek(n).jb(j).Sgtehg(k), "###0.000")
                    Sr.WriteLine(buf)
                    buf = Format(Hek(n).jb(j).Sgcehg(k), "###0.000") & "," & _
                    Format(Hek(n).jb(j).Sgpehg(k), "###0.000")
                    Sr.WriteLine(buf)
                    buf = Format(Hek(n).jb(j).Sgphhg(k), "###0.000") & "," & _
                    Format(Hek(n).jb(j).Sgchhg(k), "###0.000")

                    Sr.WriteLine(buf)
                    buf = Format(Hek(n).jb(j).STTKm(k), "###0.000") & "," & _
                    Format(Hek(n).jb(j).SRKjm(k), "###0.000") & "," & _
                    Format(Hek(n).jb(j).SmTKm(k), "###0.000")
                    Sr.WriteLine(buf)
                    ' Num and Nns head their variable row lists, so the reader loop count depends
                    ' on these fields.
                    buf = Format(Hek(n).jb(j).Num(k), "0") & "," & _
                    Format(Hek(n).jb(j).Srms(k), "0") & "," & _
                    Format(Hek(n).jb(j).nnsh(k), "#######0")
                    Sr.WriteLine(buf)
                    For i = 0 To Hek(n).jb(j).Num(k) - 1
                        buf = Format(Hek(n).jb(j).Nsh(k, i), "########0") & "," & _
                        Format(Hek(n).jb(j).nmis(k, i), "########0") & "," & _
                        Format(Hek(n).jb(j).nmic(k, i), "########0")
                        Sr.WriteLine(buf)
                    Next

                    buf = Format(Hek(n).jb(j).Njs(k), "########0") & "," & _
                    Format(Hek(n).jb(j).Njc(k), "########0")
                    Sr.WriteLine(buf)
                    buf = Format(Hek(n).jb(j).Fsrd(k), "##0.000") & "," & _
                    Format(Hek(n).jb(j).Fcrd(k), "##0.000")
                    Sr.WriteLine(buf)
                    buf = Format(Hek(n).jb(j).hgSgFsrd(k), "##0.000") & "," & _
                    Format(Hek(n).jb(j).hgSgFcrd(k), "##0.000")                 '2017.10.11
                    Sr.WriteLine(buf)

                    buf = Format(Hek(n).jb(j).Sehg(k), "###0.000") & "," & _
                    Format(Hek(n).jb(j).Shhg(k), "###0.000") & "," & _
                    Format(Hek(n).jb(j).Vpdhg(k), "###0.000") & "," & _
                    Format(Hek(n).jb(j).Vrdhg(k), "###0.000")          '2017.10.09
                    Sr.WriteLine(buf)
                    buf = Format(Hek(n).jb(j).STTKs(k), "###0.000") & "," & _
                    Format(Hek(n).jb(j).SRKjs(k), "###0.000") & "," & _
                    Format(Hek(n).jb(j).SmTKs(k), "###0.000")
                    Sr.WriteLine(buf)

                    buf = Format(Hek(n).jb(j).Nns(k), "0") & "," & _
                    Format(Hek(n).jb(j).Srss(k), "0") & "," & _
                    Format(Hek(n).jb(j).nnss(k), "#######0")
                    Sr.WriteLine(buf)
                    For i = 0 To Hek(n).jb(j).Nns(k) - 1
                        buf = Format(Hek(n).jb(j).Nss(k, i), "########0") & "," & _
                        Format(Hek(n).jb(j).nsis(k, i), "########0") & "," & _
                        Format(Hek(n).jb(j).nsic(k, i), "########0")
                        Sr.WriteLine(buf)
                    Next

                    buf = Format(Hek(n).jb(j).Nks(k), "########0") & "," & _
                    Format(Hek(n).jb(j).Nkc(k), "########0")
                    Sr.WriteLine(buf)
                    buf = Format(Hek(n).jb(j).Vcdhg(k), "###0.000") & "," & _
                    Format(Hek(n).jb(j).Vrcdhg(k), "###0.000") & "," & _
                    Format(Hek(n).jb(j).hgVrdVrcd(k), "###0.000")               '2017.10.11
                    Sr.WriteLine(buf)
                    buf = Format(Hek(n).jb(j).Sgwpdhg(k), "###0.000") & "," & _
                    Format(Hek(n).jb(j).Sgwrdhg(k), "###0.000")     '2014.5.16
                    Sr.WriteLine(buf)
                    buf = Format(Hek(n).jb(j).Fwsrd(k), "###0.000") & "," & _
                    Format(Hek(n).jb(j).hgSgFwsrd(k), "###0.000")       '2017.10.16
                    Sr.WriteLine(buf)

                Next
            Next

            ' Closing Khn line, written once after all joints. The reader takes fields 0–7 and
            ' skips the final text label.
            buf = Format(Khn.Alfd, "#0.000") & "," & Format(Khn.Alfk, "#0.000") & "," & Format(Khn.Alfp, "#0.000") & "," & Format(Khn.mdYd, "#0.000") & "," & Format(Khn.Ylim(1), "#0.000") & "," & Format(Khn.Ylim(2), "#0.000") & "," & Format(Khn.Ylim(3), "#0.000") & "," & Format(Khn.Ylim(4), "#0.000") & ",中性化の検討"
            Sr.WriteLine(buf)

        Catch ex As Exception
            Throw ex

        End Try
        Return 0

    End Function

    '
    '   Print Rslt Hrp_data.csv  一般建築                     
    '
    Public Function Print_Rslt_HR_Ky(ByVal Sr As IO.StreamWriter, ByVal n As Integer)
        ' Writes the Ky layout that Read_Rslt_HR_Ky reads. Exceptions are rethrown to
        ' Print_Rslt_HR.
        Try
            Dim buf As String
            Dim k As Integer
            Dim i As Integer
            buf = Format(Hek(n).jbNum(0), "#0") & "," & Format(Hek(n).jbNum(1), "#0") & "," & Format(Hek(n).jbNum(2), "#0")
            Sr.WriteLine(buf)
            For j = 0 To Hek(n).jbNum(2) - 1
                buf = Format(Hek(n).jb(j).X, "##0.000") & "," & _
                Format(Hek(n).jb(j).m_db, "##0.000") & "," & _
                Format(Hek(n).jb(j).m_dh, "##0.000") & "," & _
                Format(Hek(n).jb(j).m_dTG, "##0.000")
                Sr.WriteLine(buf)
                For k = 0 To 1
                    buf = Format(Hek(n).jb(j).HKsm(k), "##0.000") & "," & _
                    Format(Hek(n).jb(j).HKss(k), "##0.000")
                    Sr.WriteLine(buf)
                    buf = Format(Hek(n).jb(j).JKBh(k), "##0.000") & "," & _
                    Format(Hek(n).jb(j).JKTk(k), "##0.000") & "," & _
                    Format(Hek(n).jb(j).YKBh(k), "##0.000") & "," & _
                    Format(Hek(n).jb(j).TKDan(k), "##0.000")
                    Sr.WriteLine(buf)
                    For i = 0 To Hek(n).jb(j).TKDan(k) - 1
                        buf = Format(Hek(n).jb(j).TKDN(k, i), "#0") & "," & _
                        Format(Hek(n).jb(j).DKEI(k, i), "#0") & "," & _
                        Format(Hek(n).jb(j).DKED(k, i), "#0.0")
                        Sr.WriteLine(buf)
                    Next

                    buf = Format(Hek(n).jb(j).ddy(k), "###0.000") & "," & Format(Hek(n).jb(j).dy2(k), "###0.000")
                    Sr.WriteLine(buf)
                    buf = Format(Hek(n).jb(j).Ass(k), "###0.000") & "," & Format(Hek(n).jb(j).pww(k), "0.000000")
                    Sr.WriteLine(buf)

                    buf = Format(Hek(n).jb(j).kkeg(k), "###0.000") & "," & Format(Hek(n).jb(j).jjeg(k), "0.000000")
                    Sr.WriteLine(buf)
                Next
                buf = Format(Hek(n).jb(j).HTK.TKei, "#0") & "," & _
                Format(Hek(n).jb(j).HTK.Kei, "#0") & "," & _
                Format(Hek(n).jb(j).HTK.Cple, "#0.0") & "," & _
                Format(Hek(n).jb(j).HTK.Pich, "##0") & "," & _
                Format(Hek(n).jb(j).HTK.Aws, "##0.000")
                Sr.WriteLine(buf)
                For k = 0 To 1

                    buf = Format(Hek(n).jb(j).Mdeg(k), "###0.000") & "," & _
                    Format(Hek(n).jb(j).Sdeg(k), "###0.000") & "," & _
                    Format(Hek(n).jb(j).Meg(k), "0") & "," & _
                    Format(Hek(n).jb(j).Seg(k), "0")
                    Sr.WriteLine(buf)
                    ' Asdn keeps one decimal in this layout, against three in Gk.
                    buf = Format(Hek(n).jb(j).Asdn(k), "###0.0")
                    Sr.WriteLine(buf)
                    buf = Format(Hek(n).jb(j).SGcc(k), "###0.000") & "," & Format(Hek(n).jb(j).SGss(k), "###0.000")
                    Sr.WriteLine(buf)
                    ' All six fields are always written, including the four the reader treats as
                    ' optional, so files from here take the reader's longer branch.
                    buf = Format(Hek(n).jb(j).Taul(k), "###0.000") & "," & Format(Hek(n).jb(j).Awws(k), "###0.000") & _
                            "," & Format(Hek(n).jb(j).Sdck(k), "###0.000") & "," & Format(Hek(n).jb(j).Sdsk(k), "###0.000") & _
                            "," & Format(Hek(n).jb(j).SGsh(k), "###0.000") & "," & Format(Hek(n).jb(j).Awks(k), "###0.000")
                    Sr.WriteLine(buf)
                Next
            Next

        Catch ex As Exception
            Throw ex

        End Try
        Return 0

    End Function

    ''' <summary>
    ''' Holds the switch values from the four lines after the version line. Init must run before
    ''' Read_HR_Shgn or Set_Cal_Flg, since both only assign into existing arrays.
    ''' </summary>
    Public Structure Genk_HR_List   '2014.05.09
        Dim Cal_HR_Eg() As Integer      '-せん断補強筋（横補強筋）の継ぎ手位置、ハンチ有、ハンチ下、ハンチ上
        Dim Cal_HR_Sg() As Integer      '1-主筋の継ぎ手位置（中段）、上段、下段 柱主筋径1,径2 比較するため'2014.10.08
        Dim Cal_HR_Tg() As Integer      '1-主筋がハンチ内 ハンチに定着2014.10.08
        Dim Cal_HR_Hg() As Integer      '0-断面積の計算（1)-せん断補強筋を縮小し、頭つぶしを考慮し断面積の計算する。
        Dim Cal_HR_Flg() As Integer     '計算フラグ
        Public Sub Init()
            ReDim Cal_HR_Eg(2)
            ReDim Cal_HR_Sg(2)
            ReDim Cal_HR_Tg(1)
            ReDim Cal_HR_Hg(1)
            ReDim Cal_HR_Flg(9)
        End Sub
        ''' <summary>
        ''' Copies the grouped switches into the ten-slot array in a fixed order: Eg(0..2) to slots
        ''' 0–2, Sg(1) and Sg(2) to 3 and 4, Tg(0..1) to 5 and 6, Hg(0..1) to 7 and 8, and Sg(0) to
        ''' slot 9.
        ''' </summary>
        Public Sub Set_Cal_Flg()
            Cal_HR_Flg(0) = Cal_HR_Eg(0)
            Cal_HR_Flg(1) = Cal_HR_Eg(1)
            Cal_HR_Flg(2) = Cal_HR_Eg(2)
            Cal_HR_Flg(3) = Cal_HR_Sg(1)
            Cal_HR_Flg(4) = Cal_HR_Sg(2)
            Cal_HR_Flg(5) = Cal_HR_Tg(0)
            Cal_HR_Flg(6) = Cal_HR_Tg(1)
            Cal_HR_Flg(7) = Cal_HR_Hg(0)
            Cal_HR_Flg(8) = Cal_HR_Hg(1)
            Cal_HR_Flg(9) = Cal_HR_Sg(0)
        End Sub
    End Structure

    ''' <summary>
    ''' One slot's record: the two switches from Read_HR_Shgn, the CAL_FLG marker, and the joint
    ''' array jb with its counts. Init only sizes jbNum to three elements; jb is sized by whichever
    ''' reader loads the slot.
    ''' </summary>
    Public Structure Kihon_HR_List  'せん断補強データ
        Dim sw_TKK As Integer               '主筋呼び径の公称値のスイッチ
        Dim sw_TK_Cal As Integer            '主筋計算スイッチ
        Dim CAL_FLG As Integer              '0-Not Calculated, 1-Calculated
        Dim jb() As JbkData
        Dim jbNum() As Integer              '計算するジャンク数
        Dim sw_Stn_st As Integer        'ストラップの開始
        Public Sub Init()
            ReDim jbNum(2)
        End Sub
    End Structure

    ''' <summary>
    ''' One joint's data. Init must run before use, because the readers and calculation methods
    ''' index into its arrays without checks. Most arrays have two elements indexed by k or n in
    ''' 0..1, and the layer arrays hold up to three layers per k.
    ''' </summary>
    Public Structure JbkData
        Public X As Double          '柱の柱形からの比率
        ''' <summary>
        ''' Multiplied by 1000 when read from HRp_Data and stored as is in the Rslt files. Used in
        ''' the layer pitch, in pww and in the f term of Cal_dy.
        ''' </summary>
        Public m_db As Double       'Save
        ''' <summary>
        ''' Same scaling as m_db. Cal_dy subtracts YKBh(n) from it.
        ''' </summary>
        Public m_dh As Double       'Save
        ''' <summary>
        ''' Subtracted from both distances in Cal_dy when n = 1.
        ''' </summary>
        Public m_dTG As Double      '



        Public HKsm() As Double        '(0)-端部せん断補強ピッチmin (1)-ハンチ剛域内、中央部 2014.01.10
        ''' <summary>
        ''' HKss of the opposite k feeds the Vpdsg default in Read_HRpData.
        ''' </summary>
        Public HKss() As Double        '(0)-端部せん断補強径 (1)-ハンチ剛域内 中央部
        ''' <summary>
        ''' Subtracted twice from m_db in the layer pitch (m_db − 2·JKBh(k)) / (TKDN(k,i) − 1).
        ''' </summary>
        Public JKBh() As Double        'Block No
        Public JKTk() As Double        'Rate for Block内主筋根数 1-端部 2-ハンチ部  3-中央部
        ''' <summary>
        ''' YKBh(n) is subtracted from m_dh, and YKBh of the other index becomes dy2, in Cal_dy.
        ''' </summary>
        Public YKBh() As Double        '2012.10.26
        ''' <summary>
        ''' Number of layer rows used in TKDN, TKKN, DKEI, DKED and CFAI for each k; at most 3,
        ''' given Init's (1,2) bounds.
        ''' </summary>
        Public TKDan() As Integer       '主筋位置に於ける TK の段数 20111109
        Public TKDN(,) As Integer       '主筋位置に於ける TK の本数 20111110　根数ではないので加える符号K
        Public TKKN(,) As Integer       '主筋位置に於ける TK の Index 值.         20111110
        Public DKEI(,) As Double        '主筋位置に於ける mdai  値
        ''' <summary>
        ''' Used as d in π·d²/4 by Cal_As.
        ''' </summary>
        Public DKED(,) As Double        '主筋位置に於ける Did 値
        ''' <summary>
        ''' Filled by Cal_Hr_Shgn_Data; it is 0 when the computed pitch does not exceed DKEI.
        ''' </summary>
        Public CFAI(,) As Double        'Ci 2014.01.10
        Public YKTG As Double       '柱帯筋ピッチ
        ''' <summary>
        ''' Candidate lists built by SetCal_As: one per k, each with three layers.
        ''' </summary>
        Public JG() As TKK_List1     '主筋径リスト

        Public ykB() As Double          '最終廻り柱主筋かぶり 
        Public Kmx() As Double          '最大主筋径リミット 20120920
        Public Kmn() As Double          '最少主筋径リミット 20120920
        Public cfi() As Double          'Cfi最少値 20111111
        Public ddy() As Double          '縦横筋の間隔 mm
        Public Ass() As Double          '帯筋(Shear bar)の全断面積カント
        Public pww() As Double          '帯筋比  20110517
        Public dy2() As Double          '帯筋より主筋面までの距離 20111003
        Public Bd() As Double           '割り増し係数　有効せい
        Public Bp() As Double           '割り増し係数　主筋比
        Public Bn() As Double           '割り増し係数　主筋の配置
        Public kkeg() As Double         '(0-1)0-平面からの値　1-立面からの値 20111223
        Public jjeg() As Double         '(0-1)0-平面からの値　1-立面からの値 20111223
        Public kksg() As Double         '(0-1)0-平面からの値　1-立面からの値 20111223
        Public jjsg() As Double         '(0-1)0-平面からの値　1-立面からの値 20111223
        Public SGsc() As Double         'As-avail     'sgc 20111109
        Public Cjsg() As Double         'Cjsg 20111110
        Public wlim() As Double         '縦筋間隔の内法 mm
        Public kkk1() As Double         '中筋 20111223
        Public kkk2() As Double         '中筋 20111223
        Public kkk3() As Double         '中筋 20111223
        Public kkhg() As Double         '外筋 2014.01.07
        Public Cchg() As Double         '中筋 2014.01.07
        Public pwhg(,) As Double        '0-中筋1段目, 1-中筋2段目 pwc 2014.01.07
        Public SGss() As Double         '引張鉄筋の全断面積
        Public SGcc() As Double         '引張鉄筋の全断面積
        Public Sdsk() As Double         '2017.11.09 一般建築 引張縦筋の所用断面積の計算
        Public Sdck() As Double         '2017.11.09 一般建築 中筋配筋の切替 Safetyの故
        Public Taul() As Double         'Pt+Pw =taul
        Public Awws() As Double         '(0)-帯筋ピッチ内の帯筋の本数で除す(1)-長柱用 20110411
        Public Awks() As Double         '(0-1)0-平面からの値　1-立面からの値 2016.04.11
        Public SGsh() As Double         '全主筋量 Sg0 20110413
        Public Asdn() As Double         '横補強筋D
        Public Mueg() As Double         'Mu 2017.05.22 delete
        Public MdMu() As Double         'Mu 2014.10.09 delete
        Public Vcdeg() As Double        '円形  2017.05.22 delete
        Public Vsdeg() As Double        '円形
        Public Vydeg() As Double         'Mu 2014.10.09
        Public VdVyd() As Double        'Mu 2014.10.09
        Public Vwdeg() As Double         'Mu 2014.10.09
        Public VdVwd() As Double        'Mu 2014.10.09
        Public SGse() As Double         '(0-1)-上段, 下段
        Public dwsg() As Double         '

        ''' <summary>
        ''' HRp_Data derives a default from m_dS and HKss of the opposite k, which the Mdsg line may
        ''' then overwrite.
        ''' </summary>
        Public Vpdsg() As Double        'use maxSdsg as Vpd_ph_h(固定)
        Public Vcdsg() As Double        '円形
        Public Sgwds() As Double        '円形
        Public Cjkg() As Double         'Cc
        Public dwl() As Double          '縦筋の間隔
        Public Ddd() As Double          '主筋の重心間隔
        Public Cdd() As Double          'Bi=Hi-Cd 20120724
        Public CdClim() As Double       'Cdmin 20120724

        Public nnsh() As Double         '等交はりボーリング数 20111019
        Public nnss() As Double         '等交はりスタッド数
        Public Sgcehg() As Double       'Cte　中筋横筋 2014.01.07
        Public Sgsehg() As Double       'Cte　中筋横筋 2014.01.07
        Public Sgtehg() As Double       'Tte  中筋横筋 2014.01.07
        Public Sgpehg() As Double       'Pte  中筋横筋間隔 2014.01.29
        Public Sgchhg() As Double       'Cte  中々筋横筋存在
        Public Sgshhg() As Double       'Ste  中々筋横筋
        Public Sgthhg() As Double       'Ste  中々筋横筋存在
        Public Sgphhg() As Double       'Ste  中々筋横筋間隔 2014.02.04

        ''' <summary>
        ''' Row count for Nsh, nmis and nmic per k, bounded by the 101 columns Init allocates.
        ''' </summary>
        Public Num() As Integer         '中筋段数 外-中-1-中-2　2014.05.01
        Public Nsh(,) As Double         '中筋＿径
        Public nmis(,) As Double        '中筋本数　(肋筋間） pat1
        Public nmic(,) As Double        '中筋本数　(肋筋間） pat2
        Public Bc() As Double           '中筋の間隔
        Public Njc() As Double          '中筋の内面間隔
        Public Njs() As Double          '中筋の軸間隔
        Public Fsrd() As Double         '中筋の引張をうける許容有効断面積
        Public hgSgFsrd() As Double         '2017.11.09中筋 引張をうける所要有効断面積
        Public hgSgFcrd() As Double         '2017.11.09中筋 引張をうける所要有効断面積
        Public Fcrd() As Double         '中筋の圧縮に対する許容有効断面積

        Public Vpdhg() As Double        'Vpdh
        Public Vrdhg() As Double        '2017.11.09 中筋主筋の圧縮
        Public Vcdhg() As Double        '中筋横筋
        ''' <summary>
        ''' Row count for Nss, nsis and nsic per k, with the same 101-column bound.
        ''' </summary>
        Public Nns() As Integer         '内筋段数 外-内-1-内-2　2014.05.01
        Public Nss(,) As Double         '内筋径
        Public nsis(,) As Double        '内筋本数　(肋筋間） pat1
        Public nsic(,) As Double        '内筋本数　(肋筋間） pat2
        Public Nks() As Double          '内筋の軸間隔
        Public Nkc() As Double          '内筋の内面間隔
        Public Vrcdhg() As Double     '内筋主筋 2017.11.09 中筋主筋の圧縮の所要断面
        Public hgVrdVrcd() As Double    '2017.

        Public Sgwpdhg() As Double      'Sgwrh 2014.03.25
        Public Sgwrdhg() As Double      'Sgwrh 2014.03.25
        Public Fwsrd() As Double        '2014.03.23
        Public hgSgFwsrd() As Double    '2017.10.16

        Public HTK As HTK_Data

        ''' <summary>
        ''' TKei is an index into TKK, or -1 for none. Cal_HTK_As keeps TKei, Kei, Ked and Aws
        ''' consistent, while the Rslt readers load them independently.
        ''' </summary>
        Public Structure HTK_Data
            Dim TKei As Integer
            Dim Cple As Double             'Phycoeチェック用側面のコンクリート被り厚
            Dim Pich As Double             'ピッチ
            Dim Angl As Double
            Dim Kei As Double
            Dim Ked As Double
            Dim Aws As Double
            Dim SGw As Double               '2014.05.08
        End Structure
        ''' <summary>
        ''' 16 rows by 2 columns, read only from HRp_Data. Row 0 feeds the Vpdsg default.
        ''' </summary>
        Public m_dS(,) As Double      '列、段(上・下)
        Public m_dM(,) As Double      '列、長柱（Cols)

        Public m_dSe() As Double      '列、段(上・下)
        Public m_dMe() As Double      '列、長柱（Cols)
        ''' <summary>
        ''' Integer counts. Cal_dy picks its Gb and Gi entries from Meg(n).
        ''' </summary>
        Public Meg() As Integer         '' 実際の主筋本数
        Public Seg() As Integer         ''
        ''' <summary>
        ''' Cal_dy uses the absolute value.
        ''' </summary>
        Public Mdeg() As Double
        Public Sdeg() As Double

        ''' <summary>
        ''' Sized (6,2) by Init. The HRp_Data reader fills only indexes 0 and 1 of the last
        ''' dimension.
        ''' </summary>
        Public maxMddeg(,) As Double      '列、段(上・下)
        Public maxSddeg(,) As Double      '列、長柱（Cols)
        Public Megex(,,) As Double      '' 実際の主筋本数
        Public Segex(,,) As Double      ''
        Public Gfmeg(,,) As Double      'Gf-Meg　Col,Dan,Cols 20111019
        Public Gfseg(,,) As Double      'Gf-Seg  Col,Dan,row 20111019

        Public Mdse() As Double     'Mds'2014.09.23
        Public Mdsg() As Double     'Mdt maxMdse
        Public Sdsg() As Double     'Sdt maxSdse
        ''' <summary>
        ''' Six groups sized (5,2), read as the 90-line block of HRp_Data.
        ''' </summary>
        Public maxMddsg(,) As Double      '列、段(上・下)
        Public maxSddsg(,) As Double      '列、長柱（Cols)
        Public Msgex(,,) As Double      ''
        Public Ssgex(,,) As Double      ''
        Public Gfmsg(,,) As Double      'Gf-Meg　Col,Dan,Cols 20111019
        Public Gfssg(,,) As Double      'Gf-Seg  Col,Dan,row 20111019
        ''' <summary>
        ''' Integer fields, written with "0" in the Gk layout.
        ''' </summary>
        Public Srms() As Integer        '2014.11.19
        Public Srss() As Integer        '2014.11.19
        Public Mehg() As Double         ' 20111109　外筋横方向の割り増し係数 mm 2014.01.07Mpw1
        Public Sehg() As Double         '  20111109　外筋横方向の割り増し係数 mm 2014.01.07Mpw1'2014.11.26
        Public Mhhg() As Double         ''     2014.11.26 Mpw2
        Public Shhg() As Double         ''     2014.11.26 Mpw2

        Public SRKjm() As Double         '  2014.11.26      
        Public SRKjs() As Double         '  2014.11.26      
        Public STTKm() As Double         '  Mrk2           
        Public STTKs() As Double         '  Mrk2           
        Public SmTKm() As Double  '
        Public SmTKs() As Double         '
        ''' <summary>
        ''' Allocates the arrays with fresh zero-filled storage, discarding previous contents. The
        ''' readers rely on it to size every field they assign.
        ''' </summary>
        Public Sub Init()
            ReDim HKsm(1)
            ReDim HKss(1)
            ReDim JKBh(1)
            ReDim JKTk(1)
            ReDim YKBh(1)
            ReDim TKDan(1)                         '20110510
            ReDim TKDN(1, 2)
            ReDim TKKN(1, 2)
            ReDim m_dS(15, 1)
            ReDim m_dM(15, 1)
            ReDim m_dSe(6)
            ReDim m_dMe(6)

            ReDim ykB(1)                         '
            ReDim Kmx(1)                         '最大主筋径 20111010 
            ReDim Kmn(1)                         '最小主筋径 20111010 
            ReDim cfi(1)                         'Cfi最少値 20111111
            ReDim DKEI(1, 2)
            ReDim DKED(1, 2)
            ReDim CFAI(1, 2)                         'HBm=D-2Cm ' 主筋の間隔
            ReDim ddy(1)                         '帯筋間隔
            ReDim Ass(1)                         'Ss帯筋
            ReDim pww(1)                         'pw
            ReDim dy2(1)                         'dy2
            ReDim SGsc(1)                         'SGSc 20111109
            ReDim kkeg(1)                         '
            ReDim jjeg(1)                         '
            ReDim kksg(1)                         '
            ReDim jjsg(1)                         '
            ReDim Bd(1)                         '割り増し係数　有効せい ' As 側面の主筋の全断面積  As2 20120525
            ReDim Bp(1)                         '割り増し係数 ' PGw 側面複筋の主筋間隔
            ReDim Bn(1)                         '割り増し係数　主筋の配置 
            ReDim kkk1(1)                         '（0）Block位置に於ける片側の筋数 20111223
            ReDim kkk2(1)                         '（0）Block位置に於ける片側の筋数 20111223
            ReDim kkk3(1)                         '（0）Block位置に於ける片側の筋数 20111223
            ReDim wlim(1)                         '（0-1)=0-計算値 1-等間隔の時の内法 20111109
            ReDim pwhg(1, 1)                         '（0）Block位置に於ける片側の筋数 20111226
            ' Each JG entry gets three dn layers, which SetCal_As indexes as 0–2. The arrays
            ' inside dn stay unallocated until SetCal_As grows them.
            ReDim JG(1)

            Dim j As Integer
            For j = 0 To JG.Length - 1
                ReDim JG(j).dn(2)
            Next
            ReDim SGss(1)                         '全引張鉄筋量
            ReDim SGcc(1)                         '全引張鉄筋量
            ReDim Taul(1)                         'Pt+Pw
            ReDim Awws(1)                         'タイバー断面積 20110412
            ReDim Awks(1)                         '帯筋の断面積
            ReDim SGsh(1)                         '引張鉄筋量
            ReDim Sdsk(1)                         '引張鉄筋所要量 2017.11.09
            ReDim Sdck(1)                         '中筋配筋の切替 Safetyの故 2017.11.09

            ReDim Asdn(1)                         '横補強筋Dia
            ReDim Mueg(1)                         'Mu 2017.05.22delete
            ReDim MdMu(1)                         'Mu 2014.09.23
            ReDim Vcdeg(1)                         '円形　楕円による円形 2017.05.22delete
            ReDim Vsdeg(1)                         '円形　楕円による円形
            ReDim Vydeg(1)                         '円形　楕円による円形 2014.10.09
            ReDim VdVyd(1)                         '円形　楕円による円形 2014.10.09
            ReDim Vwdeg(1)                         '円形　楕円による円形 2014.10.09
            ReDim VdVwd(1)                         '円形　楕円による円形 2014.10.09
            ReDim Cjsg(1)                         'Cjsg
            ReDim SGse(1)                         '軽減率
            ReDim dwsg(1)                         'SGw 
            ReDim Vpdsg(1)                         '形状選択スイッチ
            ReDim Vcdsg(1)                         '形状選択スイッチ
            ReDim Sgwds(1)                         '円形
            ReDim Cjkg(1)                         '
            ReDim dwl(1)                         '縦筋間隔
            ReDim Ddd(1)                         'Cc「主筋重心間隔」
            ReDim Cdd(1)                         'Bi  20120724
            ReDim CdClim(1)                         'Cdmin 20120724

            ReDim nnsh(1)                         'having no of steel 20111019
            ReDim nnss(1)                         'having no of steel
            ReDim Sgshhg(1)                         'Cse　 20110509
            ReDim Sgsehg(1)                         '2014.01.10
            ReDim Sgtehg(1)                         '2014.01.10
            ReDim Sgcehg(1)                         '2014.01.10
            ReDim Sgpehg(1)                         '2014.01.29
            ReDim Sgphhg(1)                         '
            ReDim Sgchhg(1)                         '2014.01.10
            ReDim Sgthhg(1)                         '2014.01.10
            ReDim Num(1)                         '外筋段数              2014.10.30
            ReDim kkhg(1)                         '
            ReDim Cchg(1)                         '
            ' 101 columns bound the Num and Nns row counts read from Gk files.
            ReDim Nsh(1, 100)                         '中筋段数 pattern 20111020
            ReDim nmis(1, 100)                         '中筋段数 pattern 20111020
            ReDim nmic(1, 100)                         '中筋段数 pattern 20111020
            ReDim Bc(1)                         '中筋　周長長さ   20120712
            ReDim Njc(1)                         '中筋　非  20120712
            ReDim Njs(1)                         '中筋　所要  20120712
            ReDim Fsrd(1)                         '中筋　
            ReDim hgSgFsrd(1)                         '中筋　 2017.11.09
            ReDim Fcrd(1)                         '中筋　
            ReDim hgSgFcrd(1)                         '中筋　 2017.11.09off
            ReDim Vcdhg(1)                         '中筋主筋 2 20111024
            ReDim Vpdhg(1)                         '中筋主筋 2 20111024
            ReDim Vrdhg(1)                         '中筋主筋 2 20111024
            ReDim Nss(1, 100)                         '中筋段数 pattern 20111020
            ReDim nsis(1, 100)                         '中筋段数 pattern 20111020
            ReDim nsic(1, 100)                         '中筋段数 pattern 20111020
            ReDim Nns(1)                         '内筋段数    
            ReDim Nks(1)                         '内筋　周長長さ   20120712
            ReDim Nkc(1)                         '内筋　非  20120712
            ReDim Vrcdhg(1)                         '内筋主筋 2 20111024
            ReDim hgVrdVrcd(1)                         '内筋主筋 2 20111024
            ReDim Sgwpdhg(1)                         '機器取付等における
            ReDim Sgwrdhg(1)                         '2014.03.25
            ReDim Fwsrd(1)                         '2014.03.23　
            ReDim hgSgFwsrd(1)                         '2014.03.23　

            ReDim Meg(1)                         ' seigen 20110510
            ReDim Seg(1)                         ' seigen
            ReDim Mdeg(1)                         ' seigen
            ReDim Sdeg(1)                         ' seigen

            ReDim maxMddeg(6, 2)                         '列、段(上・下)
            ReDim maxSddeg(6, 2)                         '列、長柱（Cols)
            ReDim Megex(6, 6, 2)                         '' 実際の主筋本数
            ReDim Segex(6, 6, 2)                         ''
            ReDim Gfmeg(6, 6, 2)                         'Gf-Meg　Col,Dan,Cols 20111110
            ReDim Gfseg(6, 6, 2)                         'Gf-Seg  Col,Dan,row 20111110

            ReDim Mdsg(1)                         ' 2014.09.19
            ReDim Sdsg(1)                         ' 2014.09.19
            ReDim Mdse(1)                         ' 2014.09.23

            ReDim maxMddsg(5, 2)                         '列、段(上・下)
            ReDim maxSddsg(5, 2)                         '列、長柱（Cols)
            ReDim Msgex(5, 6, 2)                         '' 実際の主筋本数
            ReDim Ssgex(5, 6, 2)                         ''
            ReDim Gfmsg(5, 6, 2)                         'Gf-Meg　Col,Dan,Cols 20111110
            ReDim Gfssg(5, 6, 2)                         'Gf-Seg  Col,Dan,row 20111110
            ReDim Srms(1)                         ' 2014.11.19
            ReDim Srss(1)                         ' 2014.11.19
            ReDim Mehg(1)                         ' seigen         2014.01.07alf500による 2014.11.26deleted off
            ReDim Sehg(1)                         ' seigen         2014.01.07alf500による 2014.11.26deleted off
            ReDim Mhhg(1)                         '             2014.11.26
            ReDim Shhg(1)                         '             2014.11.26

            ReDim SRKjm(1)                         '      2014.11.26
            ReDim SRKjs(1)                         '      2014.11.26
            ReDim STTKm(1)                         '      2014.11.26
            ReDim STTKs(1)                         '      2014.11.26
            ReDim SmTKm(1)                         'having no of steel
            ReDim SmTKs(1)                         'having no of steel

        End Sub

        '
        '   部材算定(Spot)が複数でも対応 版
        '
        Public Sub SetCal_As()
            ' Builds candidate lists for each k. For every layer it collects TKK entries in the
            ' Khn.sw_min_TK(1)..sw_max_TK(1) range, combines the layers into totals in
            ' JG(k).tkAsum, then sorts those totals in ascending order. Needs Init (for JG) and
            ' TKDan, TKDN, JKBh and m_db set first. Lists grow with ReDim Preserve from index 0,
            ' so a later call writes over the earlier entries.
            Dim j As Integer
            Dim TKp As Double, i As Integer, swp As Double
            Dim buf As Integer
            Dim k As Integer
            '
            Dim ic As Integer
            For k = 0 To 1
                For i = 0 To TKDan(k) - 1
                    j = 0
                    For ic = Khn.sw_min_TK(1) To Khn.sw_max_TK(1)
                        ' The pitch does not depend on ic. The scan adds one candidate per entry
                        ' and stops at the first entry at or above the pitch. Example: m_db = 500,
                        ' JKBh(k) = 50 and TKDN = 5 give 400 / 4 = 100, so entries below 100 are
                        ' added in order until one reaches 100. With TKDN = 1 the Double division
                        ' gives infinity, and no entry stops the scan.
                        TKp = (m_db - 2 * JKBh(k)) / (TKDN(k, i) - 1)   'pitch　符号拾い　   '以前はm_dＢmin'2014.11.16
                        If TKp <= TKK(ic) Then
                            Exit For
                        End If
                        ' Rounding comes after the comparison, so the test uses the unrounded
                        ' pitch while tkC stores the rounded one.
                        TKp = Marume.rnd455(TKp, 0)
                        ReDim Preserve JG(k).dn(i).tkC(j), JG(k).dn(i).tkK(j), JG(k).dn(i).tkA(j)     '20110910
                        JG(k).dn(i).tkC(j) = TKp
                        JG(k).dn(i).tkK(j) = TKK(ic)
                        ' The layer area is the bar count times tkA(ic) for that entry.
                        JG(k).dn(i).tkA(j) = TKDN(k, i) * tkA(ic)
                        j = j + 1

                        ' np changes only when a candidate is added, so a layer whose first entry
                        ' ends the scan keeps its earlier np (0 after Init).
                        JG(k).dn(i).np = j
                    Next
                Next
            Next
            '
            Dim sumA As Double
            For k = 0 To 1
                j = 0
                ' With Khn.sw_Cal_TK set, each layer-0 candidate is combined with each layer-1
                ' candidate and, if present, each layer-2 candidate, giving np0 × np1 × np2
                ' entries. Example: np = (2,3,0) gives 6 totals, each the sum of two layer areas.
                ' Layer 2 is used only when layer 1 has candidates.
                If Khn.sw_Cal_TK <> 0 Then
                    For i = 0 To JG(k).dn(0).np - 1
                        If JG(k).dn(1).np > 0 Then
                            For m = 0 To JG(k).dn(1).np - 1
                                If JG(k).dn(2).np > 0 Then
                                    For n = 0 To JG(k).dn(2).np - 1
                                        sumA = JG(k).dn(0).tkA(i) + JG(k).dn(1).tkA(m) + JG(k).dn(2).tkA(n) '20120327
                                        ReDim Preserve JG(k).tkAsum(j), JG(k).dn(0).tk3(j), JG(k).dn(1).tk3(j), JG(k).dn(2).tk3(j), JG(k).dn(0).tC3(j), JG(k).dn(1).tC3(j), JG(k).dn(2).tC3(j)  '  20110517   20110517
                                        JG(k).tkAsum(j) = sumA
                                        JG(k).dn(0).tk3(j) = JG(k).dn(0).tkK(i)
                                        JG(k).dn(1).tk3(j) = JG(k).dn(1).tkK(m)
                                        JG(k).dn(2).tk3(j) = JG(k).dn(2).tkK(n)
                                        JG(k).dn(0).tC3(j) = JG(k).dn(0).tkC(i)
                                        JG(k).dn(1).tC3(j) = JG(k).dn(1).tkC(m)
                                        JG(k).dn(2).tC3(j) = JG(k).dn(2).tkC(n)
                                        j = j + 1
                                        JG(k).np = j
                                    Next
                                Else
                                    sumA = JG(k).dn(0).tkA(i) + JG(k).dn(1).tkA(m) '上下段応力
                                    ReDim Preserve JG(k).tkAsum(j), JG(k).dn(0).tk3(j), JG(k).dn(1).tk3(j), JG(k).dn(2).tk3(j), JG(k).dn(0).tC3(j), JG(k).dn(1).tC3(j), JG(k).dn(2).tC3(j)
                                    JG(k).tkAsum(j) = sumA
                                    JG(k).dn(0).tk3(j) = JG(k).dn(0).tkK(i)
                                    JG(k).dn(1).tk3(j) = JG(k).dn(1).tkK(m)
                                    JG(k).dn(2).tk3(j) = 0
                                    JG(k).dn(0).tC3(j) = JG(k).dn(0).tkC(i)
                                    JG(k).dn(1).tC3(j) = JG(k).dn(1).tkC(m)
                                    JG(k).dn(2).tC3(j) = 0
                                    j = j + 1
                                    JG(k).np = j
                                End If
                            Next
                        Else
                            sumA = JG(k).dn(0).tkA(i)                               '上下段応力
                            ReDim Preserve JG(k).tkAsum(j), JG(k).dn(0).tk3(j), JG(k).dn(1).tk3(j), JG(k).dn(2).tk3(j), JG(k).dn(0).tC3(j), JG(k).dn(1).tC3(j), JG(k).dn(2).tC3(j)
                            JG(k).tkAsum(j) = sumA
                            JG(k).dn(0).tk3(j) = JG(k).dn(0).tkK(i)
                            JG(k).dn(1).tk3(j) = 0
                            JG(k).dn(2).tk3(j) = 0
                            JG(k).dn(0).tC3(j) = JG(k).dn(0).tkC(i)
                            JG(k).dn(1).tC3(j) = 0
                            JG(k).dn(2).tC3(j) = 0
                            j = j + 1
                            JG(k).np = j
                        End If
                    Next
                Else '上３段以下を従来通りに計算する
                    ' Otherwise candidates are paired by the same index across layers, and the
                    ' loop stops once a used layer runs out. So np = (2,3,0) gives 2 entries, and
                    ' (3,2,2) also gives 2.
                    For i = 0 To JG(k).dn(0).np - 1
                        sumA = JG(k).dn(0).tkA(i)   '20110510
                        If JG(k).dn(1).np > 0 Then
                            If i >= JG(k).dn(1).np Then Exit For
                            sumA = sumA + JG(k).dn(1).tkA(i)     '20110514
                            If JG(k).dn(2).np > 0 Then
                                If i >= JG(k).dn(2).np Then Exit For
                                sumA = sumA + JG(k).dn(2).tkA(i)    '20110512
                                ReDim Preserve JG(k).tkAsum(j), JG(k).dn(0).tk3(j), JG(k).dn(1).tk3(j), JG(k).dn(2).tk3(j), JG(k).dn(0).tC3(j), JG(k).dn(1).tC3(j), JG(k).dn(2).tC3(j)
                                JG(k).tkAsum(j) = sumA
                                JG(k).dn(0).tk3(j) = JG(k).dn(0).tkK(i)
                                JG(k).dn(1).tk3(j) = JG(k).dn(1).tkK(i)
                                JG(k).dn(2).tk3(j) = JG(k).dn(2).tkK(i)
                                JG(k).dn(0).tC3(j) = JG(k).dn(0).tkC(i)
                                JG(k).dn(1).tC3(j) = JG(k).dn(1).tkC(i)
                                JG(k).dn(2).tC3(j) = JG(k).dn(2).tkC(i)
                                j = j + 1
                                JG(k).np = j
                            Else
                                ReDim Preserve JG(k).tkAsum(j), JG(k).dn(0).tk3(j), JG(k).dn(1).tk3(j), JG(k).dn(2).tk3(j), JG(k).dn(0).tC3(j), JG(k).dn(1).tC3(j), JG(k).dn(2).tC3(j)
                                JG(k).tkAsum(j) = sumA
                                JG(k).dn(0).tk3(j) = JG(k).dn(0).tkK(i)
                                JG(k).dn(1).tk3(j) = JG(k).dn(1).tkK(i)
                                JG(k).dn(2).tk3(j) = 0
                                JG(k).dn(0).tC3(j) = JG(k).dn(0).tkC(i)
                                JG(k).dn(1).tC3(j) = JG(k).dn(1).tkC(i)
                                JG(k).dn(2).tC3(j) = 0
                                j = j + 1
                                JG(k).np = j
                            End If
                        Else
                            ReDim Preserve JG(k).tkAsum(j), JG(k).dn(0).tk3(j), JG(k).dn(1).tk3(j), JG(k).dn(2).tk3(j), JG(k).dn(0).tC3(j), JG(k).dn(1).tC3(j), JG(k).dn(2).tC3(j)
                            JG(k).tkAsum(j) = sumA
                            JG(k).dn(0).tk3(j) = JG(k).dn(0).tkK(i)
                            JG(k).dn(1).tk3(j) = 0
                            JG(k).dn(2).tk3(j) = 0
                            JG(k).dn(0).tC3(j) = JG(k).dn(0).tkC(i)
                            JG(k).dn(1).tC3(j) = 0
                            JG(k).dn(2).tC3(j) = 0
                            j = j + 1
                            JG(k).np = j
                        End If
                    Next
                End If
            Next
            '
            'Sort tkAsum　'20110911
            '
            For k = 0 To 1

                ' Bubble sort by tkAsum in ascending order. Each swap also swaps tk3 and tC3 in
                ' all three layers, so every total stays with its sizes and pitches. An np of 0 or
                ' 1 skips the loop.
                For i = JG(k).np - 1 To 1 Step -1
                    buf = i
                    For j = 1 To buf
                        If JG(k).tkAsum(j - 1) > JG(k).tkAsum(j) Then
                            swp = JG(k).tkAsum(j - 1)
                            JG(k).tkAsum(j - 1) = JG(k).tkAsum(j)
                            JG(k).tkAsum(j) = swp
                            For ic = 0 To 2     '20111123
                                swp = JG(k).dn(ic).tk3(j - 1)
                                JG(k).dn(ic).tk3(j - 1) = JG(k).dn(ic).tk3(j)
                                JG(k).dn(ic).tk3(j) = swp
                                swp = JG(k).dn(ic).tC3(j - 1)
                                JG(k).dn(ic).tC3(j - 1) = JG(k).dn(ic).tC3(j)
                                JG(k).dn(ic).tC3(j) = swp
                            Next
                        End If
                    Next
                Next
            Next
        End Sub

        ''' <summary>
        ''' Stores the two distances for index n in ddy and dy2, then returns d² −
        ''' 4·g·h·|Mdeg(n)|·10⁶ / f, with f = 1.7·Fcd(0)·m_db, converted to Integer and clipped at
        ''' 0. Cal_Hr_Shgn_Data divides by ddy(n), so it needs this call or a loaded ddy first.
        ''' </summary>
        Public Function Cal_dy(ByVal n As Integer) As Integer               'Cal Tsh
            Dim cly As Integer, x As Integer
            ' cly is the other index: 1 for n = 0, and 0 for n = 1.
            If n = 0 Then
                cly = 1
            Else
                cly = 0
            End If

            Dim c As Double, d As Double, e As Double, f As Double, h As Double, g As Double
            Dim dy As Double
            c = Math.Abs(Mdeg(n))
            d = m_dh - YKBh(n)
            e = YKBh(cly)

            If n = 1 Then
                d = d - m_dTG
                e = e - m_dTG
            End If
            ddy(n) = d
            dy2(n) = e              '20110110
            f = 1.7 * Khn.Fcd(0) * m_db
            ' g uses Gb(0,0) for a count of four or fewer, and Gb(0,1) above four.
            If Meg(n) <= 4 Then
                g = Khn.Gb(0, 0)
            Else
                g = Khn.Gb(0, 1)
            End If
            ' h by Meg(n): 0, 1 and 4 use Gi(0), 2 uses Gi(3), 3 uses Gi(2), and 5 or any negative
            ' count uses Gi(1). Above 5 no branch matches, h stays 0, and the result is d².
            If Meg(n) = 0 Then
                h = Khn.Gi(0)
            ElseIf Meg(n) = 1 Then
                h = Khn.Gi(0)
            ElseIf Meg(n) = 2 Then
                h = Khn.Gi(3)
            ElseIf Meg(n) = 3 Then
                h = Khn.Gi(2)
            ElseIf Meg(n) = 4 Then
                h = Khn.Gi(0)
            ElseIf Meg(n) <= 5 Then
                h = Khn.Gi(1)
            End If

            ' Example: d = 400 and Mdeg(n) = 0 give dy = 160000, which is returned. A product term
            ' larger than d² makes dy negative, and the result is 0.
            dy = (d * d) - 4 * g * h * c * 1000000 / f


            If dy < 0 Then
                x = 0
            Else
                ' Assigning the Double to the Integer x rounds it, and a value beyond the Integer
                ' range overflows.
                x = dy
            End If
            Return x              '2017.05.24
        End Function

        ''' <summary>
        ''' Derives the values for index n. Ass comes from Cal_As, pww = Ass / m_db / ddy, Bd and Bp
        ''' are each capped at 1.5, and Bn is fixed at 1. It then sets the per-layer pitches in CFAI
        ''' and the extremes Kmx, Kmn and cfi. Needs a nonzero ddy(n), from Cal_dy or a file.
        ''' </summary>
        Public Sub Cal_Hr_Shgn_Data(ByVal n As Integer)
            Dim i As Integer
            Ass(n) = Cal_As(n)                                          '20110207 帯筋を径毎の合計面積にする
            pww(n) = Marume.rnd455(Ass(n) / m_db / ddy(n), 8)            '20110629 Add Pw=帯筋の断面積/日面積 
            ' Example: ddy = 400 gives (100/40)^0.25 ≈ 1.257, while ddy = 100 gives 10^0.25 ≈
            ' 1.778, which is capped to 1.5.
            Bd(n) = Marume.rnd455((100 / (ddy(n) / 10)) ^ 0.25, 3)               '
            If Bd(n) > 1.5 Then Bd(n) = 1.5
            ' Example: pww = 0.004 gives 0.4^(1/3) ≈ 0.737. Bp reaches the 1.5 cap once pww
            ' exceeds 0.03375.
            Bp(n) = Marume.rnd455((100 * pww(n)) ^ (1 / 3), 3)                       '2014.
            If Bp(n) > 1.5 Then Bp(n) = 1.5
            Bn(n) = 1
            '主筋段数が多いとき
            Dim Hbmin As Double = -999
            Dim CFAIx As Double = 999
            Dim cfiMin As Double = 999
            For i = 0 To TKDan(n) - 1

                '軸間隔
                '最小、最大主筋間隔
                CFAI(n, i) = Marume.rnd455((m_db - 2 * JKBh(n)) / (TKDN(n, i) - 1), 0) '20110310
                ' A pitch no larger than DKEI is recorded as 0, which then also becomes cfi.
                ' Example: DKEI = (22, 25) with pitches (100, 20) gives CFAI = (100, 0), Kmx = 25,
                ' Kmn = 22 and cfi = 0.
                If CFAI(n, i) <= DKEI(n, i) Then CFAI(n, i) = 0
                If Hbmin < DKEI(n, i) Then Hbmin = DKEI(n, i)
                If CFAIx > DKEI(n, i) Then CFAIx = DKEI(n, i)
                If cfiMin > CFAI(n, i) Then cfiMin = CFAI(n, i)
            Next
            Kmx(n) = Hbmin      '最大主筋径 20111010 
            Kmn(n) = CFAIx      '最小主筋径 20111010 
            cfi(n) = cfiMin     'Cfi最少値 20111111
        End Sub

        ''' <summary>
        ''' Sums, over the TKDan(n) layers, TKDN(n,j) times π·DKED²/4. Each area passes through
        ''' Marume.rnd455 with 3, or through Marume.Mrm_ykk with 4 when Khn.sw_Cal_As is nonzero.
        ''' Example: one layer of 4 with DKED = 22 gives 4 × 380.13 ≈ 1520.5. Returns 0 when
        ''' TKDan(n) is 0.
        ''' </summary>
        Public Function Cal_As(ByVal n As Integer) As Double                '自由度番号n(0,1)の主筋の全断面積 20110207
            Dim CalAs As Double, j As Integer, x As Double
            CalAs = 0
            For j = 0 To TKDan(n) - 1
                If Khn.sw_Cal_As = 0 Then
                    x = Marume.rnd455(3.14159265358979 * DKED(n, j) ^ 2 / 4, 3)                                 '20111118  OFF-20120426     '20120519 Marume.rnd455(si, 8)   20120725 Marume.rnd455(si, 3)
                Else
                    x = Marume.Mrm_ykk(3.14159265358979 * DKED(n, j) ^ 2 / 4, 4)           '20111118  ON -20120426
                End If
                CalAs = CalAs + TKDN(n, j) * x
            Next
            Return CalAs                               '20110407
        End Function

        ''' <summary>
        ''' Resolves HTK.Kei to its TKK index and computes HTK.Aws = tkA(TKei) × 2 × Cple, passed
        ''' through rnd455 with 1. When Hksw ≠ 0 and Ssw = 0, Aws is multiplied by 1000 / Pich:
        ''' truncated with Int if Ktsw = 0, or kept to three places otherwise. Example: Pich = 150
        ''' gives a factor of 6 or 6.667.
        ''' </summary>
        Public Sub Cal_HTK_As(ByVal Ssw As Integer, ByVal Ktsw As Integer, ByVal Hksw As Integer)
            Dim i As Integer
            If HTK.Kei > 0 Then
                ' Kei must equal a table entry exactly; if Kei is not positive, or no entry
                ' matches, TKei becomes -1 and Kei and Aws become 0.
                For i = 0 To TKK.Length - 1
                    If HTK.Kei = TKK(i) Then Exit For       'Exit ループ
                Next
                ' When the loop finds no match, the counter ends at TKK.Length, which is what this
                ' test detects.
                If i < TKK.Length Then
                    HTK.TKei = i
                Else
                    HTK.TKei = -1
                    HTK.Kei = 0
                    HTK.Aws = 0
                    Exit Sub
                End If
                HTK.Kei = TKK(HTK.TKei)
                ' Ked is set only on the matched path; the reset paths keep its previous value.
                HTK.Ked = Cal_Common_RT.Set_KTK(HTK.Kei)
                HTK.Aws = Marume.rnd455(tkA(HTK.TKei) * 2 * HTK.Cple, 1)       '2014.10.08
                If Hksw <> 0 Then   '2016.09.26 add
                    If Ktsw = 0 Then
                        If Ssw = 0 Then
                            HTK.Aws *= Int(1000 / HTK.Pich)
                        End If
                    Else
                        If Ssw = 0 Then
                            HTK.Aws *= Marume.rnd455(1000 / HTK.Pich, 3)
                        End If
                    End If
                End If
            Else
                HTK.TKei = -1
                HTK.Kei = 0
                HTK.Aws = 0
            End If

        End Sub

        ''' <summary>
        ''' Candidate store for one k: tkAsum holds the combined totals, np their count, and dn the
        ''' three per-layer lists built by SetCal_As.
        ''' </summary>
        Public Structure TKK_List1
            Dim np As Integer
            Dim tkAsum() As Double
            Dim dn() As TKK_List2
            ''' <summary>
            ''' Per-layer lists. tkC (pitch), tkK (TKK entry) and tkA (layer area) are indexed by
            ''' candidate. tk3 and tC3 are indexed by combination, in parallel with tkAsum.
            ''' </summary>
            Structure TKK_List2
                Dim np As Integer
                Dim tkC() As Double
                Dim tkK() As Double
                Dim tkA() As Double
                Dim tk3() As Double
                Dim tC3() As Double
            End Structure

        End Structure
    End Structure

End Module
