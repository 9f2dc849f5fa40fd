' Reads a line-oriented, fixed-column text design file in Shift-JIS into the shared Blgdata
' structure, the Pile array and a few module-level variables, and fills in defaults for settings
' the file does not carry. Parsing is positional: each value comes from an 11-character column of
' a given line (a few fields use 5, 15 or 20 characters), so the sequence of ReadLine calls,
' including the many that only skip header or unused lines, must match the file layout exactly.
' The version number on the first line chooses between alternative layouts in several sections.
' Counts read early, such as the pile counts, Num, HoH/HoT, Np and Ns, decide how many lines later
' sections consume. OpenFileAs_KuiPos reads its own section from the same reader partway through.
' After the last section, Copy_KuiData and Copy_Blgdata run and the dirty flags are cleared.
Partial Module File_IO

    '****************************
    '*   JBK Data File Open       *
    '****************************
    Public Function OpenFileAs_pjr(ByVal OpenFileName As String) As Object
        ' Loads a saved design file into Blgdata, Pile and related module state. Returns 1 when
        ' either pile count is exactly 1, or, after a message, when an exception ends the read
        ' early; otherwise 0. Fields read before a failure keep their new values. Copy_KuiData,
        ' Copy_Blgdata and the dirty-flag reset at the end are then skipped.
        Dim dmy As Integer
        ' LP, I, L and LP2 to LP4 are reused as loop counters across unrelated sections, so a
        ' value left in one of them after a loop should not be relied on in the next section.
        Dim LP, I As Integer
        Dim L, LP2, LP3, LP4 As Integer
        ' Column map for the 15 fields of each CbHr row. It is filled near the end, just before
        ' those rows are read.
        Dim Sw_Dmn(14) As Integer


        ' Visual Basic identifiers ignore case, so the N used as a loop counter in the pile,
        ' DHH/DHT and CbHr sections is this same variable. Between sections it also holds flags
        ' and counts read from the file.
        Dim n As Integer


        ' jsR and ysR carry one value pair from the Snp rows to B(0) and H(0) of the RC members.
        ' ysR is also used briefly as scratch when the Jishin factors are multiplied.
        Dim jsR(1) As Double
        Dim ysR(1) As Double


        Try
            Dim inString As String
            ' The Using block disposes the reader on every way out, including the early Return
            ' inside it and an exception caught below.
            Using inFile As System.IO.StreamReader = New System.IO.StreamReader(OpenFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                'File ver(2007/04/18)
                inString = inFile.ReadLine
                ' CHK_SYS_VER is compared later against 31000, 31004, 31200 and 32101 to choose
                ' between file layouts. Every later section depends on that choice.
                CHK_SYS_VER = Val(inString)
                '構造物諸元
                inString = inFile.ReadLine
                ' The name is the whole line, not a fixed-width column.
                Blgdata.Kihon.G_Name = inString
                inString = inFile.ReadLine
                Blgdata.Kihon.S_Syurui = Val(Mid(inString, 1, 11))
                ' The line after S_Syurui is read and discarded. The next line holds KPtn and the
                ' four Ekn switches.
                inString = inFile.ReadLine
                inString = inFile.ReadLine
                Blgdata.Kihon.KPtn(0) = Val(Mid(inString, 1, 11))
                Blgdata.Kihon.KPtn(1) = Val(Mid(inString, 12, 11))
                ' All four Ekn slots receive the same four columns, so every LP entry ends up
                ' identical.
                For LP = 0 To 3
                    Blgdata.Ekn.sw_EK_Ptn(LP) = Val(Mid(inString, 23, 11))
                    Blgdata.Ekn.sw_EK_Cal(LP) = Val(Mid(inString, 34, 11))
                    Blgdata.Ekn.sw_TK_Ptn(LP) = Val(Mid(inString, 45, 11))
                    Blgdata.Ekn.sw_TK_Crn(LP) = Val(Mid(inString, 56, 11))
                Next LP
                inString = inFile.ReadLine
                Blgdata.Kihon.S_Sekkei = Val(Mid(inString, 1, 11))

                ' Calculation switches that this file format does not store are reset to fixed
                ' defaults, so values from a previously opened file do not carry over.
                Blgdata.Cal.sw_Ne = 0

                Blgdata.Cal.sw_TK_KBR = 0
                Blgdata.Cal.sw_KBR_mx = 0
                Blgdata.Cal.sw_Hr_Dmn = 1
                Blgdata.Cal.sw_EK_Jkj = 0
                Blgdata.Cal.sw_EK_Jkp = 0
                Blgdata.Cal.sw_Hr_GKj = 1
                Blgdata.Cal.sw_EDT_HR = 0

                inString = inFile.ReadLine
                ' A zero in column 1 selects slot 2 of sw_Hr_Cal and any other value selects slot
                ' 0. The loop first clears all four slots, so exactly one slot ends up as 1.
                ' Example: a field of 0 gives sw_Hr_Cal = {0, 0, 1, 0}.
                If Val(Mid(inString, 1, 11)) = 0 Then
                    dmy = 2
                Else
                    dmy = 0
                End If
                For LP = 0 To 3
                    Blgdata.Kihon.sw_Hr_Cal(LP) = 0
                Next LP
                Blgdata.Kihon.sw_Hr_Cal(dmy) = 1

                '--- ﾌｪｰｽﾞⅠ ---（感度）
                inString = inFile.ReadLine
                Blgdata.Kihon.Fck = Val(Mid(inString, 1, 11))
                inString = inFile.ReadLine
                Blgdata.Kihon.Eck = Val(Mid(inString, 1, 11))
                inString = inFile.ReadLine
                Blgdata.Kihon.Ess = Val(Mid(inString, 1, 11))
                Blgdata.Kihon.SGm = Val(Mid(inString, 12, 11))
                inString = inFile.ReadLine
                Blgdata.Kihon.Fyk = Val(Mid(inString, 1, 11))
                inString = inFile.ReadLine
                Blgdata.Kihon.Fuk = Val(Mid(inString, 1, 11))

                '◆感度補正係数（軸力による補正）

                For LP = 0 To 1
                    ' Two lines of three columns each fill GanmaM rows 0 and 1.
                    inString = inFile.ReadLine
                    Blgdata.Gnk.GanmaM(LP, 0) = Val(Mid(inString, 1, 11))
                    Blgdata.Gnk.GanmaM(LP, 1) = Val(Mid(inString, 12, 11))
                    Blgdata.Gnk.GanmaM(LP, 2) = Val(Mid(inString, 23, 11))
                Next LP

                '◆感度補正係数

                For LP = 0 To 9
                    ' Ten lines of four columns fill GanmaF rows 0 to 9. Rows 10 and 11 are not in
                    ' the file and get the fixed values set just after this loop.
                    inString = inFile.ReadLine
                    Blgdata.Gnk.GanmaF(LP, 0) = Val(Mid(inString, 1, 11))
                    Blgdata.Gnk.GanmaF(LP, 1) = Val(Mid(inString, 12, 11))
                    Blgdata.Gnk.GanmaF(LP, 2) = Val(Mid(inString, 23, 11))
                    Blgdata.Gnk.GanmaF(LP, 3) = Val(Mid(inString, 34, 11))
                Next

                For LP = 10 To 11
                    Blgdata.Gnk.GanmaF(LP, 0) = 1
                    Blgdata.Gnk.GanmaF(LP, 1) = 1
                    Blgdata.Gnk.GanmaF(LP, 2) = 0.5
                    Blgdata.Gnk.GanmaF(LP, 3) = 1
                Next

                '◆ｲ形断面形状計数

                For LP = 0 To 1
                    inString = inFile.ReadLine
                    Blgdata.Gnk.GanmaI(LP * 3 + 0) = Val(Mid(inString, 1, 11))
                    Blgdata.Gnk.GanmaI(LP * 3 + 1) = Val(Mid(inString, 12, 11))
                    Blgdata.Gnk.GanmaI(LP * 3 + 2) = Val(Mid(inString, 23, 11))
                Next
                Blgdata.Gnk.GanmaI(6) = 1.2

                For LP = 0 To 1
                    inString = inFile.ReadLine
                    Blgdata.Gnk.GanmaB(LP, 0) = Val(Mid(inString, 1, 11))
                    Blgdata.Gnk.GanmaB(LP, 1) = Val(Mid(inString, 12, 11))
                    Blgdata.Gnk.GanmaB(LP, 2) = Val(Mid(inString, 23, 11))
                    Blgdata.Gnk.GanmaB(LP, 3) = Val(Mid(inString, 34, 11))
                Next LP

                ' Row 2 of GanmaB has no line of its own and is copied from row 0, so this copy
                ' must come after the read loop.
                For LP = 0 To 3
                    Blgdata.Gnk.GanmaB(2, LP) = Blgdata.Gnk.GanmaB(0, LP)
                Next

                inString = inFile.ReadLine
                Blgdata.Gnk.Ganmacl = Val(Mid(inString, 1, 11))
                ' sw_Wlim and the row-0 Wlim pair share one line. Row 1 of Wlim is copied from row
                ' 0 a few statements down.
                inString = inFile.ReadLine
                Blgdata.Gnk.sw_Wlim = Val(Mid(inString, 1, 11))
                Blgdata.Gnk.Wlim(0, 0) = Val(Mid(inString, 12, 11))
                Blgdata.Gnk.Wlim(0, 1) = Val(Mid(inString, 23, 11))

                ' More switches that are not in the file are forced to zero here.
                Blgdata.Gnk.sw_SelKBR = 0

                Blgdata.Gnk.sw_FB_osd = 0

                Blgdata.Gnk.k2_mrm = 0
                Blgdata.Gnk.k3_mrm = 0

                For LP = 0 To 1
                    Blgdata.Gnk.Wlim(1, LP) = Blgdata.Gnk.Wlim(0, LP)
                Next

                inString = inFile.ReadLine
                Blgdata.Gnk.EpF(0) = Val(Mid(inString, 1, 11))
                Blgdata.Gnk.EpF(1) = Val(Mid(inString, 12, 11))

                '(ver3.1.0)
                inString = inFile.ReadLine
                ' The line read just above feeds both Cal_Tg here and Clim, C0, Dk and D0 further
                ' down, from columns 12, 23, 34 and 45. No ReadLine may be inserted in between, or
                ' those four fields would come from the wrong line.
                For LP = 0 To 4
                    Blgdata.Gnk.Cal_Tg(LP, 0) = 0
                    ' All five Cal_Tg rows get the same column-1 value in slot 1 and zero in slot
                    ' 0.
                    Blgdata.Gnk.Cal_Tg(LP, 1) = Val(Mid(inString, 1, 11))


                Next
                Blgdata.Gnk.SW_CAL = 0


                ' W_C, W_B, Ganmacb, Betae, Ganmae, Cb_C and Cb_Ck have no place in the file, so
                ' they start from these defaults on every load.
                For LP = 0 To 1
                    Blgdata.Gnk.W_C(LP) = 50
                    Blgdata.Gnk.W_B(LP) = Blgdata.Gnk.W_C(LP)
                Next
                For LP = 0 To 1
                    Blgdata.Gnk.Ganmacb(LP) = 1
                    Blgdata.Gnk.Betae(LP) = 1
                    Blgdata.Gnk.Ganmae(LP) = 1
                    Blgdata.Gnk.Cb_C(LP) = 0
                Next LP

                For LP = 0 To Blgdata.Gnk.Cb_Ck.Length - 1
                    Blgdata.Gnk.Cb_Ck(LP) = 0
                Next LP

                ' Each of these pairs has a single stored value, which is duplicated into index 1.
                Blgdata.Gnk.Clim(0) = Val(Mid(inString, 12, 11))
                Blgdata.Gnk.Clim(1) = Blgdata.Gnk.Clim(0)

                Blgdata.Gnk.C0(0) = Val(Mid(inString, 23, 11))
                Blgdata.Gnk.C0(1) = Blgdata.Gnk.C0(0)

                Blgdata.Gnk.Dk(0) = Val(Mid(inString, 34, 11))
                Blgdata.Gnk.Dk(1) = Blgdata.Gnk.Dk(0)

                Blgdata.Gnk.D0(0) = Val(Mid(inString, 45, 11))
                Blgdata.Gnk.D0(1) = Blgdata.Gnk.D0(0)

                inString = inFile.ReadLine

                ' Every sw_Cmve entry takes the same column-1 value.
                For LP = 0 To Blgdata.Gnk.sw_Cmve.Length - 1
                    Blgdata.Gnk.sw_Cmve(LP) = Val(Mid(inString, 1, 11))
                Next LP

                ' SumKm uses 20-character fields starting at columns 12 and 32, unlike the
                ' 11-character fields elsewhere. The flag for Cal_Hg starts at column 63.
                Blgdata.Gnk.SumKm(0) = Val(Mid(inString, 12, 20))
                Blgdata.Gnk.SumKm(1) = Val(Mid(inString, 32, 20))
                n = Val(Mid(inString, 63, 11))
                ' The flag is inverted. A 0 in the file sets Cal_Hg to 1 in all ten cells, and any
                ' nonzero value sets them to 0. Example: a stored 3 makes every Cal_Hg cell 0.
                If n = 0 Then
                    n = 1
                Else
                    n = 0
                End If
                For LP = 0 To 4
                    For I = 0 To 1
                        Blgdata.Gnk.Cal_Hg(LP, I) = n
                    Next
                Next LP
                ' Cal_Eg and Cal_Sg are fixed defaults. Row 0 differs from rows 1 to 4 only in
                ' Cal_Eg(0, 2) = 0, and column 0 of Cal_Sg is not touched here.
                Blgdata.Gnk.Cal_Eg(0, 0) = 1
                Blgdata.Gnk.Cal_Eg(0, 1) = 1
                Blgdata.Gnk.Cal_Eg(0, 2) = 0

                Blgdata.Gnk.Cal_Sg(0, 1) = 1
                Blgdata.Gnk.Cal_Sg(0, 2) = 1

                For LP = 1 To 4
                    Blgdata.Gnk.Cal_Eg(LP, 0) = 1
                    Blgdata.Gnk.Cal_Eg(LP, 1) = 1
                    Blgdata.Gnk.Cal_Eg(LP, 2) = 1

                    Blgdata.Gnk.Cal_Sg(LP, 1) = 1
                    Blgdata.Gnk.Cal_Sg(LP, 2) = 1
                Next 'LP
                ''Ver3.10

                '--- ﾌｪｰｽﾞⅠ ---（最小限度の設計図寸法入力）
                inString = inFile.ReadLine
                ' The section header plus six more lines are consumed without storing anything.
                ' Only the number of lines read matters here, to keep later reads aligned.
                For LP = 0 To 5
                    inString = inFile.ReadLine
                Next 'LP
                '--- ﾌｪｰｽﾞⅡ ---（JBKの構造寸法入力[L,Bo/B,Bu/b,Hc/H])
                inString = inFile.ReadLine
                ' The ReadLine before this one drops the section header. Each following line holds
                ' one dimension in column 1.
                inString = inFile.ReadLine
                Blgdata.Kihon.B_Length = Val(Mid(inString, 1, 11))
                inString = inFile.ReadLine
                Blgdata.Kihon.B_Width = Val(Mid(inString, 1, 11))
                inString = inFile.ReadLine
                Blgdata.Kihon.Jobu_Up = Val(Mid(inString, 1, 11))
                inString = inFile.ReadLine
                Blgdata.Kihon.Jobu_Dw = Val(Mid(inString, 1, 11))
                '◆前面地中梁の幅
                inString = inFile.ReadLine
                Blgdata.Kihon.W_Width = Val(Mid(inString, 1, 11))
                '◆水平震度の考慮
                inString = inFile.ReadLine
                Blgdata.Kihon.W_Cnd = Val(Mid(inString, 1, 11))
                Blgdata.Kihon.W_WKj = Val(Mid(inString, 12, 11))
                '◆構造形式

                Blgdata.Kihon.S_Choi = 0

                inString = inFile.ReadLine
                Blgdata.Kihon.W_JA(0) = Val(Mid(inString, 1, 11))
                inString = inFile.ReadLine
                Blgdata.Kihon.W_JA(1) = Val(Mid(inString, 1, 11))
                ''   水深H5より入力（2001/05/21追加)
                Blgdata.Kihon.Suishin_HK = 0

                inString = inFile.ReadLine
                Blgdata.Kihon.F_Suishin = Val(Mid(inString, 1, 11))
                inString = inFile.ReadLine
                Blgdata.Kihon.B_Suishin = Val(Mid(inString, 1, 11))

                '-----------------------------------------------------
                inString = inFile.ReadLine
                Blgdata.Kihon.KobaiPos(0) = Val(Mid(inString, 1, 11))
                inString = inFile.ReadLine
                Blgdata.Kihon.KobaiPos(1) = Val(Mid(inString, 1, 11))
                inString = inFile.ReadLine
                ' Column 12 picks one of three TBC/GKC presets and applies it to all four entries:
                ' 0 gives TBC = 2 and GKC = 3, 1 gives 0 and 0, and 2 gives 1 and 1. Any other
                ' value leaves TBC and GKC as they were before this call.
                If Val(Mid(inString, 12, 11)) = 0 Then
                    For LP = 0 To 3
                        Blgdata.JBK.TBC(LP) = 2
                        Blgdata.JBK.GKC(LP) = 3
                    Next

                ElseIf Val(Mid(inString, 12, 11)) = 1 Then

                    For LP = 0 To 3
                        Blgdata.JBK.TBC(LP) = 0
                        Blgdata.JBK.GKC(LP) = 0
                    Next

                ElseIf Val(Mid(inString, 12, 11)) = 2 Then

                    For LP = 0 To 3
                        Blgdata.JBK.TBC(LP) = 1
                        Blgdata.JBK.GKC(LP) = 1
                    Next

                End If
                ' Bn_Atsu and all four Bn_Atsu_T come from this same line. Every Bn_Atsu_T entry
                ' gets column 34, and column 45 is not read.
                Blgdata.JBK.Bn_Atsu = Val(Mid(inString, 23, 11))
                For LP = 0 To 3
                    Blgdata.JBK.Bn_Atsu_T(LP) = Val(Mid(inString, 34, 11))
                Next 'LP
                Blgdata.JBK.sw_FSPN = Val(Mid(inString, 56, 11))

                '◆杭本数

                inString = inFile.ReadLine
                ' In the Pile loops below, KuiCount(0) bounds the pile index and KuiCount(1)
                ' bounds the KRow index. Both loops start at 1.
                Blgdata.Kihon.KuiCount(0) = Val(Mid(inString, 1, 11))
                inString = inFile.ReadLine
                Blgdata.Kihon.KuiCount(1) = Val(Mid(inString, 1, 11))

                ' The test uses Or, so the load stops if either count is exactly 1. The reader is
                ' closed here and then disposed again when the Return leaves the Using block.
                If Blgdata.Kihon.KuiCount(0) = 1 Or Blgdata.Kihon.KuiCount(1) = 1 Then
                    Call AS_MSG("本システムは杭が１本のデータには対応しておりません", MsgBoxStyle.Critical, "データエラー", Nothing)
                    inFile.Close()
                    Return 1
                End If


                ' The open reader is passed in, so that call consumes its section from the current
                ' position. The reads below resume wherever it stops.
                OpenFileAs_KuiPos(inFile, 1)
                '-----------------------------------------------------------------------------
                ''RC柱・妻壁の設計
                inString = inFile.ReadLine
                ' Keta is read from the file, while the two switches beside it are reset to 0.
                Blgdata.Cal.Keta = Val(Mid(inString, 1, 11))
                Blgdata.Cal.sw_Keta_TKK = 0
                Blgdata.Cal.sw_Cal_As = 0

                ' This line gives HoH to both indices and gives Num(2) and Num(3) from column 34.
                ' The HoT line two lines later gives Num(0) and Num(1). As a result, RC(0) and
                ' RC(1) are sized from the HoT line, and RC(2) and RC(3) from the HoH line.
                inString = inFile.ReadLine
                For LP = 0 To 1

                    Blgdata.Kihon.HoH(LP) = Val(Mid(inString, 1, 11))
                    Blgdata.Num(LP + 2) = Val(Mid(inString, 34, 11))

                Next

                ' A line between the HoH and HoT lines is skipped.
                inString = inFile.ReadLine

                inString = inFile.ReadLine
                For LP = 0 To 1
                    Blgdata.Kihon.HoT(LP) = Val(Mid(inString, 1, 11))
                    Blgdata.Num(LP) = Val(Mid(inString, 34, 11))
                Next


                ' Only members with a positive count are sized, using Init_Hr(count, 3*count - 1).
                ' Example: Num(2) = 4 gives Init_Hr(4, 11).
                For LP = 0 To 3
                    If Blgdata.Num(LP) > 0 Then
                        Blgdata.JBK.RC(LP).Init_Hr(Blgdata.Num(LP), (Blgdata.Num(LP) * 3) - 1)
                    End If
                Next LP

                '電気防食率（中仕切り工,妻仕切壁
                inString = inFile.ReadLine
                ' The ReadLine before this one drops a header. Each of the next three lines gives
                ' a single value that is written to both indices of its array.
                inString = inFile.ReadLine
                For LP = 0 To 1
                    Blgdata.KuiSun.Denki_Ritsu(LP) = Val(Mid(inString, 1, 11))
                Next
                '杭は太陽ｾﾒﾝﾄ使用
                '0:T,H1-2 1:H3-4
                inString = inFile.ReadLine
                For LP = 0 To 1
                    Blgdata.KuiSun.Taiyo_Nensu(LP) = Val(Mid(inString, 1, 11))
                Next LP
                '電気防食年数
                '0:T,H1-2 1:H3-4
                inString = inFile.ReadLine
                For LP = 0 To 1
                    Blgdata.KuiSun.Denki_Nensu(LP) = Val(Mid(inString, 1, 11))
                Next
                '（柱の高さ）杭頭上～幅員上面
                ' 0:T,H1-2 1:H3-4
                inString = inFile.ReadLine
                ' For each pile row I, two lines are read and the second gives Np, which is
                ' written into Fsk(1) of every pile in that row. The loop below takes its count
                ' from Pile(1), which works because all piles in the row were just given the same
                ' Np.
                For I = 1 To Blgdata.Kihon.KuiCount(1)
                    inString = inFile.ReadLine
                    inString = inFile.ReadLine
                    For LP = 1 To Blgdata.Kihon.KuiCount(0)
                        n = 1
                        Pile(LP).KRow(I).Fsk(n).Np = Val(Mid(inString, 1, 11))
                    Next LP
                    For n = 0 To Pile(1).KRow(I).Fsk(1).Np - 1
                        ' Each of the Np lines is shared: its four columns are copied to every
                        ' pile LP in row I. Example: KuiCount(0) = 3 and Np = 2 read two lines and
                        ' write six entries of each field.
                        inString = inFile.ReadLine
                        For LP = 1 To Blgdata.Kihon.KuiCount(0)
                            Pile(LP).KRow(I).Fsk(1).LvHe(n) = Val(Mid(inString, 1, 11))
                            Pile(LP).KRow(I).Fsk(1).DVal(n) = Val(Mid(inString, 12, 11))
                            Pile(LP).KRow(I).Fsk(1).Bosk(n) = Val(Mid(inString, 23, 11))
                            Pile(LP).KRow(I).Fsk(1).LvSW(n) = Val(Mid(inString, 34, 11))
                        Next LP
                    Next n

                Next

                inString = inFile.ReadLine
                Blgdata.Kihon.Bunbo = Val(Mid(inString, 1, 11))

                inString = inFile.ReadLine
                ' The mode flag decides what follows: one value when the flag is 0, or three
                ' factors otherwise.
                n = Val(Mid(inString, 1, 11))
                ''マニュアル入力(5 : 水深 H5）
                If n = 0 Then
                    ' Flag 0: one line, whose column-1 value goes to both Jishin_HH and Jishin_HT
                    ' for both indices.
                    inString = inFile.ReadLine
                    For LP = 0 To 1
                        Blgdata.Kihon.Jishin_HH(LP) = Val(Mid(inString, 1, 11))
                        Blgdata.Kihon.Jishin_HT(LP) = Val(Mid(inString, 1, 11))
                    Next
                Else
                    ' Nonzero flag: three lines are read and their column-1 values multiplied,
                    ' then rnd455(product, 3) is stored in all four Jishin entries. Example: 0.2,
                    ' 1.0 and 0.5 give a product of 0.1.
                    ysR(0) = 1
                    For LP = 0 To 2
                        inString = inFile.ReadLine
                        ysR(1) = Val(Mid(inString, 1, 11))
                        ysR(0) *= ysR(1)
                    Next 'LP
                    For LP = 0 To 1
                        Blgdata.Kihon.Jishin_HH(LP) = rnd455(ysR(0), 3)
                        Blgdata.Kihon.Jishin_HT(LP) = rnd455(ysR(0), 3)
                    Next
                End If
                ' One line after the Jishin values is discarded.
                inString = inFile.ReadLine

                inString = inFile.ReadLine
                Blgdata.JBK.Jiju = Val(Mid(inString, 1, 11))
                inString = inFile.ReadLine
                Blgdata.JBK.HosoAtsu = Val(Mid(inString, 1, 11))
                Blgdata.JBK.HosoJiju = Val(Mid(inString, 12, 11))
                '-----------------------------------------------------
                inString = inFile.ReadLine
                ' Column 12 sets all four SH_Ptn flags to the same value. These flags decide below
                ' whether b and c are taken from the first and last dmb rows.
                n = Val(Mid(inString, 12, 11))
                Blgdata.JBK.Snp(0).SH_Ptn(0) = n
                Blgdata.JBK.Snp(0).SH_Ptn(1) = n
                Blgdata.JBK.Snp(1).SH_Ptn(0) = n
                Blgdata.JBK.Snp(1).SH_Ptn(1) = n

                ' TBKj of RC(0) and RC(2) is cleared on load rather than read.
                Blgdata.JBK.RC(0).TBKj(0) = 0
                Blgdata.JBK.RC(0).TBKj(1) = 0
                Blgdata.JBK.RC(2).TBKj(0) = 0
                Blgdata.JBK.RC(2).TBKj(1) = 0

                ' Snp(0) reads Num(0) rows and Snp(1) reads Num(2) rows, through the index LP * 2,
                ' matching the HoT and HoH lines read earlier.
                For LP = 0 To 1


                    With Blgdata.JBK.Snp(LP)
                        For I = 0 To Blgdata.Num(LP * 2) - 1
                            inString = inFile.ReadLine
                            .a(I) = Val(Mid(inString, 1, 11))
                            .dmb(I) = Val(Mid(inString, 12, 11))
                            Blgdata.JBK.RC(LP * 2).KTKj(I) = 0
                            ' For Snp(0), the a and dmb values of the row whose index equals
                            ' HoT(0) are saved in jsR(1) and ysR(1). For Snp(1), the row at HoH(0)
                            ' goes to jsR(0) and ysR(0). If no row matches, the earlier contents
                            ' of jsR and ysR remain.
                            If LP = 0 Then
                                If I = Blgdata.Kihon.HoT(0) Then
                                    jsR(1) = Val(Mid(inString, 1, 11))
                                    ysR(1) = Val(Mid(inString, 12, 11))
                                End If
                            Else
                                If I = Blgdata.Kihon.HoH(0) Then
                                    jsR(0) = Val(Mid(inString, 1, 11))
                                    ysR(0) = Val(Mid(inString, 12, 11))
                                End If
                            End If
                        Next 'I
                        ' After the rows, one line holds b, c, d and f. e and g are copies of d
                        ' and f.
                        inString = inFile.ReadLine
                        .b = Val(Mid(inString, 1, 11))
                        .c = Val(Mid(inString, 12, 11))
                        .d = Val(Mid(inString, 23, 11))
                        .f = Val(Mid(inString, 34, 11))
                        .e = .d
                        .g = .f
                        ' When SH_Ptn is 1, b becomes the first row's dmb and c the last row's
                        ' dmb. Example: Num(0) = 3 gives c = dmb(2) for Snp(0).
                        If .SH_Ptn(0) = 1 Then .b = .dmb(0)
                        If .SH_Ptn(1) = 1 Then .c = .dmb(Blgdata.Num(LP * 2) - 1)
                    End With ' Blgdata.JBK.Snp(LP)
                Next

                '  LによるB寸法指定(仮設定)
                length = Blgdata.Kihon.B_Length
                ' length, BWidth and W_Wide are module-level copies of the main dimensions just
                ' loaded.
                BWidth = Blgdata.Kihon.B_Width
                W_Wide = Blgdata.Kihon.W_Width

                '--------------------------------------------------------------------------------------------------------------------
                Call Set_Shoban_Data_Nbu(Blgdata.JBK.sw_FSPN, Blgdata.JBK.Bn_Atsu, 1)
                ' Tb1_HH12 gets Bn_Atsu_T indices 2 and 3 with TBC 0 and 1, while Tb2_HT12 gets
                ' indices 0 and 1 with TBC 2 and 3. All four Bn_Atsu_T values were set equal
                ' above, so only the TBC pairing differs between the calls.
                Call Set_Shoban_Data_Tb1_HH12(Blgdata.JBK.sw_FSPN, Blgdata.JBK.Bn_Atsu_T(2), Blgdata.JBK.Bn_Atsu_T(3), Blgdata.JBK.TBC(0), _
                    Blgdata.JBK.TBC(1))
                Call Set_Shoban_Data_Tb2_HT12(Blgdata.JBK.sw_FSPN, Blgdata.JBK.Bn_Atsu_T(0), Blgdata.JBK.Bn_Atsu_T(1), Blgdata.JBK.TBC(2), _
                    Blgdata.JBK.TBC(3))
                Call Set_Shoban_Data_Gkk_GK1234(Blgdata.JBK.sw_FSPN, Blgdata.JBK.Bn_Atsu_T(0), Blgdata.JBK.Bn_Atsu_T(1), _
                    Blgdata.JBK.Bn_Atsu_T(2), Blgdata.JBK.Bn_Atsu_T(3), Blgdata.JBK.GKC(0), Blgdata.JBK.GKC(1), Blgdata.JBK.GKC(2), _
                    Blgdata.JBK.GKC(3))

                ' The form frmM_JbkFlr is updated during the load: Set_SBD_FB_Data runs for 1 and
                ' then 0, and both combo boxes are emptied.
                frmM_JbkFlr.Set_SBD_FB_Data(1)
                frmM_JbkFlr.Set_SBD_FB_Data(0)
                frmM_JbkFlr.Cmb_gm0200.Items.Clear()
                frmM_JbkFlr.Cmb_gm0201.Items.Clear()


                '------------------------------------------------------------

                Dim YKkb(,) As Double
                ' YKkb and Pich are temporary buffers. They are read once and then spread to every
                ' FBn, tHH, tHT and FBgk entry below.
                Dim Pich(,,) As Double
                YKkb = New Double(1, 1) {}
                Pich = New Double(1, 1, 1) {}

                Dim tmp_day As Integer
                Dim tmp_Btka, tmp_Eta As Double
                Dim As_array(1) As Integer
                Dim Hgk As Integer

                ' The section header is dropped. Two YKkb lines follow, then two Pich lines.
                inString = inFile.ReadLine
                For LP = 0 To 1
                    inString = inFile.ReadLine
                    YKkb(LP, 0) = Val(Mid(inString, 1, 11))
                    YKkb(LP, 1) = Val(Mid(inString, 12, 11))
                Next

                For LP = 0 To 1
                    inString = inFile.ReadLine
                    ' The first index of Pich is the column pair (0 for columns 1 and 12, 1 for
                    ' columns 23 and 34), the second is the line, and the third is the position
                    ' within the pair.
                    Pich(0, LP, 0) = Val(Mid(inString, 1, 11))
                    Pich(0, LP, 1) = Val(Mid(inString, 12, 11))
                    Pich(1, LP, 0) = Val(Mid(inString, 23, 11))
                    Pich(1, LP, 1) = Val(Mid(inString, 34, 11))
                Next LP
                ' For files of version 31000 or lower, the second column pair is replaced by the
                ' first, so both pairs end up equal.
                If CHK_SYS_VER <= 31000 Then
                    Pich(1, 0, 0) = Pich(0, 0, 0)
                    Pich(1, 0, 1) = Pich(0, 0, 1)
                    Pich(1, 1, 0) = Pich(0, 1, 0)
                    Pich(1, 1, 1) = Pich(0, 1, 1)

                End If

                inString = inFile.ReadLine
                tmp_day = Val(Mid(inString, 1, 11))
                tmp_Btka = Val(Mid(inString, 12, 11))
                tmp_Eta = Val(Mid(inString, 23, 11))
                As_array(0) = 0
                As_array(1) = 1
                ' Hgk stays 0, so every sw_TKs below is set to 0. Every psw is set to 1.
                Hgk = 0
                ' The loop bounds np_FBn, np_FBt and np_FBgk are taken from Blgdata.JBK as they
                ' stand after the Set_Shoban_Data calls above. This function does not assign them
                ' itself.
                For LP = 0 To Blgdata.JBK.np_FBn(0) - 1
                    For I = 0 To Blgdata.JBK.np_FBn(1) - 1
                        Blgdata.JBK.HSp(LP).FBn(I).Eta = tmp_Eta
                        Blgdata.JBK.HSp(LP).FBn(I).Hhk = tmp_Btka
                        Blgdata.JBK.HSp(LP).FBn(I).sw_H13 = tmp_day
                        Blgdata.JBK.HSp(LP).FBn(I).sw_TKs = Hgk
                        Blgdata.JBK.HSp(LP).FBn(I).psw = 1
                        For LP2 = 0 To 1
                            For LP3 = 0 To 1
                                For LP4 = 0 To 1
                                    ' The index order is rotated on the way in: the destination
                                    ' cell (LP2, LP3, LP4) takes Pich(LP4, LP2, LP3), so the
                                    ' column pair becomes the last index. Example: destination
                                    ' Pich(1, 0, 1) is the second line's column-23 value. YKkb
                                    ' ignores LP4, so both of its slices get the same pair.
                                    Blgdata.JBK.HSp(LP).FBn(I).Pich(LP2, LP3, LP4) = Pich(LP4, LP2, LP3)
                                    Blgdata.JBK.HSp(LP).FBn(I).YKkb(LP2, LP3, LP4) = YKkb(LP2, LP3)
                                Next LP4
                            Next LP3
                        Next LP2
                    Next '.IN
                Next '.LP
                ' tHH(LP) uses np_FBt(0) entries and tHT(LP) uses np_FBt(1), for both LP. Each
                ' entry gets the same values and the same index rotation as above.
                For LP = 0 To 1
                    For I = 0 To Blgdata.JBK.np_FBt(0) - 1
                        Blgdata.JBK.tHH(LP).FBn(I).Eta = tmp_Eta
                        Blgdata.JBK.tHH(LP).FBn(I).Hhk = tmp_Btka
                        Blgdata.JBK.tHH(LP).FBn(I).sw_H13 = tmp_day
                        Blgdata.JBK.tHH(LP).FBn(I).sw_TKs = Hgk
                        Blgdata.JBK.tHH(LP).FBn(I).psw = 1
                        For LP2 = 0 To 1
                            For LP3 = 0 To 1
                                For LP4 = 0 To 1
                                    Blgdata.JBK.tHH(LP).FBn(I).Pich(LP2, LP3, LP4) = Pich(LP4, LP2, LP3)
                                    Blgdata.JBK.tHH(LP).FBn(I).YKkb(LP2, LP3, LP4) = YKkb(LP2, LP3)
                                Next LP4
                            Next LP3
                        Next LP2
                    Next '.IN
                    For I = 0 To Blgdata.JBK.np_FBt(1) - 1
                        Blgdata.JBK.tHT(LP).FBn(I).Eta = tmp_Eta
                        Blgdata.JBK.tHT(LP).FBn(I).Hhk = tmp_Btka

                        Blgdata.JBK.tHT(LP).FBn(I).sw_H13 = tmp_day
                        Blgdata.JBK.tHT(LP).FBn(I).sw_TKs = Hgk
                        Blgdata.JBK.tHT(LP).FBn(I).psw = 1
                        For LP2 = 0 To 1
                            For LP3 = 0 To 1
                                For LP4 = 0 To 1
                                    Blgdata.JBK.tHT(LP).FBn(I).Pich(LP2, LP3, LP4) = Pich(LP4, LP2, LP3)
                                    Blgdata.JBK.tHT(LP).FBn(I).YKkb(LP2, LP3, LP4) = YKkb(LP2, LP3)
                                Next LP4
                            Next LP3
                        Next LP2

                    Next '.IN
                Next '.LP
                ' FBgk is a flat list of np_FBgk entries that receives the same values and
                ' rotation.
                For LP = 0 To Blgdata.JBK.np_FBgk - 1
                    Blgdata.JBK.FBgk(LP).Eta = tmp_Eta
                    Blgdata.JBK.FBgk(LP).Hhk = tmp_Btka
                    Blgdata.JBK.FBgk(LP).sw_H13 = tmp_day
                    Blgdata.JBK.FBgk(LP).sw_TKs = Hgk
                    Blgdata.JBK.FBgk(LP).psw = 1
                    For LP2 = 0 To 1
                        For LP3 = 0 To 1
                            For LP4 = 0 To 1
                                Blgdata.JBK.FBgk(LP).Pich(LP2, LP3, LP4) = Pich(LP4, LP2, LP3)
                                Blgdata.JBK.FBgk(LP).YKkb(LP2, LP3, LP4) = YKkb(LP2, LP3)
                            Next LP4
                        Next LP3
                    Next LP2
                Next
                ''DHHo(TKにのみ),HH2,HT1〜3間隔(RC,SC,CS)
                inString = inFile.ReadLine
                Dim nd_array(1) As Integer
                Dim Sw_Dmn2(1, 2) As Integer
                Dim Y1d_array(1) As Double
                Dim Y2d_array(1) As Double
                Dim Hej_Sw As Integer
                Dim Tmp_hej(1) As Integer
                Dim Tmp_Rad(1) As Double
                Dim Tmp_Ken(1) As Double
                Dim Tmp_Atsu(1) As Double
                Dim JS As Integer
                ' Two blocks follow, the first for LP = 1 (RC(2) and RC(3)) and the second for LP
                ' = 0 (RC(0) and RC(1)). Reversing the order would attach each block to the wrong
                ' members.
                For JS = 0 To 1
                    If JS = 0 Then
                        LP = 1
                    Else
                        LP = 0
                    End If
                    ' The first line of each block is discarded. The second holds the two counts
                    ' nd_array(0) and nd_array(1) in columns 1 and 12.
                    inString = inFile.ReadLine
                    inString = inFile.ReadLine
                    For I = 0 To 1
                        nd_array(I) = Val(Mid(inString, 1 + I * 11, 11))
                    Next
                    For I = 0 To 1
                        ' Each side then has its own count of single-value lines, and side 0 is
                        ' read first.
                        For LP2 = 0 To nd_array(I) - 1
                            inString = inFile.ReadLine
                            Sw_Dmn2(I, LP2) = Val(Mid(inString, 1, 11))
                        Next
                    Next

                    inString = inFile.ReadLine
                    For I = 0 To 1
                        Y1d_array(I) = Val(Mid(inString, 1 + I * 11, 11))
                    Next

                    inString = inFile.ReadLine
                    For I = 0 To 1
                        Y2d_array(I) = Val(Mid(inString, 1 + I * 11, 11))
                    Next

                    For I = 0 To 1
                        inString = inFile.ReadLine
                        Tmp_hej(I) = Val(Mid(inString, 1, 11))
                        Tmp_Rad(I) = Val(Mid(inString, 12, 11))
                        Tmp_Ken(I) = Val(Mid(inString, 23, 11))
                        Tmp_Atsu(I) = Val(Mid(inString, 34, 11))
                    Next
                    ' All lines of the block are read above regardless of the counts, so a zero
                    ' Num(LP * 2) skips the storing but keeps the reader aligned. When the count
                    ' is positive, both members LP*2 and LP*2+1 are filled, each sized by its own
                    ' Num.
                    If Blgdata.Num(LP * 2) > 0 Then
                        For I = 0 To 1
                            Blgdata.JBK.RC(LP * 2 + I).np = 1
                            Blgdata.JBK.RC(LP * 2 + I).L(0) = 0
                            ' B(0) and H(0) take the pair saved from the Snp rows. For LP = 1 that
                            ' pair is jsR(1)/ysR(1), which came from Snp(0) at row HoT(0).
                            Blgdata.JBK.RC(LP * 2 + I).B(0) = jsR(LP)
                            Blgdata.JBK.RC(LP * 2 + I).H(0) = ysR(LP)
                            Blgdata.JBK.RC(LP * 2 + I).sw_TKK = 0
                            Blgdata.JBK.RC(LP * 2 + I).sw_J_Cal = 0
                            Blgdata.JBK.RC(LP * 2 + I).ShBAtsu = Blgdata.JBK.Bn_Atsu
                            Blgdata.JBK.RC(LP * 2 + I).ykk_Tgn = 0
                            ' Hr entries 0 to 2*Num - 2 are filled, within the 3*Num - 1 upper
                            ' bound given to Init_Hr. Example: Num = 4 fills entries 0 to 6.
                            For LP2 = 0 To Blgdata.Num(LP * 2 + I) * 2 - 2
                                For LP3 = 0 To 1
                                    Blgdata.JBK.RC(LP * 2 + I).Hr(LP2).TKDan(LP3) = nd_array(LP3)
                                    Blgdata.JBK.RC(LP * 2 + I).Hr(LP2).jkBh(LP3) = Y1d_array(LP3)
                                    Blgdata.JBK.RC(LP * 2 + I).Hr(LP2).jkTK(LP3) = Y1d_array(LP3)
                                    Blgdata.JBK.RC(LP * 2 + I).Hr(LP2).ykBh(LP3) = Y2d_array(LP3)
                                    Blgdata.JBK.RC(LP * 2 + I).Hr(LP2).HKsm(LP3) = 1
                                    Blgdata.JBK.RC(LP * 2 + I).Hr(LP2).HKss(LP3) = 1
                                    Blgdata.JBK.RC(LP * 2 + I).Hr(LP2).Stn_Pos = 0
                                    Blgdata.JBK.RC(LP * 2 + I).Hr(LP2).TGKs_bz = 1
                                    For n = 0 To nd_array(LP3) - 1
                                        Blgdata.JBK.RC(LP * 2 + I).Hr(LP2).TKDN(LP3, n) = Sw_Dmn2(LP3, n)
                                    Next
                                    If LP2 < Blgdata.Num(LP * 2 + I) Then
                                        Hej_Sw = 0
                                    Else
                                        Hej_Sw = 1
                                    End If
                                    Blgdata.JBK.RC(LP * 2 + I).Hr(LP2).HTK.TKei = Tmp_hej(Hej_Sw)
                                    Blgdata.JBK.RC(LP * 2 + I).Hr(LP2).HTK.Angl = Tmp_Ken(Hej_Sw)
                                    Blgdata.JBK.RC(LP * 2 + I).Hr(LP2).HTK.Cple = Tmp_Atsu(Hej_Sw)
                                    Blgdata.JBK.RC(LP * 2 + I).Hr(LP2).HTK.Pich = Tmp_Rad(Hej_Sw)
                                Next LP3
                            Next LP2
                        Next I
                    End If
                Next JS

                ''国土PWF条件
                inString = inFile.ReadLine
                ' One line carries mdK2, TKsg, sw_Cal_TK, a shared minimum for both sw_min_TK
                ' entries, and sw_TKK. Both maximums are fixed at 12.
                Blgdata.Gnk.mdK2 = Val(Mid(inString, 1, 11))
                Blgdata.Gnk.TKsg = Val(Mid(inString, 12, 11))
                ''◆妻部鉄筋計算
                Blgdata.Cal.sw_Cal_TK = Val(Mid(inString, 23, 11))
                Blgdata.Cal.sw_min_TK(0) = Val(Mid(inString, 34, 11))
                Blgdata.Cal.sw_min_TK(1) = Val(Mid(inString, 34, 11))
                Blgdata.Cal.sw_max_TK(0) = 12
                Blgdata.Cal.sw_max_TK(1) = 12
                ''隔壁の除外
                Blgdata.Gnk.sw_TKK = Val(Mid(inString, 45, 11))


                '<<収録データ>>


                inString = inFile.ReadLine
                ' Five single-value lines follow in order: W_Atsu, W_Jiju, WHAtsu, WHJiju and
                ' WEpron.
                Blgdata.JBK.W_Atsu = Val(Mid(inString, 1, 11))
                inString = inFile.ReadLine
                Blgdata.JBK.W_Jiju = Val(Mid(inString, 1, 11))
                inString = inFile.ReadLine
                Blgdata.JBK.WHAtsu = Val(Mid(inString, 1, 11))
                inString = inFile.ReadLine
                Blgdata.JBK.WHJiju = Val(Mid(inString, 1, 11))
                inString = inFile.ReadLine
                Blgdata.JBK.WEpron = Val(Mid(inString, 1, 11))


                '<<杭（その他仕様）>>
                inString = inFile.ReadLine
                ' The ReadLine before this one drops a header. This line gives KuiTop and KuiUme,
                ' and KuiTob and KuiHky are fixed at 0.
                inString = inFile.ReadLine
                '杭標準施工誤差（上＞上端上,海上打設<下端上, 鉛直下ヘ）
                Blgdata.KuiSun.KuiTop = Val(Mid(inString, 1, 11))
                Blgdata.KuiSun.KuiUme = Val(Mid(inString, 12, 11))
                Blgdata.KuiSun.KuiTob = 0
                Blgdata.KuiSun.KuiHky = 0
                inString = inFile.ReadLine
                Blgdata.KuiSun.KuiCut = Val(Mid(inString, 1, 11))
                ' Two lines are skipped, and JijuSW is on the third.
                inString = inFile.ReadLine
                inString = inFile.ReadLine
                inString = inFile.ReadLine
                Blgdata.KuiSun.JijuSW = Val(Mid(inString, 1, 11))

                ' From version 31200 on, each pile in every row has its own block, read with L as
                ' the outer loop and row N as the inner loop. A block is 18 lines, plus 3 more
                ' when Ktlog is positive. The first line of a block and the two lines before
                ' HenkaPos are discarded.
                If CHK_SYS_VER >= 31200 Then
                    For L = 1 To Blgdata.Kihon.KuiCount(0)
                        For N = 1 To Blgdata.Kihon.KuiCount(1)

                            inString = inFile.ReadLine
                            inString = inFile.ReadLine
                            Pile(L).KRow(N).Kui.kui(0) = Val(Mid(inString, 1, 11))
                            inString = inFile.ReadLine
                            Pile(L).KRow(N).Kui.kui(1) = Val(Mid(inString, 1, 11))
                            inString = inFile.ReadLine
                            Pile(L).KRow(N).Kui.length = Val(Mid(inString, 1, 11))
                            inString = inFile.ReadLine
                            Pile(L).KRow(N).Kui.Ume_Len = Val(Mid(inString, 1, 11))
                            inString = inFile.ReadLine
                            Pile(L).KRow(N).Kui.Keisya = Val(Mid(inString, 1, 11))
                            inString = inFile.ReadLine
                            Pile(L).KRow(N).Kui.Kuikei = Val(Mid(inString, 1, 11))
                            inString = inFile.ReadLine
                            Pile(L).KRow(N).Kui.Atsusa(0) = Val(Mid(inString, 1, 11))
                            inString = inFile.ReadLine
                            Pile(L).KRow(N).Kui.Atsusa(1) = Val(Mid(inString, 1, 11))
                            inString = inFile.ReadLine
                            inString = inFile.ReadLine
                            inString = inFile.ReadLine
                            Pile(L).KRow(N).Kui.HenkaPos = Val(Mid(inString, 1, 11))

                            ' Six more lines are read, and only the column-1 value of the last one
                            ' is kept as Ktlog.
                            For I = 0 To 5
                                'Red as 2004 kui kasi ra file no kanndo
                                inString = inFile.ReadLine
                            Next
                            Pile(L).KRow(N).Kui.Ktlog = Val(Mid(inString, 1, 11))
                            '-- JBK鉄筋かご31以前/JBK鉄筋かご32以前
                            'near pnt copy ktlog
                            If Pile(L).KRow(N).Kui.Ktlog > 0 Then
                                ' A positive Ktlog means three extra lines follow, which are
                                ' consumed without being stored.
                                For I = 0 To 2
                                    inString = inFile.ReadLine
                                Next
                            End If
                            ' W_Jiju is set to 77 in both version branches, whatever the file
                            ' holds.
                            Pile(L).KRow(N).Kui.W_Jiju = 77

                        Next N
                    Next L
                Else
                    ' Older files hold one block per row rather than per pile. The block is read
                    ' into Pile(0), which serves as a staging slot, and is then copied to every
                    ' pile from 1 to KuiCount(0) in that row.
                    L = 0

                    For N = 1 To Blgdata.Kihon.KuiCount(1)

                        inString = inFile.ReadLine
                        inString = inFile.ReadLine
                        Pile(L).KRow(N).Kui.kui(0) = Val(Mid(inString, 1, 11))
                        inString = inFile.ReadLine
                        Pile(L).KRow(N).Kui.kui(1) = Val(Mid(inString, 1, 11))
                        inString = inFile.ReadLine
                        Pile(L).KRow(N).Kui.length = Val(Mid(inString, 1, 11))
                        inString = inFile.ReadLine
                        Pile(L).KRow(N).Kui.Ume_Len = Val(Mid(inString, 1, 11))
                        inString = inFile.ReadLine
                        Pile(L).KRow(N).Kui.Keisya = Val(Mid(inString, 1, 11))
                        inString = inFile.ReadLine
                        Pile(L).KRow(N).Kui.Kuikei = Val(Mid(inString, 1, 11))
                        inString = inFile.ReadLine
                        Pile(L).KRow(N).Kui.Atsusa(0) = Val(Mid(inString, 1, 11))
                        inString = inFile.ReadLine
                        Pile(L).KRow(N).Kui.Atsusa(1) = Val(Mid(inString, 1, 11))
                        inString = inFile.ReadLine
                        inString = inFile.ReadLine
                        inString = inFile.ReadLine
                        Pile(L).KRow(N).Kui.HenkaPos = Val(Mid(inString, 1, 11))

                        For I = 0 To 5
                            'Red as 2004 kui kasi ra file no kanndo
                            inString = inFile.ReadLine
                        Next
                        Pile(L).KRow(N).Kui.Ktlog = Val(Mid(inString, 1, 11))
                        '-- JBK鉄筋かご31以前/JBK鉄筋かご32以前
                        'near pnt copy ktlog
                        If Pile(L).KRow(N).Kui.Ktlog > 0 Then
                            For I = 0 To 2
                                inString = inFile.ReadLine
                            Next
                        End If
                        Pile(L).KRow(N).Kui.W_Jiju = 77

                    Next N
                    ' The copy covers every field read above. W_Jiju is again set to 77 rather
                    ' than copied.
                    For LP = 1 To Blgdata.Kihon.KuiCount(0)
                        For N = 1 To Blgdata.Kihon.KuiCount(1)
                            Pile(LP).KRow(N).Kui.kui(0) = Pile(0).KRow(N).Kui.kui(0)
                            Pile(LP).KRow(N).Kui.kui(1) = Pile(0).KRow(N).Kui.kui(1)
                            Pile(LP).KRow(N).Kui.length = Pile(0).KRow(N).Kui.length
                            Pile(LP).KRow(N).Kui.Ume_Len = Pile(0).KRow(N).Kui.Ume_Len
                            Pile(LP).KRow(N).Kui.Keisya = Pile(0).KRow(N).Kui.Keisya
                            Pile(LP).KRow(N).Kui.Kuikei = Pile(0).KRow(N).Kui.Kuikei
                            Pile(LP).KRow(N).Kui.HenkaPos = Pile(0).KRow(N).Kui.HenkaPos
                            Pile(LP).KRow(N).Kui.Ktlog = Pile(0).KRow(N).Kui.Ktlog
                            Pile(LP).KRow(N).Kui.Atsusa(0) = Pile(0).KRow(N).Kui.Atsusa(0)
                            Pile(LP).KRow(N).Kui.Atsusa(1) = Pile(0).KRow(N).Kui.Atsusa(1)
                            Pile(LP).KRow(N).Kui.W_Jiju = 77
                        Next
                    Next

                End If
                '-----------------------------------------------------------
                inString = inFile.ReadLine
                ' The ReadLine before this loop drops the soil section header.
                For LP = 1 To Blgdata.Kihon.KuiCount(0)
                    For I = 1 To Blgdata.Kihon.KuiCount(1)

                        ' For each pile and row the layout is: a discarded line, Np, Syumen, then
                        ' Np layers of eight lines each, with layers numbered from 1. KH and E0
                        ' are read from 15-character fields. Example: Np = 3 consumes 3 + 24 = 27
                        ' lines.
                        inString = inFile.ReadLine
                        inString = inFile.ReadLine
                        Pile(LP).KRow(I).Doso.Np = Val(Mid(inString, 1, 11))

                        inString = inFile.ReadLine
                        Pile(LP).KRow(I).Doso.Syumen = Val(Mid(inString, 1, 11))

                        For n = 1 To Pile(LP).KRow(I).Doso.Np
                            inString = inFile.ReadLine
                            Pile(LP).KRow(I).Doso.Hyoko(n) = Val(Mid(inString, 1, 11))
                            inString = inFile.ReadLine
                            Pile(LP).KRow(I).Doso.C0(n) = Val(Mid(inString, 1, 11))
                            inString = inFile.ReadLine
                            Pile(LP).KRow(I).Doso.kz(n) = Val(Mid(inString, 1, 11))
                            inString = inFile.ReadLine
                            Pile(LP).KRow(I).Doso.CKjun(n) = Val(Mid(inString, 1, 11))
                            inString = inFile.ReadLine
                            Pile(LP).KRow(I).Doso.khCal(n) = Val(Mid(inString, 1, 11))
                            inString = inFile.ReadLine
                            Pile(LP).KRow(I).Doso.N0(n) = Val(Mid(inString, 1, 11))
                            inString = inFile.ReadLine
                            Pile(LP).KRow(I).Doso.KH(n) = Val(Mid(inString, 1, 15))
                            inString = inFile.ReadLine
                            Pile(LP).KRow(I).Doso.E0(n) = Val(Mid(inString, 1, 15))
                        Next n
                    Next I
                Next LP

                ' Two lines are skipped, then Wm and Hm each come from their own line. sw_EK_Ykj
                ' and sw_EK_Ykp are set as defaults.
                inString = inFile.ReadLine
                inString = inFile.ReadLine
                inString = inFile.ReadLine
                Blgdata.GPw.Wm = Val(Mid(inString, 1, 11))
                inString = inFile.ReadLine
                Blgdata.GPw.Hm = Val(Mid(inString, 1, 11))
                Blgdata.Cal.sw_EK_Ykj = 0
                Blgdata.Cal.sw_EK_Ykp = 1
                inString = inFile.ReadLine
                ' After one skipped line, this line supplies Kenin for both entries from column 1
                ' and FKaju from column 12.
                inString = inFile.ReadLine
                For LP = 0 To 1
                    Blgdata.GPw.Kenin(LP) = Val(Mid(inString, 1, 11))
                Next

                For I = 0 To 1
                    For LP = 0 To 3
                        Blgdata.GPw.FKaju(LP, I, I) = Val(Mid(inString, 12, 11))
                    Next
                Next

                inString = inFile.ReadLine
                For LP = 0 To 1
                    Blgdata.GPw.Setgn(LP) = Val(Mid(inString, 1, 11))
                Next

                Dim HokanJ As Integer

                ' This whole section is skipped rather than stored. Pass 0 reads 6 header lines
                ' and 6 groups. Pass 1 reads one extra line, 6 header lines and 4 groups. Each
                ' group is five lines, and the fifth gives a count of further lines to skip.
                ' Example: a count of 2 makes that group seven lines.
                For JS = 0 To 1
                    If JS = 0 Then
                        HokanJ = 5
                    Else
                        HokanJ = 3
                        inString = inFile.ReadLine

                    End If
                    inString = inFile.ReadLine
                    inString = inFile.ReadLine
                    inString = inFile.ReadLine
                    inString = inFile.ReadLine
                    inString = inFile.ReadLine
                    inString = inFile.ReadLine

                    For LP = 0 To HokanJ
                        inString = inFile.ReadLine
                        inString = inFile.ReadLine
                        inString = inFile.ReadLine
                        inString = inFile.ReadLine
                        inString = inFile.ReadLine
                        Hej_Sw = Val(Mid(inString, 1, 11))
                        For I = 1 To Hej_Sw
                            inString = inFile.ReadLine
                        Next
                    Next LP
                Next
                For I = 0 To 3
                    Blgdata.GPw.KT_Name(I, 0) = "常時"
                    Blgdata.GPw.KT_Name(I, 1) = "地震時"
                    Blgdata.GPw.KT_Name(I, 2) = "牽引時"
                    Blgdata.GPw.KT_Name(I, 3) = "接岸時"
                Next
                ' One line is skipped. The next gives J_Kj_s from columns 1 and 12, which is
                ' copied to J_Kj_h.
                inString = inFile.ReadLine
                inString = inFile.ReadLine
                For LP = 0 To 1
                    Blgdata.GPw.J_Kj_s(LP) = Val(Mid(inString, 1 + LP * 11, 11))
                    Blgdata.GPw.J_Kj_h(LP) = Blgdata.GPw.J_Kj_s(LP)
                Next
                inString = inFile.ReadLine

                ' sw_yat is read from column 1 and then overwritten with 1 four lines down, so the
                ' stored value has no effect.
                Blgdata.GPw.sw_yat = Val(Mid(inString, 1, 11))
                Blgdata.GPw.sw_ycl = Val(Mid(inString, 12, 11))
                Blgdata.GPw.Qu = Val(Mid(inString, 23, 11))
                Blgdata.GPw.sw_zcl = Val(Mid(inString, 34, 11))
                Blgdata.GPw.sw_yat = 1

                inString = inFile.ReadLine
                ' ReDim Preserve sizes TK to indices 0 through TKNum and keeps existing elements.
                ' The loop fills 1 to TKNum and leaves slot 0 as it was. Example: TKNum = 3 gives
                ' four slots, of which three are read.
                Blgdata.TKNum = Val(Mid(inString, 1, 11))
                ReDim Preserve Blgdata.TK(Blgdata.TKNum)

                For LP = 1 To Blgdata.TKNum
                    ' Each entry is initialised first. It then reads a name line, a switch line
                    ' (sw_s, plus the same column-12 value in all four sw_h), a line for Sers,
                    ' STTK and KntJ, a skipped line, and the TK_leng line.
                    Blgdata.TK(LP).Init()
                    inString = inFile.ReadLine
                    Blgdata.TK(LP).Name = inString
                    inString = inFile.ReadLine
                    Blgdata.TK(LP).sw_s = Val(Mid(inString, 1, 11))
                    For I = 0 To 3
                        Blgdata.TK(LP).sw_h(I) = Val(Mid(inString, 12, 11))
                    Next
                    inString = inFile.ReadLine
                    Blgdata.TK(LP).Sers = Val(Mid(inString, 1, 11))
                    Blgdata.TK(LP).STTK = Val(Mid(inString, 12, 11))
                    Blgdata.TK(LP).KntJ = Val(Mid(inString, 23, 11))

                    inString = inFile.ReadLine
                    inString = inFile.ReadLine
                    Blgdata.TK(LP).TK_leng(0) = Val(Mid(inString, 1, 11))
                    Blgdata.TK(LP).TK_leng(1) = Val(Mid(inString, 12, 11))
                    For I = 0 To 1
                        Blgdata.TK(LP).Sk_Ds(I) = 0
                    Next
                    ' TKs.Ns lines of five values follow. After them come two TKh lists, each
                    ' preceded by its own count line.
                    inString = inFile.ReadLine
                    Blgdata.TK(LP).TKs.Ns = Val(Mid(inString, 1, 11))
                    For I = 0 To Blgdata.TK(LP).TKs.Ns - 1
                        inString = inFile.ReadLine
                        Blgdata.TK(LP).TKs.ddx(I) = Val(Mid(inString, 1, 11))
                        Blgdata.TK(LP).TKs.ddy(I) = Val(Mid(inString, 12, 11))
                        Blgdata.TK(LP).TKs.wdx(I) = Val(Mid(inString, 23, 11))
                        Blgdata.TK(LP).TKs.wdy(I) = Val(Mid(inString, 34, 11))
                        Blgdata.TK(LP).TKs.dpp(I) = Val(Mid(inString, 45, 11))
                    Next

                    For I = 0 To 1
                        inString = inFile.ReadLine
                        Blgdata.TK(LP).TKh(I).Ns = Val(Mid(inString, 1, 11))
                        For LP3 = 0 To Blgdata.TK(LP).TKh(I).Ns - 1
                            inString = inFile.ReadLine
                            Blgdata.TK(LP).TKh(I).DDx(LP3) = Val(Mid(inString, 1, 11))
                            Blgdata.TK(LP).TKh(I).Dpp(LP3) = Val(Mid(inString, 12, 11))
                        Next
                    Next

                Next

                ' One line after the TK list is discarded. The two Redim calls then run before the
                ' DHH/DHT data is filled.
                inString = inFile.ReadLine

                Blgdata.Redim_KT_DMN_Hr_Data()
                Blgdata.Redim_KT_GYK_Hr_Data()
                '
                If CHK_SYS_VER <= 31000 Then

                    ' Version 31000 or lower: two lines per pile for each KuiCount, then two lines
                    ' per gap (count - 1), all discarded. Example: counts of 3 and 4 give 2*(3+4)
                    ' + 2*(2+3) = 24 lines.
                    For L = 0 To 1
                        For N = 1 To Blgdata.Kihon.KuiCount(L)
                            inString = inFile.ReadLine
                            inString = inFile.ReadLine
                        Next
                    Next
                    For L = 0 To 1
                        For N = 1 To Blgdata.Kihon.KuiCount(L) - 1
                            inString = inFile.ReadLine
                            inString = inFile.ReadLine
                        Next
                    Next
                Else
                    ' Newer files: each of the Num(2) positions L has Num(0) M/S line pairs for
                    ' KP(0) and Num(0) - 1 pairs for KP(1). Every line is read to stay aligned,
                    ' but only the position equal to HoH(0) is stored into DHH(0).
                    For L = 0 To Blgdata.Num(2) - 1
                        For N = 0 To Blgdata.Num(0) - 1

                            inString = inFile.ReadLine
                            If L = Blgdata.Kihon.HoH(0) Then
                                For I = 0 To 3

                                    For LP = 0 To 1
                                        ' Each line holds four groups of two 11-character fields.
                                        ' Group I, item LP starts at column 1 + 22*I + 11*LP.
                                        ' Example: I = 2 and LP = 1 start at column 56.
                                        Blgdata.DHH(0).KP(0).Dmn(N).M(I, LP) = Val(Mid(inString, 1 + I * 2 * 11 + (LP * 11), 11))
                                    Next
                                Next

                            End If
                            inString = inFile.ReadLine
                            If L = Blgdata.Kihon.HoH(0) Then
                                For I = 0 To 3

                                    For LP = 0 To 1
                                        Blgdata.DHH(0).KP(0).Dmn(N).S(I, LP) = Val(Mid(inString, 1 + I * 2 * 11 + (LP * 11), 11))
                                    Next
                                Next

                            End If

                        Next

                        For N = 0 To Blgdata.Num(0) - 2

                            inString = inFile.ReadLine
                            If L = Blgdata.Kihon.HoH(0) Then
                                For I = 0 To 3

                                    For LP = 0 To 1
                                        Blgdata.DHH(0).KP(1).Dmn(N).M(I, LP) = Val(Mid(inString, 1 + I * 2 * 11 + (LP * 11), 11))
                                    Next
                                Next

                            End If
                            inString = inFile.ReadLine
                            If L = Blgdata.Kihon.HoH(0) Then
                                For I = 0 To 3

                                    For LP = 0 To 1
                                        Blgdata.DHH(0).KP(1).Dmn(N).S(I, LP) = Val(Mid(inString, 1 + I * 2 * 11 + (LP * 11), 11))
                                    Next
                                Next

                            End If
                        Next
                    Next
                    'Sangposition1<>Sangposition0
                    For L = 0 To Blgdata.Num(0) - 1
                        ' The DHT block mirrors DHH with the counts swapped: Num(0) positions with
                        ' Num(2) entries each, stored only at the position equal to HoT(0).
                        For N = 0 To Blgdata.Num(2) - 1

                            inString = inFile.ReadLine
                            If L = Blgdata.Kihon.HoT(0) Then
                                For I = 0 To 3
                                    For LP = 0 To 1
                                        Blgdata.DHT(0).KP(0).Dmn(N).M(I, LP) = Val(Mid(inString, 1 + I * 2 * 11 + (LP * 11), 11))
                                    Next
                                Next

                            End If

                            inString = inFile.ReadLine
                            If L = Blgdata.Kihon.HoT(0) Then
                                For I = 0 To 3
                                    For LP = 0 To 1
                                        Blgdata.DHT(0).KP(0).Dmn(N).S(I, LP) = Val(Mid(inString, 1 + I * 2 * 11 + (LP * 11), 11))
                                    Next
                                Next

                            End If

                        Next

                        For N = 0 To Blgdata.Num(2) - 2

                            inString = inFile.ReadLine
                            If L = Blgdata.Kihon.HoT(0) Then
                                For I = 0 To 3
                                    For LP = 0 To 1
                                        Blgdata.DHT(0).KP(1).Dmn(N).M(I, LP) = Val(Mid(inString, 1 + I * 2 * 11 + (LP * 11), 11))
                                    Next
                                Next

                            End If

                            inString = inFile.ReadLine
                            If L = Blgdata.Kihon.HoT(0) Then
                                For I = 0 To 3
                                    For LP = 0 To 1
                                        Blgdata.DHT(0).KP(1).Dmn(N).S(I, LP) = Val(Mid(inString, 1 + I * 2 * 11 + (LP * 11), 11))
                                    Next
                                Next

                            End If

                        Next
                    Next
                End If

                ' Two skipped sections follow. Each is a discarded line, then a count line, then
                ' that many discarded lines.
                For I = 0 To 1
                    'Default of pwf옵션 (Ver5.0)
                    inString = inFile.ReadLine
                    inString = inFile.ReadLine
                    n = Val(Mid(inString, 1, 11))
                    For LP = 0 To n - 1
                        inString = inFile.ReadLine
                    Next
                Next

                '주동토압
                inString = inFile.ReadLine
                ' The ReadLine before this one drops a header. The count yHH gives how many
                ' single-value lines go into row 0 of PYhh.
                inString = inFile.ReadLine
                Blgdata.GPw.yHH = Val(Mid(inString, 1, 11))
                For LP = 0 To Blgdata.GPw.yHH - 1
                    inString = inFile.ReadLine
                    Blgdata.GPw.PYhh(0, LP) = Val(Mid(inString, 1, 11))
                Next

                ' yHT and PYht follow the same pattern as yHH and PYhh.
                inString = inFile.ReadLine
                Blgdata.GPw.yHT = Val(Mid(inString, 1, 11))
                For LP = 0 To Blgdata.GPw.yHT - 1
                    inString = inFile.ReadLine
                    Blgdata.GPw.PYht(0, LP) = Val(Mid(inString, 1, 11))
                Next


                ' Two lines before the CbFB tables are discarded.
                inString = inFile.ReadLine


                inString = inFile.ReadLine

                For LP = 0 To 3
                    For n = 0 To 4
                        Blgdata.CbFB.Kke(LP, n) = 0
                    Next
                Next
                For LP = 0 To 2
                    For n = 0 To 3
                        Blgdata.CbFB.Kss(LP, n) = 0
                    Next
                Next

                ' Kke and Kss rows use 5-character fields, so field n starts at column 1 + 5*n.
                ' Example: n = 3 starts at column 16.
                For LP = 0 To 3
                    inString = inFile.ReadLine
                    For n = 0 To 4
                        Blgdata.CbFB.Kke(LP, n) = Val(Mid(inString, 1 + 5 * n, 5))
                    Next
                Next
                For LP = 0 To 2
                    inString = inFile.ReadLine
                    For n = 0 To 3
                        Blgdata.CbFB.Kss(LP, n) = Val(Mid(inString, 1 + 5 * n, 5))
                    Next
                Next


                ' All four CbHr members are zeroed before reading. Only CbHr(0) and CbHr(2) can be
                ' filled afterwards, so CbHr(1) and CbHr(3) end up all zero.
                For LP = 0 To 3
                    For JS = 0 To 6
                        For N = 0 To 15
                            Blgdata.CbHr(LP).Kke(JS, N) = 0
                        Next
                    Next
                    For JS = 0 To 5
                        For N = 0 To 15
                            Blgdata.CbHr(LP).Kss(JS, N) = 0
                        Next
                    Next
                Next

                'k cb load
                Sw_Dmn(0) = 0
                ' Field N of a CbHr row is written to column Sw_Dmn(N). With these 15 entries,
                ' column 1 is never written and stays 0 from the reset above, and the last field
                ' goes to column 7. Example: field 6 lands in column 8.
                Sw_Dmn(1) = 2
                Sw_Dmn(2) = 3
                Sw_Dmn(3) = 4
                Sw_Dmn(4) = 5
                Sw_Dmn(5) = 6
                Sw_Dmn(6) = 8
                Sw_Dmn(7) = 9
                Sw_Dmn(8) = 10
                Sw_Dmn(9) = 11
                Sw_Dmn(10) = 12
                Sw_Dmn(11) = 13
                Sw_Dmn(12) = 14
                Sw_Dmn(13) = 15
                Sw_Dmn(14) = 7


                'Sangposition0=Sangposition1 
                inString = inFile.ReadLine

                ' For each of the Num(2) positions, 7 Kke lines and 4 Kss lines are read. Only the
                ' position equal to HoH(0) is stored, into CbHr(0), and Kss rows 4 and 5 stay
                ' zero.
                For LP = 0 To Blgdata.Num(2) - 1
                    For JS = 0 To 6
                        inString = inFile.ReadLine
                        If Blgdata.Kihon.HoH(0) = LP Then
                            For N = 0 To 14

                                Blgdata.CbHr(0).Kke(JS, Sw_Dmn(N)) = Val(Mid(inString, 1 + N * 5, 5))
                            Next

                        End If
                    Next

                    For JS = 0 To 3
                        inString = inFile.ReadLine
                        If Blgdata.Kihon.HoH(0) = LP Then
                            For N = 0 To 14

                                Blgdata.CbHr(0).Kss(JS, Sw_Dmn(N)) = Val(Mid(inString, 1 + N * 5, 5))

                            Next

                        End If
                    Next
                Next

                'Sangposition0<>Sangposition1
                For LP = 0 To Blgdata.Num(0) - 1
                    ' The same layout is repeated for the Num(0) positions and stored into CbHr(2)
                    ' at the position equal to HoT(0).
                    For JS = 0 To 6
                        inString = inFile.ReadLine
                        If Blgdata.Kihon.HoT(0) = LP Then
                            For N = 0 To 14

                                Blgdata.CbHr(2).Kke(JS, Sw_Dmn(N)) = Val(Mid(inString, 1 + N * 5, 5))
                            Next

                        End If
                    Next

                    For JS = 0 To 3
                        inString = inFile.ReadLine
                        If Blgdata.Kihon.HoT(0) = LP Then
                            For N = 0 To 14

                                Blgdata.CbHr(2).Kss(JS, Sw_Dmn(N)) = Val(Mid(inString, 1 + N * 5, 5))
                            Next

                        End If
                    Next
                Next


                'abutar kui kasi
                If CHK_SYS_VER >= 31004 Then
                    ' From version 31004 on, a header line is followed by one line per pile.
                    ' HokanJ still holds 3 from the last pass of the skipped-section loop, so the
                    ' KuiCount(1) branch is the one that reads.
                    inString = inFile.ReadLine
                    If HokanJ = 0 Then
                        For LP = 1 To Blgdata.Kihon.KuiCount(0)
                            inString = inFile.ReadLine
                        Next
                    Else
                        For LP = 1 To Blgdata.Kihon.KuiCount(1)
                            inString = inFile.ReadLine
                        Next
                    End If
                End If

                ''Ver5.1
                For LP = 0 To 3
                    For N = 0 To 4
                        Blgdata.Cal.CaseName(LP, N) = ""
                    Next
                Next
                ' CaseName was just cleared and alf is reset to 0 on every load. alf is read only
                ' for versions above 32101, from two single-value lines.
                Blgdata.Kihon.alf(0) = 0
                Blgdata.Kihon.alf(1) = 0
                If CHK_SYS_VER > 32101 Then
                    For LP = 0 To 1
                        inString = inFile.ReadLine
                        Blgdata.Kihon.alf(LP) = Val(Mid(inString, 1, 11))
                    Next
                End If


                'COPY AS MEMBER DATA
                Call Copy_KuiData()
                ' Copy_KuiData (just above) and Copy_Blgdata run only after the last section has
                ' been read, so they see the fully loaded Blgdata and Pile.
                Call Copy_Blgdata(Blgdata, Chk_Blg)

                '----- File close ----
                inFile.Close()

                ''Initialize Dirty Flag
                FState.Dirty = 0
                ' Both dirty indicators are cleared, so the newly loaded data starts out as
                ' unmodified.
                Dirty_state = 0

            End Using

        Catch ex As Exception
            ' The exception text is appended on a new line after the fixed message.
            AS_MSG("ファイルの読み込みに失敗しました" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "データエラー", Nothing)
            Return 1
        End Try
        ' Reached only after the whole file has been read, since an exception above returns 1.
        Return 0
    End Function
End Module
