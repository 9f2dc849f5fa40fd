' Reads grid position lines from an already open text stream, derives spans from those positions,
' fills the shared Blgdata structure with default constants, and writes or reads small Shift-JIS
' flag files. OpenFileAs_KuiPos sizes the shared arrays from Blgdata.Kihon.KuiCount before it
' reads, so KuiCount must already be set. Cal_pLength then reads the T_Kui and Y_Kui values it
' stored. The file helpers share the process-wide current directory. Some set it to RCJ_PATH with
' ChDrive/ChDir; the rest use whatever directory is current. Every helper swallows I/O exceptions,
' and readers report failure only through their return value.
Imports AS_MSGBOX.MessageBoxAS
Imports System.IO
Imports System.IO.Compression
Partial Module File_IO
	''' <summary>
	''' Resizes the shared arrays, then reads two blocks from sr. Each block is one skipped line
	''' followed by KuiCount+1 value lines, which are stored at indexes 1 to KuiCount+1. Index 0
	''' stays 0. When a count is 0, one extra line is consumed only if sw = 0, so the caller must
	''' pass the sw that matches the file's layout.
	''' </summary>
	Private Sub OpenFileAs_KuiPos(ByVal sr As System.IO.StreamReader, ByVal sw As Integer)
        ' The arrays get an upper bound of count+1 so indexes 1 to count+1 fit; KuiCount(0)=3
        ' gives T_Kui(0..4), and four value lines are read into 1..4.
        ReDim Blgdata.Kihon.T_Kui(Blgdata.Kihon.KuiCount(0) + 1)
        ReDim Blgdata.Kihon.Y_Kui(Blgdata.Kihon.KuiCount(1) + 1)
        ReDim T_Pos(Blgdata.Kihon.KuiCount(0) + 1)
        ReDim Y_Pos(Blgdata.Kihon.KuiCount(1) + 1)

        ' Both entries of KNHH take the first count and both entries of KNHT take the second. The
        ' loop below uses them as the second bound of KSHH and KSHT, so they must be set first.
        Blgdata.Cal.KNHH(0) = Blgdata.Kihon.KuiCount(0)
        Blgdata.Cal.KNHH(1) = Blgdata.Kihon.KuiCount(0)
        Blgdata.Cal.KNHT(0) = Blgdata.Kihon.KuiCount(1)
        Blgdata.Cal.KNHT(1) = Blgdata.Kihon.KuiCount(1)

        '-----------------------------------------------------
        '配列作成

        For ni As Integer = 0 To 1
            Kui_P(ni) = Blgdata.Kihon.KuiCount(ni)
            ' ReDim without Preserve discards any previous KSHH/KSHT contents.
            ReDim Blgdata.Cal.KSHH(ni, Blgdata.Cal.KNHH(ni))
            ReDim Blgdata.Cal.KSHT(ni, Blgdata.Cal.KNHT(ni))
        Next

        SAVEDATA = True

        For ni As Integer = 0 To 1
            Kui_P(ni) = Blgdata.Kihon.KuiCount(ni)
        Next

        ' Preserve keeps existing Pile entries. Every row's KRow is resized to KuiCount(1)+1
        ' cells, and Set_Pile_Array(0) is then called on each cell.
        ReDim Preserve Pile(Blgdata.Kihon.KuiCount(0))

        For i As Integer = 0 To Blgdata.Kihon.KuiCount(0)
            ReDim Preserve Pile(i).KRow(Blgdata.Kihon.KuiCount(1))
            For j As Integer = 0 To Blgdata.Kihon.KuiCount(1)
                Pile(i).KRow(j).Set_Pile_Array(0)
            Next
        Next
        ReDim Preserve PKui(Blgdata.Kihon.KuiCount(1))
        For j As Integer = 0 To Blgdata.Kihon.KuiCount(1)
            PKui(j).Set_Pile_Array(0)
        Next

        ' The flag is 1 only when both counts are positive.
        If Kui_P(0) > 0 And Kui_P(1) > 0 Then Draw_Dan.sw_Pile_KRow = 1 Else Draw_Dan.sw_Pile_KRow = 0

        SAVEDATA = True
        Dim buf As String
        ' Discards the line that precedes the first block of values.
        buf = sr.ReadLine
        T_Pos(0) = 0
        If Blgdata.Kihon.KuiCount(0) > 0 Then
            For i As Integer = 1 To Blgdata.Kihon.KuiCount(0) + 1
                buf = sr.ReadLine
                ' Val takes the number at the start of the first 11 columns, so "     12.500"
                ' gives 12.5 and a non-numeric field gives 0. T_Pos mirrors the stored value.
                Blgdata.Kihon.T_Kui(i) = Val(Mid(buf, 1, 11))
                T_Pos(i) = Blgdata.Kihon.T_Kui(i)
            Next
        Else
            If sw = 0 Then
                buf = sr.ReadLine
            End If
        End If

        ' Discards the line that precedes the second block; Y_Pos and Y_Kui then follow the same
        ' rules as the first block.
        buf = sr.ReadLine
        Y_Pos(0) = 0
        If Blgdata.Kihon.KuiCount(1) > 0 Then
            For i As Integer = 1 To Blgdata.Kihon.KuiCount(1) + 1
                buf = sr.ReadLine
                Blgdata.Kihon.Y_Kui(i) = Val(Mid(buf, 1, 11))
                Y_Pos(i) = Blgdata.Kihon.Y_Kui(i)
            Next
        Else
            If sw = 0 Then
                buf = sr.ReadLine
            End If
        End If
        ' When PST_FLG is set, KST.PST is reallocated with one slot per index 0..KuiCount(0),
        ' which clears it.
        If PST_FLG Then ReDim KST.PST(Blgdata.Kihon.KuiCount(0))
    End Sub

	''' <summary>
	''' Walks the positions and counts grid lines in i_st. Two consecutive equal coordinates count
	''' as one line, and the loop variable is advanced to skip the second of them. When the
	''' zero-based line number equals HoH(0) or HoT(0), a half-span is written to HH_Len or HT_Len.
	''' If no line matches, the ByRef argument keeps the value the caller passed.
	''' </summary>
	Private Sub Cal_pLength(ByRef HH_Len As Double, ByRef HT_Len As Double)
        Dim i_st As Integer

        Dim c_TP As Integer
        Dim sig As Integer
        i_st = 0
        For i As Integer = 1 To Blgdata.Kihon.KuiCount(1)
            ' Example with KuiCount(1)=3, Y_Kui(1..4)=0,4,10,16 and HoH(0)=1. At i=2, 4<>10, so
            ' i_st=2, which matches. The middle formula gives HH_Len=(10-0)/2=5.
            If Blgdata.Kihon.Y_Kui(i) <> Blgdata.Kihon.Y_Kui(i + 1) Then
                i_st += 1
                c_TP = i
                sig = 0
            Else
                If i <> Blgdata.Kihon.KuiCount(1) Then
                    i_st += 1
                    ' Assigning the For variable skips the paired entry on the next pass; c_TP
                    ' then points at the second member of the pair, and sig=1 records this.
                    i += 1
                    c_TP = i
                    sig = 1
                Else    'i-lat
                    i_st += 1

                    c_TP = i
                    sig = 0
                End If
            End If
            If Blgdata.Kihon.HoH(0) = i_st - 1 Then
                If sig = 0 Then
                    If i <> Blgdata.Kihon.KuiCount(1) And i <> 1 Then
                        ' For an interior line, the span is half the distance between its two
                        ' neighbours.
                        HH_Len = (Blgdata.Kihon.Y_Kui(c_TP + 1) - Blgdata.Kihon.Y_Kui(c_TP - 1)) / 2
                    ElseIf i = 1 Then
                        ' For the first line, the formula is the sum (Y(2)+Y(1))/2. With the
                        ' example values, a match at i=1 gives (4+0)/2=2.
                        HH_Len = (Blgdata.Kihon.Y_Kui(c_TP + 1) + Blgdata.Kihon.Y_Kui(c_TP)) / 2
                    Else
                        ' For the last line, the span runs from the next value back to the
                        ' midpoint with the previous one. With the example values at i=3, it is
                        ' 16-(10+4)/2=9.
                        HH_Len = Blgdata.Kihon.Y_Kui(c_TP + 1) - (Blgdata.Kihon.Y_Kui(c_TP) + Blgdata.Kihon.Y_Kui(c_TP - 1)) / 2
                    End If
                Else
                    ' The paired variants look back to c_TP-2, past the other member of the pair;
                    ' i=2 is the case where the pair occupies indexes 1 and 2.
                    If i <> Blgdata.Kihon.KuiCount(1) And i <> 2 Then

                        HH_Len = (Blgdata.Kihon.Y_Kui(c_TP + 1) - Blgdata.Kihon.Y_Kui(c_TP - 2)) / 2
                    ElseIf i = 2 Then
                        HH_Len = (Blgdata.Kihon.Y_Kui(c_TP + 1) + Blgdata.Kihon.Y_Kui(c_TP)) / 2
                    Else
                        HH_Len = Blgdata.Kihon.Y_Kui(c_TP + 1) - (Blgdata.Kihon.Y_Kui(c_TP) + Blgdata.Kihon.Y_Kui(c_TP - 2)) / 2
                    End If
                End If
            End If
        Next
        ' The counter restarts for the second direction. c_TP and sig carry over, but every
        ' iteration reassigns them before use.
        i_st = 0

        'X
        For i As Integer = 1 To Blgdata.Kihon.KuiCount(0)
            If Blgdata.Kihon.T_Kui(i) <> Blgdata.Kihon.T_Kui(i + 1) Then
                i_st += 1
                c_TP = i
                sig = 0
            Else
                If i <> Blgdata.Kihon.KuiCount(0) Then
                    i_st += 1
                    i += 1
                    c_TP = i
                    sig = 1
                Else    'i-lat
                    i_st += 1
                    c_TP = i
                    sig = 0
                End If
            End If
            ' This mirrors the first loop, using HoT(0), T_Kui and KuiCount(0) and writing to
            ' HT_Len.
            If Blgdata.Kihon.HoT(0) = i_st - 1 Then
                If sig = 0 Then
                    If i <> Blgdata.Kihon.KuiCount(0) And i <> 1 Then
                        HT_Len = (Blgdata.Kihon.T_Kui(c_TP + 1) - Blgdata.Kihon.T_Kui(c_TP - 1)) / 2
                    ElseIf i = 1 Then
                        HT_Len = (Blgdata.Kihon.T_Kui(c_TP + 1) + Blgdata.Kihon.T_Kui(c_TP)) / 2
                    Else
                        HT_Len = Blgdata.Kihon.T_Kui(c_TP + 1) - (Blgdata.Kihon.T_Kui(c_TP) + Blgdata.Kihon.T_Kui(c_TP - 1)) / 2
                    End If
                Else
                    If i <> Blgdata.Kihon.KuiCount(0) And i <> 2 Then
                        HT_Len = (Blgdata.Kihon.T_Kui(c_TP + 1) - Blgdata.Kihon.T_Kui(c_TP - 2)) / 2
                    ElseIf i = 2 Then
                        HT_Len = (Blgdata.Kihon.T_Kui(c_TP + 1) + Blgdata.Kihon.T_Kui(c_TP)) / 2
                    Else
                        HT_Len = Blgdata.Kihon.T_Kui(c_TP + 1) - (Blgdata.Kihon.T_Kui(c_TP) + Blgdata.Kihon.T_Kui(c_TP - 2)) / 2
                    End If
                End If
            End If
        Next
    End Sub
	''' <summary>
	''' Assigns fixed default constants into Blgdata. Only the elements named here are written, and
	''' other elements of the same arrays keep whatever they held before.
	''' </summary>
	Private Sub Reset_PIR_Data()
		'   ********
		'   *寸法(7)*
		'   ********

		'   ***************
		'   *基本定数(3-1)*
		'   ***************

        Blgdata.Kihon.Ess = 200#                 ' ヤング係数
        Blgdata.Kihon.Fyk = 345#                 ' SD35
        Blgdata.Kihon.Fuk = 490#
        Blgdata.Kihon.SGm = 176#         'SD35用 176,295  SD29用 137,235

		'   *************************
		'   *安全率/荷重満率(3-2-1)* 00/11/30 (Mt[0],Mt[1]項加筆)
		'   *************************

		Blgdata.Gnk.GanmaM(0, 0) = 1.3             'Mt-1
		Blgdata.Gnk.GanmaM(0, 1) = 1#             'Mt-2
		Blgdata.Gnk.GanmaM(0, 2) = 1.3            'Mt-3

		Blgdata.Gnk.GanmaM(1, 0) = 1#             'Mt-post1
		Blgdata.Gnk.GanmaM(1, 1) = 1#             'Mt-post2
		Blgdata.Gnk.GanmaM(1, 2) = 1#             'Mt-post3

        ' GanmaF rows 0 to 13 each get four columns; rows 3, 7 and 9 are all 1.
        Dim i As Integer = 0                                 'Qt-1
        Blgdata.Gnk.GanmaF(i, 0) = 1.1
        Blgdata.Gnk.GanmaF(i, 1) = 0.9
        Blgdata.Gnk.GanmaF(i, 2) = 1#
        Blgdata.Gnk.GanmaF(i, 3) = 1#

		i = 1
		Blgdata.Gnk.GanmaF(i, 0) = 1.2               'Qt-2
		Blgdata.Gnk.GanmaF(i, 1) = 0.8
		Blgdata.Gnk.GanmaF(i, 2) = 0.5
		Blgdata.Gnk.GanmaF(i, 3) = 1#

		i = 2                                 'Qt-3
		Blgdata.Gnk.GanmaF(i, 0) = 1#
		Blgdata.Gnk.GanmaF(i, 1) = 1#
		Blgdata.Gnk.GanmaF(i, 2) = 0.5
		Blgdata.Gnk.GanmaF(i, 3) = 1#

		i = 3
		Blgdata.Gnk.GanmaF(i, 0) = 1#
		Blgdata.Gnk.GanmaF(i, 1) = 1#
		Blgdata.Gnk.GanmaF(i, 2) = 1#
		Blgdata.Gnk.GanmaF(i, 3) = 1#

		i = 4
		Blgdata.Gnk.GanmaF(i, 0) = 1.2
		Blgdata.Gnk.GanmaF(i, 1) = 0.8
		Blgdata.Gnk.GanmaF(i, 2) = 0.5
		Blgdata.Gnk.GanmaF(i, 3) = 1#

		i = 5
		Blgdata.Gnk.GanmaF(i, 0) = 1.2
		Blgdata.Gnk.GanmaF(i, 1) = 0.8
		Blgdata.Gnk.GanmaF(i, 2) = 1#
		Blgdata.Gnk.GanmaF(i, 3) = 1#

		i = 6
		Blgdata.Gnk.GanmaF(i, 0) = 1.2
		Blgdata.Gnk.GanmaF(i, 1) = 0.8
		Blgdata.Gnk.GanmaF(i, 2) = 0.5
		Blgdata.Gnk.GanmaF(i, 3) = 1#

		i = 7
		Blgdata.Gnk.GanmaF(i, 0) = 1#
		Blgdata.Gnk.GanmaF(i, 1) = 1#
		Blgdata.Gnk.GanmaF(i, 2) = 1#
		Blgdata.Gnk.GanmaF(i, 3) = 1#

        i = 8
        Blgdata.Gnk.GanmaF(i, 0) = 1.2
        Blgdata.Gnk.GanmaF(i, 1) = 0.8
        Blgdata.Gnk.GanmaF(i, 2) = 0.5
        Blgdata.Gnk.GanmaF(i, 3) = 1#

        i = 9
        Blgdata.Gnk.GanmaF(i, 0) = 1.0
        Blgdata.Gnk.GanmaF(i, 1) = 1.0
        Blgdata.Gnk.GanmaF(i, 2) = 1.0
        Blgdata.Gnk.GanmaF(i, 3) = 1.0

        i = 10
        Blgdata.Gnk.GanmaF(i, 0) = 1#
        Blgdata.Gnk.GanmaF(i, 1) = 1#
        Blgdata.Gnk.GanmaF(i, 2) = 0.5
        Blgdata.Gnk.GanmaF(i, 3) = 1#

        i = 11
        Blgdata.Gnk.GanmaF(i, 0) = 1#
        Blgdata.Gnk.GanmaF(i, 1) = 1#
        Blgdata.Gnk.GanmaF(i, 2) = 0.5
        Blgdata.Gnk.GanmaF(i, 3) = 1#

        i = 12
        Blgdata.Gnk.GanmaF(i, 0) = 1.2
        Blgdata.Gnk.GanmaF(i, 1) = 0.8
        Blgdata.Gnk.GanmaF(i, 2) = 0.5
        Blgdata.Gnk.GanmaF(i, 3) = 1#

        i = 13
        Blgdata.Gnk.GanmaF(i, 0) = 1.2
        Blgdata.Gnk.GanmaF(i, 1) = 0.8
        Blgdata.Gnk.GanmaF(i, 2) = 0.5
        Blgdata.Gnk.GanmaF(i, 3) = 1#

        ' Only GanmaI(0) and GanmaI(6) differ from 1.
        Blgdata.Gnk.GanmaI(0) = 1.1
        Blgdata.Gnk.GanmaI(1) = 1#
        Blgdata.Gnk.GanmaI(2) = 1#
        Blgdata.Gnk.GanmaI(3) = 1#
        Blgdata.Gnk.GanmaI(4) = 1#
        Blgdata.Gnk.GanmaI(5) = 1#
        Blgdata.Gnk.GanmaI(6) = 1.2

		' GanmaB rows 0 and 2 are identical; row 1 uses 1.3 in its first two columns.
		Blgdata.Gnk.GanmaB(0, 0) = 1.1           'Bt-1
		Blgdata.Gnk.GanmaB(0, 1) = 1.1           'Bt-2
		Blgdata.Gnk.GanmaB(0, 2) = 1#
		Blgdata.Gnk.GanmaB(0, 3) = 1#            '50/04/15

		Blgdata.Gnk.GanmaB(1, 0) = 1.3           'Bt-1
		Blgdata.Gnk.GanmaB(1, 1) = 1.3           'Bt-2
		Blgdata.Gnk.GanmaB(1, 2) = 1#
		Blgdata.Gnk.GanmaB(1, 3) = 1#            '50/04/15

		Blgdata.Gnk.GanmaB(2, 0) = 1.1        'Bt-1
		Blgdata.Gnk.GanmaB(2, 1) = 1.1        'Bt-2
		Blgdata.Gnk.GanmaB(2, 2) = 1#
		Blgdata.Gnk.GanmaB(2, 3) = 1#         '50/04/15
		'-----------------ＲＣ柱大梁------------------------------------------
		For j As Integer = 0 To 3
			For K As Integer = 0 To 3
				Blgdata.GPw.KT_Name(j, K) = ""
			Next
		Next

        For i = 0 To 1
            Blgdata.GPw.J_Kj_s(i) = 0
            Blgdata.GPw.J_Kj_h(i) = 0
        Next

        '50/06/09
        Blgdata.GPw.Wm = 10.1 '悪いくせ

		Blgdata.TKNum = 0 '使用限界最大

        Blgdata.Gnk.Wlim(0, 0) = 0.005
        Blgdata.Gnk.Wlim(0, 1) = 0.0035

        Blgdata.Gnk.Wlim(1, 0) = 0.005
        Blgdata.Gnk.Wlim(1, 1) = 0.0035

        Blgdata.Gnk.EpF(0) = 0.00015
        Blgdata.Gnk.EpF(1) = 0.00015

		Blgdata.Gnk.TKsg = 100# '梁主筋の応力中立軸 00/10/06
        ' Both indexes get the same defaults; W_B is copied from W_C after it is set, so both
        ' equal 50.
        For i = 0 To 1
            Blgdata.Gnk.W_C(i) = 50#
            Blgdata.Gnk.W_B(i) = Blgdata.Gnk.W_C(i)
            Blgdata.Gnk.Ganmacb(i) = 1.15
            Blgdata.Gnk.Betae(i) = 1#
            Blgdata.Gnk.Ganmae(i) = 1#
            Blgdata.Gnk.Cb_C(i) = 70 '円形

            'ユーザー特定解析 04/03/05
            Blgdata.Gnk.Clim(i) = 2#
            Blgdata.Gnk.C0(i) = 13#
            Blgdata.Gnk.D0(i) = 200#
            Blgdata.Gnk.Dk(i) = 0.1
            Blgdata.Gnk.Kk_a(i) = 1#
            Blgdata.Gnk.Ganmasp(i) = 1#
        Next i
        ' <ECCS(87)耐力低減係数 06/01/25>
        Blgdata.Gnk.mdK2 = 1.0
        Blgdata.Gnk.sw_TKK = 0

        Blgdata.Gnk.Ganmacl = 1.3 'SRC 03/02/20

        'ＣＢデフォルト設定　00/11/09
        Dim K1 As Integer = 0
        Blgdata.CbFB.Kke(K1, 0) = 1 'スラブB
        Blgdata.CbFB.Kke(K1, 1) = 1 '１系統
        K1 = 1
        Blgdata.CbFB.Kke(K1, 0) = 1 'スラブB
        Blgdata.CbFB.Kke(K1, 2) = 1 '２系統
        K1 = 2
        Blgdata.CbFB.Kke(K1, 0) = 1 'スラブB
        Blgdata.CbFB.Kke(K1, 3) = 1 '３系統
        K1 = 3
        Blgdata.CbFB.Kke(K1, 0) = 1 'スラブB
        Blgdata.CbFB.Kke(K1, 4) = 1 '４系統
        K1 = 0
        Blgdata.CbFB.Kss(K1, 0) = 1 'スラブB
        Blgdata.CbFB.Kss(K1, 1) = 1 '１系統
        K1 = 1
        Blgdata.CbFB.Kss(K1, 0) = 1 'スラブB
        Blgdata.CbFB.Kss(K1, 2) = 1 '２系統
        K1 = 2
        Blgdata.CbFB.Kss(K1, 0) = 1 'スラブB
        Blgdata.CbFB.Kss(K1, 3) = 1 '３系統

        ' For CbHr entries 0 and 1, Kke gets four rows. For entries 2 and 3, two extra rows using
        ' columns 5 and 6 are inserted at rows 2 and 3, which pushes the last two rows down to
        ' rows 4 and 5.
        For KK As Integer = 0 To 3
            Dim row As Integer = 0
            ''''''''''''''''''''''''''''''''''''''''''
            ' CB No.1における復元力特性の設定    
            ''''''''''''''''''''''''''''''''''''''''''
            '' スラブ
            Blgdata.CbHr(KK).Kke(row, 0) = 1 ' スラブ
            Blgdata.CbHr(KK).Kke(row, 2) = 1 ' １系統
            Blgdata.CbHr(KK).Kke(row, 9) = 1 ' 並列
            Blgdata.CbHr(KK).Kke(row, 12) = 1 ' G+1系統
            row += 1
            Blgdata.CbHr(KK).Kke(row, 0) = 1 ' スラブ
            Blgdata.CbHr(KK).Kke(row, 2) = 1 ' 1系統
            Blgdata.CbHr(KK).Kke(row, 10) = 1 ' 並列
            Blgdata.CbHr(KK).Kke(row, 12) = 1 ' G+1系統
            row += 1
            If KK = 2 Or KK = 3 Then
                Blgdata.CbHr(KK).Kke(row, 0) = 1 ' スラブ
                Blgdata.CbHr(KK).Kke(row, 2) = 1 ' 1系統
                Blgdata.CbHr(KK).Kke(row, 5) = 1 ' 圧縮
                Blgdata.CbHr(KK).Kke(row, 14) = 1 ' 全D1系統
                row += 1
                Blgdata.CbHr(KK).Kke(row, 0) = 1 ' スラブ1
                Blgdata.CbHr(KK).Kke(row, 2) = 1 ' 1系統
                Blgdata.CbHr(KK).Kke(row, 6) = 1 ' 引張
                Blgdata.CbHr(KK).Kke(row, 15) = 1 ' 全D1系統
                row += 1
            End If
            Blgdata.CbHr(KK).Kke(row, 0) = 1
            Blgdata.CbHr(KK).Kke(row, 4) = 1 ' 曲げ型
            Blgdata.CbHr(KK).Kke(row, 12) = 1 ' G+1系統
            row += 1
            Blgdata.CbHr(KK).Kke(row, 0) = 1
            Blgdata.CbHr(KK).Kke(row, 3) = 1 ' せん断型
            Blgdata.CbHr(KK).Kke(row, 8) = 1 ' 梁用
            Blgdata.CbHr(KK).Kke(row, 9) = 1 ' 並列
            Blgdata.CbHr(KK).Kke(row, 13) = 1 ' 大梁
            row += 1
            Blgdata.CbHr(KK).Kke(row, 0) = 1
            Blgdata.CbHr(KK).Kke(row, 3) = 1 ' せん断型
            Blgdata.CbHr(KK).Kke(row, 8) = 1 ' 梁用
            Blgdata.CbHr(KK).Kke(row, 11) = 1 ' 直列
            Blgdata.CbHr(KK).Kke(row, 13) = 1 ' 大梁
            ' Kss restarts at row 0. It gets two rows for entries 0 and 1, and four rows for
            ' entries 2 and 3.
            row = 0
            ' 要素
            Blgdata.CbHr(KK).Kss(row, 0) = 1
            Blgdata.CbHr(KK).Kss(row, 2) = 1 ' 1系統
            Blgdata.CbHr(KK).Kss(row, 9) = 1 ' 並列
            Blgdata.CbHr(KK).Kss(row, 12) = 1 ' G+1系統
            row += 1
            Blgdata.CbHr(KK).Kss(row, 0) = 1
            Blgdata.CbHr(KK).Kss(row, 2) = 1 ' 1系統
            Blgdata.CbHr(KK).Kss(row, 10) = 1 ' 並列
            Blgdata.CbHr(KK).Kss(row, 12) = 1 ' G+1系統
            row += 1
            If KK = 2 Or KK = 3 Then
                Blgdata.CbHr(KK).Kss(row, 0) = 1
                Blgdata.CbHr(KK).Kss(row, 2) = 1 ' 1系統
                Blgdata.CbHr(KK).Kss(row, 5) = 1 ' 圧縮
                Blgdata.CbHr(KK).Kss(row, 14) = 1 ' 全D1系統
                row += 1
                Blgdata.CbHr(KK).Kss(row, 0) = 1 ' スラブ1
                Blgdata.CbHr(KK).Kss(row, 2) = 1 ' 1系統
                Blgdata.CbHr(KK).Kss(row, 6) = 1 ' 引張
                Blgdata.CbHr(KK).Kss(row, 15) = 1 ' 全D1系統
            End If

        Next KK
    End Sub

	''' <summary>
	''' Writes CAL_DATA first, then TIMEDATE; both go to RCJ_PATH.
	''' </summary>
	Sub Save_TIME_AND_CAL_DATA()
		Save_CAL_DATA()
		Save_TIME()
	End Sub
	''' <summary>
	''' Writes the current date as yy/MM/dd and the time as HH:mm:ss on two lines, replacing any
	''' earlier TIMEDATE file.
	''' </summary>
	Sub Save_TIME()
		' ChDrive/ChDir change the whole process's current directory, so later relative file names
		' elsewhere resolve against RCJ_PATH.
		ChDrive(RCJ_PATH)
		ChDir(RCJ_PATH)
		Try
			Using fls As New System.IO.StreamWriter("TIMEDATE", False, System.Text.Encoding.GetEncoding("Shift-JIS"))
				fls.WriteLine(Format(Now, "yy/MM/dd"))
				fls.WriteLine(Format(Now, "HH:mm:ss"))
				fls.Close()
			End Using
		Catch ex As Exception

		End Try
	End Sub

	Sub Save_CAL_DATA()
		ChDrive(RCJ_PATH)
		ChDir(RCJ_PATH)
		Try
			Using fls As New System.IO.StreamWriter("CAL_DATA", False, System.Text.Encoding.GetEncoding("Shift-JIS"))
				' Drops the last four characters of the title, so "ABC.rcj" is written as "ABC".
				fls.WriteLine(Left(RCJ_FTitle, Len(RCJ_FTitle) - 4))
				fls.WriteLine(RCJ_FPath)
				fls.Close()
			End Using
		Catch ex As Exception

		End Try
	End Sub
	''' <summary>
	''' Returns 0 after reading the two lines in the order Save_CAL_DATA writes them, and 1 on any
	''' failure, such as a missing file.
	''' </summary>
	Function Read_CAL_DATA() As Integer
		ChDrive(RCJ_PATH)
		ChDir(RCJ_PATH)
		Try
			Using fl1 As New System.IO.StreamReader("CAL_DATA", System.Text.Encoding.GetEncoding("Shift-JIS"))
				RCJ_CALT = fl1.ReadLine
				RCJ_CALP = fl1.ReadLine
				fl1.Close()
			End Using
		Catch ex As Exception
			Return 1
		End Try
		Return 0
	End Function

	''' <summary>
	''' Writes the index i and then sw_Hr_Cal(i), each passed through StrTool.ValToStr with "0" and
	''' 11.
	''' </summary>
	Sub Save_Cal_Hr_Flg(ByVal i As Integer)
		ChDrive(RCJ_PATH)
		ChDir(RCJ_PATH)
		Try
			Using fls As New System.IO.StreamWriter("CAL_HR_FLG", False, System.Text.Encoding.GetEncoding("Shift-JIS"))
				fls.WriteLine(StrTool.ValToStr(i, "0", 11))
				fls.WriteLine(StrTool.ValToStr(Blgdata.Kihon.sw_Hr_Cal(i), "0", 11))
				fls.Close()
			End Using
        Catch ex As Exception
        End Try
	End Sub
	''' <summary>
	''' Writes CAL_HR_FLG in the current directory without changing it, using a different layout
	''' from Save_Cal_Hr_Flg. The first line is KPtn(1), and the second concatenates four switch
	''' digits, so values 1,0,1,1 give "1011".
	''' </summary>
	Private Sub Print_CAL_HR_FLG()
		Try
			Using fls As New System.IO.StreamWriter("CAL_HR_FLG", False, System.Text.Encoding.GetEncoding("Shift-JIS"))
				Dim buf As String = Format(Blgdata.Kihon.KPtn(1), "0")
				fls.WriteLine(buf)
				buf = ""
				For i As Integer = 0 To 3 '50/02/23
					buf = buf + Format(Blgdata.Kihon.sw_Hr_Cal(i), "0")
				Next i
				fls.WriteLine(buf)
				fls.Close()
			End Using
		Catch ex As Exception
		End Try
	End Sub

	''' <summary>
	''' Writes n and p on two lines to PLT_HR_FLG in the current directory.
	''' </summary>
	Public Sub Print_PLT_HR_FLG(ByVal n As Integer, ByVal p As Integer)
		Try
			Using fls As New System.IO.StreamWriter("PLT_HR_FLG", False, System.Text.Encoding.GetEncoding("Shift-JIS"))
				Dim buf As String = Format(n, "0")
				fls.WriteLine(buf)
				buf = Format(p, "0")
				fls.WriteLine(buf)
				fls.Close()
			End Using
		Catch ex As Exception
		End Try
	End Sub

	''' <summary>
	''' Returns only the first value written by Print_PLT_HR_FLG, or -1 on failure. A non-numeric
	''' line becomes 0 through Val.
	''' </summary>
	Function Read_PLT_HR_FLG() As Integer
		Try
			Using fl1 As New System.IO.StreamReader("PLT_HR_FLG", System.Text.Encoding.GetEncoding("Shift-JIS"))
				Read_PLT_HR_FLG = CInt(Val(fl1.ReadLine))
				fl1.Close()
			End Using
		Catch ex As Exception
			Return -1
		End Try
	End Function


	''' <summary>
	''' Writes four lines to CAL_FILE in RCJ_PATH: the literal "Cal_RCj3", RCJ_CPATH, n, and
	''' S_Sekkei passed through StrTool.ValToStr.
	''' </summary>
	Public Sub Save_CAL_FILE(ByVal n As Integer)

		ChDrive(RCJ_PATH)
		ChDir(RCJ_PATH)
		Try
			Using fls As New System.IO.StreamWriter("CAL_FILE", False, System.Text.Encoding.GetEncoding("Shift-JIS"))
				fls.WriteLine("Cal_RCj3")
				fls.WriteLine(RCJ_CPATH)
				fls.WriteLine(n)
				fls.WriteLine(StrTool.ValToStr(Blgdata.Kihon.S_Sekkei, "0", 11))
				fls.Close()
			End Using
		Catch ex As Exception

		End Try


	End Sub


End Module
