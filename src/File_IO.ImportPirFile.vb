' Imports a fixed-layout, Shift-JIS text data file into the shared Blgdata structure and the Pile
' array, reading it strictly line by line so that every field's position depends on how many lines
' were consumed before it. Most values sit in 11-character columns parsed with Mid and Val, and
' many lines are read only to be skipped. The version on the first line, and counts and switches
' read earlier, decide how many lines later blocks hold. After the reader is closed, derived data
' are rebuilt, a comparison copy is taken and the dirty flags are cleared.
Partial Module File_IO

#Region "メニュー　開く"
    ''' <summary>
    ''' Returns 1 after a full import and 0 when the data are rejected or any exception occurs.
    ''' Fields already written into Blgdata before a rejection or exception are not rolled back.
    ''' </summary>
    Function OpenFileAs_pir(ByVal OpenFileName As String) As Object

        Dim reader As System.IO.StreamReader

        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim m As Integer
        Dim s As Integer
        Dim Hr_No As Integer
        Dim Hr_sw As Integer

        Dim iVal As Integer
        Dim source As String

        Dim FName_G As String

        Dim Buf(2) As Double
        Dim Key As String
        Dim Keta_sw As Integer
        Dim KBRs_sw As Integer
        Dim KtSW As Integer
        Dim pLength(1) As Double

        ' Suishin_HK is reset before anything is read, so it is 0 even when the file cannot be
        ' opened.
        Blgdata.Kihon.Suishin_HK = 0                                    '推進方向
        KBRs_sw = 0
        ' s stays 0 until the reader exists. The Catch block uses it to tell a failed open from a
        ' failure during parsing.
        s = 0
        Try
            ' r1 keeps the third column of the Keta line and becomes B(0) only when Keta_sw is
            ' nonzero. KuiH starts as Jobu_Up minus Jobu_Dw and later has HosoAtsu subtracted.
            Dim r1, r2, KuiH As Double

            ' If the file cannot be opened, the constructor throws while s is still 0, so the
            ' Catch block shows the file-not-found message.
            reader = New System.IO.StreamReader(OpenFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))

            Using reader

                s = 1

                source = reader.ReadLine

                ' Val keeps only the leading number of the first line. This stored version later
                ' gates optional blocks at 11000, 11303 and 12300.
                FILE_IO_CK.CHK_SYS_VER = Val(source)


                source = reader.ReadLine
                FName_G = source

                source = reader.ReadLine
                ' Mid takes the first 11 characters and Val parses their leading numeric text,
                ' giving 0 when there is none. For example, a line starting "        2.5" yields
                ' 2.5.
                Blgdata.Kihon.S_Syurui = Val(Mid(source, 1, 11))

                ' The rejection happens before G_Name is assigned, so a rejected file leaves the
                ' previous G_Name in place.
                If Blgdata.Kihon.S_Syurui = 0 Then      'PC桟橋データにはすべてに対して対応していない
                    AS_MSG_BOX.AS_MSG("本システムはPC桟橋データには対応しておりません", vbCritical, "データエラー", Nothing)

                    reader.Close()
                    Return 0

                End If
                Blgdata.Kihon.G_Name = FName_G

                ' Skipped lines must match the file layout exactly. One ReadLine more or less
                ' shifts every later field onto the wrong line.
                source = reader.ReadLine
                source = reader.ReadLine
                source = reader.ReadLine
                Blgdata.Kihon.S_Sekkei = Val(Mid(source, 1, 11))

                Blgdata.Cal.sw_Ne = 0                                '(Ne計算) OFF
                Blgdata.Cal.sw_TK_KBR = 0                            'チェック機能は非作動
                Blgdata.Cal.sw_KBR_mx = 0                            '腐食の考慮－JBK建設編

                source = reader.ReadLine
                Hr_sw = Val(Mid(source, 1, 11))
                ' A zero switch selects slot 2 and any other value selects slot 0. Because all
                ' four slots are cleared first, exactly one of sw_Hr_Cal(0) or sw_Hr_Cal(2) ends
                ' as 1, and slots 1 and 3 are always 0.
                If Val(Mid(source, 1, 11)) = 0 Then
                    Hr_No = 2
                Else
                    Hr_No = 0
                End If

                For i = 0 To 3
                    Blgdata.Kihon.sw_Hr_Cal(i) = 0
                Next

                Blgdata.Kihon.sw_Hr_Cal(Hr_No) = 1

                source = reader.ReadLine
                Blgdata.Kihon.Fck = Val(Mid(source, 1, 11))
                ' Fixed blocks of 2, 8, 1, 4, 1 and 6 lines are skipped here without reading their
                ' values.
                source = reader.ReadLine
                source = reader.ReadLine
                For i = 0 To 7
                    source = reader.ReadLine
                Next
                source = reader.ReadLine
                For i = 0 To 3
                    source = reader.ReadLine
                Next
                source = reader.ReadLine
                For i = 0 To 5
                    source = reader.ReadLine
                Next
                source = reader.ReadLine
                source = reader.ReadLine
                Blgdata.Kihon.B_Length = Val(Mid(source, 1, 11))
                source = reader.ReadLine
                Blgdata.Kihon.B_Width = Val(Mid(source, 1, 11))
                source = reader.ReadLine
                Blgdata.Kihon.Jobu_Up = Val(Mid(source, 1, 11))
                source = reader.ReadLine
                Blgdata.Kihon.Jobu_Dw = Val(Mid(source, 1, 11))
                source = reader.ReadLine
                ' W_Width is forced to 0 and its line is skipped. This 0 is what later reaches
                ' W_Wide.
                Blgdata.Kihon.W_Width = 0
                source = reader.ReadLine
                source = reader.ReadLine

                Blgdata.Kihon.W_JA(0) = Val(Mid(source, 1, 11))
                source = reader.ReadLine
                Blgdata.Kihon.W_JA(1) = Val(Mid(source, 1, 11))
                source = reader.ReadLine
                Blgdata.Kihon.F_Suishin = Val(Mid(source, 1, 11))
                source = reader.ReadLine
                Blgdata.Kihon.B_Suishin = Val(Mid(source, 1, 11))
                source = reader.ReadLine
                Blgdata.Kihon.KobaiPos(0) = Val(Mid(source, 1, 11))
                source = reader.ReadLine
                Blgdata.Kihon.KobaiPos(1) = Val(Mid(source, 1, 11))
                source = reader.ReadLine

                ' TBC and GKC get default values for all four entries because the file supplies
                ' none.
                For i = 0 To 3
                    Blgdata.JBK.TBC(i) = 2                          '_RC初期値
                    Blgdata.JBK.GKC(i) = 3                          '_RC初期値
                Next i

                ' This difference is the starting height that, after HosoAtsu is subtracted,
                ' becomes H(0) of RC(0) and RC(2).
                KuiH = Blgdata.Kihon.Jobu_Up - Blgdata.Kihon.Jobu_Dw

                source = reader.ReadLine
                Blgdata.Kihon.KuiCount(0) = Val(Mid(source, 1, 11))
                source = reader.ReadLine
                Blgdata.Kihon.KuiCount(1) = Val(Mid(source, 1, 11))

                ' A count of 1 in either direction rejects the file. A count of 0 passes and
                ' simply makes the per-pile loops below run zero times.
                If Blgdata.Kihon.KuiCount(0) = 1 Or Blgdata.Kihon.KuiCount(1) = 1 Then   '杭の本数＝１ はエラー
                    AS_MSG_BOX.AS_MSG("本システムは杭が１本のデータには対応しておりません", vbCritical, "データエラー", Nothing)

                    reader.Close()
                    Return 0
                End If

                ' OpenFileAs_KuiPos reads from the same reader, so it must run here. The lines it
                ' consumes come before the two reads that follow.
                OpenFileAs_KuiPos(reader, 1)

                source = reader.ReadLine
                source = reader.ReadLine

                ' The Keta line holds three columns, at characters 1, 12 and 23: Keta, the switch
                ' choosing B(0), and r1.
                Blgdata.Cal.Keta = Val(Mid(source, 1, 11))
                Keta_sw = Val(Mid(source, 12, 11))
                r1 = Val(Mid(source, 23, 11))
                Blgdata.Cal.sw_Keta_TKK = 0
                Blgdata.Cal.sw_Cal_As = 1
                source = reader.ReadLine
                ' Both HoH entries get the same value. Num(2) and Num(3) both come from column 34
                ' of this line and later decide whether Init_Hr runs for RC(2) and RC(3).
                Blgdata.Kihon.HoH(0) = Val(Mid(source, 1, 11))
                Blgdata.Kihon.HoH(1) = Val(Mid(source, 1, 11))
                iVal = Val(Mid(source, 12, 11))
                KBRs_sw = Val(Mid(source, 23, 11))
                Blgdata.Num(2) = Val(Mid(source, 34, 11))
                Blgdata.Num(3) = Val(Mid(source, 34, 11))
                source = reader.ReadLine
                source = reader.ReadLine
                ' As with HoH, both HoT entries share one value, and Num(0) and Num(1) share
                ' column 34.
                Blgdata.Kihon.HoT(0) = Val(Mid(source, 1, 11))
                Blgdata.Kihon.HoT(1) = Val(Mid(source, 1, 11))
                iVal = Val(Mid(source, 12, 11))
                KtSW = Val(Mid(source, 23, 11))
                Blgdata.Num(0) = Val(Mid(source, 34, 11))
                Blgdata.Num(1) = Val(Mid(source, 34, 11))
                source = reader.ReadLine

                ' Cal_pLength is given both pLength elements after HoH and HoT are set. The values
                ' they hold afterwards scale Sgj and may become B(0).
                Cal_pLength(pLength(0), pLength(1))

                source = reader.ReadLine
                Blgdata.KuiSun.Denki_Ritsu(1) = Val(Mid(source, 1, 11))
                source = reader.ReadLine
                Blgdata.KuiSun.Taiyo_Nensu(1) = Val(Mid(source, 1, 11))
                source = reader.ReadLine
                Blgdata.KuiSun.Denki_Nensu(1) = Val(Mid(source, 1, 11))
                source = reader.ReadLine
                ' The outer loop walks rows (KuiCount(1)) and the inner loops walk piles
                ' (KuiCount(0)). Pile and KRow are indexed from 1.
                For i = 1 To Blgdata.Kihon.KuiCount(1)
                    source = reader.ReadLine
                    source = reader.ReadLine
                    For j = 1 To Blgdata.Kihon.KuiCount(0)
                        ' Every pile in the row parses the same line, so all of them get the same
                        ' Np. Only Fsk(1) carries layers, and Fsk(0) is emptied.
                        Pile(j).KRow(i).Fsk(1).Np = Val(Mid(source, 1, 11))
                        Pile(j).KRow(i).Fsk(0).Np = 0
                    Next
                    ' The number of layer lines is taken from Pile(1), which matches the others
                    ' because they were given the same Np.
                    For k = 0 To Pile(1).KRow(i).Fsk(1).Np - 1
                        source = reader.ReadLine
                        ' Each layer line is copied into every pile of the row. For example, with
                        ' KuiCount(0)=3 and Np=2, two lines are read and six layer entries are
                        ' written.
                        For m = 1 To Blgdata.Kihon.KuiCount(0)
                            Pile(m).KRow(i).Fsk(1).LvHe(k) = Val(Mid(source, 1, 11))
                            Pile(m).KRow(i).Fsk(1).DVal(k) = Val(Mid(source, 12, 11))
                            Pile(m).KRow(i).Fsk(1).Bosk(k) = Val(Mid(source, 23, 11))
                            Pile(m).KRow(i).Fsk(1).LvSW(k) = Val(Mid(source, 34, 11))                      'ダミー
                            ' A level of 99909 is turned into LvSW = 1 and level 0, overriding the
                            ' column-34 value just read.
                            If Pile(m).KRow(i).Fsk(1).LvHe(k) = 99909 Then
                                Pile(m).KRow(i).Fsk(1).LvSW(k) = 1          '解析なし地盤判別
                                Pile(m).KRow(i).Fsk(1).LvHe(k) = 0
                            End If
                        Next
                    Next
                Next
                source = reader.ReadLine
                Blgdata.Kihon.Bunbo = Val(Mid(source, 1, 11))
                source = reader.ReadLine
                ' With a zero flag, one line gives the value directly. Otherwise three lines are
                ' multiplied: 0.2, 1.5 and 1.0 give 0.3, stored for both HH and HT in both
                ' directions.
                If CInt(Val(Mid(source, 1, 11))) = 0 Then
                    source = reader.ReadLine
                    For i = 0 To 1
                        Blgdata.Kihon.Jishin_HH(i) = Val(Mid(source, 1, 11))
                        Blgdata.Kihon.Jishin_HT(i) = Val(Mid(source, 1, 11))
                    Next
                Else

                    source = reader.ReadLine
                    Buf(0) = Val(Mid(source, 1, 11))
                    source = reader.ReadLine
                    Buf(1) = Val(Mid(source, 1, 11))
                    source = reader.ReadLine
                    Buf(2) = Val(Mid(source, 1, 11))
                    For i = 0 To 1
                        Blgdata.Kihon.Jishin_HH(i) = Buf(0) * Buf(1) * Buf(2)
                        Blgdata.Kihon.Jishin_HT(i) = Buf(0) * Buf(1) * Buf(2)
                    Next
                End If

                ' i*2 visits RC(0) and RC(2) only. RC(1) and RC(3) get no section data here.
                For i = 0 To 1
                    Blgdata.JBK.RC(i * 2).sw_J_Cal = 1                              'RCをセット
                    source = reader.ReadLine
                    source = reader.ReadLine
                    Blgdata.JBK.RC(i * 2).ns = Val(Mid(source, 1, 11))
                    For k = 0 To Blgdata.JBK.RC(i * 2).ns - 1
                        source = reader.ReadLine
                        Blgdata.JBK.RC(i * 2).Pos(k) = Val(Mid(source, 1, 11))
                        ' The second column is multiplied by pLength(i). For example, 0.5 with
                        ' pLength 4 stores 2.
                        Blgdata.JBK.RC(i * 2).Sgj(k) = Val(Mid(source, 12, 11)) * pLength(i)
                    Next
                    ' Only versions strictly above 12300 carry this extra block: a count line
                    ' followed by that many lines, all skipped.
                    If FILE_IO_CK.CHK_SYS_VER > 12300 Then          'Ï25.3.18
                        source = reader.ReadLine
                        For k = 0 To CInt(Val(Mid(source, 1, 11))) - 1
                            source = reader.ReadLine
                        Next
                    End If
                Next

                source = reader.ReadLine
                ' Column 23 goes into the same Hr_No slot that was set in sw_Hr_Cal.
                Blgdata.Cal.sw_KuiNum(Hr_No) = Val(Mid(source, 23, 11))     ' 杭本数計算 0) OFF  1) ON
                source = reader.ReadLine
                Blgdata.JBK.Bn_Atsu = Val(Mid(source, 1, 11))
                ' All four Bn_Atsu_T entries get the single Bn_Atsu value.
                For i = 0 To 3
                    Blgdata.JBK.Bn_Atsu_T(i) = Val(Mid(source, 1, 11))
                Next
                ' These module-level copies are assigned before Set_Shoban_Data_Blg is called, so
                ' the call sees the imported values.
                length = Blgdata.Kihon.B_Length
                BWidth = Blgdata.Kihon.B_Width
                W_Wide = Blgdata.Kihon.W_Width

                Set_Shoban_Data_Blg()

                source = reader.ReadLine
                Blgdata.JBK.HosoAtsu = Val(Mid(source, 1, 11))
                ' KuiH is now Jobu_Up minus Jobu_Dw minus HosoAtsu.
                KuiH = KuiH - Blgdata.JBK.HosoAtsu

                For i = 0 To 3
                    ' Init_Hr runs only for entries with a positive Num, passing Num and 3*Num-1.
                    ' For example, Num=4 passes 4 and 11.
                    If Blgdata.Num(i) > 0 Then Blgdata.JBK.RC(i).Init_Hr(Blgdata.Num(i), Blgdata.Num(i) * 3 - 1)
                Next
                For i = 0 To 1
                    ' Only index 0 of np, L, H and B is written for RC(0) and RC(2). This happens
                    ' after the Init_Hr calls above.
                    Blgdata.JBK.RC(i * 2).np = 1                          'np=0 BRIRITRO　でのアッパー、ロアーDIM定義
                    Blgdata.JBK.RC(i * 2).L(0) = 0
                    Blgdata.JBK.RC(i * 2).H(0) = KuiH                       '杭荷重算出値
                    ' Keta_sw 0 takes the width from pLength for that direction. Any other value
                    ' uses r1 from the Keta line.
                    If Keta_sw = 0 Then
                        Blgdata.JBK.RC(i * 2).B(0) = pLength(i)           ' Ï25.3.7帰還
                    Else
                        Blgdata.JBK.RC(i * 2).B(0) = r1                   '杭辺長
                    End If

                Next

                source = reader.ReadLine
                Blgdata.JBK.W_Atsu = Val(Mid(source, 1, 11))

                source = reader.ReadLine
                Blgdata.JBK.W_Jiju = Val(Mid(source, 1, 11))
                source = reader.ReadLine
                Blgdata.JBK.WHAtsu = Val(Mid(source, 1, 11))
                source = reader.ReadLine
                Blgdata.JBK.WHJiju = Val(Mid(source, 1, 11))
                source = reader.ReadLine
                Blgdata.JBK.WEpron = Val(Mid(source, 1, 11))
                source = reader.ReadLine
                source = reader.ReadLine
                Blgdata.KuiSun.KuiTop = Val(Mid(source, 1, 11))             ' 杭頭長
                Blgdata.KuiSun.KuiUme = Val(Mid(source, 12, 11))            ' 杭埋戻し長
                ' The file carries no values for these two lengths, so they are zeroed.
                Blgdata.KuiSun.KuiTob = 0                                   ' 杭頭部長
                Blgdata.KuiSun.KuiHky = 0                                   ' 杭底部長
                source = reader.ReadLine
                source = reader.ReadLine
                source = reader.ReadLine
                source = reader.ReadLine
                Blgdata.KuiSun.JijuSW = Val(Mid(source, 1, 11))


                ' From version 11303 the file holds a block for every pile in every row. Older
                ' files hold one block per row, which is read into Pile(1) and copied below.
                If FILE_IO_CK.CHK_SYS_VER >= 11303 Then       '杭を行単位で入力
                    For i = 1 To Blgdata.Kihon.KuiCount(0)
                        For j = 1 To Blgdata.Kihon.KuiCount(1)
                            source = reader.ReadLine
                            source = reader.ReadLine
                            Pile(i).KRow(j).Kui.kui(0) = Val(Mid(source, 1, 11))
                            source = reader.ReadLine
                            Pile(i).KRow(j).Kui.kui(1) = Val(Mid(source, 1, 11))
                            source = reader.ReadLine
                            Pile(i).KRow(j).Kui.length = Val(Mid(source, 1, 11))
                            source = reader.ReadLine
                            source = reader.ReadLine
                            Pile(i).KRow(j).Kui.Keisya = Val(Mid(source, 1, 11))
                            source = reader.ReadLine
                            Pile(i).KRow(j).Kui.Kuikei = Val(Mid(source, 1, 11))
                            source = reader.ReadLine
                            Pile(i).KRow(j).Kui.Atsusa(0) = Val(Mid(source, 1, 11))
                            source = reader.ReadLine
                            Pile(i).KRow(j).Kui.Atsusa(1) = Val(Mid(source, 1, 11))
                            source = reader.ReadLine
                            source = reader.ReadLine
                            source = reader.ReadLine
                            Pile(i).KRow(j).Kui.HenkaPos = Val(Mid(source, 1, 11))
                            source = reader.ReadLine
                            source = reader.ReadLine
                            source = reader.ReadLine
                            source = reader.ReadLine
                            source = reader.ReadLine
                            source = reader.ReadLine
                            Pile(i).KRow(j).Kui.Ktlog = Val(Mid(source, 1, 11))
                            ' A positive Ktlog means three more lines follow, and they are
                            ' skipped.
                            If Pile(i).KRow(j).Kui.Ktlog > 0 Then

                                source = reader.ReadLine
                                source = reader.ReadLine
                                source = reader.ReadLine
                            End If

                            ' W_Jiju is set to 77 only in this branch. The older-format branch
                            ' leaves each pile's W_Jiju as it was.
                            Pile(i).KRow(j).Kui.W_Jiju = 77
                        Next
                    Next
                Else

                    ' In the older format, only Pile(1) is read, one block per row.
                    i = 1
                    For j = 1 To Blgdata.Kihon.KuiCount(1)
                        source = reader.ReadLine
                        source = reader.ReadLine
                        Pile(i).KRow(j).Kui.kui(0) = Val(Mid(source, 1, 11))
                        source = reader.ReadLine
                        Pile(i).KRow(j).Kui.kui(1) = Val(Mid(source, 1, 11))
                        source = reader.ReadLine
                        Pile(i).KRow(j).Kui.length = Val(Mid(source, 1, 11))
                        source = reader.ReadLine
                        source = reader.ReadLine
                        Pile(i).KRow(j).Kui.Keisya = Val(Mid(source, 1, 11))
                        source = reader.ReadLine
                        Pile(i).KRow(j).Kui.Kuikei = Val(Mid(source, 1, 11))
                        source = reader.ReadLine
                        Pile(i).KRow(j).Kui.Atsusa(0) = Val(Mid(source, 1, 11))
                        source = reader.ReadLine
                        Pile(i).KRow(j).Kui.Atsusa(1) = Val(Mid(source, 1, 11))
                        source = reader.ReadLine
                        source = reader.ReadLine
                        source = reader.ReadLine
                        Pile(i).KRow(j).Kui.HenkaPos = Val(Mid(source, 1, 11))
                        source = reader.ReadLine
                        source = reader.ReadLine
                        source = reader.ReadLine
                        source = reader.ReadLine
                        source = reader.ReadLine
                        source = reader.ReadLine
                        Pile(i).KRow(j).Kui.Ktlog = Val(Mid(source, 1, 11))
                        If Pile(i).KRow(j).Kui.Ktlog > 0 Then
                            source = reader.ReadLine
                            source = reader.ReadLine
                            source = reader.ReadLine
                        End If
                    Next
                    ' Every pile in a row takes Pile(1)'s values for that row, Pile(1) included.
                    ' Clone gives each pile its own kui and Atsusa array objects rather than a
                    ' reference to Pile(1)'s.
                    For i = 1 To Blgdata.Kihon.KuiCount(0)
                        For j = 1 To Blgdata.Kihon.KuiCount(1)
                            Pile(i).KRow(j).Kui.kui = Pile(1).KRow(j).Kui.kui.Clone
                            Pile(i).KRow(j).Kui.length = Pile(1).KRow(j).Kui.length
                            Pile(i).KRow(j).Kui.Keisya = Pile(1).KRow(j).Kui.Keisya
                            Pile(i).KRow(j).Kui.Kuikei = Pile(1).KRow(j).Kui.Kuikei
                            Pile(i).KRow(j).Kui.Atsusa = Pile(1).KRow(j).Kui.Atsusa.Clone
                            Pile(i).KRow(j).Kui.HenkaPos = Pile(1).KRow(j).Kui.HenkaPos
                            Pile(i).KRow(j).Kui.Ktlog = Pile(1).KRow(j).Kui.Ktlog
                        Next
                    Next
                End If
                source = reader.ReadLine
                source = reader.ReadLine
                source = reader.ReadLine
                source = reader.ReadLine
                ' Seko_H and KuiBne share one line. Seko_H also sets the size of the blocks
                ' skipped next.
                Blgdata.KuiSun.Seko_H = Val(Mid(source, 1, 11))             '施工時の杭根入れ
                Blgdata.KuiSun.KuiBne = Val(Mid(source, 12, 11))            '杭根入れ長

                source = reader.ReadLine
                source = reader.ReadLine

                ' After a header line, each block skips 3 lines when Seko_H is 0 or 3, 5 when it
                ' is 1, 2 when it is 2, and none otherwise. For example, 2 piles by 3 rows with
                ' Seko_H 1 consume 6*(1+5) = 36 lines.
                If FILE_IO_CK.CHK_SYS_VER >= 11303 Then       '杭を行単位で入力
                    For i = 1 To Blgdata.Kihon.KuiCount(0)
                        For j = 1 To Blgdata.Kihon.KuiCount(1)
                            source = reader.ReadLine
                            If Blgdata.KuiSun.Seko_H = 0 Or Blgdata.KuiSun.Seko_H = 3 Then
                                source = reader.ReadLine
                                source = reader.ReadLine
                                source = reader.ReadLine
                            ElseIf Blgdata.KuiSun.Seko_H = 1 Then
                                source = reader.ReadLine
                                source = reader.ReadLine
                                source = reader.ReadLine
                                source = reader.ReadLine
                                source = reader.ReadLine
                            ElseIf Blgdata.KuiSun.Seko_H = 2 Then
                                source = reader.ReadLine
                                source = reader.ReadLine
                            End If
                        Next
                    Next
                Else
                    ' The older format has one such block per row instead of one per pile and row.
                    For j = 1 To Blgdata.Kihon.KuiCount(1)
                        source = reader.ReadLine
                        If Blgdata.KuiSun.Seko_H = 0 Or Blgdata.KuiSun.Seko_H = 3 Then
                            source = reader.ReadLine
                            source = reader.ReadLine
                            source = reader.ReadLine
                        ElseIf Blgdata.KuiSun.Seko_H = 1 Then
                            source = reader.ReadLine
                            source = reader.ReadLine
                            source = reader.ReadLine
                            source = reader.ReadLine
                            source = reader.ReadLine
                        ElseIf Blgdata.KuiSun.Seko_H = 2 Then
                            source = reader.ReadLine
                            source = reader.ReadLine
                        End If
                    Next

                End If

                source = reader.ReadLine
                source = reader.ReadLine
                source = reader.ReadLine
                Blgdata.Kihon.alf(0) = Val(Mid(source, 1, 11))
                source = reader.ReadLine
                Blgdata.Kihon.alf(1) = Val(Mid(source, 1, 11))
                ' Each pile and row has a layer count followed by Np layers, indexed from 1. Each
                ' layer spans nine lines, and one of them is skipped.
                For i = 1 To Blgdata.Kihon.KuiCount(0)
                    For j = 1 To Blgdata.Kihon.KuiCount(1)
                        source = reader.ReadLine
                        source = reader.ReadLine
                        Pile(i).KRow(j).Doso.Np = Val(Mid(source, 1, 11))
                        source = reader.ReadLine
                        For k = 1 To Pile(i).KRow(j).Doso.Np
                            source = reader.ReadLine
                            Pile(i).KRow(j).Doso.Hyoko(k) = Val(Mid(source, 1, 11))
                            source = reader.ReadLine
                            Pile(i).KRow(j).Doso.C0(k) = Val(Mid(source, 1, 11))
                            source = reader.ReadLine
                            Pile(i).KRow(j).Doso.kz(k) = Val(Mid(source, 1, 11))
                            source = reader.ReadLine
                            Pile(i).KRow(j).Doso.CKjun(k) = Val(Mid(source, 1, 11))
                            source = reader.ReadLine
                            source = reader.ReadLine
                            Pile(i).KRow(j).Doso.khCal(k) = Val(Mid(source, 1, 11))
                            source = reader.ReadLine
                            Pile(i).KRow(j).Doso.N0(k) = Val(Mid(source, 1, 11))
                            source = reader.ReadLine
                            ' KH and E0 are read from 15-character fields instead of 11.
                            Pile(i).KRow(j).Doso.KH(k) = Val(Mid(source, 1, 15))
                            source = reader.ReadLine
                            Pile(i).KRow(j).Doso.E0(k) = Val(Mid(source, 1, 15))
                        Next
                    Next
                Next

                Blgdata.GPw.sw_yat = 1
                source = reader.ReadLine
                source = reader.ReadLine
                source = reader.ReadLine
                Blgdata.GPw.Wm = Val(Mid(source, 1, 11))
                source = reader.ReadLine
                Blgdata.GPw.Hm = Val(Mid(source, 1, 11))
                source = reader.ReadLine
                source = reader.ReadLine
                ' Both Kenin entries get the same value, as do both Setgn entries below.
                For i = 0 To 1
                    Blgdata.GPw.Kenin(i) = Val(Mid(source, 1, 11))
                Next
                source = reader.ReadLine
                For i = 0 To 1
                    Blgdata.GPw.Setgn(i) = Val(Mid(source, 1, 11))
                Next
                source = reader.ReadLine
                source = reader.ReadLine
                source = reader.ReadLine
                source = reader.ReadLine
                source = reader.ReadLine
                source = reader.ReadLine
                ' Each of these six blocks has five lines, the fifth being a count of extra lines
                ' to skip. For example, a count of 3 makes the block 8 lines long.
                For i = 0 To 5
                    source = reader.ReadLine
                    source = reader.ReadLine
                    source = reader.ReadLine
                    source = reader.ReadLine
                    source = reader.ReadLine
                    k = Val(Mid(source, 1, 11))
                    For j = 1 To k
                        source = reader.ReadLine
                    Next
                Next
                source = reader.ReadLine
                source = reader.ReadLine
                source = reader.ReadLine
                source = reader.ReadLine
                source = reader.ReadLine
                source = reader.ReadLine
                source = reader.ReadLine
                ' Four more blocks with the same layout follow, after seven skipped lines.
                For i = 6 To 9      'Ver16.03.12
                    source = reader.ReadLine
                    source = reader.ReadLine
                    source = reader.ReadLine
                    source = reader.ReadLine
                    source = reader.ReadLine
                    m = Val(Mid(source, 1, 11))
                    For j = 1 To m
                        source = reader.ReadLine
                    Next
                Next

                ' Files from version 11000 carry this table. Older files go straight to the two
                ' lines below.
                If FILE_IO_CK.CHK_SYS_VER >= 11000 Then       'クイックＮｅ計算追加
                    source = reader.ReadLine
                    If Hr_sw <> 0 Then
                        ' The row count comes from KNHH(0) or KNHT(0) as they already stand in
                        ' Blgdata, not from the file. A nonzero Hr_sw fills KSHH and a zero Hr_sw
                        ' fills KSHT. Both rows of each entry get the same value.
                        For i = 0 To Blgdata.Cal.KNHH(0) - 1
                            source = reader.ReadLine        'Ï2725.7
                            Blgdata.Cal.KSHH(0, i) = Val(Mid(source, 1, 11))
                            Blgdata.Cal.KSHH(1, i) = Val(Mid(source, 1, 11))
                        Next
                    Else
                        For i = 0 To Blgdata.Cal.KNHT(0) - 1
                            source = reader.ReadLine        'Ï2725.7
                            Blgdata.Cal.KSHT(0, i) = Val(Mid(source, 1, 11))
                            Blgdata.Cal.KSHT(1, i) = Val(Mid(source, 1, 11))
                        Next
                    End If

                End If

                source = reader.ReadLine
                source = reader.ReadLine

                ' This count is read from the file. Rows are stored from index 1, and both columns
                ' get the same value.
                Blgdata.GPw.yHH = Val(Mid(source, 1, 11))
                For i = 1 To Blgdata.GPw.yHH
                    source = reader.ReadLine                   'Ver16.03.16追記
                    Blgdata.GPw.PYhh(0, i) = Val(Mid(source, 1, 11))
                    Blgdata.GPw.PYhh(1, i) = Val(Mid(source, 1, 11))
                Next

                source = reader.ReadLine

                Blgdata.GPw.yHT = Val(Mid(source, 1, 11))
                For i = 1 To Blgdata.GPw.yHT
                    source = reader.ReadLine
                    Blgdata.GPw.PYht(0, i) = Val(Mid(source, 1, 11))
                    Blgdata.GPw.PYht(1, i) = Val(Mid(source, 1, 11))
                Next

                ' The file is closed before the derived data are rebuilt. The remaining steps work
                ' only on the imported data.
                reader.Close()

                Blgdata.Redim_KT_DMN_Hr_Data()          '2015.10.20
                Blgdata.Redim_KT_GYK_Hr_Data()          '2015.10.20

                ' TK is cut back to a single element at index 0. ReDim Preserve keeps that
                ' element's existing contents.
                Blgdata.TKNum = 0
                ReDim Preserve Blgdata.TK(Blgdata.TKNum)

                ' Reset_PIR_Data and Copy_KuiData run before Copy_Blgdata, so the Chk_Blg snapshot
                ' reflects the data after both steps.
                Reset_PIR_Data()                                '　内部データの初期化

                Copy_KuiData()                                  'コピー计算のための杭データのコピー

                Copy_Blgdata(Blgdata, Chk_Blg)                          'm_FrmDataの内容をFrmDataHIkaku（比較用）にコピー

                ' Both dirty flags are cleared, so a freshly opened file is not treated as
                ' modified.
                FState.Dirty = 0    '更新ありなし　ファイルセーブ要否    　追加　－　Ver.15.1.05.19
                Dirty_state = 0

            End Using

        Catch ex As Exception
            ' The message appears only when the reader was never created. Exceptions raised while
            ' parsing return 0 without any message.
            If s = 0 Then
                AS_MSG_BOX.AS_MSG("ファイルが見つかりません", vbOKOnly, "エラー", Nothing)
            End If

            Return 0

        End Try

        ' Reached only after the whole Using block completes without rejection or exception.
        Return 1


    End Function


#End Region


End Module
