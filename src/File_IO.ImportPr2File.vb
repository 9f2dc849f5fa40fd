' Reads a Shift-JIS calculation data file with fixed columns into the shared Blgdata and Pile
' structures. It returns 1 when the whole file was read, and 0 when the file could not be opened,
' parsing threw, or the content was rejected. The file is read strictly in sequence and most
' records are skipped, so every ReadLine must stay in step with the file layout. Counts read
' earlier (pile rows and columns, load points, section points, soil layers) decide how many lines
' later loops consume, and the version number on the first line adds or removes whole blocks.
' After the last record the routine resizes result arrays, calls the reset and copy helpers, and
' clears the dirty flags.
Imports System.Math
Imports System.IO
Imports System.Text

Partial Module File_IO

    '---------------------------------------------------------
    '　機能：計算データファイルを読み込む
    '　引数：ファイル名
    '　戻値：0 / 1
    '---------------------------------------------------------
    Public Function OpenFileAs_pr2(ByVal OpenFileName As String) As Object

        ' This is cleared before the file is opened, so it stays 0 even when the function returns
        ' early.
        Blgdata.Kihon.Suishin_HK = 0
10:

        Dim i, j, k, m As Integer
        Dim RecStr, bfr1 As String
        ' sw_Open becomes 1 only after the StreamReader is created, so the Catch block can tell an
        ' open failure from a failure during parsing.
        Dim Kui_Seko, HrIdx, sw_Open As Integer
        ' FH has two elements, indexes 0 and 1, both starting at 0; they are passed to Cal_pLength
        ' and later used per beam direction j = 0 and 1.
        Dim FH(1) As Double
        sw_Open = 0
        Try
            ' Shift-JIS is needed so the Japanese name text on the second line decodes correctly;
            ' every later numeric field only needs digits at fixed positions.
            Using sr As StreamReader = New StreamReader(OpenFileName, Encoding.GetEncoding("Shift-JIS"))

