' Loads a saved project from a Shift-JIS text file into the shared Blgdata structure, the Pile
' grid and FBD, reading strictly line by line in the order the data appears in the file. Most
' value lines hold fixed-width numeric fields of 11 characters parsed with Mid and Val, a few
' sections use 5-, 20- or 21-character fields, and many lines are read and discarded only to keep
' the reader in step. The version number on the first line decides which optional lines exist and
' how older layouts are widened into the current in-memory shape. Counts read early (KuiCount,
' Num, np values, yHH/yHT, TKNum) size the loops that follow, so any change to the read order must
' stay in step with the file layout. OpenFileAs_KuiPos and OpenFileAs_ShoBanData consume lines
' from the same reader, and once every section is read the data is passed to Copy_KuiData and
' Copy_Blgdata and the dirty flags are cleared.
Option Strict Off
Option Explicit On

Imports System.IO
Imports AS_MSGBOX

Partial Module File_IO


    '########################################################################################
    '　機能：基本計画を開く関数
    '　引数：In /String /開こうとするファイルへのパス 
    '　戻値：Object /1：成功　0:失敗
    '　備考：
    '########################################################################################
    Public Function OpenFileAs(ByVal OpenFileName As String)
        ' Several of these locals change role as the load proceeds: Kk1 is a loop index in the
        ' pile and RC sections but a column cursor in the jiban flag line, L briefly holds a flag
        ' from that line before becoming a loop index again, and Kk7 and KanriNo are reassigned in
        ' nearly every section, so check the latest assignment before relying on any of them.
        Dim si1 As Integer, i As Integer, k As Integer, L As Integer
        Dim Kk1 As Integer, Kk2 As Integer, Kk3 As Integer, Kk4 As Integer, Kk5 As Integer, Kk6 As Integer, Kk7 As Integer
        Dim KanriNo As Integer
        Dim TmpAryStr As String
        ' Frr_Num holds a record count read from the file; it serves the skipped records in the
        ' old floor layout and the FBD entry count in the newer one.
        Dim Frr_Num As Integer
        '取り敢えず失敗値
        OpenFileAs = 0
        ' The outer Try turns any exception into a return value of 0; the result is 1 only when
        ' execution reaches the final Return after every section has been read. The function
        ' declares no return type, so under Option Strict Off it returns an Object holding 0 or 1.
        Try
            ' Text lines such as the project name, the member names and the case names are decoded
            ' as Shift-JIS. If this constructor throws, si1 is still 0 and the Catch shows the
            ' file-not-found message.
            Dim fr As New System.IO.StreamReader(OpenFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
            Try
                ' si1 marks that the reader opened; from here on any exception returns 0 without
                ' showing the file-not-found message.
                si1 = 1
                ' The first line holds the save version as a number; Val reads its leading numeric
                ' characters and stops at the first character that cannot be part of a number, so
                ' trailing text on the line is ignored. CHK_SYS_VER keeps this value after the
                ' load, and every version branch below compares against it.
                TmpAryStr = fr.ReadLine()
                CHK_SYS_VER = Val(TmpAryStr)
                ' A file whose version number is higher than SYS_VER_NUM is rejected before
                ' anything in Blgdata has been touched, so the data already in memory stays as it
                ' was.
                If SYS_VER_NUM < CHK_SYS_VER Then 'セーブされたデータがvb版に新しい場合
                    Call AS_MSG("開こうとしているファイルは" & vbCr _
                            & "現在使用しているシステムのバージョンよりも新しいバージョンで作成されたものです。" & vbCr _
                            & "本システムを最新版にしてから開いて下さい", vbCritical, "ファイルエラー")
                    ' Exit Function inside the Try still runs the Finally block, which disposes
                    ' the reader again; disposing a StreamReader that is already closed does not
                    ' throw.
                    Call fr.Close()
                    OpenFileAs = 0
                    Exit Function
                End If
                '工事名称
                TmpAryStr = fr.ReadLine()
                ' The whole line, untrimmed, becomes the project name; unlike the value lines it
                ' is not cut to an 11-character field.
                Blgdata.Kihon.G_Name = TmpAryStr
                '設計基準データー
                TmpAryStr = fr.ReadLine()
                Blgdata.Kihon.S_Syurui = CInt(Val(Mid(TmpAryStr, 1, 11)))
                Blgdata.Kihon.S_Syurui = 1
                TmpAryStr = fr.ReadLine()
                ' This line packs four 11-character fields at columns 1, 12, 23 and 34. CInt
                ' rounds the Double from Val to the nearest integer with halves going to the even
                ' value, so a stored 2.5 becomes 2 and 3.5 becomes 4.
                Blgdata.Kihon.S_Sekkei = CInt(Val(Mid(TmpAryStr, 1, 11)))
                Blgdata.Cal.sw_Ne = CInt(Val(Mid(TmpAryStr, 12, 11)))
                Blgdata.Cal.sw_TK_KBR = CInt(Val(Mid(TmpAryStr, 23, 11)))
                Blgdata.Cal.sw_KBR_mx = CInt(Val(Mid(TmpAryStr, 34, 11)))
                TmpAryStr = fr.ReadLine()
                ' After the two KPtn fields, five print switches follow at column 23 + i*11: i = 0
                ' reads column 23 and i = 4 reads column 67, so the line carries seven fields in
                ' all.
                Blgdata.Kihon.KPtn(0) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                Blgdata.Kihon.KPtn(1) = CInt(Val(Mid(TmpAryStr, 12, 11)))
                For i = 0 To 4
                    Blgdata.Cal.sw_Prn_Hr(i) = CInt(Val(Mid(TmpAryStr, 23 + i * (11), 11)))
                Next
                TmpAryStr = fr.ReadLine()
                ' Each of the next six lines holds one real value in its first 11 columns;
                ' anything beyond column 11 on these lines is ignored.
                Blgdata.Kihon.Fck = Val(Mid(TmpAryStr, 1, 11))
                TmpAryStr = fr.ReadLine()
                Blgdata.Kihon.Eck = Val(Mid(TmpAryStr, 1, 11))
                TmpAryStr = fr.ReadLine()
                Blgdata.Kihon.Ess = Val(Mid(TmpAryStr, 1, 11))
                TmpAryStr = fr.ReadLine()
                Blgdata.Kihon.Fyk = Val(Mid(TmpAryStr, 1, 11))
                TmpAryStr = fr.ReadLine()
                Blgdata.Kihon.Fuk = Val(Mid(TmpAryStr, 1, 11))
                TmpAryStr = fr.ReadLine()
                Blgdata.Kihon.SGm = Val(Mid(TmpAryStr, 1, 11))
                '鉄筋ガンマー
                For i = 0 To 1
                    ' Two lines of three fields each fill GanmaM row by row: the first line gives
                    ' GanmaM(0, 0..2), the second GanmaM(1, 0..2).
                    TmpAryStr = fr.ReadLine()
                    Blgdata.Gnk.GanmaM(i, 0) = Val(Mid(TmpAryStr, 1, 11))
                    Blgdata.Gnk.GanmaM(i, 1) = Val(Mid(TmpAryStr, 12, 11))
                    Blgdata.Gnk.GanmaM(i, 2) = Val(Mid(TmpAryStr, 23, 11))
                Next
                ' Files above version 54008 carry 14 GanmaF rows of four fields; older files carry
                ' only 12, and the loop after the Else fills rows 12 and 13 so every later user of
                ' GanmaF finds all 14 rows set.
                If CHK_SYS_VER > 54008 Then
                    For i = 0 To 13
                        TmpAryStr = fr.ReadLine()
                        Blgdata.Gnk.GanmaF(i, 0) = Val(Mid(TmpAryStr, 1, 11))
                        Blgdata.Gnk.GanmaF(i, 1) = Val(Mid(TmpAryStr, 12, 11))
                        Blgdata.Gnk.GanmaF(i, 2) = Val(Mid(TmpAryStr, 23, 11))
                        Blgdata.Gnk.GanmaF(i, 3) = Val(Mid(TmpAryStr, 34, 11))
                    Next i
                Else
                    For i = 0 To 11
                        TmpAryStr = fr.ReadLine()
                        Blgdata.Gnk.GanmaF(i, 0) = Val(Mid(TmpAryStr, 1, 11))
                        Blgdata.Gnk.GanmaF(i, 1) = Val(Mid(TmpAryStr, 12, 11))
                        Blgdata.Gnk.GanmaF(i, 2) = Val(Mid(TmpAryStr, 23, 11))
                        Blgdata.Gnk.GanmaF(i, 3) = Val(Mid(TmpAryStr, 34, 11))
                    Next i
                    ' Rows 12 and 13 take all four values of row 6, so an old file whose row 6 is
                    ' 1.0, 1.1, 1.2, 1.3 ends with the same four numbers in rows 12 and 13.
                    For i = 12 To 13
                        Blgdata.Gnk.GanmaF(i, 0) = Blgdata.Gnk.GanmaF(6, 0)
                        Blgdata.Gnk.GanmaF(i, 1) = Blgdata.Gnk.GanmaF(6, 1)
                        Blgdata.Gnk.GanmaF(i, 2) = Blgdata.Gnk.GanmaF(6, 2)
                        Blgdata.Gnk.GanmaF(i, 3) = Blgdata.Gnk.GanmaF(6, 3)
                    Next i
                End If
                TmpAryStr = fr.ReadLine()
                ' GanmaI(6) comes from its own line before the six values for indices 0 to 5; the
                ' index i*3 + k maps the second line's third field (i = 1, k = 2) to GanmaI(5).
                Blgdata.Gnk.GanmaI(6) = Val(Mid(TmpAryStr, 1, 11))
                For i = 0 To 1
                    TmpAryStr = fr.ReadLine()
                    Blgdata.Gnk.GanmaI(i * 3 + 0) = Val(Mid(TmpAryStr, 1, 11))
                    Blgdata.Gnk.GanmaI(i * 3 + 1) = Val(Mid(TmpAryStr, 12, 11))
                    Blgdata.Gnk.GanmaI(i * 3 + 2) = Val(Mid(TmpAryStr, 23, 11))
                Next
                ' Three lines of four fields fill GanmaB(0..2, 0..3) row by row.
                For i = 0 To 2
                    TmpAryStr = fr.ReadLine()
                    Blgdata.Gnk.GanmaB(i, 0) = Val(Mid(TmpAryStr, 1, 11))
                    Blgdata.Gnk.GanmaB(i, 1) = Val(Mid(TmpAryStr, 12, 11))
                    Blgdata.Gnk.GanmaB(i, 2) = Val(Mid(TmpAryStr, 23, 11))
                    Blgdata.Gnk.GanmaB(i, 3) = Val(Mid(TmpAryStr, 34, 11))
                Next
                ''----杭グリッド入力データ用
                TmpAryStr = fr.ReadLine()
                ' The line before this one is read only to advance the reader; this line and the
                ' following ones each carry one dimension in their first field.
                TmpAryStr = fr.ReadLine()
                Blgdata.Kihon.B_Length = Val(Mid(TmpAryStr, 1, 11))
                TmpAryStr = fr.ReadLine()
                Blgdata.Kihon.B_Width = Val(Mid(TmpAryStr, 1, 11))
                TmpAryStr = fr.ReadLine()
                Blgdata.Kihon.Jobu_Up = Val(Mid(TmpAryStr, 1, 11))
                TmpAryStr = fr.ReadLine()
                Blgdata.Kihon.Jobu_Dw = Val(Mid(TmpAryStr, 1, 11))
                TmpAryStr = fr.ReadLine()
                Blgdata.Kihon.W_Width = Val(Mid(TmpAryStr, 1, 11))
                TmpAryStr = fr.ReadLine()
                ' This line mixes two integer switches with one real value at column 23; CInt is
                ' applied only to the first two, so S_Choi keeps its fractional part.
                Blgdata.Kihon.W_Cnd = CInt(Val(Mid(TmpAryStr, 1, 11)))
                Blgdata.Kihon.W_WKj = CInt(Val(Mid(TmpAryStr, 12, 11)))
                Blgdata.Kihon.S_Choi = Val(Mid(TmpAryStr, 23, 11))
                TmpAryStr = fr.ReadLine()
                Blgdata.Kihon.W_JA(0) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                TmpAryStr = fr.ReadLine()
                ' The second W_JA line also carries Suishin_HK at column 12, so the two W_JA
                ' values are not symmetric in layout.
                Blgdata.Kihon.W_JA(1) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                Blgdata.Kihon.Suishin_HK = CInt(Val(Mid(TmpAryStr, 12, 11)))
                TmpAryStr = fr.ReadLine()
                Blgdata.Kihon.F_Suishin = Val(Mid(TmpAryStr, 1, 11))
                TmpAryStr = fr.ReadLine()
                Blgdata.Kihon.B_Suishin = Val(Mid(TmpAryStr, 1, 11))
                TmpAryStr = fr.ReadLine()
                Blgdata.Kihon.KobaiPos(0) = Val(Mid(TmpAryStr, 1, 11))
                TmpAryStr = fr.ReadLine()
                Blgdata.Kihon.KobaiPos(1) = Val(Mid(TmpAryStr, 1, 11))
                TmpAryStr = fr.ReadLine()
                ' KuiCount(0) and KuiCount(1) give the pile grid size; every Pile loop below runs
                ' Pile from 1 to KuiCount(0) and KRow from 1 to KuiCount(1), so these must be read
                ' before any of them.
                Blgdata.Kihon.KuiCount(0) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                TmpAryStr = fr.ReadLine()
                Blgdata.Kihon.KuiCount(1) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                ' OpenFileAs_KuiPos reads from the same reader fr, so whatever lines it consumes
                ' are gone; the ReadLine that follows resumes right after them.
                Call OpenFileAs_KuiPos(fr, 0)
                TmpAryStr = fr.ReadLine()
                Blgdata.Cal.Keta = CInt(Val(Mid(TmpAryStr, 1, 11)))
                Blgdata.KuiSun.KuiHky = CInt(Val(Mid(TmpAryStr, 12, 11)))
                Blgdata.Cal.sw_Keta_TKK = CInt(Val(Mid(TmpAryStr, 23, 11)))
                Blgdata.Cal.sw_Cal_As = CInt(Val(Mid(TmpAryStr, 34, 11)))
                ' The line read here is skipped; the loop then handles two cases (Kk1 = 0 and 1),
                ' each beginning with a skipped line followed by Denki_Ritsu, Taiyo_Nensu and
                ' Denki_Nensu on separate lines.
                TmpAryStr = fr.ReadLine()
                For Kk1 = 0 To 1
                    TmpAryStr = fr.ReadLine()
                    TmpAryStr = fr.ReadLine()
                    Blgdata.KuiSun.Denki_Ritsu(Kk1) = Val(Mid(TmpAryStr, 1, 11))
                    TmpAryStr = fr.ReadLine()
                    Blgdata.KuiSun.Taiyo_Nensu(Kk1) = Val(Mid(TmpAryStr, 1, 11))
                    TmpAryStr = fr.ReadLine()
                    Blgdata.KuiSun.Denki_Nensu(Kk1) = Val(Mid(TmpAryStr, 1, 11))
                    '
                    For Kk2 = 1 To Blgdata.Kihon.KuiCount(0)
                        For Kk3 = 1 To Blgdata.Kihon.KuiCount(1)
                            TmpAryStr = fr.ReadLine()
                            TmpAryStr = fr.ReadLine()
                            Pile(Kk2).KRow(Kk3).Fsk(Kk1).Np = CInt(Val(Mid(TmpAryStr, 1, 11)))
                            ' An Np of 0 or less skips the detail rows, so that cell consumes only
                            ' its two leading lines; each detail row packs LvHe, DVal, Bosk and
                            ' LvSW at columns 1, 12, 23 and 34.
                            For Kk4 = 0 To Pile(Kk2).KRow(Kk3).Fsk(Kk1).Np - 1
                                TmpAryStr = fr.ReadLine()
                                Pile(Kk2).KRow(Kk3).Fsk(Kk1).LvHe(Kk4) = Val(Mid(TmpAryStr, 1, 11))
                                Pile(Kk2).KRow(Kk3).Fsk(Kk1).DVal(Kk4) = Val(Mid(TmpAryStr, 12, 11))
                                Pile(Kk2).KRow(Kk3).Fsk(Kk1).Bosk(Kk4) = CInt(Val(Mid(TmpAryStr, 23, 11)))
                                Pile(Kk2).KRow(Kk3).Fsk(Kk1).LvSW(Kk4) = CInt(Val(Mid(TmpAryStr, 34, 11)))
                            Next Kk4
                        Next Kk3
                    Next Kk2
                Next Kk1
                ' The line read here is skipped before the per-pile blocks; each block begins with
                ' two more skipped lines, and the third line read gives kui(0).
                TmpAryStr = fr.ReadLine()
                ''
                For Kk2 = 1 To Blgdata.Kihon.KuiCount(0)
                    For Kk3 = 1 To Blgdata.Kihon.KuiCount(1)
                        TmpAryStr = fr.ReadLine()
                        TmpAryStr = fr.ReadLine()
                        TmpAryStr = fr.ReadLine()
                        Pile(Kk2).KRow(Kk3).Kui.kui(0) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                        TmpAryStr = fr.ReadLine()
                        Pile(Kk2).KRow(Kk3).Kui.kui(1) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                        TmpAryStr = fr.ReadLine()
                        Pile(Kk2).KRow(Kk3).Kui.length = Val(Mid(TmpAryStr, 1, 11))
                        TmpAryStr = fr.ReadLine()
                        Pile(Kk2).KRow(Kk3).Kui.Keisya = Val(Mid(TmpAryStr, 1, 11))
                        TmpAryStr = fr.ReadLine()
                        Pile(Kk2).KRow(Kk3).Kui.Kuikei = Val(Mid(TmpAryStr, 1, 11))
                        TmpAryStr = fr.ReadLine()
                        Pile(Kk2).KRow(Kk3).Kui.Atsusa(0) = Val(Mid(TmpAryStr, 1, 11))
                        TmpAryStr = fr.ReadLine()
                        Pile(Kk2).KRow(Kk3).Kui.Atsusa(1) = Val(Mid(TmpAryStr, 1, 11))
                        TmpAryStr = fr.ReadLine()
                        ' The HenkaPos line also carries Tgtsw and the count Tgt_N; Tgt_N rows
                        ' follow, each with five fields, the last an integer at column 45. A Tgt_N
                        ' of 0 reads no rows.
                        Pile(Kk2).KRow(Kk3).Kui.HenkaPos = Val(Mid(TmpAryStr, 1, 11))
                        Pile(Kk2).KRow(Kk3).Kui.Tgtsw = CInt(Val(Mid(TmpAryStr, 12, 11)))
                        Pile(Kk2).KRow(Kk3).Kui.Tgt_N = CInt(Val(Mid(TmpAryStr, 23, 11)))
                        For Kk4 = 0 To Pile(Kk2).KRow(Kk3).Kui.Tgt_N - 1
                            TmpAryStr = fr.ReadLine()
                            Pile(Kk2).KRow(Kk3).Kui.Tgt_Hyok(Kk4) = Val(Mid(TmpAryStr, 1, 11))
                            Pile(Kk2).KRow(Kk3).Kui.Tgt_Kuik(Kk4) = Val(Mid(TmpAryStr, 12, 11))
                            Pile(Kk2).KRow(Kk3).Kui.Tgt_Atsu(Kk4) = Val(Mid(TmpAryStr, 23, 11))
                            Pile(Kk2).KRow(Kk3).Kui.Tgt_Tegn(Kk4) = Val(Mid(TmpAryStr, 34, 11))
                            Pile(Kk2).KRow(Kk3).Kui.Tgt_Kuis(Kk4) = CInt(Val(Mid(TmpAryStr, 45, 11)))
                        Next Kk4
                        TmpAryStr = fr.ReadLine()
                        Pile(Kk2).KRow(Kk3).Kui.Ktlog = CInt(Val(Mid(TmpAryStr, 1, 11)))
                        ' When Ktlog is positive, three extra lines follow and are skipped; with
                        ' Ktlog 0 or less nothing extra is read, so the next ReadLine lands on the
                        ' m_dEss line either way.
                        If Pile(Kk2).KRow(Kk3).Kui.Ktlog > 0 Then
                            TmpAryStr = fr.ReadLine()
                            TmpAryStr = fr.ReadLine()
                            TmpAryStr = fr.ReadLine()
                        End If
                        TmpAryStr = fr.ReadLine()
                        Pile(Kk2).KRow(Kk3).Kui.m_dEss = Val(Mid(TmpAryStr, 1, 11))
                        TmpAryStr = fr.ReadLine()
                        Pile(Kk2).KRow(Kk3).Kui.m_dEjt = Val(Mid(TmpAryStr, 1, 11))
                        TmpAryStr = fr.ReadLine()
                        ' Jtn_N rows follow, each pairing a real JtnHyoko with an integer
                        ' Jtn_Hnti; a count of 0 reads none.
                        Pile(Kk2).KRow(Kk3).Kui.Jtn_N = CInt(Val(Mid(TmpAryStr, 1, 11)))
                        For Kk4 = 0 To Pile(Kk2).KRow(Kk3).Kui.Jtn_N - 1
                            TmpAryStr = fr.ReadLine()
                            Pile(Kk2).KRow(Kk3).Kui.JtnHyoko(Kk4) = Val(Mid(TmpAryStr, 1, 11))
                            Pile(Kk2).KRow(Kk3).Kui.Jtn_Hnti(Kk4) = CInt(Val(Mid(TmpAryStr, 12, 11)))
                        Next Kk4
                        TmpAryStr = fr.ReadLine()
                        Pile(Kk2).KRow(Kk3).Kui.sw_JCl = CInt(Val(Mid(TmpAryStr, 1, 11)))
                        TmpAryStr = fr.ReadLine()
                        ' This line feeds two sub-records: P_Jiju, J_Jiju and W_Jiju go to Kui,
                        ' but the third field at column 23 goes to Hky.H_Jiju.
                        Pile(Kk2).KRow(Kk3).Kui.P_Jiju = Val(Mid(TmpAryStr, 1, 11))
                        Pile(Kk2).KRow(Kk3).Kui.J_Jiju = Val(Mid(TmpAryStr, 12, 11))
                        Pile(Kk2).KRow(Kk3).Hky.H_Jiju = Val(Mid(TmpAryStr, 23, 11))
                        Pile(Kk2).KRow(Kk3).Kui.W_Jiju = Val(Mid(TmpAryStr, 34, 11))
                        ''杭データ
                        TmpAryStr = fr.ReadLine()
                        ' The line before this one is skipped; this line starts the Hky part with
                        ' sw_Hokyo, followed by two Hyoko lines, Atsu_C, and a line holding
                        ' Atsu_S, sw_Kei_S and KuiKei_S.
                        TmpAryStr = fr.ReadLine()
                        Pile(Kk2).KRow(Kk3).Hky.sw_Hokyo = CInt(Val(Mid(TmpAryStr, 1, 11)))
                        TmpAryStr = fr.ReadLine()
                        Pile(Kk2).KRow(Kk3).Hky.Hyoko(0) = Val(Mid(TmpAryStr, 1, 11))
                        TmpAryStr = fr.ReadLine()
                        Pile(Kk2).KRow(Kk3).Hky.Hyoko(1) = Val(Mid(TmpAryStr, 1, 11))
                        TmpAryStr = fr.ReadLine()
                        Pile(Kk2).KRow(Kk3).Hky.Atsu_C = Val(Mid(TmpAryStr, 1, 11))
                        TmpAryStr = fr.ReadLine()
                        Pile(Kk2).KRow(Kk3).Hky.Atsu_S = Val(Mid(TmpAryStr, 1, 11))
                        Pile(Kk2).KRow(Kk3).Hky.sw_Kei_S = CInt(Val(Mid(TmpAryStr, 12, 11)))
                        Pile(Kk2).KRow(Kk3).Hky.KuiKei_S = Val(Mid(TmpAryStr, 23, 11))
                        TmpAryStr = fr.ReadLine()
                        Pile(Kk2).KRow(Kk3).Hky.m_dEss = Val(Mid(TmpAryStr, 1, 11))
                        ' Files at version 54002 or later carry two more lines per pile, the
                        ' second holding Seko.s(0); for older files Seko.s(0) keeps whatever value
                        ' it had before the load.
                        If CHK_SYS_VER >= 54002 Then
                            TmpAryStr = fr.ReadLine()
                            TmpAryStr = fr.ReadLine()
                            Pile(Kk2).KRow(Kk3).Seko.s(0) = Val(Mid(TmpAryStr, 1, 11))
                        End If

                        TmpAryStr = fr.ReadLine()
                        TmpAryStr = fr.ReadLine()
                        ' Layers are numbered from 1 to Np. Each layer takes nine lines in files
                        ' at version 54002 or later (including the SijiSW line) and eight in older
                        ' ones, so three layers in a newer file consume 27 lines after the count
                        ' line.
                        Pile(Kk2).KRow(Kk3).Doso.Np = CInt(Val(Mid(TmpAryStr, 1, 11)))
                        For Kk4 = 1 To Pile(Kk2).KRow(Kk3).Doso.Np
                            TmpAryStr = fr.ReadLine()
                            Pile(Kk2).KRow(Kk3).Doso.Hyoko(Kk4) = Val(Mid(TmpAryStr, 1, 11))
                            TmpAryStr = fr.ReadLine()
                            Pile(Kk2).KRow(Kk3).Doso.C0(Kk4) = Val(Mid(TmpAryStr, 1, 11))
                            TmpAryStr = fr.ReadLine()
                            Pile(Kk2).KRow(Kk3).Doso.kz(Kk4) = Val(Mid(TmpAryStr, 1, 11))
                            TmpAryStr = fr.ReadLine()
                            Pile(Kk2).KRow(Kk3).Doso.CKjun(Kk4) = Val(Mid(TmpAryStr, 1, 11))
                            If CHK_SYS_VER >= 54002 Then
                                TmpAryStr = fr.ReadLine()
                                Pile(Kk2).KRow(Kk3).Doso.SijiSW(Kk4) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                            End If
                            TmpAryStr = fr.ReadLine()
                            Pile(Kk2).KRow(Kk3).Doso.khCal(Kk4) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                            TmpAryStr = fr.ReadLine()
                            Pile(Kk2).KRow(Kk3).Doso.N0(Kk4) = Val(Mid(TmpAryStr, 1, 11))
                            TmpAryStr = fr.ReadLine()
                            ' KH and E0 are read from 21-character fields rather than 11, so both
                            ' lines may carry wider numbers than the other layer values.
                            Pile(Kk2).KRow(Kk3).Doso.KH(Kk4) = Val(Mid(TmpAryStr, 1, 21))
                            TmpAryStr = fr.ReadLine()
                            Pile(Kk2).KRow(Kk3).Doso.E0(Kk4) = Val(Mid(TmpAryStr, 1, 21))
                        Next Kk4
                    Next Kk3
                Next Kk2
                TmpAryStr = fr.ReadLine()
                ' Five KuiSun switches follow on their own lines; the last line also carries
                ' sw_KvAc at column 12.
                Blgdata.KuiSun.KuiUme = CInt(Val(Mid(TmpAryStr, 1, 11)))
                TmpAryStr = fr.ReadLine()
                Blgdata.KuiSun.KuiTob = CInt(Val(Mid(TmpAryStr, 1, 11)))
                TmpAryStr = fr.ReadLine()
                Blgdata.KuiSun.KuiTop = CInt(Val(Mid(TmpAryStr, 1, 11)))
                TmpAryStr = fr.ReadLine()
                Blgdata.KuiSun.JijuSW = CInt(Val(Mid(TmpAryStr, 1, 11)))
                TmpAryStr = fr.ReadLine()
                Blgdata.KuiSun.KuiBne = CInt(Val(Mid(TmpAryStr, 1, 11)))
                Blgdata.KuiSun.sw_KvAc = CInt(Val(Mid(TmpAryStr, 12, 11)))
                '2005/01/27 追加部分 開発系でのテストが終わるまで即席の応急処置
                If CHK_SYS_VER <= 55004 Then '
                    ' For files at or below version 55004 the stored sw_KvAc field is replaced
                    ' with 1.
                    Blgdata.KuiSun.sw_KvAc = 1
                End If
                '追加部分 終り
                TmpAryStr = fr.ReadLine()
                ' Seko_H, Naka_H and sw_smsl share one line at columns 1, 12 and 23.
                Blgdata.KuiSun.Seko_H = CInt(Val(Mid(TmpAryStr, 1, 11)))
                Blgdata.KuiSun.Naka_H = CInt(Val(Mid(TmpAryStr, 12, 11)))
                Blgdata.KuiSun.sw_smsl = CInt(Val(Mid(TmpAryStr, 23, 11)))
                TmpAryStr = fr.ReadLine()
                ' Bunbo and the two alf values share one line at columns 1, 12 and 23.
                Blgdata.Kihon.Bunbo = Val(Mid(TmpAryStr, 1, 11))
                Blgdata.Kihon.alf(0) = Val(Mid(TmpAryStr, 12, 11))     'add ver; 51016
                Blgdata.Kihon.alf(1) = Val(Mid(TmpAryStr, 23, 11))     'add ver; 51016
                '地震関連
                TmpAryStr = fr.ReadLine()
                ' Each of the two passes reads six lines: the HoH line, a skipped line, Jishin_HH,
                ' the HoT line, a skipped line, and Jishin_HT. The HoH lines fill Num(2) and
                ' Num(3) and the HoT lines fill Num(0) and Num(1), so all four Num counts are
                ' known before the sections below use them to size their loops.
                For i = 0 To 1
                    TmpAryStr = fr.ReadLine()
                    Blgdata.Kihon.HoH(i) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                    Dim dmyPtn As Integer = CInt(Val(Mid(TmpAryStr, 12, 11)))
                    Dim dmyMCF As Integer = CInt(Val(Mid(TmpAryStr, 23, 11)))
                    Blgdata.Num(i + 2) = CInt(Val(Mid(TmpAryStr, 34, 11)))
                    TmpAryStr = fr.ReadLine()
                    TmpAryStr = fr.ReadLine()
                    Blgdata.Kihon.Jishin_HH(i) = Val(Mid(TmpAryStr, 1, 11))
                    ''土圧
                    TmpAryStr = fr.ReadLine()
                    Blgdata.Kihon.HoT(i) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                    Dim dmyPtn_Dt As Integer = CInt(Val(Mid(TmpAryStr, 12, 11)))  '未使用
                    Dim dmyMCF_Dt As Integer = CInt(Val(Mid(TmpAryStr, 23, 11)))  '未使用
                    Blgdata.Num(i + 0) = CInt(Val(Mid(TmpAryStr, 34, 11)))
                    TmpAryStr = fr.ReadLine()
                    TmpAryStr = fr.ReadLine()
                    Blgdata.Kihon.Jishin_HT(i) = Val(Mid(TmpAryStr, 1, 11))
                Next
                ''
                ''杭グリッド入力データ用
                TmpAryStr = fr.ReadLine()
                ' Pass i = 0 reads Num(0) a-values and pass i = 1 reads Num(2), via Num(i*2). Each
                ' pass reads a skipped line, the a-values one per line, a line with b to g at
                ' columns 1, 12, 23, 34, 45 and 56, and a line with the two SH_Ptn values.
                For i = 0 To 1
                    TmpAryStr = fr.ReadLine()
                    For k = 0 To Blgdata.Num(i * 2) - 1
                        TmpAryStr = fr.ReadLine()
                        Blgdata.JBK.Snp(i).a(k) = Val(Mid(TmpAryStr, 1, 11))
                    Next
                    TmpAryStr = fr.ReadLine()
                    Blgdata.JBK.Snp(i).b = Val(Mid(TmpAryStr, 1, 11))
                    Blgdata.JBK.Snp(i).c = Val(Mid(TmpAryStr, 12, 11))
                    Blgdata.JBK.Snp(i).d = Val(Mid(TmpAryStr, 23, 11))
                    Blgdata.JBK.Snp(i).e = Val(Mid(TmpAryStr, 34, 11))
                    Blgdata.JBK.Snp(i).f = Val(Mid(TmpAryStr, 45, 11))
                    Blgdata.JBK.Snp(i).g = Val(Mid(TmpAryStr, 56, 11))
                    TmpAryStr = fr.ReadLine()
                    Blgdata.JBK.Snp(i).SH_Ptn(0) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                    Blgdata.JBK.Snp(i).SH_Ptn(1) = CInt(Val(Mid(TmpAryStr, 12, 11)))
                Next
                TmpAryStr = fr.ReadLine()
                Blgdata.JBK.Jiju = Val(Mid(TmpAryStr, 1, 11))
                TmpAryStr = fr.ReadLine()
                Blgdata.JBK.HosoAtsu = Val(Mid(TmpAryStr, 1, 11))
                TmpAryStr = fr.ReadLine()
                Blgdata.JBK.HosoJiju = Val(Mid(TmpAryStr, 1, 11))
                TmpAryStr = fr.ReadLine()
                Blgdata.JBK.Bn_Atsu = Val(Mid(TmpAryStr, 1, 11))
                ' The four Bn_Atsu_T values share one line at column 1 + 11*i, i.e. columns 1, 12,
                ' 23 and 34.
                TmpAryStr = fr.ReadLine()
                For i = 0 To 3
                    Blgdata.JBK.Bn_Atsu_T(i) = Val(Mid(TmpAryStr, 1 + 11 * i, 11))
                Next i
                TmpAryStr = fr.ReadLine()
                Blgdata.JBK.W_Atsu = Val(Mid(TmpAryStr, 1, 11))
                TmpAryStr = fr.ReadLine()
                Blgdata.JBK.W_Jiju = Val(Mid(TmpAryStr, 1, 11))
                TmpAryStr = fr.ReadLine()
                Blgdata.JBK.WHAtsu = Val(Mid(TmpAryStr, 1, 11))
                TmpAryStr = fr.ReadLine()
                Blgdata.JBK.WHJiju = Val(Mid(TmpAryStr, 1, 11))
                TmpAryStr = fr.ReadLine()
                ' Four JBK switches share this line; sw_FSPN is passed to each Set_Shoban routine
                ' in the old-layout branch below.
                Blgdata.JBK.sw_FSPN = CInt(Val(Mid(TmpAryStr, 1, 11)))
                Blgdata.JBK.sw_SHr_cal = CInt(Val(Mid(TmpAryStr, 12, 11)))
                Blgdata.JBK.sw_BXY_3fx = CInt(Val(Mid(TmpAryStr, 23, 11)))
                Blgdata.JBK.sw_FPt_Cal = CInt(Val(Mid(TmpAryStr, 34, 11)))

                ' Files below version 50010 store the floor data in an older layout: TBC and GKC
                ' lines, then Frr_Num records that are read and skipped, after which the data is
                ' rebuilt through the Set_Shoban routines instead of being read.
                If CHK_SYS_VER < 50010 Then
                    TmpAryStr = fr.ReadLine()
                    For i = 0 To 3
                        Blgdata.JBK.TBC(i) = CInt(Val(Mid(TmpAryStr, 1 + 11 * i, 11)))
                    Next i
                    TmpAryStr = fr.ReadLine()
                    For i = 0 To 3
                        Blgdata.JBK.GKC(i) = CInt(Val(Mid(TmpAryStr, 1 + 11 * i, 11)))
                    Next i
                    TmpAryStr = fr.ReadLine()
                    Frr_Num = CInt(Val(Mid(TmpAryStr, 1, 11)))
                    ' Each skipped record takes 3 lines plus 2 * 2 * 2 * 2 = 16 more from the
                    ' nested loops, so 19 lines per record; Frr_Num = 2 consumes 38 lines.
                    If Frr_Num > 0 Then
                        For i = 0 To Frr_Num - 1
                            TmpAryStr = fr.ReadLine()
                            TmpAryStr = fr.ReadLine()
                            TmpAryStr = fr.ReadLine()
                            For k = 0 To 1
                                For L = 0 To 1
                                    For Kk7 = 0 To 1
                                        TmpAryStr = fr.ReadLine()
                                        TmpAryStr = fr.ReadLine()
                                    Next Kk7
                                Next L
                            Next k
                        Next i
                    End If
                    ' The rebuild runs only when both Num(0) and Num(2) are positive; And
                    ' evaluates both sides, which makes no difference here because both are plain
                    ' array reads.
                    If Blgdata.Num(0) > 0 And Blgdata.Num(2) > 0 Then
                        ' The shared length, BWidth and W_Wide are copied from Kihon ahead of the
                        ' Set_Shoban calls and the form calls, matching the order used in the
                        ' newer branch.
                        length = Blgdata.Kihon.B_Length                '杭グリッド用'add ver; 52113
                        BWidth = Blgdata.Kihon.B_Width                 '杭グリッド用'add ver; 52113
                        W_Wide = Blgdata.Kihon.W_Width                 '杭グリッド用'add ver; 52113
                        Call Set_Shoban_Data_Nbu(Blgdata.JBK.sw_FSPN, Blgdata.JBK.Bn_Atsu, 1)
                        Call Set_Shoban_Data_Tb1_HH12(Blgdata.JBK.sw_FSPN, Blgdata.JBK.Bn_Atsu_T(2), Blgdata.JBK.Bn_Atsu_T(3), Blgdata.JBK.TBC(0), Blgdata.JBK.TBC(1))
                        Call Set_Shoban_Data_Tb2_HT12(Blgdata.JBK.sw_FSPN, Blgdata.JBK.Bn_Atsu_T(0), Blgdata.JBK.Bn_Atsu_T(1), Blgdata.JBK.TBC(2), Blgdata.JBK.TBC(3))
                        Call Set_Shoban_Data_Gkk_GK1234(Blgdata.JBK.sw_FSPN, Blgdata.JBK.Bn_Atsu_T(0), Blgdata.JBK.Bn_Atsu_T(1), Blgdata.JBK.Bn_Atsu_T(2), Blgdata.JBK.Bn_Atsu_T(3), Blgdata.JBK.GKC(0), Blgdata.JBK.GKC(1), Blgdata.JBK.GKC(2), Blgdata.JBK.GKC(3))
                        ' Set_SBD_FB_Data on frmM_JbkFlr is called with 1 and then with 0, and
                        ' both combo lists are cleared afterwards, the same sequence as in the
                        ' newer branch.
                        Call frmM_JbkFlr.Set_SBD_FB_Data(1)
                        Call frmM_JbkFlr.Set_SBD_FB_Data(0)
                        ' All four RC records are sized here as Init_Hr(Num, Num*3 - 1); Num = 3
                        ' gives Init_Hr(3, 8).
                        For i = 0 To 3
                            Blgdata.JBK.RC(i).Init_Hr(Blgdata.Num(i), Blgdata.Num(i) * 3 - 1)
                        Next i
                        Call frmM_JbkFlr.Cmb_gm0200.Items.Clear()
                        Call frmM_JbkFlr.Cmb_gm0201.Items.Clear()
                    End If
                Else
                    TmpAryStr = fr.ReadLine()
                    ' Newer files store np_FBn(0) by np_FBn(1) floor records directly; both counts
                    ' must be positive for any to be read.
                    Blgdata.JBK.np_FBn(0) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                    Blgdata.JBK.np_FBn(1) = CInt(Val(Mid(TmpAryStr, 12, 11)))
                    ''
                    If Blgdata.JBK.np_FBn(0) > 0 And Blgdata.JBK.np_FBn(1) > 0 Then
                        ' ReDim without Preserve replaces HSp and each FBn array, so earlier
                        ' contents are discarded; records are read row by row, all np_FBn(1)
                        ' entries of HSp(0), then of HSp(1), and so on, each consuming its lines
                        ' through OpenFileAs_ShoBanData on the shared reader.
                        ReDim Blgdata.JBK.HSp(Blgdata.JBK.np_FBn(0) - 1)
                        For i = 0 To Blgdata.JBK.np_FBn(0) - 1
                            ReDim Blgdata.JBK.HSp(i).FBn(Blgdata.JBK.np_FBn(1) - 1)
                            For Kk1 = 0 To Blgdata.JBK.np_FBn(1) - 1
                                Call OpenFileAs_ShoBanData(Blgdata.JBK.HSp(i).FBn(Kk1), fr)
                            Next
                        Next
                    End If
                    TmpAryStr = fr.ReadLine()
                    ' tHH always gets two sub-arrays, each holding np_FBt(0) records, so np_FBt(0)
                    ' = 3 means six OpenFileAs_ShoBanData calls.
                    Blgdata.JBK.np_FBt(0) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                    If Blgdata.JBK.np_FBt(0) > 0 Then
                        ReDim Blgdata.JBK.tHH(1)
                        For i = 0 To 1
                            ReDim Blgdata.JBK.tHH(i).FBn(Blgdata.JBK.np_FBt(0) - 1)
                            For Kk1 = 0 To Blgdata.JBK.np_FBt(0) - 1
                                Call OpenFileAs_ShoBanData(Blgdata.JBK.tHH(i).FBn(Kk1), fr)
                            Next
                        Next i
                    End If
                    TmpAryStr = fr.ReadLine()
                    ' tHT follows the same pattern as tHH with its own count np_FBt(1).
                    Blgdata.JBK.np_FBt(1) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                    If Blgdata.JBK.np_FBt(1) > 0 Then
                        ReDim Blgdata.JBK.tHT(1)
                        For i = 0 To 1
                            ReDim Blgdata.JBK.tHT(i).FBn(Blgdata.JBK.np_FBt(1) - 1)
                            For Kk1 = 0 To Blgdata.JBK.np_FBt(1) - 1
                                Call OpenFileAs_ShoBanData(Blgdata.JBK.tHT(i).FBn(Kk1), fr)
                            Next
                        Next i
                    End If
                    ''
                    TmpAryStr = fr.ReadLine()
                    ' FBgk is a flat list of np_FBgk records; a count of 0 reads none and leaves
                    ' the previous array in place.
                    Blgdata.JBK.np_FBgk = CInt(Val(Mid(TmpAryStr, 1, 11)))
                    If Blgdata.JBK.np_FBgk > 0 Then
                        ReDim Blgdata.JBK.FBgk(Blgdata.JBK.np_FBgk - 1)
                        For i = 0 To Blgdata.JBK.np_FBgk - 1
                            Call OpenFileAs_ShoBanData(Blgdata.JBK.FBgk(i), fr)
                        Next i
                    End If
                    ''
                    TmpAryStr = fr.ReadLine()
                    Frr_Num = CInt(Val(Mid(TmpAryStr, 1, 11)))
                    ' STp is reallocated only when the stored count differs from FBD.Np. When the
                    ' counts match, the existing entries are reused: every entry's sww and Np are
                    ' overwritten below, but the fields that sww does not select keep their
                    ' earlier values.
                    If Frr_Num <> FBD.Np Then
                        FBD.Np = Frr_Num
                        ReDim FBD.STp(Frr_Num - 1)
                    End If
                    ' Each entry reads a sww line, a line whose meaning depends on sww, an Np
                    ' line, and Np geometry rows.
                    For i = 0 To FBD.Np - 1
                        TmpAryStr = fr.ReadLine()
                        FBD.STp(i).sww = CInt(Val(Mid(TmpAryStr, 1, 11)))
                        TmpAryStr = fr.ReadLine()
                        ' sww picks the fields the second line fills: 0 gives NtNum and NyNum, 1
                        ' gives Th_Hk and ThNum, 2 gives Tt_Hk and TtNum, 3 gives GkNum alone; for
                        ' any other value the line is still read so the reader stays in step, but
                        ' nothing is stored.
                        If FBD.STp(i).sww = 0 Then
                            FBD.STp(i).NtNum = CInt(Val(Mid(TmpAryStr, 1, 11)))
                            FBD.STp(i).NyNum = CInt(Val(Mid(TmpAryStr, 12, 11)))
                        ElseIf FBD.STp(i).sww = 1 Then
                            FBD.STp(i).Th_Hk = CInt(Val(Mid(TmpAryStr, 1, 11)))
                            FBD.STp(i).ThNum = CInt(Val(Mid(TmpAryStr, 12, 11)))
                        ElseIf FBD.STp(i).sww = 2 Then
                            FBD.STp(i).Tt_Hk = CInt(Val(Mid(TmpAryStr, 1, 11)))
                            FBD.STp(i).TtNum = CInt(Val(Mid(TmpAryStr, 12, 11)))
                        ElseIf FBD.STp(i).sww = 3 Then
                            FBD.STp(i).GkNum = CInt(Val(Mid(TmpAryStr, 1, 11)))
                        End If
                        TmpAryStr = fr.ReadLine()
                        FBD.STp(i).Np = CInt(Val(Mid(TmpAryStr, 1, 11)))
                        If True Then
                            ' Sbn is reallocated for every entry; each row holds start and end
                            ' coordinates at columns 1, 12, 23 and 34.
                            ReDim FBD.STp(i).Sbn(FBD.STp(i).Np - 1)
                            For k = 0 To FBD.STp(i).Np - 1
                                TmpAryStr = fr.ReadLine()
                                FBD.STp(i).Sbn(k).Sdx = Val(Mid(TmpAryStr, 1, 11))
                                FBD.STp(i).Sbn(k).Sdy = Val(Mid(TmpAryStr, 12, 11))
                                FBD.STp(i).Sbn(k).Edx = Val(Mid(TmpAryStr, 23, 11))
                                FBD.STp(i).Sbn(k).Edy = Val(Mid(TmpAryStr, 34, 11))
                                ' Width and Height are derived rather than stored: Sdx = 100 and
                                ' Edx = 40 give Width 60, and swapping the two points gives the
                                ' same result because of Math.Abs.
                                FBD.STp(i).Sbn(k).Width = Math.Abs(FBD.STp(i).Sbn(k).Sdx - FBD.STp(i).Sbn(k).Edx)
                                FBD.STp(i).Sbn(k).Height = Math.Abs(FBD.STp(i).Sbn(k).Sdy - FBD.STp(i).Sbn(k).Edy)
                            Next k
                        End If
                    Next i
                    '
                    length = Blgdata.Kihon.B_Length
                    ' Both branches end by copying the three shared dimensions from Kihon and
                    ' making the same form calls.
                    BWidth = Blgdata.Kihon.B_Width
                    W_Wide = Blgdata.Kihon.W_Width
                    Call frmM_JbkFlr.Set_SBD_FB_Data(1)
                    Call frmM_JbkFlr.Set_SBD_FB_Data(0)
                    Call frmM_JbkFlr.Cmb_gm0200.Items.Clear()
                    Call frmM_JbkFlr.Cmb_gm0201.Items.Clear()

                End If
                '' 2002.8.7
                TmpAryStr = fr.ReadLine()
                ' The line before this one is skipped; this single line packs 14 fields read with
                ' Kk1 as a moving column cursor starting at 1 and advancing by 11, so the last
                ' field starts at column 144.
                TmpAryStr = fr.ReadLine()
                Kk1 = 1
                Blgdata.JBK.sw_JBKD = CInt(Val(Mid(TmpAryStr, Kk1, 11)))
                Kk1 = Kk1 + 11
                Blgdata.JBK.sw_ShoSB = CInt(Val(Mid(TmpAryStr, Kk1, 11)))
                Kk1 = Kk1 + 11
                ' The third field, at column 23, goes into L instead of a Blgdata member; it is
                ' tested once the whole line is parsed, and L is reused as a loop index
                ' afterwards.
                L = CInt(Val(Mid(TmpAryStr, Kk1, 11)))
                Kk1 = Kk1 + 11
                Blgdata.JBK.sw_BTN_Jsn = CInt(Val(Mid(TmpAryStr, Kk1, 11)))
                Kk1 = Kk1 + 11
                Blgdata.JBK.sw_JBK_PIN(0) = CInt(Val(Mid(TmpAryStr, Kk1, 11)))
                Kk1 = Kk1 + 11
                Blgdata.JBK.sw_JBK_PIN(1) = CInt(Val(Mid(TmpAryStr, Kk1, 11)))
                Kk1 = Kk1 + 11
                Blgdata.JBK.sw_JBK_PIN(2) = CInt(Val(Mid(TmpAryStr, Kk1, 11)))
                Kk1 = Kk1 + 11
                Blgdata.JBK.sw_JBK_PIN(3) = CInt(Val(Mid(TmpAryStr, Kk1, 11)))
                Kk1 = Kk1 + 11
                Blgdata.JBK.sw_PIN_JKN(0) = CInt(Val(Mid(TmpAryStr, Kk1, 11)))
                Kk1 = Kk1 + 11
                Blgdata.JBK.sw_PIN_JKN(1) = CInt(Val(Mid(TmpAryStr, Kk1, 11)))
                Kk1 = Kk1 + 11
                Blgdata.JBK.sw_PIN_JKN(2) = CInt(Val(Mid(TmpAryStr, Kk1, 11)))
                Kk1 = Kk1 + 11
                Blgdata.JBK.sw_PIN_JKN(3) = CInt(Val(Mid(TmpAryStr, Kk1, 11)))
                Kk1 = Kk1 + 11
                Blgdata.JBK.sw_ShrTb_TbHH = CInt(Val(Mid(TmpAryStr, Kk1, 11)))
                Kk1 = Kk1 + 11
                Blgdata.JBK.sw_ShrTb_JsnW = CInt(Val(Mid(TmpAryStr, Kk1, 11)))
                Kk1 = Kk1 + 11
                ' A nonzero flag overwrites all four sw_JBK_PIN values that were just read from
                ' this same line with 1.
                If L <> 0 Then   'Ver 1.5.0 変更(ADD)
                    '前バージョン作成ファイルの場合
                    For i = 0 To 3
                        Blgdata.JBK.sw_JBK_PIN(i) = 1
                    Next
                End If  '-------------------------------------------------
                ' Each of the four RC records uses its own count Num(Kk1) from the earthquake
                ' section: Init_Hr sizes it for Num entries and Num*3 - 1 Hr items, and is skipped
                ' when Num is 0.
                For Kk1 = 0 To 3
                    TmpAryStr = fr.ReadLine
                    Blgdata.Kihon.sw_Hr_Cal(Kk1) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                    If Blgdata.Num(Kk1) > 0 Then
                        Blgdata.JBK.RC(Kk1).Init_Hr(Blgdata.Num(Kk1), Blgdata.Num(Kk1) * 3 - 1)
                    End If
                    TmpAryStr = fr.ReadLine()
                    Blgdata.JBK.RC(Kk1).sw_TKK = CInt(Val(Mid(TmpAryStr, 1, 11)))
                    Blgdata.JBK.RC(Kk1).sw_HKs_sg = CInt(Val(Mid(TmpAryStr, 12, 11)))
                    Blgdata.JBK.RC(Kk1).sw_HKs_hg = CInt(Val(Mid(TmpAryStr, 23, 11)))
                    Blgdata.JBK.RC(Kk1).sw_Stn_St = CInt(Val(Mid(TmpAryStr, 34, 11)))
                    ' Kk7 walks the rest of the line: the four sw_GYK_st values sit at columns 45,
                    ' 56, 67 and 78, and sw_Stn_ds at column 89.
                    Kk7 = 45
                    For k = 0 To 3
                        Blgdata.JBK.RC(Kk1).sw_GYK_st(k) = CInt(Val(Mid(TmpAryStr, Kk7, 11)))
                        Kk7 = Kk7 + 11
                    Next k
                    Blgdata.JBK.RC(Kk1).sw_Stn_ds = CInt(Val(Mid(TmpAryStr, Kk7, 11))) : Kk7 = Kk7 + 11
                    If Blgdata.Num(Kk1) > 0 Then
                        ' Set_p_Num receives the sw_Stn_St just read from this record, so it has
                        ' to follow the parse of that line.
                        Call HRNm(Kk1).Set_p_Num(Blgdata.Num(Kk1), Blgdata.JBK.RC(Kk1).sw_Stn_St) '①固定端_固定端　②完全_完全
                    End If
                    ' Files at version 52105 or later store Num*3 - 1 Hr records directly; Num = 4
                    ' gives 11 records. Each record is a skipped line, two L-blocks (count line,
                    ' TKDan rows, one line of jkBh, ykBh, jkTK), an HKsm/HKss/Stn_Pos/TGKs_bz
                    ' line, and an HTK line.
                    If 52105 <= CHK_SYS_VER Then
                        For k = 0 To (Blgdata.Num(Kk1) * 3 - 1) - 1
                            TmpAryStr = fr.ReadLine()
                            For L = 0 To 1
                                TmpAryStr = fr.ReadLine()
                                Blgdata.JBK.RC(Kk1).Hr(k).TKDan(L) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                                ' TKDan(L) gives the number of rows that follow; each row pairs
                                ' TKDN and TKKN, and a count of 0 reads no rows.
                                For Kk6 = 0 To Blgdata.JBK.RC(Kk1).Hr(k).TKDan(L) - 1
                                    TmpAryStr = fr.ReadLine()
                                    Blgdata.JBK.RC(Kk1).Hr(k).TKDN(L, Kk6) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                                    Blgdata.JBK.RC(Kk1).Hr(k).TKKN(L, Kk6) = CInt(Val(Mid(TmpAryStr, 12, 11)))
                                Next Kk6
                                TmpAryStr = fr.ReadLine()
                                Blgdata.JBK.RC(Kk1).Hr(k).jkBh(L) = Val(Mid(TmpAryStr, 1, 11))
                                Blgdata.JBK.RC(Kk1).Hr(k).ykBh(L) = Val(Mid(TmpAryStr, 12, 11))
                                Blgdata.JBK.RC(Kk1).Hr(k).jkTK(L) = Val(Mid(TmpAryStr, 23, 11))
                            Next L
                            TmpAryStr = fr.ReadLine()
                            Blgdata.JBK.RC(Kk1).Hr(k).HKsm(0) = Val(Mid(TmpAryStr, 1, 11))
                            Blgdata.JBK.RC(Kk1).Hr(k).HKsm(1) = Val(Mid(TmpAryStr, 12, 11))
                            Blgdata.JBK.RC(Kk1).Hr(k).HKss(0) = Val(Mid(TmpAryStr, 23, 11))
                            Blgdata.JBK.RC(Kk1).Hr(k).HKss(1) = Val(Mid(TmpAryStr, 34, 11))
                            Blgdata.JBK.RC(Kk1).Hr(k).Stn_Pos = Val(Mid(TmpAryStr, 45, 11))
                            Blgdata.JBK.RC(Kk1).Hr(k).TGKs_bz = Val(Mid(TmpAryStr, 56, 11))
                            ' TGKs_bz is never left at 0 or below: a stored 0 or -2 both become 1.
                            If Blgdata.JBK.RC(Kk1).Hr(k).TGKs_bz <= 0 Then Blgdata.JBK.RC(Kk1).Hr(k).TGKs_bz = 1
                            TmpAryStr = fr.ReadLine()
                            Blgdata.JBK.RC(Kk1).Hr(k).HTK.TKei = CInt(Val(Mid(TmpAryStr, 1, 11)))
                            Blgdata.JBK.RC(Kk1).Hr(k).HTK.Angl = Val(Mid(TmpAryStr, 12, 11))
                            Blgdata.JBK.RC(Kk1).Hr(k).HTK.Cple = Val(Mid(TmpAryStr, 23, 11))
                            Blgdata.JBK.RC(Kk1).Hr(k).HTK.Pich = Val(Mid(TmpAryStr, 34, 11))
                        Next k
                    Else
                        ' Older files store only Num*2 - 1 records, spread over the Num*3 - 1
                        ' slots. For i below Num a record fills two slots starting at 2*i; after
                        ' that it fills one slot at Num + i. With Num = 3: records 0, 1, 2 fill
                        ' slots 0-1, 2-3, 4-5, and records 3 and 4 fill slots 6 and 7.
                        For i = 0 To (Blgdata.Num(Kk1) * 2 - 1) - 1
                            If i < Blgdata.Num(Kk1) Then
                                Kk7 = 2 * i
                                KanriNo = 2
                            Else
                                Kk7 = Blgdata.Num(Kk1) + i
                                KanriNo = 1
                            End If
                            TmpAryStr = fr.ReadLine()
                            For L = 0 To 1
                                TmpAryStr = fr.ReadLine()
                                For Kk6 = 0 To KanriNo - 1
                                    ' KanriNo is 2 or 1, so each value read is written to one or
                                    ' two consecutive Hr entries.
                                    Blgdata.JBK.RC(Kk1).Hr(Kk7 + Kk6).TKDan(L) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                                Next Kk6
                                ' The row count comes from Hr(Kk7).TKDan(L), which was assigned
                                ' from the count line just above.
                                For k = 0 To Blgdata.JBK.RC(Kk1).Hr(Kk7).TKDan(L) - 1
                                    TmpAryStr = fr.ReadLine()
                                    For Kk6 = 0 To KanriNo - 1
                                        Blgdata.JBK.RC(Kk1).Hr(Kk7 + Kk6).TKDN(L, k) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                                        Blgdata.JBK.RC(Kk1).Hr(Kk7 + Kk6).TKKN(L, k) = CInt(Val(Mid(TmpAryStr, 12, 11)))
                                    Next Kk6
                                Next k
                                TmpAryStr = fr.ReadLine()
                                For Kk6 = 0 To KanriNo - 1
                                    Blgdata.JBK.RC(Kk1).Hr(Kk7 + Kk6).jkBh(L) = Val(Mid(TmpAryStr, 1, 11))
                                    Blgdata.JBK.RC(Kk1).Hr(Kk7 + Kk6).ykBh(L) = Val(Mid(TmpAryStr, 12, 11))
                                    Blgdata.JBK.RC(Kk1).Hr(Kk7 + Kk6).jkTK(L) = Val(Mid(TmpAryStr, 23, 11))
                                Next Kk6
                            Next L
                            TmpAryStr = fr.ReadLine()
                            For Kk6 = 0 To KanriNo - 1
                                Blgdata.JBK.RC(Kk1).Hr(Kk7 + Kk6).HKsm(0) = Val(Mid(TmpAryStr, 1, 11))
                                Blgdata.JBK.RC(Kk1).Hr(Kk7 + Kk6).HKsm(1) = Val(Mid(TmpAryStr, 12, 11))
                                Blgdata.JBK.RC(Kk1).Hr(Kk7 + Kk6).HKss(0) = Val(Mid(TmpAryStr, 23, 11))
                                Blgdata.JBK.RC(Kk1).Hr(Kk7 + Kk6).HKss(1) = Val(Mid(TmpAryStr, 34, 11))
                                ' Older files have no Stn_Pos field, so it is set to 0; TGKs_bz is
                                ' not touched in this branch.
                                Blgdata.JBK.RC(Kk1).Hr(Kk7 + Kk6).Stn_Pos = 0
                            Next Kk6
                            TmpAryStr = fr.ReadLine()
                            For Kk6 = 0 To KanriNo - 1
                                Blgdata.JBK.RC(Kk1).Hr(Kk7 + Kk6).HTK.TKei = CInt(Val(Mid(TmpAryStr, 1, 11)))
                                Blgdata.JBK.RC(Kk1).Hr(Kk7 + Kk6).HTK.Angl = Val(Mid(TmpAryStr, 12, 11))
                                Blgdata.JBK.RC(Kk1).Hr(Kk7 + Kk6).HTK.Cple = Val(Mid(TmpAryStr, 23, 11))
                                Blgdata.JBK.RC(Kk1).Hr(Kk7 + Kk6).HTK.Pich = Val(Mid(TmpAryStr, 34, 11))
                            Next Kk6
                        Next i
                    End If
                    TmpAryStr = fr.ReadLine()
                    ' ShBAtsu and ykk_Tgn share one line, followed by a separate sw_J_Cal line.
                    Blgdata.JBK.RC(Kk1).ShBAtsu = Val(Mid(TmpAryStr, 1, 11))                      'add ver; 50020
                    Blgdata.JBK.RC(Kk1).ykk_Tgn = Val(Mid(TmpAryStr, 12, 11))
                    TmpAryStr = fr.ReadLine()
                    Blgdata.JBK.RC(Kk1).sw_J_Cal = CInt(Val(Mid(TmpAryStr, 1, 11)))
                    TmpAryStr = fr.ReadLine()
                    ' ns gives the number of Pos/Sgj rows that follow; a count of 0 reads none.
                    Blgdata.JBK.RC(Kk1).ns = CInt(Val(Mid(TmpAryStr, 1, 11)))
                    For k = 0 To Blgdata.JBK.RC(Kk1).ns - 1
                        TmpAryStr = fr.ReadLine()
                        Blgdata.JBK.RC(Kk1).Pos(k) = Val(Mid(TmpAryStr, 1, 11))
                        Blgdata.JBK.RC(Kk1).Sgj(k) = Val(Mid(TmpAryStr, 12, 11))
                    Next k
                    TmpAryStr = fr.ReadLine()
                    ' np gives the number of L/B/H rows, and the same line carries the two SWKj
                    ' switches at columns 12 and 23.
                    Blgdata.JBK.RC(Kk1).np = CInt(Val(Mid(TmpAryStr, 1, 11)))
                    Blgdata.JBK.RC(Kk1).SWKj(0) = CInt(Val(Mid(TmpAryStr, 12, 11)))
                    Blgdata.JBK.RC(Kk1).SWKj(1) = CInt(Val(Mid(TmpAryStr, 23, 11)))
                    ' For files below version 52102 both SWKj switches are set to 1 whatever the
                    ' file holds.
                    If CHK_SYS_VER < 52102 Then Blgdata.JBK.RC(Kk1).SWKj(0) = 1 : Blgdata.JBK.RC(Kk1).SWKj(1) = 1 'ver 1.3.2 追加
                    For k = 0 To Blgdata.JBK.RC(Kk1).np - 1
                        TmpAryStr = fr.ReadLine()
                        Blgdata.JBK.RC(Kk1).L(k) = Val(Mid(TmpAryStr, 1, 11))
                        Blgdata.JBK.RC(Kk1).B(k) = Val(Mid(TmpAryStr, 12, 11))
                        Blgdata.JBK.RC(Kk1).H(k) = Val(Mid(TmpAryStr, 23, 11))
                    Next k
                    '------------------------------------------------
                    If IsNothing(Blgdata.JBK.RC(Kk1).KTKj) = False Then
                        For k = 0 To Blgdata.JBK.RC(Kk1).KTKj.Length - 1
                            TmpAryStr = fr.ReadLine()
                            Blgdata.JBK.RC(Kk1).KTKj(k) = Val(Mid(TmpAryStr, 1, 11))
                        Next k
                    End If
                    '-------------------------------------------------
                    For k = 0 To Blgdata.JBK.RC(Kk1).TBKj.Length - 1
                        TmpAryStr = fr.ReadLine()
                        Blgdata.JBK.RC(Kk1).TBKj(k) = Val(Mid(TmpAryStr, 1, 11))
                    Next
                    '-----------add ver; 52201-------------
                    If CHK_SYS_VER > 52201 Then
                        If Blgdata.Num(Kk1) > 0 Then
                            For k = 0 To Blgdata.Num(Kk1)
                                TmpAryStr = fr.ReadLine()
                                For L = 0 To 1
                                    If L = 0 Then
                                        Blgdata.JBK.RC(Kk1).SBswL(k) = CInt(Val(Mid(TmpAryStr, 1 + (L * 11), 11)))
                                    Else
                                        Blgdata.JBK.RC(Kk1).SBswR(k) = CInt(Val(Mid(TmpAryStr, 1 + (L * 11), 11)))
                                    End If
                                Next
                            Next
                        End If
                    End If
                    '-----------add ver; 52201-------------

                Next Kk1
                TmpAryStr = fr.ReadLine()
                ' The line before this one is skipped; Wm, Hm, the two Kenin values and the two
                ' Setgn values follow.
                TmpAryStr = fr.ReadLine()
                Blgdata.GPw.Wm = Val(Mid(TmpAryStr, 1, 11))
                TmpAryStr = fr.ReadLine()
                Blgdata.GPw.Hm = Val(Mid(TmpAryStr, 1, 11))
                TmpAryStr = fr.ReadLine()
                For i = 0 To 1
                    Blgdata.GPw.Kenin(i) = Val(Mid(TmpAryStr, 1 + (11 * i), 11))
                Next
                TmpAryStr = fr.ReadLine()
                For i = 0 To 1
                    Blgdata.GPw.Setgn(i) = Val(Mid(TmpAryStr, 1 + (11 * i), 11))
                Next
                '
                TmpAryStr = fr.ReadLine()
                ' One line holds 16 fields read with k as a column cursor. The first eight fill
                ' the diagonal FKaju(L, i, i); the next eight fill FKaju(L, 0, 1) and then
                ' FKaju(L, 1, 0). The ninth field, at column 89, becomes FKaju(0, 0, 1), and the
                ' thirteenth, at column 133, becomes FKaju(0, 1, 0).
                k = 1
                For i = 0 To 1
                    For L = 0 To 3
                        Blgdata.GPw.FKaju(L, i, i) = Val(Mid(TmpAryStr, k, 11))
                        k = k + 11
                    Next L
                Next i
                For i = 0 To 1
                    ' Kk7 is the other index of the pair, 1 when i is 0 and 0 when i is 1, so this
                    ' loop fills only the off-diagonal entries.
                    If i = 0 Then
                        Kk7 = 1
                    Else
                        Kk7 = 0
                    End If
                    For L = 0 To 3
                        Blgdata.GPw.FKaju(L, i, Kk7) = Val(Mid(TmpAryStr, k, 11))
                        k = k + 11
                    Next L
                Next i
                ''''''''追加データ
                TmpAryStr = fr.ReadLine()
                ' Four fields share this line; only the first three are stored in GPw.
                Blgdata.GPw.sw_yat = CInt(Val(Mid(TmpAryStr, 1, 11)))
                Blgdata.GPw.sw_ycl = CInt(Val(Mid(TmpAryStr, 12, 11)))
                Blgdata.GPw.sw_zcl = CInt(Val(Mid(TmpAryStr, 23, 11)))
                Dim dmyJ_Hyj As Integer = CInt(Val(Mid(TmpAryStr, 34, 11)))  ''#####デチェック用
                Blgdata.GPw.sw_yat = 1
                TmpAryStr = fr.ReadLine()
                Blgdata.GPw.J_Kj_s(0) = Val(Mid(TmpAryStr, 1, 11))
                Blgdata.GPw.J_Kj_s(1) = Val(Mid(TmpAryStr, 12, 11))
                TmpAryStr = fr.ReadLine()
                Blgdata.GPw.J_Kj_h(0) = Val(Mid(TmpAryStr, 1, 11))
                Blgdata.GPw.J_Kj_h(1) = Val(Mid(TmpAryStr, 12, 11))
                TmpAryStr = fr.ReadLine()
                ' yHH and yHT are stored here because they size the PYhh and PYht loops in the
                ' member-name section below.
                Blgdata.GPw.yHH = CInt(Val(Mid(TmpAryStr, 1, 11)))
                Blgdata.GPw.yHT = CInt(Val(Mid(TmpAryStr, 12, 11)))
                TmpAryStr = fr.ReadLine()
                ' The line before this one is skipped; TKNum gives the number of TK entries that
                ' follow, numbered from 1.
                TmpAryStr = fr.ReadLine()
                '
                Blgdata.TKNum = CInt(Val(Mid(TmpAryStr, 1, 11)))
                ' ReDim Preserve keeps the existing entries up to the new bound and drops any
                ' above it; index 0 is not filled here, and each used entry goes through Init
                ' before its fields are read.
                ReDim Preserve Blgdata.TK(Blgdata.TKNum)
                For i = 1 To Blgdata.TKNum
                    Blgdata.TK(i).Init()
                    TmpAryStr = fr.ReadLine()
                    Blgdata.TK(i).Name = TmpAryStr
                    ' An empty name is replaced by the default text plus the index, so the third
                    ' entry becomes "無題3".
                    If Blgdata.TK(i).Name = "" Then Blgdata.TK(i).Name = "無題" & i
                    TmpAryStr = fr.ReadLine()
                    Blgdata.TK(i).sw_s = CInt(Val(Mid(TmpAryStr, 1, 11)))
                    TmpAryStr = fr.ReadLine()
                    For k = 0 To 3
                        Blgdata.TK(i).sw_h(k) = CInt(Val(Mid(TmpAryStr, 1 + (11 * k), 11)))
                    Next k
                    TmpAryStr = fr.ReadLine()
                    Blgdata.TK(i).Sers = CInt(Val(Mid(TmpAryStr, 1, 11)))
                    Blgdata.TK(i).STTK = Val(Mid(TmpAryStr, 12, 11))
                    TmpAryStr = fr.ReadLine()
                    Blgdata.TK(i).TK_leng(0) = Val(Mid(TmpAryStr, 1, 11))
                    Blgdata.TK(i).TK_leng(1) = Val(Mid(TmpAryStr, 12, 11))
                    TmpAryStr = fr.ReadLine()
                    Blgdata.TK(i).Sk_Ds(0) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                    Blgdata.TK(i).Sk_Ds(1) = CInt(Val(Mid(TmpAryStr, 12, 11)))
                    Blgdata.TK(i).SkDsO(0) = CInt(Val(Mid(TmpAryStr, 23, 11)))
                    Blgdata.TK(i).SkDsO(1) = CInt(Val(Mid(TmpAryStr, 34, 11)))
                    TmpAryStr = fr.ReadLine()
                    ' Six switches share this line at columns 1, 12, 23, 34, 45 and 56.
                    Blgdata.TK(i).KntJ = CInt(Val(Mid(TmpAryStr, 1, 11)))
                    Blgdata.TK(i).sw_CalFB = CInt(Val(Mid(TmpAryStr, 12, 11)))
                    Blgdata.TK(i).sw_CalHr = CInt(Val(Mid(TmpAryStr, 23, 11)))
                    Blgdata.TK(i).sw_TKptnB = CInt(Val(Mid(TmpAryStr, 34, 11)))
                    Blgdata.TK(i).sw_EKptnB = CInt(Val(Mid(TmpAryStr, 45, 11)))
                    Blgdata.TK(i).sw_CalFBT = CInt(Val(Mid(TmpAryStr, 56, 11)))
                    '土房の新データ対応
                    TmpAryStr = fr.ReadLine()
                    ' TKs.Ns gives the number of rows that follow, each with five real values; a
                    ' count of 0 reads none.
                    Blgdata.TK(i).TKs.Ns = CInt(Val(Mid(TmpAryStr, 1, 11)))
                    '応急の対応 21:55〜
                    For k = 0 To Blgdata.TK(i).TKs.Ns - 1
                        TmpAryStr = fr.ReadLine()
                        Blgdata.TK(i).TKs.ddx(k) = Val(Mid(TmpAryStr, 1, 11))
                        Blgdata.TK(i).TKs.ddy(k) = Val(Mid(TmpAryStr, 12, 11))
                        Blgdata.TK(i).TKs.wdx(k) = Val(Mid(TmpAryStr, 23, 11))
                        Blgdata.TK(i).TKs.wdy(k) = Val(Mid(TmpAryStr, 34, 11))
                        Blgdata.TK(i).TKs.dpp(k) = Val(Mid(TmpAryStr, 45, 11))
                    Next k
                    ' TKh and then TKp each have two groups, and each group is a count line
                    ' followed by that many DDx/Dpp rows.
                    For k = 0 To 1
                        TmpAryStr = fr.ReadLine()
                        Blgdata.TK(i).TKh(k).Ns = CInt(Val(Mid(TmpAryStr, 1, 11)))
                        For L = 0 To Blgdata.TK(i).TKh(k).Ns - 1
                            TmpAryStr = fr.ReadLine()
                            Blgdata.TK(i).TKh(k).DDx(L) = Val(Mid(TmpAryStr, 1, 11))
                            Blgdata.TK(i).TKh(k).Dpp(L) = Val(Mid(TmpAryStr, 12, 11))
                        Next L
                    Next k
                    For k = 0 To 1
                        TmpAryStr = fr.ReadLine()
                        Blgdata.TK(i).TKp(k).Ns = CInt(Val(Mid(TmpAryStr, 1, 11)))
                        For L = 0 To Blgdata.TK(i).TKp(k).Ns - 1
                            TmpAryStr = fr.ReadLine()
                            Blgdata.TK(i).TKp(k).DDx(L) = Val(Mid(TmpAryStr, 1, 11))
                            Blgdata.TK(i).TKp(k).Dpp(L) = Val(Mid(TmpAryStr, 12, 11))
                        Next L
                    Next k
                Next i
                ' Both Redim calls run after TKNum and all four Num counts are known and before
                ' the loops below write into GPw, DHH, DHT and GHK.
                Call Blgdata.Redim_KT_DMN_Hr_Data()
                Call Blgdata.Redim_KT_GYK_Hr_Data()

                ' For each of the four groups: a skipped line, four name lines kept as raw text, a
                ' skipped line, then yHH values for groups 0 and 1 or yHT values for groups 2 and
                ' 3.
                For i = 0 To 3
                    TmpAryStr = fr.ReadLine()
                    For k = 0 To 3
                        TmpAryStr = fr.ReadLine()
                        Blgdata.GPw.KT_Name(i, k) = TmpAryStr
                    Next k
                    TmpAryStr = fr.ReadLine()
                    ' Groups 0 and 1 fill PYhh(i, k); groups 2 and 3 fill PYht(i - 2, k), so both
                    ' tables use rows 0 and 1.
                    Select Case i
                        Case 0, 1   'HH
                            KanriNo = i
                            For k = 0 To Blgdata.GPw.yHH - 1
                                TmpAryStr = fr.ReadLine()
                                Blgdata.GPw.PYhh(KanriNo, k) = Val(Mid(TmpAryStr, 1, 11))
                            Next
                        Case 2, 3   'HT
                            KanriNo = i - 2
                            For k = 0 To Blgdata.GPw.yHT - 1
                                TmpAryStr = fr.ReadLine()
                                Blgdata.GPw.PYht(KanriNo, k) = Val(Mid(TmpAryStr, 1, 11))
                            Next
                    End Select
                    ''
                    TmpAryStr = fr.ReadLine()
                    Select Case i
                        ' After the skipped line read just above and one more, groups 0 and 1 fill
                        ' DHH(i), using the same Num(i) count that sized the RC record with that
                        ' index.
                        Case 0, 1   'HH
                            KanriNo = i
                            TmpAryStr = fr.ReadLine()
                            ' Files at version 52105 or later store Num*2 KP(0) records, each a
                            ' skipped line, an M line and an S line; Num = 3 gives 6 records and
                            ' 18 lines.
                            If CHK_SYS_VER >= 52105 Then
                                For k = 0 To (Blgdata.Num(i) * 2 - 1)
                                    TmpAryStr = fr.ReadLine()
                                    TmpAryStr = fr.ReadLine()
                                    For L = 0 To 3
                                        For Kk6 = 0 To 1
                                            ' Column 1 + 11*Kk6 + 22*L packs eight values per line
                                            ' as pairs: L = 2 and Kk6 = 1 read column 56, and the
                                            ' last field starts at column 78.
                                            Blgdata.DHH(KanriNo).KP(0).Dmn(k).M(L, Kk6) = Val(Mid(TmpAryStr, 1 + (11 * Kk6) + (L * 22), 11))
                                        Next Kk6
                                    Next L
                                    TmpAryStr = fr.ReadLine()
                                    For L = 0 To 3
                                        For Kk6 = 0 To 1
                                            Blgdata.DHH(KanriNo).KP(0).Dmn(k).S(L, Kk6) = Val(Mid(TmpAryStr, 1 + (11 * Kk6) + (L * 22), 11))
                                        Next Kk6
                                    Next L
                                Next
                            Else
                                ' Older files store only Num KP(0) records, and each is written to
                                ' both Dmn(2k) and Dmn(2k + 1), so the number of filled Dmn
                                ' entries is Num*2 in both layouts.
                                For k = 0 To (Blgdata.Num(i) * 1 - 1)
                                    TmpAryStr = fr.ReadLine()
                                    TmpAryStr = fr.ReadLine()
                                    For L = 0 To 3
                                        For Kk6 = 0 To 1
                                            Blgdata.DHH(KanriNo).KP(0).Dmn(2 * k + 0).M(L, Kk6) = Val(Mid(TmpAryStr, 1 + (11 * Kk6) + (L * 22), 11))
                                            Blgdata.DHH(KanriNo).KP(0).Dmn(2 * k + 1).M(L, Kk6) = Val(Mid(TmpAryStr, 1 + (11 * Kk6) + (L * 22), 11))
                                        Next Kk6
                                    Next L
                                    TmpAryStr = fr.ReadLine()
                                    For L = 0 To 3
                                        For Kk6 = 0 To 1
                                            Blgdata.DHH(KanriNo).KP(0).Dmn(2 * k + 0).S(L, Kk6) = Val(Mid(TmpAryStr, 1 + (11 * Kk6) + (L * 22), 11))
                                            Blgdata.DHH(KanriNo).KP(0).Dmn(2 * k + 1).S(L, Kk6) = Val(Mid(TmpAryStr, 1 + (11 * Kk6) + (L * 22), 11))
                                        Next Kk6
                                    Next L
                                Next
                            End If
                            ' KP(1) holds Num - 1 records in every version; Num of 0 or 1 reads
                            ' none.
                            For k = 0 To Blgdata.Num(i) - 2
                                TmpAryStr = fr.ReadLine()
                                TmpAryStr = fr.ReadLine()
                                For L = 0 To 3
                                    For Kk6 = 0 To 1
                                        Blgdata.DHH(KanriNo).KP(1).Dmn(k).M(L, Kk6) = Val(Mid(TmpAryStr, 1 + (11 * Kk6) + (L * 22), 11))
                                    Next Kk6
                                Next L
                                TmpAryStr = fr.ReadLine()
                                For L = 0 To 3
                                    For Kk6 = 0 To 1
                                        Blgdata.DHH(KanriNo).KP(1).Dmn(k).S(L, Kk6) = Val(Mid(TmpAryStr, 1 + (11 * Kk6) + (L * 22), 11))
                                    Next Kk6
                                Next L
                            Next
                        Case 2, 3   'HT
                            ' Groups 2 and 3 repeat the same layout into DHT(i - 2), using Num(2)
                            ' and Num(3).
                            KanriNo = i - 2
                            TmpAryStr = fr.ReadLine()
                            If CHK_SYS_VER >= 52105 Then
                                For k = 0 To (Blgdata.Num(i) * 2 - 1)
                                    TmpAryStr = fr.ReadLine()
                                    TmpAryStr = fr.ReadLine()
                                    For L = 0 To 3
                                        For Kk6 = 0 To 1
                                            Blgdata.DHT(KanriNo).KP(0).Dmn(k).M(L, Kk6) = Val(Mid(TmpAryStr, 1 + (11 * Kk6) + (L * 22), 11))
                                        Next Kk6
                                    Next L
                                    TmpAryStr = fr.ReadLine()
                                    For L = 0 To 3
                                        For Kk6 = 0 To 1
                                            Blgdata.DHT(KanriNo).KP(0).Dmn(k).S(L, Kk6) = Val(Mid(TmpAryStr, 1 + (11 * Kk6) + (L * 22), 11))
                                        Next Kk6
                                    Next L
                                Next
                            Else
                                For k = 0 To (Blgdata.Num(i) * 1 - 1)
                                    TmpAryStr = fr.ReadLine()
                                    TmpAryStr = fr.ReadLine()
                                    For L = 0 To 3
                                        For Kk6 = 0 To 1
                                            Blgdata.DHT(KanriNo).KP(0).Dmn(2 * k + 0).M(L, Kk6) = Val(Mid(TmpAryStr, 1 + (11 * Kk6) + (L * 22), 11))
                                            Blgdata.DHT(KanriNo).KP(0).Dmn(2 * k + 1).M(L, Kk6) = Val(Mid(TmpAryStr, 1 + (11 * Kk6) + (L * 22), 11))
                                        Next Kk6
                                    Next L
                                    TmpAryStr = fr.ReadLine()
                                    For L = 0 To 3
                                        For Kk6 = 0 To 1
                                            Blgdata.DHT(KanriNo).KP(0).Dmn(2 * k + 0).S(L, Kk6) = Val(Mid(TmpAryStr, 1 + (11 * Kk6) + (L * 22), 11))
                                            Blgdata.DHT(KanriNo).KP(0).Dmn(2 * k + 1).S(L, Kk6) = Val(Mid(TmpAryStr, 1 + (11 * Kk6) + (L * 22), 11))
                                        Next Kk6
                                    Next L
                                Next
                            End If
                            For k = 0 To Blgdata.Num(i) - 2
                                TmpAryStr = fr.ReadLine()
                                TmpAryStr = fr.ReadLine()
                                For L = 0 To 3
                                    For Kk6 = 0 To 1
                                        Blgdata.DHT(KanriNo).KP(1).Dmn(k).M(L, Kk6) = Val(Mid(TmpAryStr, 1 + (11 * Kk6) + (L * 22), 11))
                                    Next Kk6
                                Next L
                                TmpAryStr = fr.ReadLine()
                                For L = 0 To 3
                                    For Kk6 = 0 To 1
                                        Blgdata.DHT(KanriNo).KP(1).Dmn(k).S(L, Kk6) = Val(Mid(TmpAryStr, 1 + (11 * Kk6) + (L * 22), 11))
                                    Next Kk6
                                Next L
                            Next
                    End Select
                    ' Files above version 57000 add eight GKJ blocks per group: a skipped line,
                    ' then for each block an np line with np rows of Xi, Xj, Qi, Qj, and an ns
                    ' line with ns rows of Ys, Vs, Hs.
                    If 57000 < CHK_SYS_VER Then
                        TmpAryStr = fr.ReadLine()
                        For k = 0 To 7
                            TmpAryStr = fr.ReadLine()
                            Blgdata.DKJ(i).GKJ(k).np = CInt(Val(Mid(TmpAryStr, 1, 11)))
                            For L = 0 To Blgdata.DKJ(i).GKJ(k).np - 1
                                TmpAryStr = fr.ReadLine()
                                Blgdata.DKJ(i).GKJ(k).Xi(L) = Val(Mid(TmpAryStr, 1, 11))
                                Blgdata.DKJ(i).GKJ(k).Xj(L) = Val(Mid(TmpAryStr, 12, 11))
                                Blgdata.DKJ(i).GKJ(k).Qi(L) = Val(Mid(TmpAryStr, 23, 11))
                                Blgdata.DKJ(i).GKJ(k).Qj(L) = Val(Mid(TmpAryStr, 34, 11))
                            Next L
                            TmpAryStr = fr.ReadLine()
                            Blgdata.DKJ(i).GKJ(k).ns = CInt(Val(Mid(TmpAryStr, 1, 11)))
                            For L = 0 To Blgdata.DKJ(i).GKJ(k).ns - 1
                                TmpAryStr = fr.ReadLine()
                                Blgdata.DKJ(i).GKJ(k).Ys(L) = Val(Mid(TmpAryStr, 1, 11))
                                Blgdata.DKJ(i).GKJ(k).Vs(L) = Val(Mid(TmpAryStr, 12, 11))
                                Blgdata.DKJ(i).GKJ(k).Hs(L) = Val(Mid(TmpAryStr, 23, 11))
                            Next L
                        Next k
                    End If
                Next i
                '//////////
                TmpAryStr = fr.ReadLine()   '$計算条件
                ' The line before this one is skipped; the calculation switches follow, two per
                ' line on the first three lines.
                TmpAryStr = fr.ReadLine()
                Blgdata.Cal.sw_Hr_Dmn = CInt(Val(Mid(TmpAryStr, 1, 11)))
                Blgdata.Cal.sw_Hr_GKj = CInt(Val(Mid(TmpAryStr, 12, 11)))
                TmpAryStr = fr.ReadLine()
                Blgdata.Cal.sw_EK_Jkj = CInt(Val(Mid(TmpAryStr, 1, 11)))
                Blgdata.Cal.sw_EK_Jkp = CInt(Val(Mid(TmpAryStr, 12, 11)))
                TmpAryStr = fr.ReadLine()
                Blgdata.Cal.sw_EK_Ykj = CInt(Val(Mid(TmpAryStr, 1, 11)))
                Blgdata.Cal.sw_EK_Ykp = CInt(Val(Mid(TmpAryStr, 12, 11)))
                TmpAryStr = fr.ReadLine()
                ' This line holds twelve fields at columns 1, 12, 23 and so on up to 111.
                Blgdata.Cal.sw_Cal_TK = CInt(Val(Mid(TmpAryStr, 1, 11)))
                Blgdata.Cal.sw_EDT_HR = CInt(Val(Mid(TmpAryStr, 12, 11)))
                Blgdata.Cal.Sw_SetPVl = CInt(Val(Mid(TmpAryStr, 23, 11)))   '0623 毎回行くファイルを消す為にファイル書き込み時の誤りを直し　下2行追加
                Blgdata.Cal.sw_Ky_Yat = CInt(Val(Mid(TmpAryStr, 34, 11)))
                Blgdata.Cal.sw_Ky_Knn = CInt(Val(Mid(TmpAryStr, 45, 11)))
                Blgdata.Cal.sw_Ky_Sgn = CInt(Val(Mid(TmpAryStr, 56, 11)))
                Blgdata.Cal.sw_Ky_HkS = CInt(Val(Mid(TmpAryStr, 67, 11)))
                Blgdata.Cal.sw_Ky_Sdn = CInt(Val(Mid(TmpAryStr, 78, 11)))
                Blgdata.Cal.Sw_SetSvl = CInt(Val(Mid(TmpAryStr, 89, 11)))
                Blgdata.Cal.sw_KyAHkS = CInt(Val(Mid(TmpAryStr, 100, 11)))
                Blgdata.Cal.sw_Ky_AsS = CInt(Val(Mid(TmpAryStr, 111, 11)))

                ' Files at or below version 57206 get sw_KyAHkS derived as the opposite of
                ' sw_Ky_HkS (0 gives 1, anything else gives 0), and sw_Ky_AsS set to 0 for exactly
                ' 57206 and to 1 for lower versions.
                If CHK_SYS_VER <= 57206 Then
                    If Blgdata.Cal.sw_Ky_HkS = 0 Then '杭の計算をする状態時
                        Blgdata.Cal.sw_KyAHkS = 1
                    Else
                        Blgdata.Cal.sw_KyAHkS = 0
                    End If
                    If CHK_SYS_VER = 57206 Then '1.1.25対応
                        Blgdata.Cal.sw_Ky_AsS = 0
                    Else 'それ以降のバージョン
                        Blgdata.Cal.sw_Ky_AsS = 1
                    End If

                End If
                TmpAryStr = fr.ReadLine()
                ' Minimum and maximum values for the two indices share one line at columns 1, 12,
                ' 23 and 34.
                Blgdata.Cal.sw_min_TK(0) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                Blgdata.Cal.sw_min_TK(1) = CInt(Val(Mid(TmpAryStr, 12, 11)))
                Blgdata.Cal.sw_max_TK(0) = CInt(Val(Mid(TmpAryStr, 23, 11)))
                Blgdata.Cal.sw_max_TK(1) = CInt(Val(Mid(TmpAryStr, 34, 11)))
                'update ver. begin
                For i = 0 To 1
                    ' A stored maximum of 0 is replaced by 12, so a file with both maxima blank or
                    ' zero loads as 12 and 12.
                    If Blgdata.Cal.sw_max_TK(i) = 0 Then
                        Blgdata.Cal.sw_max_TK(i) = 12
                    End If
                Next i
                'update ver. end
                TmpAryStr = fr.ReadLine()
                For i = 0 To 3
                    ' Each of the four groups starts with a sw_KuiNum line; files above version
                    ' 54008 also carry sw_BbnJkj and the BJKj row count on it.
                    TmpAryStr = fr.ReadLine()
                    Blgdata.Cal.sw_KuiNum(i) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                    If CHK_SYS_VER > 54008 Then
                        Blgdata.Cal.sw_BbnJkj(i) = CInt(Val(Mid(TmpAryStr, 12, 11)))
                        Blgdata.Cal.BJKj(i).ns = CInt(Val(Mid(TmpAryStr, 23, 11)))
                    Else
                        ' Older files get both values set to 0, so no dxi/dxj rows are read for
                        ' them.
                        Blgdata.Cal.sw_BbnJkj(i) = 0
                        Blgdata.Cal.BJKj(i).ns = 0
                    End If
                    '
                    For k = 0 To Blgdata.Cal.BJKj(i).ns - 1
                        TmpAryStr = fr.ReadLine()
                        Blgdata.Cal.BJKj(i).dxi(k) = Val(Mid(TmpAryStr, 1, 11))
                        Blgdata.Cal.BJKj(i).dxj(k) = Val(Mid(TmpAryStr, 12, 11))
                    Next k
                    ''
                    Select Case i
                        ' KNHH and KNHT are not read in this function; the number of KSHH and KSHT
                        ' lines consumed comes from whatever they hold when the load runs.
                        Case 0, 1
                            KanriNo = i - 0
                            For k = 0 To Blgdata.Cal.KNHH(KanriNo) - 1
                                TmpAryStr = fr.ReadLine()
                                Blgdata.Cal.KSHH(KanriNo, k) = Val(Mid(TmpAryStr, 1, 11))
                            Next
                        Case 2, 3
                            KanriNo = i - 2
                            For k = 0 To Blgdata.Cal.KNHT(KanriNo) - 1
                                TmpAryStr = fr.ReadLine()
                                Blgdata.Cal.KSHT(KanriNo, k) = Val(Mid(TmpAryStr, 1, 11))
                            Next
                    End Select
                Next i
                TmpAryStr = fr.ReadLine()
                ' The line before this loop is skipped; each of the four groups then has a skipped
                ' line and five case names, each name a whole raw line.
                For i = 0 To 3
                    TmpAryStr = fr.ReadLine()
                    For k = 0 To 4
                        TmpAryStr = fr.ReadLine()
                        Blgdata.Cal.CaseName(i, k) = TmpAryStr
                    Next k
                Next i
                ' Three lines are skipped before the CbFB tables.
                TmpAryStr = fr.ReadLine()
                TmpAryStr = fr.ReadLine()
                TmpAryStr = fr.ReadLine()
                For i = 0 To 3
                    TmpAryStr = fr.ReadLine()
                    For k = 0 To 4
                        ' These tables use 5-character fields, so value k starts at column 1 +
                        ' 5*k: k = 4 reads column 21.
                        Blgdata.CbFB.Kke(i, k) = CInt(Val(Mid(TmpAryStr, 1 + 5 * k, 5)))
                    Next k
                Next i
                TmpAryStr = fr.ReadLine()
                ' After one skipped line, three lines fill Kss(0..2, 0..4) with the same
                ' 5-character fields.
                For i = 0 To 2
                    TmpAryStr = fr.ReadLine()
                    For k = 0 To 4
                        Blgdata.CbFB.Kss(i, k) = CInt(Val(Mid(TmpAryStr, 1 + 5 * k, 5)))
                    Next k
                Next i
                TmpAryStr = fr.ReadLine()
                ' Each CbHr group takes 16 lines: two skipped, seven Kke lines of sixteen
                ' 5-character fields (the last at column 76), one skipped, and six Kss lines, so
                ' all four groups consume 64 lines.
                For i = 0 To 3
                    TmpAryStr = fr.ReadLine()
                    TmpAryStr = fr.ReadLine()
                    For k = 0 To 6
                        TmpAryStr = fr.ReadLine()
                        For L = 0 To 15
                            Blgdata.CbHr(i).Kke(k, L) = CInt(Val(Mid(TmpAryStr, 1 + 5 * L, 5)))
                        Next L
                    Next k
                    TmpAryStr = fr.ReadLine()
                    For k = 0 To 5
                        TmpAryStr = fr.ReadLine()
                        For L = 0 To 15
                            Blgdata.CbHr(i).Kss(k, L) = CInt(Val(Mid(TmpAryStr, 1 + 5 * L, 5)))
                        Next L
                    Next k
                Next i
                TmpAryStr = fr.ReadLine()
                ' The line before this one is skipped; four lines follow, each with four switches
                ' at columns 1, 12, 23 and 34.
                TmpAryStr = fr.ReadLine()
                For i = 0 To 3
                    Blgdata.Ekn.sw_EK_Cal(i) = CInt(Val(Mid(TmpAryStr, 1 + (11 * i), 11)))
                Next
                TmpAryStr = fr.ReadLine()
                For i = 0 To 3
                    Blgdata.Ekn.sw_EK_Ptn(i) = CInt(Val(Mid(TmpAryStr, 1 + (11 * i), 11)))
                Next
                TmpAryStr = fr.ReadLine()
                For i = 0 To 3
                    Blgdata.Ekn.sw_TK_Ptn(i) = CInt(Val(Mid(TmpAryStr, 1 + (11 * i), 11)))
                Next
                TmpAryStr = fr.ReadLine()
                For i = 0 To 3
                    Blgdata.Ekn.sw_TK_Crn(i) = CInt(Val(Mid(TmpAryStr, 1 + (11 * i), 11)))
                Next
                TmpAryStr = fr.ReadLine()
                ' After one skipped line, five lines fill Cal_Eg(i, 0..2).
                For i = 0 To 4
                    TmpAryStr = fr.ReadLine()
                    For k = 0 To 2
                        Blgdata.Gnk.Cal_Eg(i, k) = CInt(Val(Mid(TmpAryStr, 1 + (11 * k), 11)))
                    Next
                Next
                ' Files above version 55101 store Cal_Sg (three fields) and Cal_Tg (two fields) in
                ' separate five-line blocks, each after a skipped line.
                If CHK_SYS_VER > 55101 Then
                    TmpAryStr = fr.ReadLine()
                    For i = 0 To 4
                        TmpAryStr = fr.ReadLine()
                        For k = 0 To 2
                            Blgdata.Gnk.Cal_Sg(i, k) = CInt(Val(Mid(TmpAryStr, 1 + (11 * (k + 0)), 11)))
                        Next
                    Next
                    TmpAryStr = fr.ReadLine()
                    For i = 0 To 4
                        TmpAryStr = fr.ReadLine()
                        For k = 0 To 1
                            Blgdata.Gnk.Cal_Tg(i, k) = CInt(Val(Mid(TmpAryStr, 1 + (11 * (k + 0)), 11)))
                        Next
                    Next
                Else
                    ' Older files store both in one five-line block of four fields: the first two
                    ' go to Cal_Sg(i, 1) and Cal_Sg(i, 2), the last two to Cal_Tg(i, 0..1), and
                    ' Cal_Sg(i, 0) keeps its earlier value.
                    TmpAryStr = fr.ReadLine()
                    For i = 0 To 4
                        TmpAryStr = fr.ReadLine()
                        For k = 0 To 1
                            Blgdata.Gnk.Cal_Sg(i, k + 1) = CInt(Val(Mid(TmpAryStr, 1 + (11 * (k + 0)), 11)))
                        Next
                        For k = 0 To 1
                            Blgdata.Gnk.Cal_Tg(i, k) = CInt(Val(Mid(TmpAryStr, 1 + (11 * (k + 2)), 11)))
                        Next
                    Next
                End If
                TmpAryStr = fr.ReadLine()
                ' After one skipped line, five lines fill Cal_Hg(i, 0..1); the two Wlim lines that
                ' follow have no skipped line before them.
                For i = 0 To 4
                    TmpAryStr = fr.ReadLine()
                    For k = 0 To 1
                        Blgdata.Gnk.Cal_Hg(i, k) = CInt(Val(Mid(TmpAryStr, 1 + (11 * k), 11)))
                    Next
                Next
                For i = 0 To 1
                    TmpAryStr = fr.ReadLine()
                    For k = 0 To 1
                        Blgdata.Gnk.Wlim(i, k) = Val(Mid(TmpAryStr, 1 + (11 * k), 11))
                    Next
                Next
                TmpAryStr = fr.ReadLine()
                For i = 0 To 1
                    Blgdata.Gnk.EpF(i) = Val(Mid(TmpAryStr, 1 + (11 * i), 11))
                Next
                TmpAryStr = fr.ReadLine()
                ' Seven values share this line, at columns 1 through 67.
                Blgdata.Gnk.sw_Wlim = CInt(Val(Mid(TmpAryStr, 1, 11)))
                Blgdata.Gnk.TKsg = Val(Mid(TmpAryStr, 12, 11))
                Blgdata.Gnk.mdK2 = Val(Mid(TmpAryStr, 23, 11))
                Blgdata.Gnk.sw_SelKBR = CInt(Val(Mid(TmpAryStr, 34, 11)))
                Blgdata.Gnk.sw_FB_osd = CInt(Val(Mid(TmpAryStr, 45, 11)))
                Blgdata.Gnk.k2_mrm = CInt(Val(Mid(TmpAryStr, 56, 11)))
                Blgdata.Gnk.k3_mrm = CInt(Val(Mid(TmpAryStr, 67, 11)))
                ' Newer files store two pairs per line with a stride of 22: for i = 1, W_C is read
                ' at column 23 and W_B at column 34.
                If CHK_SYS_VER > 55004 Then
                    TmpAryStr = fr.ReadLine()
                    For i = 0 To 1
                        Blgdata.Gnk.W_C(i) = Val(Mid(TmpAryStr, 1 + (i * 22), 11))
                        Blgdata.Gnk.W_B(i) = Val(Mid(TmpAryStr, 12 + (i * 22), 11))
                    Next i
                    TmpAryStr = fr.ReadLine()
                    For i = 0 To 1
                        Blgdata.Gnk.Ganmacb(i) = Val(Mid(TmpAryStr, 1 + (i * 11), 11))
                    Next i
                    TmpAryStr = fr.ReadLine()
                    For i = 0 To 1
                        Blgdata.Gnk.Betae(i) = Val(Mid(TmpAryStr, 1 + (i * 11), 11))
                    Next i
                    TmpAryStr = fr.ReadLine()
                    For i = 0 To 1
                        Blgdata.Gnk.Ganmae(i) = Val(Mid(TmpAryStr, 1 + (i * 11), 11))
                    Next i
                    TmpAryStr = fr.ReadLine()
                    For i = 0 To 1
                        Blgdata.Gnk.Cb_C(i) = Val(Mid(TmpAryStr, 1 + (i * 11), 11))
                    Next i
                    TmpAryStr = fr.ReadLine()
                    For i = 0 To 5
                        Blgdata.Gnk.Cb_Ck(i) = Val(Mid(TmpAryStr, 1 + (11 * (i + 0)), 11))
                    Next i
                    For i = 0 To 5
                        Blgdata.Gnk.Cb_Sk(i) = Val(Mid(TmpAryStr, 1 + (11 * (i + 6)), 11))
                    Next i
                Else
                    ' Older files hold one value for each pair, copied into both slots so index 1
                    ' matches index 0.
                    TmpAryStr = fr.ReadLine()
                    Blgdata.Gnk.W_C(0) = Val(Mid(TmpAryStr, 1, 11))
                    Blgdata.Gnk.W_B(0) = Val(Mid(TmpAryStr, 12, 11))
                    Blgdata.Gnk.W_C(1) = Blgdata.Gnk.W_C(0)
                    Blgdata.Gnk.W_B(1) = Blgdata.Gnk.W_B(0)
                    TmpAryStr = fr.ReadLine()
                    Blgdata.Gnk.Ganmacb(0) = Val(Mid(TmpAryStr, 1, 11))
                    Blgdata.Gnk.Ganmacb(1) = Blgdata.Gnk.Ganmacb(0)

                    TmpAryStr = fr.ReadLine()
                    Blgdata.Gnk.Betae(0) = Val(Mid(TmpAryStr, 1, 11))
                    Blgdata.Gnk.Betae(1) = Blgdata.Gnk.Betae(0)
                    TmpAryStr = fr.ReadLine()
                    Blgdata.Gnk.Ganmae(0) = Val(Mid(TmpAryStr, 1, 11))
                    Blgdata.Gnk.Ganmae(1) = Blgdata.Gnk.Ganmae(0)
                    TmpAryStr = fr.ReadLine()
                    Blgdata.Gnk.Cb_C(0) = Val(Mid(TmpAryStr, 1, 11))
                    Blgdata.Gnk.Cb_C(1) = Blgdata.Gnk.Cb_C(0)
                    TmpAryStr = fr.ReadLine()
                    ' The older line holds five Cb_Ck values followed by five Cb_Sk values, one
                    ' value short of the newer six.
                    For i = 0 To 4
                        Blgdata.Gnk.Cb_Ck(i) = Val(Mid(TmpAryStr, 1 + (11 * (i + 0)), 11))
                    Next i
                    ' Shifting downward from index 5 widens five values to six by repeating the
                    ' second: values a0 to a4 end as a0, a1, a1, a2, a3, a4.
                    For i = 5 To 2 Step -1
                        Blgdata.Gnk.Cb_Ck(i) = Blgdata.Gnk.Cb_Ck(i - 1)
                    Next i
                    For i = 0 To 4
                        Blgdata.Gnk.Cb_Sk(i) = Val(Mid(TmpAryStr, 1 + (11 * (i + 5)), 11))
                    Next i
                    For i = 5 To 2 Step -1
                        Blgdata.Gnk.Cb_Sk(i) = Blgdata.Gnk.Cb_Sk(i - 1)
                    Next i

                End If
                TmpAryStr = fr.ReadLine()
                Blgdata.Gnk.SW_CAL = CInt(Val(Mid(TmpAryStr, 1, 11)))
                TmpAryStr = fr.ReadLine()
                Blgdata.Gnk.SW_DDCAL = CInt(Val(Mid(TmpAryStr, 1, 11)))
                TmpAryStr = fr.ReadLine()
                ' Newer files store two SW_Ckval switches on this line; older files store one,
                ' copied into both.
                If CHK_SYS_VER > 55004 Then
                    For i = 0 To 1
                        Blgdata.Gnk.SW_Ckval(i) = CInt(Val(Mid(TmpAryStr, 1 + (11 * i), 11)))
                    Next i
                Else
                    Blgdata.Gnk.SW_Ckval(0) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                    Blgdata.Gnk.SW_Ckval(1) = Blgdata.Gnk.SW_Ckval(0)
                End If
                TmpAryStr = fr.ReadLine()
                Blgdata.Gnk.SW_DKCAL = CInt(Val(Mid(TmpAryStr, 1, 11)))
                ' In newer files each of these values has two entries; C0 and Ci alternate with a
                ' stride of 22, so C0(1) is at column 23 and Ci(1) at column 34.
                If CHK_SYS_VER > 55004 Then
                    TmpAryStr = fr.ReadLine()
                    For i = 0 To 1
                        Blgdata.Gnk.Clim(i) = Val(Mid(TmpAryStr, 1 + (11 * i), 11))
                    Next i
                    TmpAryStr = fr.ReadLine()
                    For i = 0 To 1
                        Blgdata.Gnk.C0(i) = Val(Mid(TmpAryStr, 1 + (i * 22), 11))
                        Blgdata.Gnk.Ci(i) = Val(Mid(TmpAryStr, 12 + (i * 22), 11))
                    Next i
                    TmpAryStr = fr.ReadLine()
                    For i = 0 To 1
                        Blgdata.Gnk.D0(i) = Val(Mid(TmpAryStr, 1 + (i * 11), 11))
                    Next i
                    TmpAryStr = fr.ReadLine()
                    For i = 0 To 1
                        Blgdata.Gnk.Dk(i) = Val(Mid(TmpAryStr, 1 + (i * 11), 11))
                    Next i
                    TmpAryStr = fr.ReadLine()
                    For i = 0 To 1
                        Blgdata.Gnk.Kk_a(i) = Val(Mid(TmpAryStr, 1 + (i * 11), 11))
                    Next i
                    TmpAryStr = fr.ReadLine()
                    For i = 0 To 1
                        Blgdata.Gnk.Ganmasp(i) = Val(Mid(TmpAryStr, 1 + (i * 11), 11))
                    Next i
                Else
                    ' Older files carry one entry per value, copied into index 1.
                    TmpAryStr = fr.ReadLine()
                    Blgdata.Gnk.Clim(0) = Val(Mid(TmpAryStr, 1, 11))
                    Blgdata.Gnk.Clim(1) = Blgdata.Gnk.Clim(0)
                    TmpAryStr = fr.ReadLine()
                    Blgdata.Gnk.C0(0) = Val(Mid(TmpAryStr, 1, 11))
                    Blgdata.Gnk.C0(1) = Blgdata.Gnk.C0(0)
                    Blgdata.Gnk.Ci(0) = Val(Mid(TmpAryStr, 12, 11))
                    Blgdata.Gnk.Ci(1) = Blgdata.Gnk.Ci(0)
                    TmpAryStr = fr.ReadLine()
                    Blgdata.Gnk.D0(0) = Val(Mid(TmpAryStr, 1, 11))
                    Blgdata.Gnk.D0(1) = Blgdata.Gnk.D0(0)
                    TmpAryStr = fr.ReadLine()
                    Blgdata.Gnk.Dk(0) = Val(Mid(TmpAryStr, 1, 11))
                    Blgdata.Gnk.Dk(1) = Blgdata.Gnk.Dk(0)
                    TmpAryStr = fr.ReadLine()
                    Blgdata.Gnk.Kk_a(0) = Val(Mid(TmpAryStr, 1, 11))
                    Blgdata.Gnk.Kk_a(1) = Blgdata.Gnk.Kk_a(0)
                    TmpAryStr = fr.ReadLine()
                    Blgdata.Gnk.Ganmasp(0) = Val(Mid(TmpAryStr, 1, 11))
                    Blgdata.Gnk.Ganmasp(1) = Blgdata.Gnk.Ganmasp(0)

                End If
                TmpAryStr = fr.ReadLine()
                Blgdata.Gnk.Ganmacl = Val(Mid(TmpAryStr, 1, 11))
                TmpAryStr = fr.ReadLine()
                Blgdata.Gnk.sw_TKK = CInt(Val(Mid(TmpAryStr, 1, 11)))
                TmpAryStr = fr.ReadLine()
                ' sw_Cmve holds three switches on one line.
                Blgdata.Gnk.sw_Cmve(0) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                Blgdata.Gnk.sw_Cmve(1) = CInt(Val(Mid(TmpAryStr, 12, 11)))
                Blgdata.Gnk.sw_Cmve(2) = CInt(Val(Mid(TmpAryStr, 23, 11)))
                TmpAryStr = fr.ReadLine()
                ' SumKm values are read from 20-character fields.
                Blgdata.Gnk.SumKm(0) = Val(Mid(TmpAryStr, 1, 20))
                TmpAryStr = fr.ReadLine()
                Blgdata.Gnk.SumKm(1) = Val(Mid(TmpAryStr, 1, 20))
                ' Files above version 52007 add the two sw_HkyCl lines, and files above 55004 also
                ' widen C_ep, Depd, C__F and D_Fd to two entries with a stride of 22.
                If CHK_SYS_VER > 52007 Then
                    TmpAryStr = fr.ReadLine()
                    Blgdata.Gnk.sw_HkyCl_FB(0) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                    Blgdata.Gnk.sw_HkyCl_FB(1) = CInt(Val(Mid(TmpAryStr, 12, 11)))
                    TmpAryStr = fr.ReadLine()
                    Blgdata.Gnk.sw_HkyCl_HR(0) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                    Blgdata.Gnk.sw_HkyCl_HR(1) = CInt(Val(Mid(TmpAryStr, 12, 11)))
                    If CHK_SYS_VER > 55004 Then
                        TmpAryStr = fr.ReadLine()
                        For i = 0 To 1
                            Blgdata.Gnk.C_ep(i) = Val(Mid(TmpAryStr, 1 + (i * 22), 11))
                            Blgdata.Gnk.Depd(i) = Val(Mid(TmpAryStr, 12 + (i * 22), 11))
                        Next i
                        TmpAryStr = fr.ReadLine()
                        For i = 0 To 1
                            Blgdata.Gnk.C__F(i) = Val(Mid(TmpAryStr, 1 + (i * 22), 11))
                            Blgdata.Gnk.D_Fd(i) = Val(Mid(TmpAryStr, 12 + (i * 22), 11))
                        Next i
                    Else
                        ' Files between those two versions carry single values, copied into index
                        ' 1.
                        TmpAryStr = fr.ReadLine()
                        Blgdata.Gnk.C_ep(0) = Val(Mid(TmpAryStr, 1, 11))
                        Blgdata.Gnk.C_ep(1) = Blgdata.Gnk.C_ep(0)
                        Blgdata.Gnk.Depd(0) = Val(Mid(TmpAryStr, 12, 11))
                        Blgdata.Gnk.Depd(1) = Blgdata.Gnk.Depd(0)

                        TmpAryStr = fr.ReadLine()
                        Blgdata.Gnk.C__F(0) = Val(Mid(TmpAryStr, 1, 11))
                        Blgdata.Gnk.C__F(1) = Blgdata.Gnk.C__F(0)
                        Blgdata.Gnk.D_Fd(0) = Val(Mid(TmpAryStr, 12, 11))
                        Blgdata.Gnk.D_Fd(1) = Blgdata.Gnk.D_Fd(0)
                    End If

                End If
                ' Each of the four groups is a skipped line followed by Num(i) lines of six GYK
                ' values at columns 1 to 56; Num(i) = 0 reads only the skipped line.
                For i = 0 To 3
                    TmpAryStr = fr.ReadLine()
                    For k = 0 To Blgdata.Num(i) - 1
                        TmpAryStr = fr.ReadLine()
                        For L = 0 To 5
                            Blgdata.GHK(i).GYK(k).M(L) = Val(Mid(TmpAryStr, 1 + (11 * L), 11))
                        Next L
                    Next k
                Next i

                ' sw_RCJ_HR is not set in this function; when it is 0 all four sw_JBK_PIN switches
                ' end as 0, overriding both the file and the flag-driven override applied earlier.
                If sw_RCJ_HR = 0 Then
                    '変換テーブルからデータがこない場合（お掃除）
                    For i = 0 To 3
                        Blgdata.JBK.sw_JBK_PIN(i) = 0
                    Next i
                End If

                ' sw_RCJuPn works the same way for the four sw_PIN_JKN switches.
                If sw_RCJuPn = 0 Then
                    For i = 0 To 3
                        Blgdata.JBK.sw_PIN_JKN(i) = 0
                    Next i
                End If
                ' Files at version 53000 or later add the copy settings for Kui, Fsk and Dos, and
                ' files at 54002 or later add the Cal pair; for older files these members keep
                ' whatever values they held before the load.
                If CHK_SYS_VER >= 53000 Then
                    TmpAryStr = fr.ReadLine()
                    Blgdata.sw_cpy_Kui(0) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                    Blgdata.Nm_cpy_Kui(0) = CInt(Val(Mid(TmpAryStr, 12, 11)))
                    TmpAryStr = fr.ReadLine()
                    Blgdata.sw_cpy_Kui(1) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                    Blgdata.Nm_cpy_Kui(1) = CInt(Val(Mid(TmpAryStr, 12, 11)))
                    '
                    TmpAryStr = fr.ReadLine()
                    Blgdata.sw_cpy_Fsk(0) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                    Blgdata.Nm_cpy_Fsk(0) = CInt(Val(Mid(TmpAryStr, 12, 11)))
                    TmpAryStr = fr.ReadLine()
                    Blgdata.sw_cpy_Fsk(1) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                    Blgdata.Nm_cpy_Fsk(1) = CInt(Val(Mid(TmpAryStr, 12, 11)))
                    '
                    TmpAryStr = fr.ReadLine()
                    Blgdata.sw_cpy_Dos(0) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                    Blgdata.Nm_cpy_Dos(0) = CInt(Val(Mid(TmpAryStr, 12, 11)))
                    TmpAryStr = fr.ReadLine()
                    Blgdata.sw_cpy_Dos(1) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                    Blgdata.Nm_cpy_Dos(1) = CInt(Val(Mid(TmpAryStr, 12, 11)))
                    '
                    If CHK_SYS_VER >= 54002 Then
                        TmpAryStr = fr.ReadLine()
                        Blgdata.sw_cpy_Cal(0) = CInt(Val(Mid(TmpAryStr, 1, 11)))
                        Blgdata.Nm_cpy_Cal(0) = CInt(Val(Mid(TmpAryStr, 12, 11)))
                    End If
                End If
                ' These two calls run only after every section has been read, so Copy_Blgdata
                ' receives the fully loaded Blgdata together with Chk_Blg.
                Call Copy_KuiData()
                Call Copy_Blgdata(Blgdata, Chk_Blg)
                Call fr.Close()
                ' Both dirty markers are reset to 0 after a successful load.
                FState.Dirty = 0
                Dirty_state = 0
                '
            Finally
                ' The Finally block runs after a successful read, after the early exit for a newer
                ' file version, and when an exception is thrown.
                If fr IsNot Nothing Then
                    fr.Dispose()
                End If
            End Try
        Catch ex As Exception
            ' The message appears only when the reader itself could not be opened; failures after
            ' that point show no message here.
            If si1 = 0 Then
                Call AS_MSG("ファイルが見つかりません", , "エラー")
            End If
            ' Any exception after the reader opened, such as an index out of range when a count
            ' read from the file exceeds an array's bounds or a CInt overflow on a huge value,
            ' returns 0 with Blgdata possibly partly overwritten.
            OpenFileAs = 0
            Exit Function
        End Try
        ' Reached only when the whole file has been read without an exception and the version
        ' check passed.
        Return 1
    End Function


End Module
