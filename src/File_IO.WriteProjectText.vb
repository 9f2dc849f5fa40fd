Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic
Imports System.IO
Imports System.Text

Partial Module File_IO

    ''' <summary>
    ''' Writes every input of the current design to SaveFileName as plain text, one record per line,
    ''' in a fixed order. Each record is either a "$" heading line or a row of values built with
    ''' StrTool.ValToStr, often followed by a "$" label. Fields are not tagged with names, so a
    ''' value's meaning depends only on its position. Adding, removing or reordering any WriteLine
    ''' changes the meaning of every line after it. sw only decides whether the unsaved-changes
    ''' flags are cleared at the end. The return value is always 0.
    ''' </summary>
    Public Function SaveFileAs(ByVal SaveFileName As String, ByVal sw As Integer) As Object

        ' The Catch only rethrows, so this Try changes no outcome. An exception from opening the
        ' file, formatting a value or indexing an array ends the method at once. The Using block
        ' still disposes the writer on the way out, and the caller receives the original
        ' exception.
        Try
            '---------------------------------------------------------------------------------------
            'ファイルに書き込む
            '---------------------------------------------------------------------------------------
            Dim buff As String

            ' Ns is also used as the corrosion-state loop counter below. The catalog search uses
            ' its own Ns2 so as not to disturb it.
            Dim i, j, k, m, n, Ns As Integer

            ' The "$" labels contain Japanese text, so the file can only be read back correctly
            ' with the same Shift-JIS encoding.
            Using objWriter As New System.IO.StreamWriter(SaveFileName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                'シフトJISで書き込む ファイルが既に存在している場合は上書きする

                'ファイルバージョン
                buff = SysVer.SYS_VER_NUM
                ' SYS_VER_NUM is written as the whole first line, with no label and no field
                ' width. Every later record is located by counting lines from here, so nothing may
                ' be written ahead of it.
                objWriter.WriteLine(buff)
                '初期ファイルの設定　以降は検討構造物
                buff = Blgdata.Kihon.G_Name
                ' G_Name is the second line and is written as it stands, with no width and no "$"
                ' label. A name containing a line break would add a line and push every following
                ' record down one position.
                objWriter.WriteLine(buff)
                '基本データ
                buff = StrTool.ValToStr(Blgdata.Kihon.S_Syurui, "0", 11) & "     $桟橋の種類     0:ＰＣ横桟橋     1:ＲＣ横桟橋"
                ' The switch fills the first 11-wide field with pattern "0", and five spaces and
                ' the "$" label follow. This value-then-label shape recurs through the whole file,
                ' and the label text only describes the value in front of it.
                objWriter.WriteLine(buff)

                ' Four switch values share this line, and the label describes only the first.
                buff = StrTool.ValToStr(Blgdata.Kihon.S_Sekkei, "0", 11) &
                        StrTool.ValToStr(Blgdata.Cal.sw_Ne, "0", 11) &
                        StrTool.ValToStr(Blgdata.Cal.sw_TK_KBR, "0", 11) &
                        StrTool.ValToStr(Blgdata.Cal.sw_KBR_mx, "0", 11) &
                        "     $計算の種類     0:許容応力度法   1:限界状態設計法"
                ' The four switches are written in the order S_Sekkei, sw_Ne, sw_TK_KBR,
                ' sw_KBR_mx, each with pattern "0" and width 11, so 44 characters of values come
                ' before the label.
                objWriter.WriteLine(buff)

                ' The two KPtn values come first, then the five sw_Prn_Hr switches.
                buff = StrTool.ValToStr(Blgdata.Kihon.KPtn(0), "0", 11) & StrTool.ValToStr(Blgdata.Kihon.KPtn(1), "0", 11) &
                        StrTool.ValToStr(Blgdata.Cal.sw_Prn_Hr(0), "0", 11) &
                        StrTool.ValToStr(Blgdata.Cal.sw_Prn_Hr(1), "0", 11) &
                        StrTool.ValToStr(Blgdata.Cal.sw_Prn_Hr(2), "0", 11) & StrTool.ValToStr(Blgdata.Cal.sw_Prn_Hr(3), "0", 11) &
                        StrTool.ValToStr(Blgdata.Cal.sw_Prn_Hr(4), "0", 11)
                ' Among the basic-data rows from the pier type onward, this is the only one with
                ' nothing after its values. Seven integer fields of width 11 end the line.
                objWriter.WriteLine(buff)

                'コンクリートの設計基準強度（N/mm2）'上部工
                buff = StrTool.ValToStr(Blgdata.Kihon.Fck, "#0.0", 11) & "     $上部工コンクリートの設計基準強度（N/mm2）"
                ' Fck uses "#0.0", one decimal place, while the two Young's moduli below use
                ' "##0.000" with three. Each field's own pattern sets how many decimals of the
                ' stored value are written.
                objWriter.WriteLine(buff)
                'コンクリートのヤング係数（kN/mm2）'上部工
                buff = StrTool.ValToStr(Blgdata.Kihon.Eck, "##0.000", 11) & "     $上部工コンクリートのヤング係数（kN/mm2）"
                ' Eck and the following Ess share a pattern but sit on separate lines, so their
                ' order here decides which value is on which line.
                objWriter.WriteLine(buff)
                '鉄筋のヤング係数'上部工
                buff = StrTool.ValToStr(Blgdata.Kihon.Ess, "##0.000", 11) & "     $上部工鉄筋のヤング係数"
                objWriter.WriteLine(buff)
                '鉄筋の降伏強度（N/mm2）
                buff = StrTool.ValToStr(Blgdata.Kihon.Fyk, "#0.0", 11) & "     $上部工鉄筋の引張降伏強度"
                ' Fyk, Fuk and SGm each use one decimal and stand alone on a labelled line.
                ' Together they close the material block before the factor tables begin.
                objWriter.WriteLine(buff)
                '鉄筋の強度（N/mm2）
                buff = StrTool.ValToStr(Blgdata.Kihon.Fuk, "#0.0", 11) & "     $上部工鉄筋の引張強度"
                objWriter.WriteLine(buff)
                '鉄筋の許容応力度（N/mm2）
                buff = StrTool.ValToStr(Blgdata.Kihon.SGm, "#0.0", 11) & "     $上部工鉄筋の許容応力度"
                objWriter.WriteLine(buff)

                ' There are two rows of three material factors, then 14 rows of four load factors.
                For i = 0 To 1          '材料係数
                    ' Row i holds GanmaM(i, 0), GanmaM(i, 1) and GanmaM(i, 2) with two decimals
                    ' each. Both rows carry the same label, so only their order tells row 0 from
                    ' row 1.
                    buff = StrTool.ValToStr(Blgdata.Gnk.GanmaM(i, 0), "0.00", 11) &
                        StrTool.ValToStr(Blgdata.Gnk.GanmaM(i, 1), "0.00", 11) &
                        StrTool.ValToStr(Blgdata.Gnk.GanmaM(i, 2), "0.00", 11) &
                        "     $材料係数"
                    objWriter.WriteLine(buff)
                Next

                For i = 0 To 13         '荷重係数
                    ' Row i writes GanmaF(i, 0) through GanmaF(i, 3), so the 14 rows carry 56 load
                    ' factors, first index outer and second inner. Every row has the same label,
                    ' so a factor is identified only by its row and column.
                    buff = StrTool.ValToStr(Blgdata.Gnk.GanmaF(i, 0), "0.00", 11) &
                        StrTool.ValToStr(Blgdata.Gnk.GanmaF(i, 1), "0.00", 11) &
                        StrTool.ValToStr(Blgdata.Gnk.GanmaF(i, 2), "0.00", 11) &
                        StrTool.ValToStr(Blgdata.Gnk.GanmaF(i, 3), "0.00", 11) &
                        "     $荷重係数"
                    objWriter.WriteLine(buff)
                Next
                ' Index 6, labelled as the slab factor, is written first. Indexes 0 to 5 follow in
                ' two rows of three, and i = 1 writes 3, 4 and 5.
                buff = StrTool.ValToStr(Blgdata.Gnk.GanmaI(6), "0.00", 11) &
                    "     $構造物係数　床版"
                objWriter.WriteLine(buff)
                For i = 0 To 1
                    buff = StrTool.ValToStr(Blgdata.Gnk.GanmaI(i * 3 + 0), "0.00", 11) &
                        StrTool.ValToStr(Blgdata.Gnk.GanmaI(i * 3 + 1), "0.00", 11) &
                        StrTool.ValToStr(Blgdata.Gnk.GanmaI(i * 3 + 2), "0.00", 11) &
                        "     $構造物係数　梁"
                    objWriter.WriteLine(buff)
                Next

                ' Three rows of four member factors are written.
                For i = 0 To 2          '部材係数
                    ' Row i writes GanmaB(i, 0) to GanmaB(i, 3) with two decimals, so 12 member
                    ' factors are written in three rows of four, all with the same label.
                    buff = StrTool.ValToStr(Blgdata.Gnk.GanmaB(i, 0), "0.00", 11) &
                        StrTool.ValToStr(Blgdata.Gnk.GanmaB(i, 1), "0.00", 11) &
                        StrTool.ValToStr(Blgdata.Gnk.GanmaB(i, 2), "0.00", 11) &
                        StrTool.ValToStr(Blgdata.Gnk.GanmaB(i, 3), "0.00", 11) &
                        "     $部材係数"
                    objWriter.WriteLine(buff)
                Next

                '桟橋諸元
                buff = "$桟橋諸元"
                ' A heading line is a bare "$" string with no value fields. It still counts as one
                ' line, so the values after it keep their positions only while it stays in place.
                objWriter.WriteLine(buff)

                ' Plan length and plan width are written on separate lines with three decimals
                ' each, length first.
                buff = StrTool.ValToStr(Blgdata.Kihon.B_Length, "##0.000", 11) & "     $平面形状　延長"
                objWriter.WriteLine(buff)
                buff = StrTool.ValToStr(Blgdata.Kihon.B_Width, "##0.000", 11) & "     $平面形状　幅"
                objWriter.WriteLine(buff)

                ' The superstructure's top and bottom elevations follow the plan size, top first,
                ' both with three decimals.
                buff = StrTool.ValToStr(Blgdata.Kihon.Jobu_Up, "##0.000", 11) & "     $上部工天端高"
                objWriter.WriteLine(buff)
                buff = StrTool.ValToStr(Blgdata.Kihon.Jobu_Dw, "##0.000", 11) & "     $上部工下端高"
                objWriter.WriteLine(buff)

                ' W_Width is the only value on its line. The approach-slab settings follow on the
                ' next line as three fields.
                buff = StrTool.ValToStr(Blgdata.Kihon.W_Width, "##0.000", 11) & "     $渡版　幅"
                objWriter.WriteLine(buff)
                ' The first two fields are the integer switches W_Cnd and W_WKj, and the third is
                ' S_Choi with three decimals. One label covers the whole group.
                buff = StrTool.ValToStr(Blgdata.Kihon.W_Cnd, "0", 11) &
                       StrTool.ValToStr(Blgdata.Kihon.W_WKj, "0", 11) &
                       StrTool.ValToStr(Blgdata.Kihon.S_Choi, "#0.000", 11) &
                       "     $渡版の考え方"
                objWriter.WriteLine(buff)

                ' The seaward joint line has one field, W_JA(0). The landward line below has two,
                ' W_JA(1) and Suishin_HK, so the two joint lines differ in field count.
                buff = StrTool.ValToStr(Blgdata.Kihon.W_JA(0), "#0", 11) & "     $渡版の結合条件（海側）"
                objWriter.WriteLine(buff)
                buff = StrTool.ValToStr(Blgdata.Kihon.W_JA(1), "#0", 11) &
                       StrTool.ValToStr(Blgdata.Kihon.Suishin_HK, "##0.000", 11) &
                       "     $渡版の結合条件（陸側）"
                objWriter.WriteLine(buff)

                ' The front and back design depths come first, then the start and end positions of
                ' the slope. Each is on its own labelled line with three decimals, in that order.
                buff = StrTool.ValToStr(Blgdata.Kihon.F_Suishin, "##0.000", 11) & "     $設計水深　前面"
                objWriter.WriteLine(buff)
                buff = StrTool.ValToStr(Blgdata.Kihon.B_Suishin, "##0.000", 11) & "     $設計水深　背面"
                objWriter.WriteLine(buff)
                buff = StrTool.ValToStr(Blgdata.Kihon.KobaiPos(0), "##0.000", 11) & "     $法勾配始点位置"
                objWriter.WriteLine(buff)
                buff = StrTool.ValToStr(Blgdata.Kihon.KobaiPos(1), "##0.000", 11) & "     $法勾配終点位置"
                objWriter.WriteLine(buff)

                ' These two counts drive the per-pile parts of the file. The spacing lists below,
                ' both corrosion states and the dimension, repair and soil block all loop over
                ' KuiCount(0) by KuiCount(1). A count of 0 in either direction empties the
                ' per-pile blocks, but each spacing list still writes one line.
                buff = StrTool.ValToStr(Blgdata.Kihon.KuiCount(0), "0", 11) & "     $法線平行方向の杭の列数"
                objWriter.WriteLine(buff)
                buff = StrTool.ValToStr(Blgdata.Kihon.KuiCount(1), "0", 11) & "     $法線直角方向の杭の列数"
                objWriter.WriteLine(buff)

                ' The heading comes before the spacing values because the values carry no label of
                ' their own. A spacing line is a single three-decimal number.
                buff = "$法線平行方向の杭間隔"
                objWriter.WriteLine(buff)
                ' Spacings use 1-based indexes and one more entry than the count written above.
                ' With KuiCount(0) = 3, four lines are written, from T_Kui(1) to T_Kui(4).
                For i = 1 To Blgdata.Kihon.KuiCount(0) + 1
                    buff = StrTool.ValToStr(Blgdata.Kihon.T_Kui(i), "##0.000", 11)
                    objWriter.WriteLine(buff)
                Next
                ' Perpendicular spacings follow the same rule with KuiCount(1), from Y_Kui(1) to
                ' Y_Kui(KuiCount(1) + 1), one unlabelled line each. With KuiCount(1) = 0 a single
                ' spacing line is still written.
                buff = "$法線直角方向の杭間隔"
                objWriter.WriteLine(buff)
                For i = 1 To Blgdata.Kihon.KuiCount(1) + 1
                    buff = StrTool.ValToStr(Blgdata.Kihon.Y_Kui(i), "##0.000", 11)
                    objWriter.WriteLine(buff)
                Next

                '丸めの方法
                buff = StrTool.ValToStr(Blgdata.Cal.Keta, "0", 11) &
                       StrTool.ValToStr(Blgdata.KuiSun.KuiHky, "0", 11) &
                       StrTool.ValToStr(Blgdata.Cal.sw_Keta_TKK, "0", 11) &
                       StrTool.ValToStr(Blgdata.Cal.sw_Cal_As, "0", 11) &
                       "     $桁丸めの方法＆杭の補強方法"
                ' The four fields are Keta, KuiHky, sw_Keta_TKK and sw_Cal_As. KuiHky comes from
                ' the KuiSun group while the other three come from Cal, so this one line mixes two
                ' data groups.
                objWriter.WriteLine(buff)

                '***********************************************************************************************
                '腐食
                '***********************************************************************************************
                buff = "$腐食"
                ' The corrosion section consists of this heading followed directly by the
                ' two-state loop; nothing else lies between them.
                objWriter.WriteLine(buff)

                ' Ns = 0 writes the present-state corrosion and Ns = 1 the service-period
                ' corrosion. Each state repeats the three rate lines and the full per-pile loop,
                ' so the pile data appears twice.
                For Ns = 0 To 1
                    ' Ns picks the state heading: 0 writes the present-state heading and 1 the
                    ' service-period heading. Each is a bare "$" line placed before that state's
                    ' rates.
                    If Ns = 0 Then
                        buff = "$現況"
                        objWriter.WriteLine(buff)
                    Else
                        buff = "$耐用期間"
                        objWriter.WriteLine(buff)
                    End If

                    ' The three rate values are the Ns-th element of their arrays, so state 0
                    ' writes element 0 of Denki_Ritsu, Taiyo_Nensu and Denki_Nensu, and state 1
                    ' writes element 1. The rate has two decimals, and the two year counts are
                    ' whole numbers.
                    buff = StrTool.ValToStr(Blgdata.KuiSun.Denki_Ritsu(Ns), "0.00", 11) & "     $電気防食率"
                    objWriter.WriteLine(buff)
                    buff = StrTool.ValToStr(Blgdata.KuiSun.Taiyo_Nensu(Ns), "###0", 11) & "     $耐用年数"
                    objWriter.WriteLine(buff)
                    buff = StrTool.ValToStr(Blgdata.KuiSun.Denki_Nensu(Ns), "###0", 11) & "     $電気防食有効年数"
                    objWriter.WriteLine(buff)

                    ' Piles are addressed from 1 in both directions, so corrosion data is written
                    ' for KuiCount(0) * KuiCount(1) piles per state. With counts 3 and 2 that is 6
                    ' piles for the present state and 6 for the service period.
                    For k = 1 To Blgdata.Kihon.KuiCount(0)
                        For n = 1 To Blgdata.Kihon.KuiCount(1)

                            ' The label number is one more than the loop index. k = 1, n = 1 is
                            ' labelled 2 and 2.
                            buff = "$杭　平" & StrTool.ValToStr(k + 1, "#0", 3) & "　直" & StrTool.ValToStr(n + 1, "#0", 3)
                            objWriter.WriteLine(buff)

                            ' The count Np is written before its rows. When Np is 0 the loop below
                            ' writes nothing, and the next pile's heading follows directly.
                            buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Fsk(Ns).Np, "#0", 11) & "     $杭の腐食設定数"
                            objWriter.WriteLine(buff)

                            ' Rows run from 0 to Np - 1, each holding LvHe and DVal with three
                            ' decimals and Bosk and LvSW as integers. With Np = 2 the pile writes
                            ' its heading, its count and two rows, four lines in all.
                            For i = 0 To Include_Pile.Pile(k).KRow(n).Fsk(Ns).Np - 1
                                buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Fsk(Ns).LvHe(i), "#0.000", 11) &
                                       StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Fsk(Ns).DVal(i), "#0.000", 11) &
                                       StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Fsk(Ns).Bosk(i), "0", 11) &
                                       StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Fsk(Ns).LvSW(i), "0", 11)
                                objWriter.WriteLine(buff)
                            Next i

                        Next n
                    Next k
                Next Ns
                '***********************************************************************************************
                '杭寸法・補修・土質条件
                '***********************************************************************************************
                buff = "$杭寸法・補修・土質条件"
                objWriter.WriteLine(buff)
                ' This second per-pile pass keeps the k-outer, n-inner order of the corrosion
                ' loop, so pile records appear in the same sequence. With counts 3 and 2 the order
                ' of (k, n) is (1,1), (1,2), (2,1), (2,2), (3,1), (3,2).
                For k = 1 To Blgdata.Kihon.KuiCount(0)
                    For n = 1 To Blgdata.Kihon.KuiCount(1)

                        buff = "$杭　平" & StrTool.ValToStr(k + 1, "#0", 3) & "　直" & StrTool.ValToStr(n + 1, "#0", 3)
                        objWriter.WriteLine(buff)

                        ' The dimension subheading opens each pile record. The section-change,
                        ' catalog and filling parts after it vary in length with their counts and
                        ' flags.
                        buff = "$寸法"
                        objWriter.WriteLine(buff)

                        ' kui(0) and kui(1) are written as integers on separate lines, upper
                        ' first. The length, inclination and diameter lines follow.
                        buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Kui.kui(0), "0", 11) & "     $杭種類（接合より上）"
                        objWriter.WriteLine(buff)
                        buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Kui.kui(1), "0", 11) & "     $杭種類（接合より下）"
                        objWriter.WriteLine(buff)
                        buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Kui.length, "##0.000", 11) & "     $杭全長"
                        objWriter.WriteLine(buff)
                        buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Kui.Keisya, "##0.000", 11) & "     $傾斜角"
                        objWriter.WriteLine(buff)

                        ' Kuikei uses "###0.000", one more integer place than the neighbouring
                        ' fields. The catalog search further down compares this same value by
                        ' equality with each Kt_Kui diameter.
                        buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Kui.Kuikei, "###0.000", 11) & "     $杭径"
                        objWriter.WriteLine(buff)
                        ' Atsusa(0) and Atsusa(1) are also the keys of the two catalog thickness
                        ' searches, again compared by equality.
                        buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Kui.Atsusa(0), "##0.000", 11) & "     $肉厚（接合より上）"
                        objWriter.WriteLine(buff)
                        buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Kui.Atsusa(1), "##0.000", 11) & "     $肉厚（接合より下）"
                        objWriter.WriteLine(buff)

                        ' The count Tgt_N is the third field on this line. That many
                        ' section-change rows follow, and none are written when it is 0.
                        buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Kui.HenkaPos, "##0.000", 11) &
                               StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Kui.Tgtsw, "##0", 11) &
                               StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Kui.Tgt_N, "##0", 11) &
                               "     $断面変化位置"
                        objWriter.WriteLine(buff)
                        For i = 0 To Include_Pile.Pile(k).KRow(n).Kui.Tgt_N - 1
                            ' Each section-change row has five fields: Tgt_Hyok, Tgt_Kuik,
                            ' Tgt_Atsu and Tgt_Tegn with three decimals, then Tgt_Kuis as an
                            ' integer. With Tgt_N = 3, three such rows follow the count line.
                            buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Kui.Tgt_Hyok(i), "##0.000", 11) &
                                   StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Kui.Tgt_Kuik(i), "##0.000", 11) &
                                   StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Kui.Tgt_Atsu(i), "##0.000", 11) &
                                   StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Kui.Tgt_Tegn(i), "##0.000", 11) &
                                   StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Kui.Tgt_Kuis(i), "0", 11)
                            objWriter.WriteLine(buff)
                        Next

                        ' Ktlog is written whatever its value. It is this line that decides
                        ' whether the three catalog lines come next.
                        buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Kui.Ktlog, "0", 11) & "     $カタログ値"
                        objWriter.WriteLine(buff)
                        ' The catalog block appears only when Ktlog is greater than 0. With Ktlog
                        ' = 0 those three lines are absent, so the line count per pile depends on
                        ' this flag.
                        If Include_Pile.Pile(k).KRow(n).Kui.Ktlog > 0 Then
                            buff = "$杭諸元 - カタログ値"
                            objWriter.WriteLine(buff)
                            '杭形状のチェック
                            Dim c, Ns2 As Integer
                            ' After this loop c holds the first catalog entry whose diameter
                            ' equals the pile's Kuikei. The two thickness searches below look only
                            ' inside that entry.
                            For c = 0 To Blgdata.Kt_Kui.Length - 1
                                If (Blgdata.Kt_Kui(c).Kuikei = Include_Pile.Pile(k).KRow(n).Kui.Kuikei) Then Exit For
                            Next c
                            ' Ns2 ends at the first catalog thickness equal to the upper thickness
                            ' Atsusa(0). That section's a, Im, z and r are written on the next
                            ' line.
                            For Ns2 = 0 To Blgdata.Kt_Kui(c).Ns - 1
                                If Blgdata.Kt_Kui(c).Atsu(Ns2) = Include_Pile.Pile(k).KRow(n).Kui.Atsusa(0) Then Exit For
                            Next Ns2
                            ' Each catalog row holds a, Im, z and r at index Ns2 of entry c, each
                            ' with one decimal. Ns2 keeps the value it had when the search loop
                            ' stopped, so the row describes the matched section.
                            buff = StrTool.ValToStr(Blgdata.Kt_Kui(c).a(Ns2), "#0.0", 11) &
                                   StrTool.ValToStr(Blgdata.Kt_Kui(c).Im(Ns2), "#0.0", 11) &
                                   StrTool.ValToStr(Blgdata.Kt_Kui(c).z(Ns2), "#0.0", 11) &
                                   StrTool.ValToStr(Blgdata.Kt_Kui(c).r(Ns2), "#0.0", 11)
                            objWriter.WriteLine(buff)
                            ' This is the same search repeated for the lower thickness Atsusa(1),
                            ' giving a second row. The catalog block is therefore always a heading
                            ' plus two value rows.
                            For Ns2 = 0 To Blgdata.Kt_Kui(c).Ns - 1
                                If Blgdata.Kt_Kui(c).Atsu(Ns2) = Include_Pile.Pile(k).KRow(n).Kui.Atsusa(1) Then Exit For
                            Next Ns2
                            buff = StrTool.ValToStr(Blgdata.Kt_Kui(c).a(Ns2), "#0.0", 11) &
                                   StrTool.ValToStr(Blgdata.Kt_Kui(c).Im(Ns2), "#0.0", 11) &
                                   StrTool.ValToStr(Blgdata.Kt_Kui(c).z(Ns2), "#0.0", 11) &
                                   StrTool.ValToStr(Blgdata.Kt_Kui(c).r(Ns2), "#0.0", 11)
                            objWriter.WriteLine(buff)
                        End If

                        ' These two moduli are stored per pile. They follow the catalog block
                        ' whether or not that block was written.
                        buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Kui.m_dEss, "##0.000", 11) & "     $鋼管杭のヤング係数"
                        objWriter.WriteLine(buff)
                        buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Kui.m_dEjt, "##0.000", 11) & "     $充填材のヤング係数"
                        objWriter.WriteLine(buff)

                        ' Jtn_N sets how many filling rows follow. It is written with pattern "0".
                        buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Kui.Jtn_N, "0", 11) & "     $充填材の設定"
                        objWriter.WriteLine(buff)
                        ' One row per filling setting is written; Jtn_N = 0 writes none.
                        For i = 0 To Include_Pile.Pile(k).KRow(n).Kui.Jtn_N - 1
                            ' Each filling row pairs JtnHyoko, with three decimals, with the
                            ' integer Jtn_Hnti. With Jtn_N = 2, two such lines follow the count.
                            buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Kui.JtnHyoko(i), "##0.000", 11) &
                                   StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Kui.Jtn_Hnti(i), "0", 11)
                            objWriter.WriteLine(buff)
                        Next
                        ' This label is preceded by four spaces instead of five. The value field
                        ' comes first, so the smaller gap changes only where the label starts.
                        buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Kui.sw_JCl, "0", 11) & "    $杭自重の算定方法"
                        objWriter.WriteLine(buff)
                        ' The third weight on this line comes from the repair data Hky. The other
                        ' three come from Kui.
                        buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Kui.P_Jiju, "##0.000", 11) &
                               StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Kui.J_Jiju, "##0.000", 11) &
                               StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Hky.H_Jiju, "##0.000", 11) &
                               StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Kui.W_Jiju, "##0.000", 11) &
                               "    $杭自重＆充填材自重＆補強材自重"
                        objWriter.WriteLine(buff)
                        '<<<ここまで杭の自重関連

                        '補修工
                        buff = "$補修"
                        ' The repair subheading starts the Hky part of the pile record. Every line
                        ' in it is written even when sw_Hokyo records that there is no repair.
                        objWriter.WriteLine(buff)

                        buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Hky.sw_Hokyo, "0", 11) & "    $補修の有無"
                        objWriter.WriteLine(buff)

                        ' Hyoko(0) is the upper limit and Hyoko(1) the lower, each on its own line
                        ' with three decimals.
                        buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Hky.Hyoko(0), "##0.000", 11) & "    $補修位置　上限"
                        objWriter.WriteLine(buff)
                        buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Hky.Hyoko(1), "##0.000", 11) & "    $補修位置　下限"
                        objWriter.WriteLine(buff)
                        ' Atsu_C uses "##0", so the concrete thickness is written without
                        ' decimals. The steel-plate line below does the same for Atsu_S.
                        buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Hky.Atsu_C, "##0", 11) & "    $版厚　コンクリート"
                        objWriter.WriteLine(buff)
                        ' The steel-plate line has three fields: Atsu_S, the switch sw_Kei_S, and
                        ' KuiKei_S with three decimals.
                        buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Hky.Atsu_S, "##0", 11) &
                            StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Hky.sw_Kei_S, "0", 11) &
                            StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Hky.KuiKei_S, "###0.000", 11) &
                            "    $版厚　鉄板"
                        objWriter.WriteLine(buff)


                        ' Hky.m_dEss belongs to the repair data and is separate from Kui.m_dEss,
                        ' which was written earlier for the pile itself.
                        buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Hky.m_dEss, "##0.000", 11) & "    $補強材のヤング係数"
                        objWriter.WriteLine(buff)

                        ' The driving-condition part holds a single value per pile, written right
                        ' after this heading.
                        buff = "$打設条件"
                        objWriter.WriteLine(buff)

                        ' Only the first element of Seko.s is written.
                        buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Seko.s(0), "#0.000", 11) & "     $中堀工法(平成29年道路橋示方書)"
                        objWriter.WriteLine(buff)


                        ' The soil heading is followed by the layer count and then nine lines per
                        ' layer.
                        buff = "$土質条件"
                        objWriter.WriteLine(buff)

                        '************************************************************************************
                        buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Doso.Np, "#0", 11)
                        ' Unlike most counts in the pile block, the layer count has no label. It
                        ' uses pattern "#0".
                        objWriter.WriteLine(buff)

                        ' Soil layers are indexed from 1 to Np, unlike most other lists here,
                        ' which start at 0. Each layer takes nine lines, so Np = 4 writes 36 lines
                        ' after the count.
                        For i = 1 To Include_Pile.Pile(k).KRow(n).Doso.Np
                            ' Within a layer the order is elevation, cohesion, cohesion gradient,
                            ' cohesion reference level, ground flag, Kh method, N value, subgrade
                            ' reaction and elastic modulus. The first four use three decimals, the
                            ' two switches are integers, and the N value has one decimal.
                            buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Doso.Hyoko(i), "#0.000", 11) & "     $土層標高"
                            objWriter.WriteLine(buff)
                            buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Doso.C0(i), "#0.000", 11) & "     $粘着力"
                            objWriter.WriteLine(buff)
                            buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Doso.kz(i), "#0.000", 11) & "     $粘着勾配"
                            objWriter.WriteLine(buff)
                            buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Doso.CKjun(i), "#0.000", 11) & "     $粘着力基準高"
                            objWriter.WriteLine(buff)
                            buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Doso.SijiSW(i), "0", 11) & "     $地盤の判定"
                            objWriter.WriteLine(buff)
                            buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Doso.khCal(i), "0", 11) & "     $Kh値の計算方法"
                            objWriter.WriteLine(buff)
                            buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Doso.N0(i), "#0.0", 11) & "     $N値"
                            objWriter.WriteLine(buff)
                            ' Subgrade reaction and elastic modulus use width 21 instead of 11.
                            buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Doso.KH(i), "#####0.0", 21) & "     $地盤反力係数"
                            objWriter.WriteLine(buff)
                            buff = StrTool.ValToStr(Include_Pile.Pile(k).KRow(n).Doso.E0(i), "#####0.0", 21) & "     $弾性係数"
                            objWriter.WriteLine(buff)
                        Next i

                    Next n
                Next k
                '***********************************************************************************************
                '***********************************************************************************************

                buff = StrTool.ValToStr(Blgdata.KuiSun.KuiUme, "0", 11) & "     $杭長の設定方法"
                ' These KuiSun settings follow the last pile record. They are written once for the
                ' design, not once per pile.
                objWriter.WriteLine(buff)

                buff = StrTool.ValToStr(Blgdata.KuiSun.KuiTob, "0", 11) & "     $杭頭部の設定方法"
                objWriter.WriteLine(buff)

                buff = StrTool.ValToStr(Blgdata.KuiSun.KuiTop, "0", 11) & "     $杭先端条件"
                objWriter.WriteLine(buff)

                buff = StrTool.ValToStr(Blgdata.KuiSun.JijuSW, "0", 11) & "     $杭の自重の考慮"
                objWriter.WriteLine(buff)

                ' KuiBne and sw_KvAc share the line for the axial spring coefficient setting.
                buff = StrTool.ValToStr(Blgdata.KuiSun.KuiBne, "0", 11) &
                       StrTool.ValToStr(Blgdata.KuiSun.sw_KvAc, "0", 11) &
                       "     $杭軸方向のバネ定数に作用する係数ａの設定"
                objWriter.WriteLine(buff)

                ' Three driving switches share one line: Seko_H, Naka_H and sw_smsl.
                buff = StrTool.ValToStr(Blgdata.KuiSun.Seko_H, "0", 11) &
                       StrTool.ValToStr(Blgdata.KuiSun.Naka_H, "0", 11) &
                       StrTool.ValToStr(Blgdata.KuiSun.sw_smsl, "0", 11) &
                       "     $打設工法"
                objWriter.WriteLine(buff)

                ' Bunbo uses two decimals and the two alf values use one each. All three sit on
                ' one line ahead of the label.
                buff = StrTool.ValToStr(Blgdata.Kihon.Bunbo, "#0.00", 11) &
                       StrTool.ValToStr(Blgdata.Kihon.alf(0), "#0.0", 11) &
                       StrTool.ValToStr(Blgdata.Kihon.alf(1), "#0.0", 11) &
                       "     $粘性土C→N値計算時に使用する式の分母の値"
                objWriter.WriteLine(buff)

                '************************************************************
                '梁 - 検討箇所
                '************************************************************
                buff = "$梁－検討箇所"
                ' The check-position section runs two passes of j at six lines each, so twelve
                ' lines follow this heading.
                objWriter.WriteLine(buff)

                '法線平行方向1-2
                For j = 0 To 1
                    ' Real beam positions are written only when pile rows exist in both
                    ' directions. Otherwise the Else branch writes placeholder rows. Either branch
                    ' writes exactly six lines per j, so the lines after this loop stay in the
                    ' same positions.
                    If Blgdata.Kihon.KuiCount(0) > 0 And Blgdata.Kihon.KuiCount(1) > 0 Then
                        ' The parallel-direction row pairs HoH(j) with HoTP and Num(j + 2). The
                        ' perpendicular row further down pairs HoT(j) with HoHP and Num(j). Both
                        ' arrays are indexed one above the stored position, and the value written
                        ' is Num - 1.
                        buff = StrTool.ValToStr(Blgdata.Kihon.HoH(j), "#0", 11) &
                               StrTool.ValToStr(Include_Pile.HoTP(Blgdata.Kihon.HoH(j) + 1).Num - 1, "#0", 11) &
                               StrTool.ValToStr(Include_Pile.HoTP(Blgdata.Kihon.HoH(j) + 1).Jufuku, "#0", 11) &
                               StrTool.ValToStr(Blgdata.Num(j + 2), "#0", 11) &
                               "     $法線平行方向" & j + 1 & "の検討位置"
                        objWriter.WriteLine(buff)
                        ' HoH_Moji(j) is written raw on its own line, so it must not contain a
                        ' line break.
                        buff = Blgdata.Kihon.HoH_Moji(j)
                        objWriter.WriteLine(buff)
                        ' Jishin_HH(j) uses "0.000". The label carries j + 1, so j = 0 is labelled
                        ' 1.
                        buff = StrTool.ValToStr(Blgdata.Kihon.Jishin_HH(j), "0.000", 11) & "     $法線平行方向" & j + 1 & "の設計震度"
                        objWriter.WriteLine(buff)

                        buff = StrTool.ValToStr(Blgdata.Kihon.HoT(j), "#0", 11) &
                               StrTool.ValToStr(Include_Pile.HoHP(Blgdata.Kihon.HoT(j) + 1).Num - 1, "#0", 11) &
                               StrTool.ValToStr(Include_Pile.HoHP(Blgdata.Kihon.HoT(j) + 1).Jufuku, "#0", 11) &
                               StrTool.ValToStr(Blgdata.Num(j + 0), "#0", 11) &
                               "     $法線直角方向" & j + 1 & "の検討位置"
                        objWriter.WriteLine(buff)
                        buff = Blgdata.Kihon.HoT_Moji(j)
                        objWriter.WriteLine(buff)
                        buff = StrTool.ValToStr(Blgdata.Kihon.Jishin_HT(j), "0.000", 11) & "     $法線直角方向" & j + 1 & "の設計震度"
                        objWriter.WriteLine(buff)

                    Else
                        ' This literal is four 11-character fields, each holding 0. It stands
                        ' where the four ValToStr(..., 11) columns of the other branch would be.
                        ' The name line that follows is replaced by "     $dmy".
                        buff = "          0          0          0          0     $法線平行方向" & j + 1 & "の検討位置"
                        objWriter.WriteLine(buff)
                        ' The placeholder name line is five spaces followed by a "$" label, so it
                        ' holds no value fields.
                        buff = "     $dmy"
                        objWriter.WriteLine(buff)
                        ' Even in the placeholder branch, the seismic coefficients are the stored
                        ' Jishin_HH and Jishin_HT values. They are therefore kept when no pile
                        ' rows exist.
                        buff = StrTool.ValToStr(Blgdata.Kihon.Jishin_HH(j), "0.000", 11) & "     $法線平行方向" & j + 1 & "の設計震度"
                        objWriter.WriteLine(buff)

                        buff = "          0          0          0          0     $法線平行方向" & j + 1 & "の検討位置"
                        objWriter.WriteLine(buff)
                        buff = "     $dmy"
                        objWriter.WriteLine(buff)
                        buff = StrTool.ValToStr(Blgdata.Kihon.Jishin_HT(j), "0.000", 11) & "     $法線直角方向" & j + 1 & "の設計震度"
                        objWriter.WriteLine(buff)

                    End If

                Next j

                '***************************************************************************************************
                '上部工
                buff = "$上部工"
                ' The superstructure section writes the two directions in turn. Each direction has
                ' its own heading, a list of a values, a six-value line and a two-switch line.
                objWriter.WriteLine(buff)

                For i = 0 To 1
                    If i = 0 Then
                        buff = "$法線平行方向"
                    Else
                        buff = "$法線直角方向"
                    End If
                    objWriter.WriteLine(buff)

                    ' Direction i = 0 writes Num(0) values and direction i = 1 writes Num(2)
                    ' values, because the index is i * 2.
                    For k = 0 To Blgdata.Num(i * 2) - 1
                        ' Each a(k) sits on its own line with three decimals and no label. With
                        ' Num(0) = 4, direction 0 writes four such lines.
                        buff = StrTool.ValToStr(Blgdata.JBK.Snp(i).a(k), "##0.000", 11)
                        objWriter.WriteLine(buff)
                    Next k

                    ' b, c, d, e, f and g of Snp(i) share one line with three decimals each and no
                    ' label.
                    buff = StrTool.ValToStr(Blgdata.JBK.Snp(i).b, "##0.000", 11) &
                           StrTool.ValToStr(Blgdata.JBK.Snp(i).c, "##0.000", 11) &
                           StrTool.ValToStr(Blgdata.JBK.Snp(i).d, "##0.000", 11) &
                           StrTool.ValToStr(Blgdata.JBK.Snp(i).e, "##0.000", 11) &
                           StrTool.ValToStr(Blgdata.JBK.Snp(i).f, "##0.000", 11) &
                           StrTool.ValToStr(Blgdata.JBK.Snp(i).g, "##0.000", 11)

                    objWriter.WriteLine(buff)

                    ' SH_Ptn(0) and SH_Ptn(1) end each direction's block as two integer fields.
                    buff = StrTool.ValToStr(Blgdata.JBK.Snp(i).SH_Ptn(0), "0", 11) &
                           StrTool.ValToStr(Blgdata.JBK.Snp(i).SH_Ptn(1), "0", 11)
                    objWriter.WriteLine(buff)
                Next i

                ' After both directions, the slab and pavement values are written once, each on
                ' its own labelled line.
                buff = StrTool.ValToStr(Blgdata.JBK.Jiju, "##0.000", 11) & "     $床版自重"
                objWriter.WriteLine(buff)
                buff = StrTool.ValToStr(Blgdata.JBK.HosoAtsu, "##0.000", 11) & "     $舗装厚"
                objWriter.WriteLine(buff)
                buff = StrTool.ValToStr(Blgdata.JBK.HosoJiju, "##0.000", 11) & "     $舗装自重"
                objWriter.WriteLine(buff)

                buff = StrTool.ValToStr(Blgdata.JBK.Bn_Atsu, "##0.000", 11) & "     $床版厚　内部"
                objWriter.WriteLine(buff)
                ' The four edge thicknesses Bn_Atsu_T(0) to Bn_Atsu_T(3) share one line ahead of
                ' the label.
                buff = StrTool.ValToStr(Blgdata.JBK.Bn_Atsu_T(0), "##0.000", 11) &
                       StrTool.ValToStr(Blgdata.JBK.Bn_Atsu_T(1), "##0.000", 11) &
                       StrTool.ValToStr(Blgdata.JBK.Bn_Atsu_T(2), "##0.000", 11) &
                       StrTool.ValToStr(Blgdata.JBK.Bn_Atsu_T(3), "##0.000", 11) &
                       "     $床版厚　端部"
                objWriter.WriteLine(buff)
                buff = StrTool.ValToStr(Blgdata.JBK.W_Atsu, "##0.000", 11) & "     $渡版　厚さ"
                objWriter.WriteLine(buff)
                buff = StrTool.ValToStr(Blgdata.JBK.W_Jiju, "##0.000", 11) & "     $渡版　自重"
                objWriter.WriteLine(buff)
                buff = StrTool.ValToStr(Blgdata.JBK.WHAtsu, "##0.000", 11) & "     $渡版　舗装厚"
                objWriter.WriteLine(buff)
                buff = StrTool.ValToStr(Blgdata.JBK.WHJiju, "##0.000", 11) & "     $渡版　自重"
                objWriter.WriteLine(buff)
                ' Four slab switches share one line: sw_FSPN, sw_SHr_cal, sw_BXY_3fx and
                ' sw_FPt_Cal. The label names only the first.
                buff = StrTool.ValToStr(Blgdata.JBK.sw_FSPN, "0", 11) &
                       StrTool.ValToStr(Blgdata.JBK.sw_SHr_cal, "0", 11) &
                       StrTool.ValToStr(Blgdata.JBK.sw_BXY_3fx, "0", 11) &
                       StrTool.ValToStr(Blgdata.JBK.sw_FPt_Cal, "0", 11) &
                       "     $床版　スパン長の取り方"
                objWriter.WriteLine(buff)


                ' np_FBn(0) and np_FBn(1) share one line. Their product is the number of interior
                ' slab records that follow.
                buff = StrTool.ValToStr(Blgdata.JBK.np_FBn(0), "#0", 11) & StrTool.ValToStr(Blgdata.JBK.np_FBn(1), "#0", 11) & "     $床版数（内部）"
                objWriter.WriteLine(buff)
                ' Interior slab records are written only when both counts are positive, but the
                ' count line above is always written. With np_FBn = 2 and 3, six records follow,
                ' with i outer and j inner.
                If Blgdata.JBK.np_FBn(0) > 0 And Blgdata.JBK.np_FBn(1) > 0 Then
                    For i = 0 To Blgdata.JBK.np_FBn(0) - 1
                        For j = 0 To Blgdata.JBK.np_FBn(1) - 1
                            ' The same writer is passed in, so the lines SaveFileAs_ShoBanData
                            ' writes land here in sequence. HSp(i).FBn(j) is written for i from 0
                            ' to np_FBn(0) - 1 and j from 0 to np_FBn(1) - 1.
                            SaveFileAs_ShoBanData(Blgdata.JBK.HSp(i).FBn(j), objWriter)
                        Next j
                    Next i
                End If
                ' np_FBt(0) is a single count on its own line. The records for both edges, tHH(0)
                ' then tHH(1), come after it.
                buff = StrTool.ValToStr(Blgdata.JBK.np_FBt(0), "#0", 11)
                objWriter.WriteLine(buff)
                ' One count line covers both edges. Records are written for i = 0 and i = 1, so
                ' np_FBt(0) = 3 gives six records after a count of 3.
                If Blgdata.JBK.np_FBt(0) > 0 Then
                    For i = 0 To 1
                        For j = 0 To Blgdata.JBK.np_FBt(0) - 1
                            SaveFileAs_ShoBanData(Blgdata.JBK.tHH(i).FBn(j), objWriter)
                        Next j
                    Next i
                End If
                buff = StrTool.ValToStr(Blgdata.JBK.np_FBt(1), "#0", 11)
                objWriter.WriteLine(buff)
                ' This works the same way as the block above, for the tHT edge slabs: 2 *
                ' np_FBt(1) records follow a single count.
                If Blgdata.JBK.np_FBt(1) > 0 Then
                    For i = 0 To 1
                        For j = 0 To Blgdata.JBK.np_FBt(1) - 1
                            SaveFileAs_ShoBanData(Blgdata.JBK.tHT(i).FBn(j), objWriter)
                        Next
                    Next i
                End If
                ' np_FBgk counts the corner slabs FBgk(0) to FBgk(np_FBgk - 1). With np_FBgk = 0,
                ' the count line is followed directly by the display data.
                buff = StrTool.ValToStr(Blgdata.JBK.np_FBgk, "#0", 11)
                objWriter.WriteLine(buff)
                If Blgdata.JBK.np_FBgk > 0 Then
                    For i = 0 To Blgdata.JBK.np_FBgk - 1
                        SaveFileAs_ShoBanData(Blgdata.JBK.FBgk(i), objWriter)
                    Next i
                End If

                '********************************************************************************
                '床版表示データー
                buff = StrTool.ValToStr(Draw_BK.FBD.Np, "##0", 11) & "     $床版数"
                ' The display-data block starts with FBD.Np. Each display slab then writes its sww
                ' line, at most one type line, its own count and that many coordinate rows.
                objWriter.WriteLine(buff)
                For i = 0 To Draw_BK.FBD.Np - 1
                    buff = StrTool.ValToStr(Draw_BK.FBD.STp(i).sww, "0", 11) & "     $内部／端部（法平）／端部（法直）／隅角部の判定"
                    objWriter.WriteLine(buff)
                    ' Only one type line follows, chosen by sww. An sww outside 0 to 3 writes no
                    ' type line, and the display count comes next.
                    If Draw_BK.FBD.STp(i).sww = 0 Then
                        buff = StrTool.ValToStr(Draw_BK.FBD.STp(i).NtNum, "#0", 11) & StrTool.ValToStr(Draw_BK.FBD.STp(i).NyNum, "#0", 11) & "     $内部"
                        objWriter.WriteLine(buff)
                    ElseIf Draw_BK.FBD.STp(i).sww = 1 Then
                        buff = StrTool.ValToStr(Draw_BK.FBD.STp(i).Th_Hk, "#0", 11) & StrTool.ValToStr(Draw_BK.FBD.STp(i).ThNum, "#0", 11) & "     $端部（法線平行方向）"
                        objWriter.WriteLine(buff)
                    ElseIf Draw_BK.FBD.STp(i).sww = 2 Then
                        buff = StrTool.ValToStr(Draw_BK.FBD.STp(i).Tt_Hk, "#0", 11) & StrTool.ValToStr(Draw_BK.FBD.STp(i).TtNum, "#0", 11) & "     $内部（法線直角方向）"
                        objWriter.WriteLine(buff)
                    ElseIf Draw_BK.FBD.STp(i).sww = 3 Then
                        buff = StrTool.ValToStr(Draw_BK.FBD.STp(i).GkNum, "#0", 11) & "     $隅角部"
                        objWriter.WriteLine(buff)
                    End If
                    ' STp(i).Np is the number of coordinate rows for display slab i.
                    buff = StrTool.ValToStr(Draw_BK.FBD.STp(i).Np, "#0", 11) & "     $表示床版数"
                    objWriter.WriteLine(buff)
                    For j = 0 To Draw_BK.FBD.STp(i).Np - 1
                        ' Each coordinate row holds Sdx, Sdy, Edx and Edy with three decimals.
                        ' With Np = 2, the slab writes two rows after its count.
                        buff = StrTool.ValToStr(Draw_BK.FBD.STp(i).Sbn(j).Sdx, "##0.000", 11) &
                               StrTool.ValToStr(Draw_BK.FBD.STp(i).Sbn(j).Sdy, "##0.000", 11) &
                               StrTool.ValToStr(Draw_BK.FBD.STp(i).Sbn(j).Edx, "##0.000", 11) &
                               StrTool.ValToStr(Draw_BK.FBD.STp(i).Sbn(j).Edy, "##0.000", 11)
                        objWriter.WriteLine(buff)
                    Next j
                Next i

                '***************************************************************************************************
                '梁
                buff = "$梁"
                ' The beam section begins with one line of 14 fields, then writes one block for
                ' each of the four beam lines.
                objWriter.WriteLine(buff)

                ' The third field is always 0. The switches after it keep their column positions
                ' regardless of that value.
                buff = StrTool.ValToStr(Blgdata.JBK.sw_JBKD, "0", 11) &
                       StrTool.ValToStr(Blgdata.JBK.sw_ShoSB, "0", 11) &
                       StrTool.ValToStr(0, "0", 11) &
                       StrTool.ValToStr(Blgdata.JBK.sw_BTN_Jsn, "0", 11) &
                       StrTool.ValToStr(Blgdata.JBK.sw_JBK_PIN(0), "0", 11) &
                       StrTool.ValToStr(Blgdata.JBK.sw_JBK_PIN(1), "0", 11) &
                       StrTool.ValToStr(Blgdata.JBK.sw_JBK_PIN(2), "0", 11) &
                       StrTool.ValToStr(Blgdata.JBK.sw_JBK_PIN(3), "0", 11) &
                       StrTool.ValToStr(Blgdata.JBK.sw_PIN_JKN(0), "0", 11) &
                       StrTool.ValToStr(Blgdata.JBK.sw_PIN_JKN(1), "0", 11) &
                       StrTool.ValToStr(Blgdata.JBK.sw_PIN_JKN(2), "0", 11) &
                       StrTool.ValToStr(Blgdata.JBK.sw_PIN_JKN(3), "0", 11) &
                       StrTool.ValToStr(Blgdata.JBK.sw_ShrTb_TbHH, "0", 11) &
                       StrTool.ValToStr(Blgdata.JBK.sw_ShrTb_JsnW, "0", 11) &
                       "     $上部工断面諸元の取り方＆床版荷重分担の考え方"

                objWriter.WriteLine(buff)

                ' One block is written per beam line, four in all, using RC(i) and Num(i) for the
                ' same i.
                For i = 0 To 3
                    ' sw_Hr_Cal(i) is written for every beam line, and the block after it is
                    ' written in full whatever its value.
                    buff = StrTool.ValToStr(Blgdata.Kihon.sw_Hr_Cal(i), "0", 11) & "     $梁の検討　0：検討しない　1：検討する"
                    objWriter.WriteLine(buff)
                    ' The nine reinforcement switches of RC(i) share one line: four single
                    ' switches, the four sw_GYK_st values, then sw_Stn_ds.
                    buff = StrTool.ValToStr(Blgdata.JBK.RC(i).sw_TKK, "0", 11) &
                               StrTool.ValToStr(Blgdata.JBK.RC(i).sw_HKs_sg, "0", 11) &
                               StrTool.ValToStr(Blgdata.JBK.RC(i).sw_HKs_hg, "0", 11) &
                               StrTool.ValToStr(Blgdata.JBK.RC(i).sw_Stn_St, "0", 11) &
                               StrTool.ValToStr(Blgdata.JBK.RC(i).sw_GYK_st(0), "0", 11) &
                               StrTool.ValToStr(Blgdata.JBK.RC(i).sw_GYK_st(1), "0", 11) &
                               StrTool.ValToStr(Blgdata.JBK.RC(i).sw_GYK_st(2), "0", 11) &
                               StrTool.ValToStr(Blgdata.JBK.RC(i).sw_GYK_st(3), "0", 11) &
                               StrTool.ValToStr(Blgdata.JBK.RC(i).sw_Stn_ds, "0", 11) &
                               "     $梁への鉄筋の設定"
                    objWriter.WriteLine(buff)

                    ' Inside the With block, every name starting with "." refers to
                    ' Blgdata.JBK.RC(i), so .Hr(j) is section j of beam line i.
                    With Blgdata.JBK.RC(i)
                        '**************************
                        '梁の設計用鋼材　引張鉄筋
                        For j = 0 To Blgdata.Num(i) * 3 - 2
                            '支点部　支間部の表示
                            If j < Blgdata.Num(i) * 2 Then
                                ' j / 2 is floating division, and Int truncates it, so both sides
                                ' of one support share a number. For j = 5, Int(2.5) + 1 = 3, and
                                ' 5 Mod 2 = 1 selects the right side.
                                buff = "$" & "支点部" & Int(j / 2) + 1
                                If j Mod 2 = 0 Then
                                    buff = buff & "左側"
                                Else
                                    buff = buff & "右側"
                                End If
                            Else
                                ' Span numbering restarts at 1 after the support sections. With
                                ' Num(i) = 3, j = 6 gives 6 + 1 - 6 = 1.
                                buff = "$" & "支間部" & j + 1 - Blgdata.Num(i) * 2
                            End If
                            ' Sections for beam line i run from j = 0 to 3·Num(i) - 2: 2·Num(i)
                            ' support sides and Num(i) - 1 spans. With Num(i) = 3, j runs 0 to 7,
                            ' giving six support headings then spans 1 and 2. Each section's
                            ' heading comes before its bar data.
                            objWriter.WriteLine(buff)

                            '鉄筋段数の表示
                            For m = 0 To 1
                                ' m = 0 is the upper side and m = 1 the lower side. Moji is not
                                ' declared in this method, so this loop assigns a variable
                                ' declared outside it and leaves the lower-side label there
                                ' afterwards.
                                If m = 0 Then
                                    Moji = "     $鉄筋段数　上側"
                                Else
                                    Moji = "     $鉄筋段数　下側"
                                End If

                                ' TKDan(m) is the number of bar layers on side m, and it is
                                ' written before its layer rows. With TKDan(0) = 2, two layer
                                ' lines follow for the upper side.
                                buff = StrTool.ValToStr(.Hr(j).TKDan(m), "0", 11) & Moji
                                objWriter.WriteLine(buff)

                                '鉄筋本数＆鉄筋径の表示
                                For n = 0 To .Hr(j).TKDan(m) - 1
                                    ' TKDN(m, n) and TKKN(m, n) are written as integers. The label
                                    ' counts layers from 1, so n = 0 is written as layer 1.
                                    buff = StrTool.ValToStr(.Hr(j).TKDN(m, n), "0", 11) &
                                           StrTool.ValToStr(.Hr(j).TKKN(m, n), "0", 11) &
                                           "     $鉄筋" & n + 1 & "段目　鉄筋本数＆鉄筋径"
                                    objWriter.WriteLine(buff)
                                Next

                                ' After its layer rows, each side writes its own jkBh, ykBh and
                                ' jkTK as three whole numbers. A side with no layers still writes
                                ' its count and this line, two lines in all.
                                buff = StrTool.ValToStr(.Hr(j).jkBh(m), "##0", 11) &
                                        StrTool.ValToStr(.Hr(j).ykBh(m), "##0", 11) &
                                        StrTool.ValToStr(.Hr(j).jkTK(m), "##0", 11) &
                                        "     $鉄筋配置位置＆有効かぶり　横・縦"
                                objWriter.WriteLine(buff)
                            Next

                            ' Six values with three decimals close the bar data for section j:
                            ' HKsm(0), HKsm(1), HKss(0), HKss(1), Stn_Pos and TGKs_bz.
                            buff = StrTool.ValToStr(.Hr(j).HKsm(0), "0.000", 11) &
                                    StrTool.ValToStr(.Hr(j).HKsm(1), "0.000", 11) &
                                    StrTool.ValToStr(.Hr(j).HKss(0), "0.000", 11) &
                                    StrTool.ValToStr(.Hr(j).HKss(1), "0.000", 11) &
                                    StrTool.ValToStr(.Hr(j).Stn_Pos, "0.000", 11) &
                                    StrTool.ValToStr(.Hr(j).TGKs_bz, "0.000", 11) &
                                    "     $補正係数"
                            objWriter.WriteLine(buff)

                            ' The four shear-reinforcement fields use different patterns. TKei is
                            ' an integer, Angl and Cple have one decimal, and Pich is an integer.
                            buff = StrTool.ValToStr(.Hr(j).HTK.TKei, "#0", 11) &
                               StrTool.ValToStr(.Hr(j).HTK.Angl, "#0.0", 11) &
                               StrTool.ValToStr(.Hr(j).HTK.Cple, "0.0", 11) &
                               StrTool.ValToStr(.Hr(j).HTK.Pich, "##0", 11) &
                               "     $せん断補強筋諸元"
                            objWriter.WriteLine(buff)
                        Next
                        ' ShBAtsu and ykk_Tgn are written once per beam line, after all of its
                        ' sections.
                        buff = StrTool.ValToStr(.ShBAtsu, "#0.000", 11) & StrTool.ValToStr(.ykk_Tgn, "##0", 11) & "     $上部工床版厚"
                        objWriter.WriteLine(buff)

                        buff = StrTool.ValToStr(.sw_J_Cal, "0", 11) & "     $上部工自重の計算方法"
                        objWriter.WriteLine(buff)

                        ' .ns counts the weight rows that follow, each pairing a position with a
                        ' weight.
                        buff = StrTool.ValToStr(.ns, "#0", 11) & "     $上部工自重"
                        objWriter.WriteLine(buff)
                        ' ns rows of position and weight follow the count.
                        For j = 0 To .ns - 1
                            buff = StrTool.ValToStr(.Pos(j), "##0.000", 11) &
                                    StrTool.ValToStr(.Sgj(j), "##0.000", 11)
                            objWriter.WriteLine(buff)
                        Next

                        ' .np counts the shape rows that follow. SWKj(0) and SWKj(1) share the
                        ' count line.
                        buff = StrTool.ValToStr(.np, "#0", 11) &
                               StrTool.ValToStr(.SWKj(0), "#0", 11) &
                               StrTool.ValToStr(.SWKj(1), "#0", 11) &
                               "     $上部工形状"
                        objWriter.WriteLine(buff)
                        ' np rows of L, B and H follow the count.
                        For j = 0 To .np - 1
                            buff = StrTool.ValToStr(.L(j), "##0.000", 11) &
                                    StrTool.ValToStr(.B(j), "##0.000", 11) &
                                    StrTool.ValToStr(.H(j), "##0.000", 11)
                            objWriter.WriteLine(buff)
                        Next

                        '集中荷重
                        If IsNothing(.KTKj) = False Then
                            ' When KTKj is set, its length decides how many lines are written, and
                            ' no count is written before them. When it is Nothing nothing is
                            ' written here, so the line count for the beam depends on whether the
                            ' array exists.
                            For ii As Integer = 0 To .KTKj.Length - 1
                                buff = StrTool.ValToStr(.KTKj(ii), "###0.000", 11) & "     $上部工支点部" & ii + 1 & "に作用する集中荷重"
                                objWriter.WriteLine(buff)
                            Next
                        End If

                        ' One line is written per element of TBKj. There is no Nothing check here
                        ' as there is for KTKj above.
                        For ii As Integer = 0 To .TBKj.Length - 1
                            ' As with KTKj, the number of lines equals the array's length, and no
                            ' count line comes before them.
                            buff = StrTool.ValToStr(.TBKj(ii), "###0.000", 11) & "     $上部工端部に作用する集中荷重"
                            objWriter.WriteLine(buff)
                        Next

                        ' Num(i) + 1 rows are written, indexes 0 through Num(i), one more than the
                        ' number of beam supports. If either array is Nothing, both columns are
                        ' left out together.
                        If IsNothing(.SBswL) = False And
                            IsNothing(.SBswR) = False Then
                            For j = 0 To Blgdata.Num(i)
                                buff = StrTool.ValToStr(.SBswL(j), "0", 11) & StrTool.ValToStr(.SBswR(j), "0", 11) & "     $床版の有無"
                                objWriter.WriteLine(buff)
                            Next
                        End If
                    End With
                Next i

                '***************************************************************************************************
                'その他外力
                buff = "$その他外力"
                ' The other-load section writes four labelled lines, then the wind-load line.
                objWriter.WriteLine(buff)
                ' Wm is written with one decimal, and Hm on the next line with three.
                buff = StrTool.ValToStr(Blgdata.GPw.Wm, "#0.0", 11) & "     $海水の単位体積重量"
                objWriter.WriteLine(buff)
                buff = StrTool.ValToStr(Blgdata.GPw.Hm, "#0.000", 11) & "     $波高"
                objWriter.WriteLine(buff)
                ' Kenin(0) and Kenin(1) share one line, and Setgn(0) and Setgn(1) share the next.
                buff = StrTool.ValToStr(Blgdata.GPw.Kenin(0), "#0.000", 11) & StrTool.ValToStr(Blgdata.GPw.Kenin(1), "#0.000", 11) & "     $牽引力"
                objWriter.WriteLine(buff)
                buff = StrTool.ValToStr(Blgdata.GPw.Setgn(0), "#0.000", 11) & StrTool.ValToStr(Blgdata.GPw.Setgn(1), "#0.000", 11) & "     $接岸力"
                objWriter.WriteLine(buff)

                ' The wind-load fields are not in plain index order. The order is (·,0,0), then
                ' (·,1,1), then (·,0,1), then (·,1,0), each for the first index 0 to 3.
                buff = StrTool.ValToStr(Blgdata.GPw.FKaju(0, 0, 0), "#0.000", 11) &
                        StrTool.ValToStr(Blgdata.GPw.FKaju(1, 0, 0), "#0.000", 11) &
                        StrTool.ValToStr(Blgdata.GPw.FKaju(2, 0, 0), "#0.000", 11) &
                        StrTool.ValToStr(Blgdata.GPw.FKaju(3, 0, 0), "#0.000", 11) &
                        StrTool.ValToStr(Blgdata.GPw.FKaju(0, 1, 1), "#0.000", 11) &
                        StrTool.ValToStr(Blgdata.GPw.FKaju(1, 1, 1), "#0.000", 11) &
                        StrTool.ValToStr(Blgdata.GPw.FKaju(2, 1, 1), "#0.000", 11) &
                        StrTool.ValToStr(Blgdata.GPw.FKaju(3, 1, 1), "#0.000", 11) &
                        StrTool.ValToStr(Blgdata.GPw.FKaju(0, 0, 1), "#0.000", 11) &
                        StrTool.ValToStr(Blgdata.GPw.FKaju(1, 0, 1), "#0.000", 11) &
                        StrTool.ValToStr(Blgdata.GPw.FKaju(2, 0, 1), "#0.000", 11) &
                        StrTool.ValToStr(Blgdata.GPw.FKaju(3, 0, 1), "#0.000", 11) &
                        StrTool.ValToStr(Blgdata.GPw.FKaju(0, 1, 0), "#0.000", 11) &
                        StrTool.ValToStr(Blgdata.GPw.FKaju(1, 1, 0), "#0.000", 11) &
                        StrTool.ValToStr(Blgdata.GPw.FKaju(2, 1, 0), "#0.000", 11) &
                        StrTool.ValToStr(Blgdata.GPw.FKaju(3, 1, 0), "#0.000", 11) &
                        "     $風荷重"
                ' The 16 wind fields of width 11 take 176 characters before the label.
                objWriter.WriteLine(buff)

                ' Three switches, sw_yat, sw_ycl and sw_zcl, share a line with no label.
                buff = StrTool.ValToStr(Blgdata.GPw.sw_yat, "0", 11) &
                        StrTool.ValToStr(Blgdata.GPw.sw_ycl, "0", 11) &
                        StrTool.ValToStr(Blgdata.GPw.sw_zcl, "0", 11)
                objWriter.WriteLine(buff)

                ' J_Kj_s(0) and J_Kj_s(1) form the slab line, and J_Kj_h(0) and J_Kj_h(1) the beam
                ' line, each with three decimals.
                buff = StrTool.ValToStr(Blgdata.GPw.J_Kj_s(0), "#0.000", 11) & StrTool.ValToStr(Blgdata.GPw.J_Kj_s(1), "#0.000", 11) & "     $上載荷重－床版"
                objWriter.WriteLine(buff)
                buff = StrTool.ValToStr(Blgdata.GPw.J_Kj_h(0), "#0.000", 11) & StrTool.ValToStr(Blgdata.GPw.J_Kj_h(1), "#0.000", 11) & "     $上載荷重－梁　"
                objWriter.WriteLine(buff)
                ' These two counts set how many uplift values are written later for each line: yHH
                ' rows for the parallel lines and yHT rows for the perpendicular lines. Those
                ' values appear far from this line, after the moving loads.
                buff = StrTool.ValToStr(Blgdata.GPw.yHH, "#0", 11) & StrTool.ValToStr(Blgdata.GPw.yHT, "#0", 11)
                objWriter.WriteLine(buff)
                '***************************************************************************************************
                '移動荷重
                buff = "$移動荷重"
                objWriter.WriteLine(buff)

                ' TKNum is the number of moving loads. Each one writes a fixed set of lines
                ' followed by five counted load lists: one slab list and two sets of two beam
                ' lists.
                buff = StrTool.ValToStr(Blgdata.TKNum, "#0", 11) & "     $移動荷重数"
                objWriter.WriteLine(buff)
                ' Moving loads are stored from index 1 to TKNum. The name is written as its own
                ' line with no label, so it must not contain a line break.
                For i = 1 To Blgdata.TKNum
                    objWriter.WriteLine(Blgdata.TK(i).Name)

                    ' sw_s is a single switch. The four beam switches sw_h(0) to sw_h(3) follow on
                    ' the next line.
                    buff = StrTool.ValToStr(Blgdata.TK(i).sw_s, "0", 11) & "     $床版の検討"
                    objWriter.WriteLine(buff)

                    buff = StrTool.ValToStr(Blgdata.TK(i).sw_h(0), "0", 11) &
                              StrTool.ValToStr(Blgdata.TK(i).sw_h(1), "0", 11) &
                              StrTool.ValToStr(Blgdata.TK(i).sw_h(2), "0", 11) &
                              StrTool.ValToStr(Blgdata.TK(i).sw_h(3), "0", 11) &
                              "     $梁の検討"
                    objWriter.WriteLine(buff)

                    ' Sers is written as an integer and STTK with three decimals.
                    buff = StrTool.ValToStr(Blgdata.TK(i).Sers, "0", 11) &
                            StrTool.ValToStr(Blgdata.TK(i).STTK, "##0.000", 11) &
                            "     $移動荷重種類＆定格荷重"
                    objWriter.WriteLine(buff)
                    ' TK_leng(0) and TK_leng(1) share a line with three decimals each.
                    buff = StrTool.ValToStr(Blgdata.TK(i).TK_leng(0), "#0.000", 11) &
                           StrTool.ValToStr(Blgdata.TK(i).TK_leng(1), "#0.000", 11) &
                           "     $全幅＆全長"
                    objWriter.WriteLine(buff)
                    ' Four integer counts share this line: Sk_Ds(0), Sk_Ds(1), SkDsO(0) and
                    ' SkDsO(1).
                    buff = StrTool.ValToStr(Blgdata.TK(i).Sk_Ds(0), "#0", 11) &
                            StrTool.ValToStr(Blgdata.TK(i).Sk_Ds(1), "#0", 11) &
                            StrTool.ValToStr(Blgdata.TK(i).SkDsO(0), "#0", 11) &
                            StrTool.ValToStr(Blgdata.TK(i).SkDsO(1), "#0", 11) &
                            "     $載荷数　全幅方向＆全長方向"
                    objWriter.WriteLine(buff)

                    ' Six switches with no label close the fixed part of each moving load.
                    buff = StrTool.ValToStr(Blgdata.TK(i).KntJ, "0", 11) &
                            StrTool.ValToStr(Blgdata.TK(i).sw_CalFB, "0", 11) &
                            StrTool.ValToStr(Blgdata.TK(i).sw_CalHr, "0", 11) &
                            StrTool.ValToStr(Blgdata.TK(i).sw_TKptnB, "0", 11) &
                            StrTool.ValToStr(Blgdata.TK(i).sw_EKptnB, "0", 11) &
                            StrTool.ValToStr(Blgdata.TK(i).sw_CalFBT, "0", 11)
                    objWriter.WriteLine(buff)

                    '********************************************************************************
                    '床版
                    buff = StrTool.ValToStr(Blgdata.TK(i).TKs.Ns, "#0", 11) & "     $作用荷重数　床版"
                    ' TKs.Ns counts the slab load rows that follow. With Ns = 0 only this count
                    ' line is written.
                    objWriter.WriteLine(buff)
                    ' Each slab load row has five fields: two positions, two widths and the load.
                    For j = 0 To Blgdata.TK(i).TKs.Ns - 1
                        buff = StrTool.ValToStr(Blgdata.TK(i).TKs.ddx(j), "##0.000", 11) &
                               StrTool.ValToStr(Blgdata.TK(i).TKs.ddy(j), "##0.000", 11) &
                               StrTool.ValToStr(Blgdata.TK(i).TKs.wdx(j), "##0.000", 11) &
                               StrTool.ValToStr(Blgdata.TK(i).TKs.wdy(j), "##0.000", 11) &
                               StrTool.ValToStr(Blgdata.TK(i).TKs.dpp(j), "##0.000", 11)
                        objWriter.WriteLine(buff)
                    Next
                    '********************************************************************************
                    '********************************************************************************
                    For k = 0 To 1
                        ' Two beam load sets follow, each with its own count and rows of position
                        ' and load.
                        buff = StrTool.ValToStr(Blgdata.TK(i).TKh(k).Ns, "#0", 11) & "     $作用荷重数　梁"
                        objWriter.WriteLine(buff)
                        For j = 0 To Blgdata.TK(i).TKh(k).Ns - 1
                            ' Each beam load row holds DDx and Dpp with three decimals.
                            buff = StrTool.ValToStr(Blgdata.TK(i).TKh(k).DDx(j), "##0.000", 11) & StrTool.ValToStr(Blgdata.TK(i).TKh(k).Dpp(j), "##0.000", 11)
                            objWriter.WriteLine(buff)
                        Next
                    Next k
                    '********************************************************************************
                    For k = 0 To 1
                        ' The two TKp sets follow the two TKh sets. Each has its own count line
                        ' and rows of DDx and Dpp.
                        buff = StrTool.ValToStr(Blgdata.TK(i).TKp(k).Ns, "#0", 11) & "     $作用荷重数　梁－計算用"
                        objWriter.WriteLine(buff)
                        For j = 0 To Blgdata.TK(i).TKp(k).Ns - 1
                            If k = 0 Then
                                ' For k = 0, each Dpp is set to 0 in memory before it is written.
                                ' The first TKp set therefore always saves loads of 0.000, and
                                ' saving changes Blgdata. The k = 1 set is written as held.
                                Blgdata.TK(i).TKp(k).Dpp(j) = 0.0# '杭反力　計算用
                            End If
                            buff = StrTool.ValToStr(Blgdata.TK(i).TKp(k).DDx(j), "##0.000", 11) & StrTool.ValToStr(Blgdata.TK(i).TKp(k).Dpp(j), "##0.000", 11)
                            objWriter.WriteLine(buff)
                        Next
                    Next k
                Next

                '***************************************************************************************************
                For i = 0 To 3
                    ' Each of the four beam lines gets a heading, four load names, its uplift
                    ' values, its section forces and its arbitrary loads, in that order.
                    If i = 0 Then
                        buff = "$法線平行方向１"
                    ElseIf i = 1 Then
                        buff = "$法線平行方向２"
                    ElseIf i = 2 Then
                        buff = "$法線直角方向１"
                    ElseIf i = 3 Then
                        buff = "$法線直角方向２"
                    End If
                    objWriter.WriteLine(buff)

                    For k = 0 To 3
                        ' KT_Name(i, 0) to KT_Name(i, 3) are written raw, one per line, so none of
                        ' them may contain a line break.
                        objWriter.WriteLine(Blgdata.GPw.KT_Name(i, k))
                    Next

                    buff = "$揚圧力（任意指定）"
                    objWriter.WriteLine(buff)
                    ' For the parallel lines j = i, so i = 0 and i = 1 write rows 0 and 1 of PYhh,
                    ' with yHH values each.
                    If i = 0 Or i = 1 Then
                        '平行部　揚圧力（任意指定）の外力
                        j = i
                        For k = 0 To Blgdata.GPw.yHH - 1
                            buff = StrTool.ValToStr(Blgdata.GPw.PYhh(j, k), "#0.000", 11)
                            objWriter.WriteLine(buff)
                        Next k
                    ElseIf i = 2 Or i = 3 Then
                        '直角部　揚圧力（任意指定）の外力
                        j = i - 2
                        ' For the perpendicular lines j = i - 2, so i = 2 and i = 3 write rows 0
                        ' and 1 of PYht, with yHT values each.
                        For k = 0 To Blgdata.GPw.yHT - 1
                            buff = StrTool.ValToStr(Blgdata.GPw.PYht(j, k), "#0.000", 11)
                            objWriter.WriteLine(buff)
                        Next k
                    End If

                    ' The section-force heading is written for every beam line, and a direction
                    ' subheading comes after it.
                    buff = "$支点部・支間部に作用する断面力"
                    objWriter.WriteLine(buff)
                    If i = 0 Or i = 1 Then
                        j = i
                        ' The subheading repeats the line number within its direction: j = 0 gives
                        ' 1.
                        buff = "$法線平行方向" & j + 1
                        objWriter.WriteLine(buff)
                        ' Support section forces come in Num(i) * 2 records, in the same
                        ' left/right order as the beam sections above. Each record is a heading, a
                        ' moment line and a shear line. Each value line holds 8 fields: m = 0 to
                        ' 3, with columns 0 and 1 of each.
                        For k = 0 To Blgdata.Num(i) * 2 - 1    '支点部の断面力
                            ' These headings number the records 1 to 2·Num(i) straight through.
                            ' They do not carry the left/right labels that the perpendicular lines
                            ' use below.
                            buff = "$支点部" & (k + 1).ToString
                            objWriter.WriteLine(buff)
                            ' buff is reset before each value line. Without the reset, the
                            ' previous line's text would be carried into the next.
                            buff = ""
                            For m = 0 To 3
                                ' For each m the order is M(m, 0) then M(m, 1). The eight fields
                                ' therefore run M(0,0), M(0,1), M(1,0) up to M(3,1), 88 characters
                                ' with no label.
                                buff = buff & StrTool.ValToStr(Blgdata.DHH(j).KP(0).Dmn(k).M(m, 0), "##0.000", 11)
                                buff = buff & StrTool.ValToStr(Blgdata.DHH(j).KP(0).Dmn(k).M(m, 1), "##0.000", 11)
                            Next
                            objWriter.WriteLine(buff)
                            buff = ""
                            For m = 0 To 3
                                ' The shear line uses the same field order with S in place of M,
                                ' again eight fields and no label.
                                buff = buff & StrTool.ValToStr(Blgdata.DHH(j).KP(0).Dmn(k).S(m, 0), "##0.000", 11)
                                buff = buff & StrTool.ValToStr(Blgdata.DHH(j).KP(0).Dmn(k).S(m, 1), "##0.000", 11)
                            Next
                            objWriter.WriteLine(buff)
                        Next k
                        ' Span records number Num(i) - 1, matching the span sections of the beam.
                        ' With Num(i) = 1 the loop runs from 0 to -1, so no span records are
                        ' written.
                        For k = 0 To Blgdata.Num(i) - 2        '支間部の断面力
                            ' Span records read KP(1), while the support records above read KP(0).
                            buff = "$支間部" & (k + 1).ToString
                            objWriter.WriteLine(buff)
                            buff = ""
                            For m = 0 To 3
                                buff = buff & StrTool.ValToStr(Blgdata.DHH(j).KP(1).Dmn(k).M(m, 0), "##0.000", 11)
                                buff = buff & StrTool.ValToStr(Blgdata.DHH(j).KP(1).Dmn(k).M(m, 1), "##0.000", 11)
                            Next
                            objWriter.WriteLine(buff)
                            buff = ""
                            For m = 0 To 3
                                buff = buff & StrTool.ValToStr(Blgdata.DHH(j).KP(1).Dmn(k).S(m, 0), "##0.000", 11)
                                buff = buff & StrTool.ValToStr(Blgdata.DHH(j).KP(1).Dmn(k).S(m, 1), "##0.000", 11)
                            Next
                            objWriter.WriteLine(buff)
                        Next k

                    ElseIf i = 2 Or i = 3 Then
                        j = i - 2
                        ' The perpendicular subheading also numbers 1 and 2, because j = i - 2
                        ' before j + 1 is added.
                        buff = "$法線直角方向" & j + 1
                        objWriter.WriteLine(buff)
                        For k = 0 To Blgdata.Num(i) * 2 - 1    '支点部の断面力
                            ' Perpendicular support headings carry the support number and side.
                            ' For k = 3, Int(1.5) + 1 = 2 and k is odd, so the heading is support
                            ' 2, right side. Two spaces separate the number from the side here.
                            If k Mod 2 = 0 Then
                                buff = "$" & "支点部" & (Int(k / 2) + 1).ToString & "  左側"
                                objWriter.WriteLine(buff)
                            Else
                                buff = "$" & "支点部" & (Int(k / 2) + 1).ToString & "  右側"
                                objWriter.WriteLine(buff)
                            End If

                            buff = ""
                            For m = 0 To 3
                                ' Apart from the heading, each perpendicular record has the same
                                ' two eight-field lines as a parallel one, read from DHT(j)
                                ' instead of DHH(j).
                                buff = buff & StrTool.ValToStr(Blgdata.DHT(j).KP(0).Dmn(k).M(m, 0), "##0.000", 11)
                                buff = buff & StrTool.ValToStr(Blgdata.DHT(j).KP(0).Dmn(k).M(m, 1), "##0.000", 11)
                            Next
                            objWriter.WriteLine(buff)
                            buff = ""
                            For m = 0 To 3
                                buff = buff & StrTool.ValToStr(Blgdata.DHT(j).KP(0).Dmn(k).S(m, 0), "##0.000", 11)
                                buff = buff & StrTool.ValToStr(Blgdata.DHT(j).KP(0).Dmn(k).S(m, 1), "##0.000", 11)
                            Next
                            objWriter.WriteLine(buff)
                        Next k
                        ' Spans follow with KP(1), Num(i) - 1 records as in the parallel branch.
                        For k = 0 To Blgdata.Num(i) - 2    '支間部の断面力
                            buff = "$支間部" & (k + 1).ToString
                            objWriter.WriteLine(buff)
                            buff = ""
                            For m = 0 To 3
                                buff = buff & StrTool.ValToStr(Blgdata.DHT(j).KP(1).Dmn(k).M(m, 0), "##0.000", 11)
                                buff = buff & StrTool.ValToStr(Blgdata.DHT(j).KP(1).Dmn(k).M(m, 1), "##0.000", 11)
                            Next
                            objWriter.WriteLine(buff)
                            buff = ""
                            For m = 0 To 3
                                buff = buff & StrTool.ValToStr(Blgdata.DHT(j).KP(1).Dmn(k).S(m, 0), "##0.000", 11)
                                buff = buff & StrTool.ValToStr(Blgdata.DHT(j).KP(1).Dmn(k).S(m, 1), "##0.000", 11)
                            Next
                            objWriter.WriteLine(buff)
                        Next k
                    End If
                    '***************************************************************************************************
                    '任意外力
                    buff = "$任意外力"
                    ' The arbitrary-load heading sits inside the beam-line loop, so it is written
                    ' four times in all.
                    objWriter.WriteLine(buff)

                    ' Each line has eight load cases. Every case writes a distributed-load count
                    ' and its rows, then a point-load count and its rows, so a count of 0 leaves
                    ' only the count line.
                    For k = 0 To 7
                        buff = StrTool.ValToStr(Blgdata.DKJ(i).GKJ(k).np, "##0", 11) & "     $等辺分布荷重作用数"
                        objWriter.WriteLine(buff)
                        For j = 0 To Blgdata.DKJ(i).GKJ(k).np - 1
                            ' Each distributed-load row holds Xi, Xj, Qi and Qj with three
                            ' decimals.
                            buff = StrTool.ValToStr(Blgdata.DKJ(i).GKJ(k).Xi(j), "###0.000", 11) &
                                   StrTool.ValToStr(Blgdata.DKJ(i).GKJ(k).Xj(j), "###0.000", 11) &
                                   StrTool.ValToStr(Blgdata.DKJ(i).GKJ(k).Qi(j), "###0.000", 11) &
                                   StrTool.ValToStr(Blgdata.DKJ(i).GKJ(k).Qj(j), "###0.000", 11)
                            objWriter.WriteLine(buff)
                        Next
                        ' The point-load count is written even when the distributed count is 0, so
                        ' each case writes at least two lines.
                        buff = StrTool.ValToStr(Blgdata.DKJ(i).GKJ(k).ns, "##0", 11) & "     $集中荷重作用数"
                        objWriter.WriteLine(buff)
                        For j = 0 To Blgdata.DKJ(i).GKJ(k).ns - 1
                            ' Each point-load row holds Ys, Vs and Hs with three decimals. Eight
                            ' cases with no loads give 16 count lines for the beam line.
                            buff = StrTool.ValToStr(Blgdata.DKJ(i).GKJ(k).Ys(j), "###0.000", 11) &
                                   StrTool.ValToStr(Blgdata.DKJ(i).GKJ(k).Vs(j), "###0.000", 11) &
                                   StrTool.ValToStr(Blgdata.DKJ(i).GKJ(k).Hs(j), "###0.000", 11)
                            objWriter.WriteLine(buff)
                        Next
                    Next
                Next

                '***************************************************************************************************
                '計算条件
                buff = "$計算条件"
                ' The calculation conditions begin with three lines of two switches each.
                objWriter.WriteLine(buff)
                buff = StrTool.ValToStr(Blgdata.Cal.sw_Hr_Dmn, "0", 11) & StrTool.ValToStr(Blgdata.Cal.sw_Hr_GKj, "0", 11) & "     $梁－部材力の計算方法＆固定荷重の考え方"
                objWriter.WriteLine(buff)

                buff = StrTool.ValToStr(Blgdata.Cal.sw_EK_Jkj, "0", 11) & StrTool.ValToStr(Blgdata.Cal.sw_EK_Jkp, "0", 11) & "     $梁－上載荷重の計算方法＆影響線の考え方"
                objWriter.WriteLine(buff)

                buff = StrTool.ValToStr(Blgdata.Cal.sw_EK_Ykj, "0", 11) & StrTool.ValToStr(Blgdata.Cal.sw_EK_Ykp, "0", 11) & "     $梁－揚圧力　の計算方法＆影響線の考え方"
                objWriter.WriteLine(buff)

                ' Eleven switches share one line, 121 characters before the label.
                buff = StrTool.ValToStr(Blgdata.Cal.sw_Cal_TK, "0", 11) &
                           StrTool.ValToStr(Blgdata.Cal.sw_EDT_HR, "0", 11) &
                           StrTool.ValToStr(Blgdata.Cal.Sw_SetPVl, "0", 11) &
                           StrTool.ValToStr(Blgdata.Cal.sw_Ky_Yat, "0", 11) &
                           StrTool.ValToStr(Blgdata.Cal.sw_Ky_Knn, "0", 11) &
                           StrTool.ValToStr(Blgdata.Cal.sw_Ky_Sgn, "0", 11) &
                           StrTool.ValToStr(Blgdata.Cal.sw_Ky_HkS, "0", 11) &
                           StrTool.ValToStr(Blgdata.Cal.sw_Ky_Sdn, "0", 11) &
                           StrTool.ValToStr(Blgdata.Cal.Sw_SetSvl, "0", 11) &
                           StrTool.ValToStr(Blgdata.Cal.sw_KyAHkS, "0", 11) &
                           StrTool.ValToStr(Blgdata.Cal.sw_Ky_AsS, "0", 11) &
                           "     $鉄筋照査の考え方＆梁－照査の考え方"
                objWriter.WriteLine(buff)

                ' The order is sw_min_TK(0), sw_min_TK(1), sw_max_TK(0), sw_max_TK(1), all
                ' integers.
                buff = StrTool.ValToStr(Blgdata.Cal.sw_min_TK(0), "0", 11) &
                               StrTool.ValToStr(Blgdata.Cal.sw_min_TK(1), "0", 11) &
                               StrTool.ValToStr(Blgdata.Cal.sw_max_TK(0), "0", 11) &
                               StrTool.ValToStr(Blgdata.Cal.sw_max_TK(1), "0", 11) &
                               "     $鉄筋の下限値"
                objWriter.WriteLine(buff)
                ' The pile-count heading is followed by one block per beam line, four in all.
                buff = "$杭位置での杭本数"
                objWriter.WriteLine(buff)
                ' For each line this writes pile count, partial-loading switch and partial-loading
                ' count, then ns rows of loading ranges, then the pile positions.
                For i = 0 To 3
                    ' sw_KuiNum(i) and sw_BbnJkj(i) are switches, and BJKj(i).ns is the number of
                    ' partial-loading rows that follow.
                    buff = StrTool.ValToStr(Blgdata.Cal.sw_KuiNum(i), "0", 11) & StrTool.ValToStr(Blgdata.Cal.sw_BbnJkj(i), "0", 11) & StrTool.ValToStr(Blgdata.Cal.BJKj(i).ns, "0", 11) &
                           "     $杭本数・部分載荷設定・部分載荷数"
                    objWriter.WriteLine(buff)
                    For k = 0 To Blgdata.Cal.BJKj(i).ns - 1
                        ' Each partial-loading row holds dxi and dxj with three decimals.
                        buff = StrTool.ValToStr(Blgdata.Cal.BJKj(i).dxi(k), "#0.000", 11) &
                                  StrTool.ValToStr(Blgdata.Cal.BJKj(i).dxj(k), "#0.000", 11) &
                                  "     $部分載荷"
                        objWriter.WriteLine(buff)
                    Next k
                    If i = 0 Or i = 1 Then
                        '杭本数と位置
                        m = i - 0
                        ' No count line comes before these positions in this block. KNHH(m) rows
                        ' follow directly after the partial-loading rows.
                        For k = 0 To Blgdata.Cal.KNHH(m) - 1
                            buff = StrTool.ValToStr(Blgdata.Cal.KSHH(m, k), "#0.000", 11)
                            objWriter.WriteLine(buff)
                        Next
                    ElseIf i = 2 Or i = 3 Then
                        '杭本数と位置
                        m = i - 2
                        ' For the perpendicular lines m = i - 2, so i = 2 and i = 3 write KNHT(0)
                        ' and KNHT(1) positions taken from KSHT.
                        For k = 0 To Blgdata.Cal.KNHT(m) - 1
                            buff = StrTool.ValToStr(Blgdata.Cal.KSHT(m, k), "#0.000", 11)
                            objWriter.WriteLine(buff)
                        Next
                    End If
                Next i
                '***************************************************************************************************

                buff = "$荷重名称"
                objWriter.WriteLine(buff)
                For i = 0 To 3
                    If i = 0 Or i = 1 Then
                        ' Headings number 1 and 2 within each direction: i = 2 gives i - 1 = 1,
                        ' and i = 3 gives 2.
                        buff = "$法線平行方向" & (i + 1).ToString
                    ElseIf i = 2 Or i = 3 Then
                        buff = "$法線直角方向" & (i - 1).ToString
                    End If
                    objWriter.WriteLine(buff)
                    For j = 0 To 4
                        ' Five case names per beam line, CaseName(i, 0) to CaseName(i, 4), are
                        ' written raw, one per line.
                        buff = Blgdata.Cal.CaseName(i, j)
                        objWriter.WriteLine(buff)
                    Next
                Next i
                '***************************************************************************************************
                '荷重の組合せ
                buff = "$荷重の組合せ"
                ' The combination heading has no lines of its own. The slab heading follows at
                ' once.
                objWriter.WriteLine(buff)
                '***************************************************************************************************
                '床版
                buff = "$床版"
                objWriter.WriteLine(buff)
                buff = "$終局限界状態"
                objWriter.WriteLine(buff)
                For i = 0 To 3
                    buff = ""
                    For j = 0 To 4
                        ' The combination tables use a width of 5 rather than 11. Slabs have four
                        ' ultimate rows and three serviceability rows of five values each.
                        buff = buff & StrTool.ValToStr(Blgdata.CbFB.Kke(i, j), "0", 5)
                    Next
                    ' Each slab row is five width-5 fields with no label.
                    objWriter.WriteLine(buff)
                Next i
                buff = "$使用限界状態"
                objWriter.WriteLine(buff)
                For i = 0 To 2
                    buff = ""
                    For j = 0 To 4
                        ' The serviceability rows are Kss(0, ·) to Kss(2, ·), five values each.
                        buff = buff & StrTool.ValToStr(Blgdata.CbFB.Kss(i, j), "0", 5)
                    Next
                    objWriter.WriteLine(buff)
                Next i
                '***************************************************************************************************
                '梁
                buff = "$梁"
                objWriter.WriteLine(buff)
                For i = 0 To 3
                    If i = 0 Or i = 1 Then
                        buff = "$法線平行方向" & (i + 1).ToString
                    ElseIf i = 2 Or i = 3 Then
                        buff = "$法線直角方向" & (i - 1).ToString
                    End If
                    ' Beam-line headings use the same numbering as the load-name block.
                    objWriter.WriteLine(buff)

                    buff = "$終局限界状態"
                    objWriter.WriteLine(buff)
                    ' Each beam line has seven ultimate rows and six serviceability rows, each
                    ' with 16 values of width 5.
                    For j = 0 To 6
                        buff = ""
                        For k = 0 To 15
                            buff = buff & StrTool.ValToStr(Blgdata.CbHr(i).Kke(j, k), "0", 5)
                        Next
                        ' Each row is 16 fields of width 5, 80 characters with no label.
                        objWriter.WriteLine(buff)
                    Next j
                    buff = "$使用限界状態"
                    objWriter.WriteLine(buff)
                    For j = 0 To 5
                        buff = ""
                        For k = 0 To 15
                            buff = buff & StrTool.ValToStr(Blgdata.CbHr(i).Kss(j, k), "0", 5)
                        Next
                        objWriter.WriteLine(buff)
                    Next j
                Next i
                '***************************************************************************************************
                buff = "$影響線"
                objWriter.WriteLine(buff)
                ' buff starts empty because the switches are appended one by one.
                buff = ""
                ' The four influence-line switches share one line, one field per beam line.
                For i = 0 To 3
                    buff = buff & StrTool.ValToStr(Blgdata.Ekn.sw_EK_Cal(i), "0", 11)
                Next
                ' The label is appended only after all four fields, so it ends the line.
                buff = buff & "     $影響線の計算方法"
                objWriter.WriteLine(buff)
                buff = ""
                For i = 0 To 3
                    buff = buff & StrTool.ValToStr(Blgdata.Ekn.sw_EK_Ptn(i), "0", 11)
                Next
                buff = buff & "     $影響線の使用方法"
                objWriter.WriteLine(buff)
                buff = ""
                For i = 0 To 3
                    buff = buff & StrTool.ValToStr(Blgdata.Ekn.sw_TK_Ptn(i), "0", 11)
                Next
                buff = buff & "     $移動荷重の載荷方法"
                objWriter.WriteLine(buff)

                buff = ""
                For i = 0 To 3
                    buff = buff & StrTool.ValToStr(Blgdata.Ekn.sw_TK_Crn(i), "0", 11)
                Next
                buff = buff & "     $クレーンの載荷方法（沈下の考慮）"
                objWriter.WriteLine(buff)

                buff = "$安全性（断面破壊）"
                objWriter.WriteLine(buff)
                ' Row 0 is the slab and rows 1 to 4 are the four beam lines. The same five-row
                ' layout is used for the serviceability, durability and fatigue tables below, with
                ' three, three, two and two columns.
                For i = 0 To 4
                    ' The three columns of width 11 take 33 characters before the label chosen by
                    ' i.
                    buff = ""
                    For j = 0 To 2
                        buff = buff & StrTool.ValToStr(Blgdata.Gnk.Cal_Eg(i, j), "0", 11)
                    Next j
                    ' Row labels follow i: 0 is the slab, 1 and 2 are the parallel lines, and 3
                    ' and 4 are the perpendicular lines.
                    If i = 0 Then
                        buff = buff & "     $床版"
                    ElseIf i = 1 Then
                        buff = buff & "     $法線平行方向１"
                    ElseIf i = 2 Then
                        buff = buff & "     $法線平行方向２"
                    ElseIf i = 3 Then
                        buff = buff & "     $法線直角方向１"
                    ElseIf i = 4 Then
                        buff = buff & "     $法線直角方向２"
                    End If
                    objWriter.WriteLine(buff)
                Next i

                buff = "$使用性"
                objWriter.WriteLine(buff)
                For i = 0 To 4
                    buff = ""
                    For j = 0 To 2
                        buff = buff & StrTool.ValToStr(Blgdata.Gnk.Cal_Sg(i, j), "0", 11)
                    Next j
                    If i = 0 Then
                        buff = buff & "     $床版"
                    ElseIf i = 1 Then
                        buff = buff & "     $法線平行方向１"
                    ElseIf i = 2 Then
                        buff = buff & "     $法線平行方向２"
                    ElseIf i = 3 Then
                        buff = buff & "     $法線直角方向１"
                    ElseIf i = 4 Then
                        buff = buff & "     $法線直角方向２"
                    End If
                    objWriter.WriteLine(buff)
                Next i

                buff = "$耐久性"
                objWriter.WriteLine(buff)
                For i = 0 To 4
                    buff = ""
                    ' The durability table has two columns per row, so its rows are 22 characters
                    ' before the label.
                    For j = 0 To 1
                        buff = buff & StrTool.ValToStr(Blgdata.Gnk.Cal_Tg(i, j), "0", 11)
                    Next j
                    If i = 0 Then
                        buff = buff & "     $床版"
                    ElseIf i = 1 Then
                        buff = buff & "     $法線平行方向１"
                    ElseIf i = 2 Then
                        buff = buff & "     $法線平行方向２"
                    ElseIf i = 3 Then
                        buff = buff & "     $法線直角方向１"
                    ElseIf i = 4 Then
                        buff = buff & "     $法線直角方向２"
                    End If
                    objWriter.WriteLine(buff)
                Next i

                buff = "$安全性（疲労破壊）"
                objWriter.WriteLine(buff)
                For i = 0 To 4
                    buff = ""
                    For j = 0 To 1
                        buff = buff & StrTool.ValToStr(Blgdata.Gnk.Cal_Hg(i, j), "0", 11)
                    Next j
                    If i = 0 Then
                        buff = buff & "     $床版"
                    ElseIf i = 1 Then
                        buff = buff & "     $法線平行方向１"
                    ElseIf i = 2 Then
                        buff = buff & "     $法線平行方向２"
                    ElseIf i = 3 Then
                        buff = buff & "     $法線直角方向１"
                    ElseIf i = 4 Then
                        buff = buff & "     $法線直角方向２"
                    End If
                    objWriter.WriteLine(buff)
                Next i
                ' Wlim is written as a 2-by-2 table, one row per first index.
                For i = 0 To 1
                    buff = ""
                    For j = 0 To 1
                        ' Wlim uses four decimals, "#0.0000".
                        buff = buff & StrTool.ValToStr(Blgdata.Gnk.Wlim(i, j), "#0.0000", 11)
                    Next j
                    objWriter.WriteLine(buff)
                Next i

                ' buff is cleared before EpF(0) and EpF(1) are appended to the same line.
                buff = ""
                For i = 0 To 1
                    ' EpF is written with seven decimals.
                    buff = buff & StrTool.ValToStr(Blgdata.Gnk.EpF(i), "0.0000000", 11)
                Next
                objWriter.WriteLine(buff)

                ' Seven fields share this line with no label: sw_Wlim, TKsg with one decimal, mdK2
                ' with two, then four integer switches.
                buff = StrTool.ValToStr(Blgdata.Gnk.sw_Wlim, "0", 11) &
                               StrTool.ValToStr(Blgdata.Gnk.TKsg, "##0.0", 11) &
                               StrTool.ValToStr(Blgdata.Gnk.mdK2, "0.00", 11) &
                               StrTool.ValToStr(Blgdata.Gnk.sw_SelKBR, "0", 11) &
                               StrTool.ValToStr(Blgdata.Gnk.sw_FB_osd, "0", 11) &
                               StrTool.ValToStr(Blgdata.Gnk.k2_mrm, "0", 11) &
                               StrTool.ValToStr(Blgdata.Gnk.k3_mrm, "0", 11)
                objWriter.WriteLine(buff)

                ' The values are interleaved as W_C(0), W_B(0), W_C(1), W_B(1), all whole numbers.
                buff = StrTool.ValToStr(Blgdata.Gnk.W_C(0), "##0", 11) &
                           StrTool.ValToStr(Blgdata.Gnk.W_B(0), "##0", 11) &
                           StrTool.ValToStr(Blgdata.Gnk.W_C(1), "##0", 11) &
                           StrTool.ValToStr(Blgdata.Gnk.W_B(1), "##0", 11) &
                           "     $水セメント比＆有効水結合材比"
                objWriter.WriteLine(buff)
                ' This line and the next two each hold a pair of two-decimal values, element 0
                ' then element 1.
                buff = StrTool.ValToStr(Blgdata.Gnk.Ganmacb(0), "0.00", 11) &
                           StrTool.ValToStr(Blgdata.Gnk.Ganmacb(1), "0.00", 11) &
                           "     $中性化深さの設計用値のばらつきを考慮した部分係数γcb"
                objWriter.WriteLine(buff)
                buff = StrTool.ValToStr(Blgdata.Gnk.Betae(0), "0.00", 11) &
                           StrTool.ValToStr(Blgdata.Gnk.Betae(1), "0.00", 11) &
                           "     $環境作用の程度を表す係数βe"
                objWriter.WriteLine(buff)
                buff = StrTool.ValToStr(Blgdata.Gnk.Ganmae(0), "0.00", 11) &
                           StrTool.ValToStr(Blgdata.Gnk.Ganmae(1), "0.00", 11) &
                           "     $コンクリートの中性化速度係数の予測値の精度に関する安全係数γe"
                objWriter.WriteLine(buff)
                ' Cb_C(0) and Cb_C(1) are written as whole numbers.
                buff = StrTool.ValToStr(Blgdata.Gnk.Cb_C(0), "##0", 11) &
                           StrTool.ValToStr(Blgdata.Gnk.Cb_C(1), "##0", 11) &
                           "     $かぶりの設計値"
                objWriter.WriteLine(buff)
                ' Six Cb_Ck values and then six Cb_Sk values share one line.
                buff = StrTool.ValToStr(Blgdata.Gnk.Cb_Ck(0), "##0", 11) &
                           StrTool.ValToStr(Blgdata.Gnk.Cb_Ck(1), "##0", 11) &
                           StrTool.ValToStr(Blgdata.Gnk.Cb_Ck(2), "##0", 11) &
                           StrTool.ValToStr(Blgdata.Gnk.Cb_Ck(3), "##0", 11) &
                           StrTool.ValToStr(Blgdata.Gnk.Cb_Ck(4), "##0", 11) &
                           StrTool.ValToStr(Blgdata.Gnk.Cb_Ck(5), "##0", 11) &
                           StrTool.ValToStr(Blgdata.Gnk.Cb_Sk(0), "##0", 11) &
                           StrTool.ValToStr(Blgdata.Gnk.Cb_Sk(1), "##0", 11) &
                           StrTool.ValToStr(Blgdata.Gnk.Cb_Sk(2), "##0", 11) &
                           StrTool.ValToStr(Blgdata.Gnk.Cb_Sk(3), "##0", 11) &
                           StrTool.ValToStr(Blgdata.Gnk.Cb_Sk(4), "##0", 11) &
                           StrTool.ValToStr(Blgdata.Gnk.Cb_Sk(5), "##0", 11) &
                           "     $中性化残り＆かぶりの施工誤差"
                objWriter.WriteLine(buff)
                ' SW_CAL and SW_DDCAL are single switches on separate labelled lines.
                buff = StrTool.ValToStr(Blgdata.Gnk.SW_CAL, "0", 11) & "     $塩化物イオン濃度の照査方法"
                objWriter.WriteLine(buff)
                buff = StrTool.ValToStr(Blgdata.Gnk.SW_DDCAL, "0", 11) & "     $塩化物イオン濃度の設計拡散係数"
                objWriter.WriteLine(buff)
                buff = StrTool.ValToStr(Blgdata.Gnk.SW_Ckval(0), "0", 11) &
                       StrTool.ValToStr(Blgdata.Gnk.SW_Ckval(1), "0", 11) &
                       "     $使用するコンクリート"
                objWriter.WriteLine(buff)
                buff = StrTool.ValToStr(Blgdata.Gnk.SW_DKCAL, "0", 11) & "     $コンクリートの塩化物イオンに対する拡散係数の特性値"
                objWriter.WriteLine(buff)
                ' Clim(0) and Clim(1) share a line with three decimals each.
                buff = StrTool.ValToStr(Blgdata.Gnk.Clim(0), "#0.000", 11) &
                       StrTool.ValToStr(Blgdata.Gnk.Clim(1), "#0.000", 11) &
                       "     $鋼材腐食発生限界濃度"
                objWriter.WriteLine(buff)
                ' The values are interleaved as C0(0), Ci(0), C0(1), Ci(1).
                buff = StrTool.ValToStr(Blgdata.Gnk.C0(0), "#0.000", 11) &
                       StrTool.ValToStr(Blgdata.Gnk.Ci(0), "#0.000", 11) &
                       StrTool.ValToStr(Blgdata.Gnk.C0(1), "#0.000", 11) &
                       StrTool.ValToStr(Blgdata.Gnk.Ci(1), "#0.000", 11) &
                       "     $コンクリート表面における塩化物イオン濃度＆初期塩化物イオン濃度"
                objWriter.WriteLine(buff)
                ' D0 uses one decimal, unlike the three-decimal Dk line after it.
                buff = StrTool.ValToStr(Blgdata.Gnk.D0(0), "##0.0", 11) &
                       StrTool.ValToStr(Blgdata.Gnk.D0(1), "##0.0", 11) &
                       "     $コンクリート中の塩化物イオンの移動に及ぼすひび割れの影響を表す定数"
                objWriter.WriteLine(buff)
                buff = StrTool.ValToStr(Blgdata.Gnk.Dk(0), "#0.000", 11) &
                       StrTool.ValToStr(Blgdata.Gnk.Dk(1), "#0.000", 11) &
                       "     $コンクリート中の塩化物イオンに対する拡散係数の特性値"
                objWriter.WriteLine(buff)
                ' Kk_a and Ganmasp use two decimals per element.
                buff = StrTool.ValToStr(Blgdata.Gnk.Kk_a(0), "#0.00", 11) &
                       StrTool.ValToStr(Blgdata.Gnk.Kk_a(1), "#0.00", 11) &
                       "     $換算係数"
                objWriter.WriteLine(buff)
                buff = StrTool.ValToStr(Blgdata.Gnk.Ganmasp(0), "#0.00", 11) &
                       StrTool.ValToStr(Blgdata.Gnk.Ganmasp(1), "#0.00", 11) &
                       "     $コンクリートの拡散係数の予測値の精度に関する安全係数"
                objWriter.WriteLine(buff)
                ' Ganmacl is a single value, unlike the paired lines before it.
                buff = StrTool.ValToStr(Blgdata.Gnk.Ganmacl, "#0.00", 11) & "     $塩化物イオン濃度の検討に用いる安全係数"
                objWriter.WriteLine(buff)
                buff = StrTool.ValToStr(Blgdata.Gnk.sw_TKK, "0", 11) & "     $鉄筋径の採用方法　0:最大鉄筋径を使用　1:最小鉄筋径を使用"
                objWriter.WriteLine(buff)
                ' Three sw_Cmve switches share one line.
                buff = StrTool.ValToStr(Blgdata.Gnk.sw_Cmve(0), "0", 11) &
                       StrTool.ValToStr(Blgdata.Gnk.sw_Cmve(1), "0", 11) &
                       StrTool.ValToStr(Blgdata.Gnk.sw_Cmve(2), "0", 11) &
                       "     $ガントリークレーンの移動方法制限値  0:横行  1:走行"

                objWriter.WriteLine(buff)
                ' Cargo totals use width 20. The first value keeps one decimal and the second
                ' keeps none.
                buff = StrTool.ValToStr(Blgdata.Gnk.SumKm(0), "######0.0", 20) & "     $取扱総貨物量"
                objWriter.WriteLine(buff)
                buff = StrTool.ValToStr(Blgdata.Gnk.SumKm(1), "########0", 20) & "     $総取扱コンテナ数"
                objWriter.WriteLine(buff)
                ' sw_HkyCl_FB and sw_HkyCl_HR each write a pair of switches on their own
                ' unlabelled line.
                buff = StrTool.ValToStr(Blgdata.Gnk.sw_HkyCl_FB(0), "0", 11) &
                       StrTool.ValToStr(Blgdata.Gnk.sw_HkyCl_FB(1), "0", 11)
                objWriter.WriteLine(buff)
                buff = StrTool.ValToStr(Blgdata.Gnk.sw_HkyCl_HR(0), "0", 11) &
                       StrTool.ValToStr(Blgdata.Gnk.sw_HkyCl_HR(1), "0", 11)
                objWriter.WriteLine(buff)

                ' The values are interleaved as C_ep(0), Depd(0), C_ep(1), Depd(1). The next line
                ' does the same for C__F and D_Fd.
                buff = StrTool.ValToStr(Blgdata.Gnk.C_ep(0), "##0.000", 11) & StrTool.ValToStr(Blgdata.Gnk.Depd(0), "0.0000000", 11) &
                        StrTool.ValToStr(Blgdata.Gnk.C_ep(1), "##0.000", 11) & StrTool.ValToStr(Blgdata.Gnk.Depd(1), "0.0000000", 11)
                objWriter.WriteLine(buff)

                buff = StrTool.ValToStr(Blgdata.Gnk.C__F(0), "##0.000", 11) & StrTool.ValToStr(Blgdata.Gnk.D_Fd(0), "0.0000000", 11) &
                        StrTool.ValToStr(Blgdata.Gnk.C__F(1), "##0.000", 11) & StrTool.ValToStr(Blgdata.Gnk.D_Fd(1), "0.0000000", 11)
                objWriter.WriteLine(buff)


                ' Beam-line headings use the same 1 and 2 numbering per direction as the blocks
                ' above.
                For i = 0 To 3
                    If i = 0 Or i = 1 Then
                        buff = "$法線平行方向" & (i + 1).ToString
                        objWriter.WriteLine(buff)
                    Else
                        buff = "$法線直角方向" & (i - 1).ToString
                        objWriter.WriteLine(buff)
                    End If

                    ' Each beam line writes Num(i) rows of six values. These follow the same line
                    ' order as the section-force blocks.
                    For j = 0 To Blgdata.Num(i) - 1
                        buff = ""
                        For k = 0 To 5
                            ' Each row writes GYK(j).M(0) to M(5) with three decimals, 66
                            ' characters with no label.
                            buff = buff & StrTool.ValToStr(Blgdata.GHK(i).GYK(j).M(k), "##0.000", 11)
                        Next k
                        objWriter.WriteLine(buff)
                    Next j
                Next i

                '流用データー
                buff = StrTool.ValToStr(Blgdata.sw_cpy_Kui(0), "0", 11) &
                       StrTool.ValToStr(Blgdata.Nm_cpy_Kui(0), "0", 11) &
                       "     $杭寸法"
                ' Each reuse line pairs a switch with a number. sw_cpy_Kui and Nm_cpy_Kui write
                ' elements 0 and 1 on separate lines.
                objWriter.WriteLine(buff)
                buff = StrTool.ValToStr(Blgdata.sw_cpy_Kui(1), "0", 11) &
                       StrTool.ValToStr(Blgdata.Nm_cpy_Kui(1), "0", 11) &
                       "     $杭補強・補修"
                objWriter.WriteLine(buff)
                ' Each reuse line pairs a switch with a number for one item. There are seven lines
                ' in a fixed order.
                buff = StrTool.ValToStr(Blgdata.sw_cpy_Fsk(0), "0", 11) &
                       StrTool.ValToStr(Blgdata.Nm_cpy_Fsk(0), "0", 11) &
                       "     $腐食（耐用）－法線平行方向"
                objWriter.WriteLine(buff)
                buff = StrTool.ValToStr(Blgdata.sw_cpy_Fsk(1), "0", 11) &
                       StrTool.ValToStr(Blgdata.Nm_cpy_Fsk(1), "0", 11) &
                       "     $腐食（耐用）－法線直角方向"
                objWriter.WriteLine(buff)

                buff = StrTool.ValToStr(Blgdata.sw_cpy_Dos(0), "0", 11) &
                       StrTool.ValToStr(Blgdata.Nm_cpy_Dos(0), "0", 11) &
                       "     $土質条件－法線平行方向"
                objWriter.WriteLine(buff)
                buff = StrTool.ValToStr(Blgdata.sw_cpy_Dos(1), "0", 11) &
                       StrTool.ValToStr(Blgdata.Nm_cpy_Dos(1), "0", 11) &
                       "     $土質条件－法線直角方向"
                objWriter.WriteLine(buff)

                ' Only element 0 of sw_cpy_Cal and Nm_cpy_Cal is written.
                buff = StrTool.ValToStr(Blgdata.sw_cpy_Cal(0), "0", 11) &
                               StrTool.ValToStr(Blgdata.Nm_cpy_Cal(0), "0", 11) &
                               "     $支持力"
                objWriter.WriteLine(buff)

                '**********************************
                '床版表示データー
                buff = StrTool.ValToStr(Draw_BK.FBE.Np, "##0", 11) & "     $床版数"
                ' The FBE display data follows the same layout as FBD earlier: a count, then for
                ' each slab its sww line, at most one type line, its own count and its coordinate
                ' rows.
                objWriter.WriteLine(buff)
                For i = 0 To Draw_BK.FBE.Np - 1
                    buff = StrTool.ValToStr(Draw_BK.FBE.STp(i).sww, "0", 11) & "     $内部／端部（法平）／端部（法直）／隅角部の判定"
                    objWriter.WriteLine(buff)
                    If Draw_BK.FBE.STp(i).sww = 0 Then
                        buff = StrTool.ValToStr(Draw_BK.FBE.STp(i).NtNum, "#0", 11) & StrTool.ValToStr(Draw_BK.FBE.STp(i).NyNum, "#0", 11) & "     $内部"
                        objWriter.WriteLine(buff)
                    ElseIf Draw_BK.FBE.STp(i).sww = 1 Then
                        buff = StrTool.ValToStr(Draw_BK.FBE.STp(i).Th_Hk, "#0", 11) & StrTool.ValToStr(Draw_BK.FBE.STp(i).ThNum, "#0", 11) & "     $端部（法線平行方向）"
                        objWriter.WriteLine(buff)
                    ElseIf Draw_BK.FBE.STp(i).sww = 2 Then
                        buff = StrTool.ValToStr(Draw_BK.FBE.STp(i).Tt_Hk, "#0", 11) & StrTool.ValToStr(Draw_BK.FBE.STp(i).TtNum, "#0", 11) & "     $内部（法線直角方向）"
                        objWriter.WriteLine(buff)
                    ElseIf Draw_BK.FBE.STp(i).sww = 3 Then
                        buff = StrTool.ValToStr(Draw_BK.FBE.STp(i).GkNum, "#0", 11) & "     $隅角部"
                        objWriter.WriteLine(buff)
                    End If

                    buff = StrTool.ValToStr(Draw_BK.FBE.STp(i).Np, "#0", 11) & "     $表示床版数"
                    objWriter.WriteLine(buff)
                    For j = 0 To Draw_BK.FBE.STp(i).Np - 1
                        buff = StrTool.ValToStr(Draw_BK.FBE.STp(i).Sbn(j).Sdx, "##0.000", 11) &
                               StrTool.ValToStr(Draw_BK.FBE.STp(i).Sbn(j).Sdy, "##0.000", 11) &
                               StrTool.ValToStr(Draw_BK.FBE.STp(i).Sbn(j).Edx, "##0.000", 11) &
                               StrTool.ValToStr(Draw_BK.FBE.STp(i).Sbn(j).Edy, "##0.000", 11)
                        objWriter.WriteLine(buff)
                    Next j
                Next i

                ' Closing here, before the snapshot calls, means the whole file has been written
                ' out before the in-memory copies are made. The End Using that follows then has
                ' nothing left to close.
                objWriter.Close()

                ' These snapshot calls run only after every section has been written and the file
                ' closed. If any earlier step throws, the Catch below skips them, so Chk_Blg and
                ' the dirty flags keep their previous state even though the file on disk may be
                ' partly written.
                Copy_KuiData()
                ' Copy_KuiData runs before Copy_Blgdata. Copy_Blgdata receives Blgdata as its
                ' first argument and Chk_Blg as its second.
                Copy_Blgdata(Blgdata, Chk_Blg)
                ' Only sw = 0 clears FState.Dirty and Dirty_state. With any other sw value the
                ' file is still written and the snapshot still taken, but the unsaved-changes
                ' flags keep their current values.
                If sw = 0 Then
                    FState.Dirty = 0 '最新データの保存なので
                    ' Dirty_state is cleared together with FState.Dirty, and both are set to 0
                    ' only in this branch.
                    Dirty_state = 0
                End If
            End Using

        Catch ex As Exception
            ' A bare Throw passes on the same exception object with its original stack trace.
            Throw
        End Try
        ' This is reached only after a normal save. Any error while writing is passed on to the
        ' caller.
        Return (0)
    End Function
End Module