30:             sw_Open = 1

                RecStr = sr.ReadLine()
                ' The version number controls three optional blocks: 12400 or higher skips three
                ' extra lines below, above 12401 adds a counted block per beam, and 11000 or
                ' higher adds the final KSHH/KSHT block. For example, 12400 enables the first and
                ' third but not the second.
                CHK_SYS_VER = Val(RecStr)           'バージョンNoの読込
                RecStr = sr.ReadLine()

                ' The name line is held in bfr1 and copied to G_Name only after the type check
                ' passes, so a rejected file leaves the old name in place.
                bfr1 = RecStr
                RecStr = sr.ReadLine()
                ' Skips seven header records that this import does not use.
                For i = 0 To 6
                    RecStr = sr.ReadLine()
                Next
                If CHK_SYS_VER >= 12400 Then

                    For i = 0 To 2
                        RecStr = sr.ReadLine()          '空白
                    Next i

                End If
                RecStr = sr.ReadLine()
                ' Numeric fields use 11-character columns: column 1 is characters 1 to 11, column
                ' 2 is 12 to 22, column 3 is 23 to 33, and column 4 is 34 to 44. Val gives 0 for a
                ' blank field.
                Blgdata.Kihon.S_Syurui = Val(Mid(RecStr, 1, 11))

                ' Type 0 is refused with a message, and the reader is closed before returning 0.
                ' Values already stored, such as CHK_SYS_VER, keep what was read.
                If Blgdata.Kihon.S_Syurui = 0 Then
                    AS_MSG_BOX.AS_MSG("本システムはPC桟橋データには対応しておりません", MsgBoxStyle.Critical, "データエラー", Nothing)
                    Call sr.Close()

                    Return (0)
                End If
                Blgdata.Kihon.G_Name = bfr1

                RecStr = sr.ReadLine()          '空白
                RecStr = sr.ReadLine()          '設計区分
                RecStr = sr.ReadLine()          '設計法
                RecStr = sr.ReadLine()          '杭施工
                ' Kui_Seko is kept for the version-gated block near the end. Its value also
                ' selects the reinforcement index used here and for sw_KuiNum.
                Kui_Seko = Val(Mid(RecStr, 1, 11))
                If Val(Mid(RecStr, 1, 11)) = 0 Then
                    ' Kui_Seko 0 selects index 2, and any other value selects index 0. For
                    ' example, 0 leaves sw_Hr_Cal as {0,0,1,0}.
                    HrIdx = 2
                Else
                    HrIdx = 0
                End If
                ' All four flags are cleared first, so only the selected index is 1 even if
                ' earlier data had set another one.
                For i = 0 To 3
                    Blgdata.Kihon.sw_Hr_Cal(i) = 0
                Next
                Blgdata.Kihon.sw_Hr_Cal(HrIdx) = 1          '鉄筋計算 0:作成 1:計算
                ' These pattern, design and calculation switches are fixed defaults, whatever the
                ' file contains.
                Blgdata.Kihon.KPtn(0) = 0
                Blgdata.Kihon.KPtn(1) = 0
                Blgdata.Kihon.S_Sekkei = 1              '基礎杭(設計)

                Blgdata.Cal.sw_Ne = 0                   '杭軸力
                Blgdata.Cal.sw_TK_KBR = 0               '断面力・杭反力 0:断面記入法入力 1:梁仮定法入力
                Blgdata.Cal.sw_KBR_mx = 0               '杭反力　0:最大 1:最小
                RecStr = sr.ReadLine()                  'コンクリートの許容応力度
                Blgdata.Kihon.Fck = Val(Mid(RecStr, 1, 11))
                RecStr = sr.ReadLine()
                Blgdata.Kihon.Eck = Val(Mid(RecStr, 1, 11))
                RecStr = sr.ReadLine()
                ' Nine unused records follow, then one more blank record and four further unused
                ' records.
                For i = 0 To 8                          '空白
                    RecStr = sr.ReadLine()              '空白
                Next i
                RecStr = sr.ReadLine()          '空白
                For i = 0 To 3
                    RecStr = sr.ReadLine()
                Next i
                RecStr = sr.ReadLine()          'コンクリートの単位体積重量(杭，地下梁，本体地下外周壁，スラブ，基礎，埋戻し)
                ' Skips the seven unit-weight records after their heading record; none of them is
                ' stored.
                For i = 0 To 6
                    RecStr = sr.ReadLine()
                Next i
                RecStr = sr.ReadLine()          '空白
                RecStr = sr.ReadLine()          '長さ
                Blgdata.Kihon.B_Length = Val(Mid(RecStr, 1, 11))
                RecStr = sr.ReadLine()          '幅
                Blgdata.Kihon.B_Width = Val(Mid(RecStr, 1, 11))
                RecStr = sr.ReadLine()          '上部工天端長
                Blgdata.Kihon.Jobu_Up = Val(Mid(RecStr, 1, 11))
                RecStr = sr.ReadLine()          '上部工平均地盤面
                Blgdata.Kihon.Jobu_Dw = Val(Mid(RecStr, 1, 11))
                RecStr = sr.ReadLine()          '空白
                ' Wall thickness is not read from this file; it is forced to 0, and that value is
                ' passed on to W_Wide below.
                Blgdata.Kihon.W_Width = 0   '壁厚
                RecStr = sr.ReadLine()          '空白
                RecStr = sr.ReadLine()      '空白６個(配置に当る項目 2 of 4)
                Blgdata.Kihon.W_JA(0) = Val(Mid(RecStr, 1, 11))      '前面，背面の壁の中心からの距離
                RecStr = sr.ReadLine()
                Blgdata.Kihon.W_JA(1) = Val(Mid(RecStr, 1, 11))
                RecStr = sr.ReadLine()      '空白(Ｖ１)
                Blgdata.Kihon.F_Suishin = Val(Mid(RecStr, 1, 11))      '前面，背面の推進方向面の基礎比率
                RecStr = sr.ReadLine()
                Blgdata.Kihon.B_Suishin = Val(Mid(RecStr, 1, 11))
                RecStr = sr.ReadLine()      '空白(Ｖ２)
                Blgdata.Kihon.KobaiPos(0) = Val(Mid(RecStr, 1, 11))      '前面，側面の上部工からの配置
                RecStr = sr.ReadLine()
                Blgdata.Kihon.KobaiPos(1) = Val(Mid(RecStr, 1, 11))
                RecStr = sr.ReadLine()
                '** 2009/06/02   梁どうしの重なり考慮 **
                For j = 0 To 3
                    ' Each of the four beams gets the same TBC and GKC defaults before any beam
                    ' data is read.
                    Blgdata.JBK.TBC(j) = 2
                    Blgdata.JBK.GKC(j) = 3
                Next j

                Dim Bn_Atsu_T, Bn_Atsu_Hm As Double
                ' The depth between the top and the average ground level of the superstructure.
                ' For example, 5.0 - 3.5 gives 1.5; the pavement thickness is subtracted later.
                Bn_Atsu_T = Blgdata.Kihon.Jobu_Up - Blgdata.Kihon.Jobu_Dw
                RecStr = sr.ReadLine()          '空白7つ(杭本数(6つ前))
                Blgdata.Kihon.KuiCount(0) = Val(Mid(RecStr, 1, 11))

                RecStr = sr.ReadLine()
                Blgdata.Kihon.KuiCount(1) = Val(Mid(RecStr, 1, 11))
                '2006/01/10
                If Blgdata.Kihon.KuiCount(0) = 1 Or Blgdata.Kihon.KuiCount(1) = 1 Then
                    AS_MSG_BOX.AS_MSG("本システムは杭が１本のデータには対応しておりません", MsgBoxStyle.Critical, "データエラー", Nothing)
                    Call sr.Close()
                    Return (0)
                End If
                ' The open reader is passed on at this point, so whatever lines OpenFileAs_KuiPos
                ' reads are consumed before the next ReadLine here.
                OpenFileAs_KuiPos(sr, 0)

                RecStr = sr.ReadLine()      '
                RecStr = sr.ReadLine()      '杭径ミリ単位 0:ミリ単位 1:メートル単位
                Blgdata.Cal.Keta = Val(Mid(RecStr, 1, 11))
                ' mntype (column 2) decides later whether the beam width B(0) comes from FH or
                ' from KetaA (column 3).
                Dim mntype As Integer = Val(Mid(RecStr, 12, 11))
                Dim KetaA As Double = Val(Mid(RecStr, 23, 11))
                Blgdata.Cal.sw_Keta_TKK = 0
                Blgdata.Cal.sw_Cal_As = 1

                RecStr = sr.ReadLine()
                ' Both directions receive the same column-1 value. Column 4 sets Num(2) and
                ' Num(3), which later size the section data of beams 2 and 3.
                Blgdata.Kihon.HoH(0) = Val(Mid(RecStr, 1, 11))
                Blgdata.Kihon.HoH(1) = Val(Mid(RecStr, 1, 11))
                m = Val(Mid(RecStr, 12, 11))
                m = Val(Mid(RecStr, 23, 11))
                Blgdata.Num(2) = Val(Mid(RecStr, 34, 11))
                Blgdata.Num(3) = Val(Mid(RecStr, 34, 11))

                RecStr = sr.ReadLine()
                RecStr = sr.ReadLine()
                ' The same pattern as the record above: both HoT entries come from column 1, and
                ' column 4 sets Num(0) and Num(1).
                Blgdata.Kihon.HoT(0) = Val(Mid(RecStr, 1, 11))
                Blgdata.Kihon.HoT(1) = Val(Mid(RecStr, 1, 11))
                m = Val(Mid(RecStr, 12, 11))
                m = Val(Mid(RecStr, 23, 11))
                Blgdata.Num(0) = Val(Mid(RecStr, 34, 11))
                Blgdata.Num(1) = Val(Mid(RecStr, 34, 11))

                RecStr = sr.ReadLine()
                ' FH(0) and FH(1) are given to Cal_pLength here; the values they hold afterwards
                ' scale Sgj and may become the beam width.
                Cal_pLength(FH(0), FH(1)) '最大埋込長を計算
                RecStr = sr.ReadLine()
                Blgdata.KuiSun.Denki_Ritsu(1) = Val(Mid(RecStr, 1, 11))
                RecStr = sr.ReadLine()
                Blgdata.KuiSun.Taiyo_Nensu(1) = Val(Mid(RecStr, 1, 11))
                RecStr = sr.ReadLine()
                Blgdata.KuiSun.Denki_Nensu(1) = Val(Mid(RecStr, 1, 11))

                RecStr = sr.ReadLine()
                ' One block per pile row (KuiCount(1) rows): two lines, the second holding the
                ' load point count, then one line per load point. Every pile in the row gets the
                ' same values from the same line.
                For j = 1 To Blgdata.Kihon.KuiCount(1)
                    RecStr = sr.ReadLine()
                    RecStr = sr.ReadLine()
                    For i = 1 To Blgdata.Kihon.KuiCount(0)
                        Pile(i).KRow(j).Fsk(1).Np = Val(Mid(RecStr, 1, 11))
                        Pile(i).KRow(j).Fsk(0).Np = 0
                    Next
                    ' The loop bound uses pile 1, which is valid because every pile in the row was
                    ' given the same Np. With Np = 0 no point lines are read.
                    For k = 0 To Pile(1).KRow(j).Fsk(1).Np - 1
                        RecStr = sr.ReadLine()
                        For i = 1 To Blgdata.Kihon.KuiCount(0)
                            Pile(i).KRow(j).Fsk(1).LvHe(k) = Val(Mid(RecStr, 1, 11))                    '荷重高さ
                            Pile(i).KRow(j).Fsk(1).DVal(k) = Val(Mid(RecStr, 12, 11))
                            Pile(i).KRow(j).Fsk(1).Bosk(k) = Val(Mid(RecStr, 23, 11))                   '地表面よりの深さ
                            Pile(i).KRow(j).Fsk(1).LvSW(k) = Val(Mid(RecStr, 34, 11))                   '高さスイッチ

                            ' 99909 marks a point given by the height switch rather than a height.
                            ' For example, a line with LvHe 99909 ends as LvSW = 1 and LvHe = 0,
                            ' whatever column 4 held.
                            If Pile(i).KRow(j).Fsk(1).LvHe(k) = 99909 Then                             '荷重高さ＝99909
                                Pile(i).KRow(j).Fsk(1).LvSW(k) = 1
                                Pile(i).KRow(j).Fsk(1).LvHe(k) = 0.0#
                            End If
                        Next i
                    Next k
                Next j


                RecStr = sr.ReadLine()
                Blgdata.Kihon.Bunbo = Val(Mid(RecStr, 1, 11))

                RecStr = sr.ReadLine()
                RecStr = sr.ReadLine()
                ' Both seismic entries of both directions take the single column-1 value of this
                ' record.
                For i = 0 To 1
                    Blgdata.Kihon.Jishin_HH(i) = Val(Mid(RecStr, 1, 11))
                    Blgdata.Kihon.Jishin_HT(i) = Val(Mid(RecStr, 1, 11))
                Next


                ' j = 0 and 1 fill beams 0 and 2, through RC(j * 2). Each block is two lines, the
                ' second holding ns, then ns lines of position (column 1) and value (column 2).
                For j = 0 To 1
                    Blgdata.JBK.RC(j * 2).sw_J_Cal = 1
                    RecStr = sr.ReadLine()
                    RecStr = sr.ReadLine()
                    Blgdata.JBK.RC(j * 2).ns = Val(Mid(RecStr, 1, 11))
                    For i = 0 To Blgdata.JBK.RC(j * 2).ns - 1
                        RecStr = sr.ReadLine()
                        Blgdata.JBK.RC(j * 2).Pos(i) = Val(Mid(RecStr, 1, 11))
                        ' The file value is scaled by FH of that direction. For example, 2.0 with
                        ' FH(0) = 1.5 stores 3.0.
                        Blgdata.JBK.RC(j * 2).Sgj(i) = Val(Mid(RecStr, 12, 11)) * FH(j)
                    Next

                    ' Newer files add a counted list after each beam's points. Its lines are read
                    ' only to keep the position in the file.
                    If CHK_SYS_VER > 12401 Then
                        RecStr = sr.ReadLine()
                        For i = 0 To CInt(Val(Mid(RecStr, 1, 11))) - 1
                            RecStr = sr.ReadLine()
                        Next
                    End If
                Next
                RecStr = sr.ReadLine()
                ' The index HrIdx chosen from Kui_Seko above is used here too, so this setting
                ' matches the reinforcement flag that was set.
                Blgdata.Cal.sw_KuiNum(HrIdx) = Val(Mid(RecStr, 23, 11))

                RecStr = sr.ReadLine()          '空白(V3)
                Blgdata.JBK.Bn_Atsu = Val(Mid(RecStr, 1, 11))
                For i = 0 To 3
                    ' All four beams get the same thickness as Bn_Atsu.
                    Blgdata.JBK.Bn_Atsu_T(i) = Val(Mid(RecStr, 1, 11))
                Next
                ' These module-level values are assigned just before Set_Shoban_Data_Blg is
                ' called, so that call sees this file's dimensions.
                length = Blgdata.Kihon.B_Length
                BWidth = Blgdata.Kihon.B_Width
                W_Wide = Blgdata.Kihon.W_Width
                Call Set_Shoban_Data_Blg()

                RecStr = sr.ReadLine()          '空白(上層)
                Blgdata.JBK.HosoAtsu = Val(Mid(RecStr, 1, 11))
                ' Height left for the beam section: the depth minus the pavement thickness. For
                ' example, 1.5 - 0.1 gives 1.4.
                Bn_Atsu_Hm = Bn_Atsu_T - Blgdata.JBK.HosoAtsu

                For i = 0 To 3
                    If Blgdata.Num(i) > 0 Then
                        ' Only beams with a positive count are initialised, with a second argument
                        ' of three times the count minus one. For example, Num = 4 gives
                        ' Init_Hr(4, 11).
                        Blgdata.JBK.RC(i).Init_Hr(Blgdata.Num(i), Blgdata.Num(i) * 3 - 1)
                    End If
                Next

                ' Beams 0 and 2 get a single segment starting at 0 with height Bn_Atsu_Hm. Their
                ' width is FH(j) when mntype is 0, and KetaA otherwise.
                For j = 0 To 1
                    Blgdata.JBK.RC(j * 2).np = 1
                    Blgdata.JBK.RC(j * 2).L(0) = 0
                    Blgdata.JBK.RC(j * 2).H(0) = Bn_Atsu_Hm
                    If mntype = 0 Then
                        Blgdata.JBK.RC(j * 2).B(0) = FH(j)
                    Else
                        Blgdata.JBK.RC(j * 2).B(0) = KetaA
                    End If
                Next
                RecStr = sr.ReadLine()  '30
                Blgdata.JBK.W_Atsu = Val(Mid(RecStr, 1, 11))
                RecStr = sr.ReadLine() '31
                Blgdata.JBK.W_Jiju = Val(Mid(RecStr, 1, 11))
                RecStr = sr.ReadLine() '30
                Blgdata.JBK.WHAtsu = Val(Mid(RecStr, 1, 11))
                RecStr = sr.ReadLine() '31
                Blgdata.JBK.WHJiju = Val(Mid(RecStr, 1, 11))
                RecStr = sr.ReadLine() '30
                Blgdata.JBK.WEpron = Val(Mid(RecStr, 1, 11))

                RecStr = sr.ReadLine()
                RecStr = sr.ReadLine() '33
                ' Column 1 gives the pile top and column 2 the embedment. Tip and enlarged-head
                ' sizes are not in this file and are reset to 0.
                Blgdata.KuiSun.KuiTop = Val(Mid(RecStr, 1, 11))
                Blgdata.KuiSun.KuiUme = Val(Mid(RecStr, 12, 11))
                Blgdata.KuiSun.KuiTob = 0               '杭先端[mm]
                Blgdata.KuiSun.KuiHky = 0               '杭拡頭[mm]

                RecStr = sr.ReadLine() '34
                RecStr = sr.ReadLine()
                RecStr = sr.ReadLine()
                RecStr = sr.ReadLine()
                Blgdata.KuiSun.JijuSW = Val(Mid(RecStr, 1, 11))
                ' One block per pile, with the outer loop over KuiCount(0) and the inner loop over
                ' KuiCount(1). Each block is 20 lines, plus 3 more when Ktlog is positive, so a
                ' wrong count shifts every later record.
                For j = 1 To Blgdata.Kihon.KuiCount(0)
                    For i = 1 To Blgdata.Kihon.KuiCount(1)
                        RecStr = sr.ReadLine()
                        RecStr = sr.ReadLine()
                        Pile(j).KRow(i).Kui.kui(0) = Val(Mid(RecStr, 1, 11))        '杭番号[s-1]
                        RecStr = sr.ReadLine()
                        Pile(j).KRow(i).Kui.kui(1) = Val(Mid(RecStr, 1, 11))        '杭番号[s-2]
                        RecStr = sr.ReadLine()
                        Pile(j).KRow(i).Kui.length = Val(Mid(RecStr, 1, 11))        '杭長(m)
                        RecStr = sr.ReadLine()
                        RecStr = sr.ReadLine()
                        Pile(j).KRow(i).Kui.Keisya = Val(Mid(RecStr, 1, 11))
                        RecStr = sr.ReadLine()
                        Pile(j).KRow(i).Kui.Kuikei = Val(Mid(RecStr, 1, 11))        '杭形状[mm]
                        RecStr = sr.ReadLine()
                        Pile(j).KRow(i).Kui.Atsusa(0) = Val(Mid(RecStr, 1, 11))
                        RecStr = sr.ReadLine()
                        Pile(j).KRow(i).Kui.Atsusa(1) = Val(Mid(RecStr, 1, 11))
                        RecStr = sr.ReadLine()
                        RecStr = sr.ReadLine()
                        RecStr = sr.ReadLine()
                        Pile(j).KRow(i).Kui.HenkaPos = Val(Mid(RecStr, 1, 11))
                        RecStr = sr.ReadLine()
                        RecStr = sr.ReadLine()
                        RecStr = sr.ReadLine()
                        RecStr = sr.ReadLine()
                        RecStr = sr.ReadLine()
                        RecStr = sr.ReadLine()
                        RecStr = sr.ReadLine()
                        RecStr = sr.ReadLine()
                        Pile(j).KRow(i).Kui.Ktlog = Val(Mid(RecStr, 1, 11))
                        If Pile(j).KRow(i).Kui.Ktlog > 0 Then
                            RecStr = sr.ReadLine()
                            RecStr = sr.ReadLine()
                            RecStr = sr.ReadLine()
                        End If
                        ' The unit weight of each pile is set to 77 rather than read from the
                        ' file.
                        Pile(j).KRow(i).Kui.W_Jiju = 77
                    Next i
                Next j

                RecStr = sr.ReadLine()
                RecStr = sr.ReadLine()
                RecStr = sr.ReadLine()
                RecStr = sr.ReadLine()
                ' Seko_H (column 1) decides how many lines each pile's block below uses. KuiBne
                ' comes from column 2.
                Blgdata.KuiSun.Seko_H = Val(Mid(RecStr, 1, 11))
                Blgdata.KuiSun.KuiBne = Val(Mid(RecStr, 12, 11))
                RecStr = sr.ReadLine()
                RecStr = sr.ReadLine()
                ' Each pile uses one line, then 3 more for Seko_H 0 or 3, 5 more for 1, 2 more for
                ' 2, and none for any other value. For example, Seko_H = 1 with 2 x 3 piles
                ' consumes 36 lines, and nothing is stored.
                For j = 1 To Blgdata.Kihon.KuiCount(0)
                    For i = 1 To Blgdata.Kihon.KuiCount(1)
                        RecStr = sr.ReadLine()          '空白(未定のため)
                        If Blgdata.KuiSun.Seko_H = 0 Or Blgdata.KuiSun.Seko_H = 3 Then '大口
                            RecStr = sr.ReadLine()          '空白
                            RecStr = sr.ReadLine()          'ひずみ
                            RecStr = sr.ReadLine()          '
                        ElseIf Blgdata.KuiSun.Seko_H = 1 Then
                            RecStr = sr.ReadLine()          '空白
                            RecStr = sr.ReadLine()          '空白
                            RecStr = sr.ReadLine()          'ひずみ
                            RecStr = sr.ReadLine()          'ひずみ
                            RecStr = sr.ReadLine()          '空白
                        ElseIf Blgdata.KuiSun.Seko_H = 2 Then
                            RecStr = sr.ReadLine()          '空白
                            RecStr = sr.ReadLine()          '空白
                        End If

                    Next i
                Next j

                RecStr = sr.ReadLine()
                RecStr = sr.ReadLine()
                RecStr = sr.ReadLine()
                Blgdata.Kihon.alf(0) = Val(Mid(RecStr, 1, 11))
                RecStr = sr.ReadLine()
                Blgdata.Kihon.alf(1) = Val(Mid(RecStr, 1, 11))
                ' For each pile: two lines, the second holding the soil layer count Np, then one
                ' more line, then 9 lines per layer stored at indexes 1 to Np.
                For j = 1 To Blgdata.Kihon.KuiCount(0)
                    For i = 1 To Blgdata.Kihon.KuiCount(1)
                        RecStr = sr.ReadLine()
                        RecStr = sr.ReadLine()
                        Pile(j).KRow(i).Doso.Np = Val(Mid(RecStr, 1, 11))
                        RecStr = sr.ReadLine()
                        For k = 1 To Pile(j).KRow(i).Doso.Np
                            RecStr = sr.ReadLine()
                            Pile(j).KRow(i).Doso.Hyoko(k) = Val(Mid(RecStr, 1, 11))
                            RecStr = sr.ReadLine()
                            Pile(j).KRow(i).Doso.C0(k) = Val(Mid(RecStr, 1, 11))
                            RecStr = sr.ReadLine()
                            Pile(j).KRow(i).Doso.kz(k) = Val(Mid(RecStr, 1, 11))
                            RecStr = sr.ReadLine()
                            Pile(j).KRow(i).Doso.CKjun(k) = Val(Mid(RecStr, 1, 11))
                            RecStr = sr.ReadLine()
                            RecStr = sr.ReadLine()
                            Pile(j).KRow(i).Doso.khCal(k) = Val(Mid(RecStr, 1, 11))
                            RecStr = sr.ReadLine()
                            Pile(j).KRow(i).Doso.N0(k) = Val(Mid(RecStr, 1, 11))
                            RecStr = sr.ReadLine()
                            ' KH and E0 are read from a 15-character field instead of the usual
                            ' 11, so wider numbers fit.
                            Pile(j).KRow(i).Doso.KH(k) = Val(Mid(RecStr, 1, 15))
                            RecStr = sr.ReadLine()
                            Pile(j).KRow(i).Doso.E0(k) = Val(Mid(RecStr, 1, 15))
                        Next k
                    Next i
                Next j

                RecStr = sr.ReadLine()
                RecStr = sr.ReadLine()
                RecStr = sr.ReadLine()
                Blgdata.GPw.Wm = Val(Mid(RecStr, 1, 11))
                RecStr = sr.ReadLine()
                Blgdata.GPw.Hm = Val(Mid(RecStr, 1, 11))
                ' Column 3 is read into sw_yat here, but it is set to 1 just below.
                Blgdata.GPw.sw_yat = Val(Mid(RecStr, 23, 11))
                Blgdata.GPw.sw_ycl = Val(Mid(RecStr, 12, 11))

                Blgdata.GPw.sw_yat = 1
                ' A file value of 2 is stored as sw_ycl = 0 with sw_zcl = 1. Any other value keeps
                ' sw_ycl and clears sw_zcl.
                If Blgdata.GPw.sw_ycl = 2 Then
                    Blgdata.GPw.sw_ycl = 0
                    Blgdata.GPw.sw_zcl = 1
                Else
                    Blgdata.GPw.sw_zcl = 0
                End If
                RecStr = sr.ReadLine()      '側面の出幅１
                RecStr = sr.ReadLine()
                For i = 0 To 1
                    ' Both entries take the same value, and the same is true for Setgn from the
                    ' next record.
                    Blgdata.GPw.Kenin(i) = Val(Mid(RecStr, 1, 11))      '側面の出幅１
                Next i
                RecStr = sr.ReadLine()      '側面の出幅２
                For i = 0 To 1
                    Blgdata.GPw.Setgn(i) = Val(Mid(RecStr, 1, 11))      '側面の出幅２
                Next i

                ' Twelve blocks in three groups: 0 to 5, then a separator line, then 6 to 9 and 10
                ' to 11. Each block has five lines, and the fifth holds a count m of further lines
                ' to skip. Nothing in these blocks is stored.
                For i = 0 To 5
                    RecStr = sr.ReadLine()      '側面の出幅１
                    RecStr = sr.ReadLine()      '側面の出幅２(ない)
                    RecStr = sr.ReadLine()      '前面の出幅(ない)
                    RecStr = sr.ReadLine()      '空白(壁の出幅２)
                    RecStr = sr.ReadLine()      '空白(前面の出幅３)
                    m = Val(Mid(RecStr, 1, 11))
                    For j = 1 To m
                        RecStr = sr.ReadLine()
                    Next j
                Next i

                RecStr = sr.ReadLine()
                For i = 6 To 9
                    RecStr = sr.ReadLine()      '側面の出幅１
                    RecStr = sr.ReadLine()      '側面の出幅２(ない)
                    RecStr = sr.ReadLine()      '前面の出幅(ない)
                    RecStr = sr.ReadLine()      '空白(壁の出幅２)
                    RecStr = sr.ReadLine()      '空白(前面の出幅３)
                    m = Val(Mid(RecStr, 1, 11))
                    For j = 1 To m
                        RecStr = sr.ReadLine()
                    Next j
                Next i
                For i = 10 To 11
                    RecStr = sr.ReadLine()      '側面の出幅１
                    RecStr = sr.ReadLine()      '側面の出幅２(ない)
                    RecStr = sr.ReadLine()      '前面の出幅(ない)
                    RecStr = sr.ReadLine()      '空白(壁の出幅２)
                    RecStr = sr.ReadLine()      '空白(前面の出幅３)
                    m = Val(Mid(RecStr, 1, 11))
                    For j = 1 To m
                        RecStr = sr.ReadLine()
                    Next j
                Next i

                ' The number of lines read depends on KNHH(0) or KNHT(0) as they already stand in
                ' Blgdata.Cal, not on this file. Each line fills rows 0 and 1 with the same value.
                If CHK_SYS_VER >= 11000 Then
                    RecStr = sr.ReadLine()
                    If Kui_Seko <> 0 Then
                        For i = 0 To Blgdata.Cal.KNHH(0) - 1
                            RecStr = sr.ReadLine()
                            Blgdata.Cal.KSHH(0, i) = Val(Mid(RecStr, 1, 11))
                            Blgdata.Cal.KSHH(1, i) = Val(Mid(RecStr, 1, 11))
                        Next i
                    Else
                        For i = 0 To Blgdata.Cal.KNHT(0) - 1
                            RecStr = sr.ReadLine()          '
                            Blgdata.Cal.KSHT(0, i) = Val(Mid(RecStr, 1, 11))
                            Blgdata.Cal.KSHT(1, i) = Val(Mid(RecStr, 1, 11))
                        Next i
                    End If
                End If
                RecStr = sr.ReadLine()
                RecStr = sr.ReadLine()
                ' yHH and yHT are counts of one-based entries. Each line fills both rows of PYhh
                ' or PYht with its column-1 value.
                Blgdata.GPw.yHH = Val(Mid(RecStr, 1, 11))
                For i = 1 To Blgdata.GPw.yHH
                    RecStr = sr.ReadLine()
                    Blgdata.GPw.PYhh(0, i) = Val(Mid(RecStr, 1, 11))
                    Blgdata.GPw.PYhh(1, i) = Val(Mid(RecStr, 1, 11))
                Next i
                RecStr = sr.ReadLine()
                Blgdata.GPw.yHT = Val(Mid(RecStr, 1, 11))
                For i = 1 To Blgdata.GPw.yHT
                    RecStr = sr.ReadLine()
                    Blgdata.GPw.PYht(0, i) = Val(Mid(RecStr, 1, 11))
                    Blgdata.GPw.PYht(1, i) = Val(Mid(RecStr, 1, 11))
                Next i
                ' The reader is closed before the post-processing calls, which work only on the
                ' loaded data.
                sr.Close()
                Call Blgdata.Redim_KT_DMN_Hr_Data()
                Call Blgdata.Redim_KT_GYK_Hr_Data()
                ' The TK list is reset to a single element at index 0; Preserve keeps whatever
                ' that element already held.
                Blgdata.TKNum = 0
                ReDim Preserve Blgdata.TK(Blgdata.TKNum)

                ' These helpers run only after the whole file was read without error. The two
                ' dirty flags are then cleared, so the loaded data counts as unchanged.
                Call Reset_PIR_Data()
                Call Copy_KuiData()
                Call Copy_Blgdata(Blgdata, Chk_Blg)
                FState.Dirty = 0          '2008/1/18
                Dirty_state = 0
            End Using
        Catch ex As Exception
            ' Any exception lands here. Only failures before the reader opened show a message;
            ' errors during parsing return 0 silently, and values stored so far remain.
            If sw_Open = 0 Then
                AS_MSG_BOX.AS_MSG("ファイルが見つかりません", MsgBoxStyle.OkOnly, "エラー", Nothing)
            End If

            Return (0)

        End Try

        ' Reached only when the whole layout was read and neither validation check returned early.
        Return (1)

    End Function


End Module
