' Reads a versioned, fixed-width text data file from an already opened StreamReader into the
' shared Blgdata, Pile and related module-level state, one line at a time in a strict order. Most
' numeric fields are 11 characters wide and are parsed with Val, and many lines are read only to
' move past them. Counts read earlier decide how many lines later loops consume, so a single
' misread line shifts every field after it. The method returns 0 after closing the reader when it
' rejects a file, and 1 after filling the data and running the post-load routines.
Partial Module File_IO


    ''' <summary>
    ''' Returns 1 when the whole file was read and 0 when it was rejected for its version, its kind
    ''' of data or a pile count of one. The caller must pass a reader positioned at the first line,
    ''' which holds the version number.
    ''' </summary>
    Public Function OpenFileAs_pr3(ByVal Sr As System.IO.StreamReader) As Integer
        ' These are shared loop and scratch variables. m is reused for unrelated purposes: it is a
        ' flag from the line read just before the seismic block, a discarded field value, and a
        ' nested line count in later skip loops.
        Dim i As Integer, j As Integer, k As Integer, l As Integer, m As Integer
        Dim temp As String
        ' Maps the order of the four blocks in the file to RC array slots. It is filled just
        ' before the section-block loop that uses it.
        Dim hosei(3) As Integer
        ' Holds four 11-character columns from three consecutive lines. Its products give the
        ' seismic values when the direct values are not used.
        Dim SpanTmp(3, 2) As Double

        Try
            ' The first line is the version of the system that wrote the file. For example,
            ' Val("17006") gives 17006, and Val ignores trailing text.
            temp = Sr.ReadLine()
            ' CHK_SYS_VER is module-level and is consulted again much later to decide whether the
            ' Seko.s line exists and how many repeat groups a skipped block has. It must therefore
            ' be set here, before any of those reads.
            CHK_SYS_VER = Val(temp)
            '***** version check *******
            If SYS_VER_NUM < CHK_SYS_VER Then
                AS_MSG_BOX.AS_MSG("開こうとしているファイルは" & vbCr & _
                                 "現在使用しているシステムのバージョンよりも新しいバージョンで作成されたものです。" & vbCr & _
                                 "本システムを最新版にしてから開いて下さい", MsgBoxStyle.Critical, "ファイルエラー", Nothing)
                Sr.Close()
                Return 0
            End If
            '************************
            temp = Sr.ReadLine()
            ' These header lines are skipped without parsing: one line, then four groups of eight
            ' lines, then three lines.
            temp = Sr.ReadLine()
            For i = 0 To 3
                temp = Sr.ReadLine()
                For j = 0 To 6
                    temp = Sr.ReadLine()
                Next
            Next
            For i = 0 To 2
                temp = Sr.ReadLine()
            Next
            temp = Sr.ReadLine()
            ' S_Syurui equal to 0 marks a kind of data this system refuses with a message. Val of
            ' a blank field also gives 0, so a blank field is refused as well.
            Blgdata.Kihon.S_Syurui = Val(Mid(temp, 1, 11))
            If Blgdata.Kihon.S_Syurui = 0 Then
                AS_MSG_BOX.AS_MSG("本システムはPC桟橋データには対応しておりません", MsgBoxStyle.Critical, "データエラー", Nothing)
                Sr.Close()
                Return 0
            End If
            temp = Sr.ReadLine()
            temp = Sr.ReadLine()
            temp = Sr.ReadLine()
            Blgdata.Kihon.S_Sekkei = Val(Mid(temp, 1, 11))
            temp = Sr.ReadLine()
            ' The four columns are stored out of file order: column 1 goes to slot 2, column 2 to
            ' slot 0, column 3 to slot 3 and column 4 to slot 1. This is the same 2,0,3,1 order
            ' that hosei applies to the RC blocks below.
            Blgdata.Kihon.sw_Hr_Cal(2) = Val(Mid(temp, 1, 11))
            Blgdata.Kihon.sw_Hr_Cal(0) = Val(Mid(temp, 12, 11))
            Blgdata.Kihon.sw_Hr_Cal(3) = Val(Mid(temp, 23, 11))
            Blgdata.Kihon.sw_Hr_Cal(1) = Val(Mid(temp, 34, 11))
            temp = Sr.ReadLine()
            Blgdata.Kihon.Fck = Val(Mid(temp, 1, 11))
            Blgdata.Kihon.Fyk = Val(Mid(temp, 12, 11))
            Blgdata.Kihon.Fuk = Val(Mid(temp, 23, 11))
            Blgdata.Kihon.SGm = Val(Mid(temp, 34, 11))
            temp = Sr.ReadLine()
            For i = 0 To 3
            Next
            temp = Sr.ReadLine()
            For i = 0 To 3
            Next
            temp = Sr.ReadLine()
            Blgdata.Kihon.Eck = Val(Mid(temp, 1, 11))
            ' One file field fills both EpF entries. Likewise, a single field fills both columns
            ' of Wlim row 0 on the following lines.
            Blgdata.Gnk.EpF(0) = Val(Mid(temp, 12, 11))
            Blgdata.Gnk.EpF(1) = Val(Mid(temp, 12, 11))
            Blgdata.Gnk.Wlim(0, 0) = Val(Mid(temp, 23, 11))
            Blgdata.Gnk.Wlim(0, 1) = Val(Mid(temp, 23, 11))
            Blgdata.Gnk.sw_SelKBR = 0 '　土質パラメータ計算の選択( 個別 or 自動選択 )（事前設計書に計算書が無いのが判った為）
            Blgdata.Gnk.sw_FB_osd = 0 '（事前設計書に計算書が無いのが判った為）
            ' Row 1 of Wlim is copied from row 0, so after loading both rows hold the same limits.
            For i = 0 To 1
                Blgdata.Gnk.Wlim(1, i) = Blgdata.Gnk.Wlim(0, i)
            Next
            ' Field j of each line sits at characters 1 + j*11 through j*11 + 11. For example, j =
            ' 2 reads characters 23 to 33.
            For i = 0 To 1
                temp = Sr.ReadLine()
                For j = 0 To 1
                    Blgdata.Gnk.GanmaM(i, j) = Val(Mid(temp, 1 + j * 11, 11))
                Next
            Next
            For i = 0 To 8
                temp = Sr.ReadLine()
                For j = 0 To 2
                    Blgdata.Gnk.GanmaF(i, j) = Val(Mid(temp, 1 + j * 11, 11))
                Next
            Next
            temp = Sr.ReadLine()
            For j = 0 To 4
                Blgdata.Gnk.GanmaI(j) = Val(Mid(temp, 1 + j * 11, 11))
            Next
            For i = 0 To 1
                temp = Sr.ReadLine()
                For j = 0 To 2
                    Blgdata.Gnk.GanmaB(i, j) = Val(Mid(temp, 1 + j * 11, 11))
                Next
            Next
            temp = Sr.ReadLine()
            For i = 0 To 3
                temp = Sr.ReadLine()
            Next
            temp = Sr.ReadLine()
            For i = 0 To 6
                temp = Sr.ReadLine()
                For j = 0 To 3
                Next
            Next
            temp = Sr.ReadLine()
            temp = Sr.ReadLine()
            Blgdata.Kihon.B_Length = Val(Mid(temp, 1, 11))
            temp = Sr.ReadLine()
            Blgdata.Kihon.B_Width = Val(Mid(temp, 1, 11))
            temp = Sr.ReadLine()
            Blgdata.Kihon.Jobu_Up = Val(Mid(temp, 1, 11))
            temp = Sr.ReadLine()
            Blgdata.Kihon.Jobu_Dw = Val(Mid(temp, 1, 11))
            temp = Sr.ReadLine()
            Blgdata.Kihon.W_Width = Val(Mid(temp, 1, 11))
            temp = Sr.ReadLine()
            ' Characters 23 to 33 of this line are not read. S_Choi comes from the fourth column.
            Blgdata.Kihon.W_Cnd = Val(Mid(temp, 1, 11))
            Blgdata.Kihon.W_WKj = Val(Mid(temp, 12, 11))
            Blgdata.Kihon.S_Choi = Val(Mid(temp, 34, 11))

            temp = Sr.ReadLine()
            Blgdata.Kihon.W_JA(0) = Val(Mid(temp, 1, 11))
            temp = Sr.ReadLine()
            Blgdata.Kihon.W_JA(1) = Val(Mid(temp, 1, 11))
            ' Suishin_HK is not in the file and is always reset to 0 on load.
            Blgdata.Kihon.Suishin_HK = 0
            temp = Sr.ReadLine()
            Blgdata.Kihon.F_Suishin = Val(Mid(temp, 1, 11))
            temp = Sr.ReadLine()
            Blgdata.Kihon.B_Suishin = Val(Mid(temp, 1, 11))
            temp = Sr.ReadLine()
            Blgdata.Kihon.KobaiPos(0) = Val(Mid(temp, 1, 11))
            temp = Sr.ReadLine()
            Blgdata.Kihon.KobaiPos(1) = Val(Mid(temp, 1, 11))
            temp = Sr.ReadLine()
            Blgdata.Kihon.KuiCount(0) = Val(Mid(temp, 1, 11))
            temp = Sr.ReadLine()
            Blgdata.Kihon.KuiCount(1) = Val(Mid(temp, 1, 11))
            ' A count of exactly 1 in either direction is refused. Both counts are reset to 0 and
            ' SAVEDATA is set to True before the reader is closed and 0 is returned.
            If Blgdata.Kihon.KuiCount(0) = 1 Or Blgdata.Kihon.KuiCount(1) = 1 Then
                AS_MSG_BOX.AS_MSG("本システムは杭が１本のデータには対応しておりません", MsgBoxStyle.Critical, "データエラー", Nothing)
                Blgdata.Kihon.KuiCount(0) = 0
                Blgdata.Kihon.KuiCount(1) = 0
                SAVEDATA = True
                Sr.Close()
                Return 0
            End If

            ' The same reader is passed on, so whatever lines OpenFileAs_KuiPos consumes are not
            ' seen here. Parsing continues from the line after them.
            Call OpenFileAs_KuiPos(Sr, 0)

            temp = Sr.ReadLine()
            Blgdata.Cal.Keta = Val(Mid(temp, 1, 11))
            Blgdata.KuiSun.KuiHky = Val(Mid(temp, 12, 11))
            temp = Sr.ReadLine()
            For i = 0 To 3
            Next
            temp = Sr.ReadLine()
            ' There are two cases, i = 0 and i = 1. Each has a header line, three single-value
            ' lines, and then a block for every pile in the grid.
            For i = 0 To 1
                temp = Sr.ReadLine()
                temp = Sr.ReadLine()
                Blgdata.KuiSun.Denki_Ritsu(i) = Val(Mid(temp, 1, 11))
                temp = Sr.ReadLine()
                Blgdata.KuiSun.Taiyo_Nensu(i) = Val(Mid(temp, 1, 11))
                temp = Sr.ReadLine()
                Blgdata.KuiSun.Denki_Nensu(i) = Val(Mid(temp, 1, 11))
                ' Pile and KRow are indexed from 1. The grid is KuiCount(0) by KuiCount(1), so 2
                ' by 3 piles means six blocks for each case.
                For j = 1 To Blgdata.Kihon.KuiCount(0)
                    For k = 1 To Blgdata.Kihon.KuiCount(1)
                        temp = Sr.ReadLine()
                        temp = Sr.ReadLine()
                        Pile(j).KRow(k).Fsk(i).Np = Val(Mid(temp, 1, 11))

                        ' Np comes from the line just read, and that many four-column lines
                        ' follow. An Np of 0 or less reads no lines.
                        For m = 0 To Pile(j).KRow(k).Fsk(i).Np - 1
                            temp = Sr.ReadLine()
                            Pile(j).KRow(k).Fsk(i).LvHe(m) = Val(Mid(temp, 1, 11))
                            Pile(j).KRow(k).Fsk(i).DVal(m) = Val(Mid(temp, 12, 11))
                            Pile(j).KRow(k).Fsk(i).Bosk(m) = Val(Mid(temp, 23, 11))
                            Pile(j).KRow(k).Fsk(i).LvSW(m) = Val(Mid(temp, 34, 11))
                        Next
                    Next
                Next
            Next
            temp = Sr.ReadLine()
            ' Each pile in the grid has a long block of its own. The three lines skipped first
            ' come before the two Kui values.
            For j = 1 To Blgdata.Kihon.KuiCount(0)
                For k = 1 To Blgdata.Kihon.KuiCount(1)
                    temp = Sr.ReadLine()
                    temp = Sr.ReadLine()
                    temp = Sr.ReadLine()
                    Pile(j).KRow(k).Kui.kui(0) = Val(Mid(temp, 1, 11))
                    temp = Sr.ReadLine()
                    Pile(j).KRow(k).Kui.kui(1) = Val(Mid(temp, 1, 11))
                    temp = Sr.ReadLine()
                    Pile(j).KRow(k).Kui.length = Val(Mid(temp, 1, 11))
                    temp = Sr.ReadLine()
                    Pile(j).KRow(k).Kui.Ume_Len = Val(Mid(temp, 1, 11))
                    temp = Sr.ReadLine()
                    Pile(j).KRow(k).Kui.Keisya = Val(Mid(temp, 1, 11))
                    temp = Sr.ReadLine()
                    Pile(j).KRow(k).Kui.Kuikei = Val(Mid(temp, 1, 11))
                    temp = Sr.ReadLine()
                    Pile(j).KRow(k).Kui.Atsusa(0) = Val(Mid(temp, 1, 11))
                    temp = Sr.ReadLine()
                    Pile(j).KRow(k).Kui.Atsusa(1) = Val(Mid(temp, 1, 11))
                    temp = Sr.ReadLine()
                    temp = Sr.ReadLine()
                    temp = Sr.ReadLine()
                    Pile(j).KRow(k).Kui.HenkaPos = Val(Mid(temp, 1, 11))
                    Pile(j).KRow(k).Kui.Tgtsw = Val(Mid(temp, 12, 11))
                    Pile(j).KRow(k).Kui.Tgt_N = Val(Mid(temp, 23, 11))
                    ' Tgt_N lines follow, each with five 11-character columns. The last column is
                    ' characters 45 to 55.
                    For i = 0 To Pile(j).KRow(k).Kui.Tgt_N - 1
                        temp = Sr.ReadLine()
                        Pile(j).KRow(k).Kui.Tgt_Hyok(i) = Val(Mid(temp, 1, 11))
                        Pile(j).KRow(k).Kui.Tgt_Kuik(i) = Val(Mid(temp, 12, 11))
                        Pile(j).KRow(k).Kui.Tgt_Atsu(i) = Val(Mid(temp, 23, 11))
                        Pile(j).KRow(k).Kui.Tgt_Tegn(i) = Val(Mid(temp, 34, 11))
                        Pile(j).KRow(k).Kui.Tgt_Kuis(i) = Val(Mid(temp, 45, 11))
                    Next
                    temp = Sr.ReadLine()
                    Pile(j).KRow(k).Kui.Teigen = Val(Left(temp, 11))
                    ' A zero or blank Teigen field is stored as 100.
                    If Pile(j).KRow(k).Kui.Teigen = 0 Then Pile(j).KRow(k).Kui.Teigen = 100
                    temp = Sr.ReadLine()
                    temp = Sr.ReadLine()
                    temp = Sr.ReadLine()
                    temp = Sr.ReadLine()
                    temp = Sr.ReadLine()
                    temp = Sr.ReadLine()
                    temp = Sr.ReadLine()
                    temp = Sr.ReadLine()
                    Pile(j).KRow(k).Kui.Ktlog = Val(Mid(temp, 1, 11))
                    ' When Ktlog is positive, two extra lines follow. After them comes either one
                    ' line (Tgtsw = 0) or Tgt_N lines, so Tgtsw and Tgt_N from earlier in the same
                    ' block control how much is skipped here.
                    If Pile(j).KRow(k).Kui.Ktlog > 0 Then
                        temp = Sr.ReadLine()
                        temp = Sr.ReadLine()
                        If Pile(j).KRow(k).Kui.Tgtsw = 0 Then
                            temp = Sr.ReadLine()
                        Else
                            For i = 0 To Pile(j).KRow(k).Kui.Tgt_N - 1
                                temp = Sr.ReadLine()
                            Next
                        End If
                    End If
                    temp = Sr.ReadLine()
                    Pile(j).KRow(k).Kui.m_dEss = Val(Mid(temp, 1, 11))
                    temp = Sr.ReadLine()
                    Pile(j).KRow(k).Kui.m_dEjt = Val(Mid(temp, 1, 11))
                    temp = Sr.ReadLine()
                    Pile(j).KRow(k).Kui.Jtn_N = Val(Mid(temp, 1, 11))
                    ' Jtn_N two-column lines follow. JtnHyoko takes characters 1 to 11 and
                    ' Jtn_Hnti takes 12 to 22.
                    For i = 0 To Pile(j).KRow(k).Kui.Jtn_N - 1
                        temp = Sr.ReadLine()
                        Pile(j).KRow(k).Kui.JtnHyoko(i) = Val(Mid(temp, 1, 11))
                        Pile(j).KRow(k).Kui.Jtn_Hnti(i) = Val(Mid(temp, 12, 11))
                    Next
                    temp = Sr.ReadLine()
                    Pile(j).KRow(k).Kui.sw_JCl = Val(Mid(temp, 1, 11))
                    temp = Sr.ReadLine()
                    Pile(j).KRow(k).Kui.P_Jiju = Val(Mid(temp, 1, 11))
                    Pile(j).KRow(k).Kui.J_Jiju = Val(Mid(temp, 12, 11))
                    ' The third column of this line goes to the Hky structure, while the other
                    ' three go to Kui.
                    Pile(j).KRow(k).Hky.H_Jiju = Val(Mid(temp, 23, 11))
                    Pile(j).KRow(k).Kui.W_Jiju = Val(Mid(temp, 34, 11))
                    temp = Sr.ReadLine()
                    temp = Sr.ReadLine()
                    Pile(j).KRow(k).Hky.sw_Hokyo = Val(Mid(temp, 1, 11))
                    temp = Sr.ReadLine()
                    Pile(j).KRow(k).Hky.Hyoko(0) = Val(Mid(temp, 1, 11))
                    temp = Sr.ReadLine()
                    Pile(j).KRow(k).Hky.Hyoko(1) = Val(Mid(temp, 1, 11))
                    temp = Sr.ReadLine()
                    Pile(j).KRow(k).Hky.Atsu_C = Val(Mid(temp, 1, 11))
                    temp = Sr.ReadLine()
                    Pile(j).KRow(k).Hky.Atsu_S = Val(Mid(temp, 1, 11))
                    temp = Sr.ReadLine()
                    Pile(j).KRow(k).Hky.m_dEss = Val(Mid(temp, 1, 11))
                    temp = Sr.ReadLine()
                    temp = Sr.ReadLine()
                    temp = Sr.ReadLine()
                    temp = Sr.ReadLine()
                    temp = Sr.ReadLine()
                    For i = 0 To 1
                        temp = Sr.ReadLine()
                    Next
                    temp = Sr.ReadLine()
                    ' The first column of this line is not used. The values start at characters 12
                    ' and 23.
                    Pile(j).KRow(k).Hky.sw_Kei_S = Val(Mid(temp, 12, 11))
                    Pile(j).KRow(k).Hky.KuiKei_S = Val(Mid(temp, 23, 11))
                    temp = Sr.ReadLine()
                    temp = Sr.ReadLine()
                    For i = 0 To 1
                        temp = Sr.ReadLine()
                    Next
                    temp = Sr.ReadLine()
                    temp = Sr.ReadLine()
                    For i = 0 To 2
                        Pile(j).KRow(k).Seko.p(i) = Val(Mid(temp, 1 + i * 11, 11))
                    Next
                    temp = Sr.ReadLine()
                    For i = 0 To 4
                        Pile(j).KRow(k).Seko.q(i) = Val(Mid(temp, 1 + i * 11, 11))
                    Next
                    temp = Sr.ReadLine()
                    For i = 0 To 1
                        Pile(j).KRow(k).Seko.r(i) = Val(Mid(temp, 1 + i * 11, 11))
                    Next

                    ' Only files written by a version above 17005 have the extra Seko.s line. For
                    ' older files no line is consumed and s(0) is set to 0.0, which keeps the rest
                    ' of the stream aligned.
                    If CHK_SYS_VER > 17005 Then
                        temp = Sr.ReadLine()
                        For i = 0 To 0
                            Pile(j).KRow(k).Seko.s(i) = Val(Mid(temp, 1 + i * 11, 11))
                        Next
                    Else
                        i = 0
                        Pile(j).KRow(k).Seko.s(i) = 0.0
                    End If

                    temp = Sr.ReadLine()
                    temp = Sr.ReadLine()
                    ' Np layers follow, stored from index 1. Each layer takes nine lines, so 3
                    ' layers consume 27 lines.
                    Pile(j).KRow(k).Doso.Np = Val(Mid(temp, 1, 11))
                    For i = 1 To Pile(j).KRow(k).Doso.Np
                        temp = Sr.ReadLine()
                        Pile(j).KRow(k).Doso.Hyoko(i) = Val(Mid(temp, 1, 11))
                        temp = Sr.ReadLine()
                        Pile(j).KRow(k).Doso.C0(i) = Val(Mid(temp, 1, 11))
                        temp = Sr.ReadLine()
                        Pile(j).KRow(k).Doso.kz(i) = Val(Mid(temp, 1, 11))
                        temp = Sr.ReadLine()
                        Pile(j).KRow(k).Doso.CKjun(i) = Val(Mid(temp, 1, 11))
                        temp = Sr.ReadLine()
                        Pile(j).KRow(k).Doso.SijiSW(i) = Val(Mid(temp, 1, 11))
                        temp = Sr.ReadLine()
                        Pile(j).KRow(k).Doso.khCal(i) = Val(Mid(temp, 1, 11))
                        temp = Sr.ReadLine()
                        Pile(j).KRow(k).Doso.N0(i) = Val(Mid(temp, 1, 11))
                        temp = Sr.ReadLine()
                        ' KH and E0 are read from a 21-character field, unlike the 11-character
                        ' fields used everywhere else.
                        Pile(j).KRow(k).Doso.KH(i) = Val(Mid(temp, 1, 21))
                        temp = Sr.ReadLine()
                        Pile(j).KRow(k).Doso.E0(i) = Val(Mid(temp, 1, 21))
                    Next
                Next
            Next
            temp = Sr.ReadLine()
            Blgdata.KuiSun.KuiUme = Val(Mid(temp, 1, 11))
            temp = Sr.ReadLine()
            Blgdata.KuiSun.KuiTob = Val(Mid(temp, 1, 11))
            Blgdata.KuiSun.KuiTop = Val(Mid(temp, 12, 11))
            Blgdata.KuiSun.JijuSW = Val(Mid(temp, 23, 11))
            temp = Sr.ReadLine()
            Blgdata.KuiSun.KuiCut = Val(Mid(temp, 1, 11))
            temp = Sr.ReadLine()
            Blgdata.KuiSun.KuiBne = Val(Mid(temp, 1, 11))
            temp = Sr.ReadLine()
            temp = Sr.ReadLine()
            Blgdata.KuiSun.Seko_H = Val(Mid(temp, 1, 11))
            ' Naka_H is taken from characters 78 to 88, which is the eighth 11-character column.
            Blgdata.KuiSun.Naka_H = Val(Mid(temp, 78, 11))
            temp = Sr.ReadLine()
            Blgdata.Kihon.Bunbo = Val(Mid(temp, 1, 11))
            Blgdata.Kihon.alf(0) = Val(Mid(temp, 12, 11))
            Blgdata.Kihon.alf(1) = Val(Mid(temp, 23, 11))
            temp = Sr.ReadLine()
            ' m is taken from characters 45 to 55 and kept until the seismic block. When m is 0,
            ' the direct values on the next-but-one line are used. When it is nonzero, the values
            ' are rebuilt from SpanTmp products.
            m = Val(Mid(temp, 45, 11))
            temp = Sr.ReadLine()

            ' Design type 2 or 3 takes the direct values from this line. For type 3 with m = 0
            ' they are then overwritten from the next line. Type 2 values are never overwritten,
            ' because both later branches require S_Sekkei <> 2.
            If Blgdata.Kihon.S_Sekkei = 2 Or _
               Blgdata.Kihon.S_Sekkei = 3 Then
                Blgdata.Kihon.Jishin_HT(0) = Val(Mid(temp, 1, 11))
                Blgdata.Kihon.Jishin_HH(0) = Val(Mid(temp, 12, 11))
                Blgdata.Kihon.Jishin_HT(1) = Val(Mid(temp, 23, 11))
                Blgdata.Kihon.Jishin_HH(1) = Val(Mid(temp, 34, 11))
            End If
            temp = Sr.ReadLine()
            If Blgdata.Kihon.S_Sekkei <> 2 And m = 0 Then
                Blgdata.Kihon.Jishin_HT(0) = Val(Mid(temp, 1, 11))
                Blgdata.Kihon.Jishin_HH(0) = Val(Mid(temp, 12, 11))
                Blgdata.Kihon.Jishin_HT(1) = Val(Mid(temp, 23, 11))
                Blgdata.Kihon.Jishin_HH(1) = Val(Mid(temp, 34, 11))
            End If

            For i = 0 To 2
                temp = Sr.ReadLine()
                SpanTmp(0, i) = Val(Mid(temp, 1, 11))
                SpanTmp(1, i) = Val(Mid(temp, 12, 11))
                SpanTmp(2, i) = Val(Mid(temp, 23, 11))
                SpanTmp(3, i) = Val(Mid(temp, 34, 11))
            Next

            ' For i = 0, HH is the product of column 1 and HT the product of column 2 across the
            ' three lines; for i = 1, columns 3 and 4 are used. For example, column 3 values of 2,
            ' 3 and 0.5 give Jishin_HH(1) = 3.
            For i = 0 To 1
                If Blgdata.Kihon.S_Sekkei <> 2 And m <> 0 Then
                    Blgdata.Kihon.Jishin_HH(i) = SpanTmp(0 + i * 2, 0) * SpanTmp(0 + i * 2, 1) * SpanTmp(0 + i * 2, 2)
                    Blgdata.Kihon.Jishin_HT(i) = SpanTmp(1 + i * 2, 0) * SpanTmp(1 + i * 2, 1) * SpanTmp(1 + i * 2, 2)
                End If
            Next

            ' Type 2 is turned into type 1 only after the seismic branches above have tested it.
            ' Moving this line earlier would change which values are loaded.
            If Blgdata.Kihon.S_Sekkei = 2 Then Blgdata.Kihon.S_Sekkei = 1

            ' For each direction i there are four lines. The fourth column of the first line gives
            ' Num(2+i), and the fourth column of the third line gives Num(i).
            For i = 0 To 1
                temp = Sr.ReadLine()
                Blgdata.Kihon.HoH(i) = Val(Mid(temp, 1, 11))
                m = Val(Mid(temp, 12, 11))
                m = Val(Mid(temp, 23, 11))
                Blgdata.Num(2 + i) = Val(Mid(temp, 34, 11))
                temp = Sr.ReadLine()
                temp = Sr.ReadLine()
                Blgdata.Kihon.HoT(i) = Val(Mid(temp, 1, 11))
                m = Val(Mid(temp, 12, 11))
                m = Val(Mid(temp, 23, 11))
                Blgdata.Num(0 + i) = Val(Mid(temp, 34, 11))
                temp = Sr.ReadLine()
            Next
            For i = 0 To 3
                If Blgdata.Num(i) > 0 Then
                    ' RC(i) is sized from its count, so a count of 4 calls Init_Hr(4, 11). Slots
                    ' with a count of 0 or less are left as they are.
                    Blgdata.JBK.RC(i).Init_Hr(Blgdata.Num(i), Blgdata.Num(i) * 3 - 1)
                End If
            Next
            hosei(0) = 2
            hosei(1) = 0
            hosei(2) = 3
            hosei(3) = 1

            ' File blocks 0 to 3 fill RC(2), RC(0), RC(3) and RC(1) in that order. For example,
            ' the second block read lands in RC(0).
            For i = 0 To 3
                temp = Sr.ReadLine()
                temp = Sr.ReadLine()
                Blgdata.JBK.RC(hosei(i)).ns = Val(Mid(temp, 1, 11))

                ' ns two-column lines give Pos and Sgj. After two more lines, np three-column
                ' lines give L, B and H.
                For j = 0 To Blgdata.JBK.RC(hosei(i)).ns - 1
                    temp = Sr.ReadLine()
                    Blgdata.JBK.RC(hosei(i)).Pos(j) = Val(Mid(temp, 1, 11))
                    Blgdata.JBK.RC(hosei(i)).Sgj(j) = Val(Mid(temp, 12, 11))
                Next

                temp = Sr.ReadLine()
                temp = Sr.ReadLine()
                Blgdata.JBK.RC(hosei(i)).np = Val(Mid(temp, 1, 11))
                For j = 0 To Blgdata.JBK.RC(hosei(i)).np - 1
                    temp = Sr.ReadLine()
                    Blgdata.JBK.RC(hosei(i)).L(j) = Val(Mid(temp, 1, 11))
                    Blgdata.JBK.RC(hosei(i)).B(j) = Val(Mid(temp, 12, 11))
                    Blgdata.JBK.RC(hosei(i)).H(j) = Val(Mid(temp, 23, 11))
                Next
            Next
            temp = Sr.ReadLine()
            temp = Sr.ReadLine()
            For i = 0 To 3
                Blgdata.JBK.HosoAtsu = Val(Mid(temp, 1 + i * 11, 11))
            Next
            ' ShBAtsu for RC(0) to RC(3) comes from characters 45 to 55, 56 to 66, 67 to 77 and 78
            ' to 88 of the same line used just above.
            For i = 0 To 3
                Blgdata.JBK.RC(i).ShBAtsu = Val(Mid(temp, 45 + i * 11, 11))
            Next

            ' These copy the just-read base dimensions into module-level variables.
            length = Blgdata.Kihon.B_Length
            BWidth = Blgdata.Kihon.B_Width
            W_Wide = Blgdata.Kihon.W_Width

            temp = Sr.ReadLine()
            Blgdata.JBK.W_Atsu = Val(Mid(temp, 1, 11))
            temp = Sr.ReadLine()
            Blgdata.JBK.W_Jiju = Val(Mid(temp, 1, 11))
            temp = Sr.ReadLine()
            Blgdata.JBK.WHAtsu = Val(Mid(temp, 1, 11))
            temp = Sr.ReadLine()
            Blgdata.JBK.WHJiju = Val(Mid(temp, 1, 11))
            temp = Sr.ReadLine()
            Blgdata.JBK.WEpron = Val(Mid(temp, 1, 11))
            temp = Sr.ReadLine()
            For i = 0 To 3
            Next
            temp = Sr.ReadLine()
            temp = Sr.ReadLine()
            Blgdata.GPw.Wm = Val(Mid(temp, 1, 11))
            temp = Sr.ReadLine()
            For i = 0 To 3
                Blgdata.GPw.Hm = Val(Mid(temp, 1 + i * 11, 11))
            Next
            temp = Sr.ReadLine()
            For i = 0 To 3
                Blgdata.GPw.sw_ycl = Val(Mid(temp, 1 + i * 11, 11))
            Next

            ' sw_zcl is derived rather than read: it is 1 only when sw_ycl is 2, and 0 otherwise.
            If Blgdata.GPw.sw_ycl = 2 Then
                Blgdata.GPw.sw_zcl = 1
            Else
                Blgdata.GPw.sw_zcl = 0
            End If

            temp = Sr.ReadLine()
            For i = 0 To 3
            Next
            temp = Sr.ReadLine()
            temp = Sr.ReadLine()
            For i = 0 To 1
                Blgdata.GPw.Kenin(i) = Val(Mid(temp, 1, 11))
            Next
            temp = Sr.ReadLine()
            For i = 0 To 1
                Blgdata.GPw.Setgn(i) = Val(Mid(temp, 1, 11))
            Next

            ' This skipped section has four groups of 11 entries. In each entry, a count in
            ' characters 1 to 11 of its fifth line gives the number of lines that follow. Each of
            ' those lines can announce, in characters 67 to 77, a further header line plus that
            ' many lines. A second counted list then closes the entry.
            For i = 0 To 3
                temp = Sr.ReadLine()
                For j = 0 To 10
                    temp = Sr.ReadLine()
                    temp = Sr.ReadLine()
                    temp = Sr.ReadLine()
                    temp = Sr.ReadLine()
                    temp = Sr.ReadLine()
                    For k = 0 To CInt(Val(Mid(temp, 1, 11))) - 1
                        temp = Sr.ReadLine()
                        m = Val(Mid(temp, 67, 11))
                        If m > 0 Then
                            temp = Sr.ReadLine()
                            For l = 0 To m - 1
                                temp = Sr.ReadLine()
                            Next
                        End If
                    Next
                    temp = Sr.ReadLine()
                    temp = Sr.ReadLine()
                    For k = 0 To CInt(Val(Mid(temp, 1, 11))) - 1
                        temp = Sr.ReadLine()
                    Next
                Next
            Next
            temp = Sr.ReadLine()
            ' Row counts come from Blgdata.Cal.KNHT(0) and KNHH(0), which this method does not
            ' read from the stream. They must hold the right sizes before this point or the reads
            ' will go out of step.
            For i = 0 To 1
                temp = Sr.ReadLine()
                Blgdata.Cal.sw_KuiNum(2 + i) = Val(Mid(temp, 1, 11))
                For j = 0 To Blgdata.Cal.KNHT(0) - 1
                    temp = Sr.ReadLine()
                    Blgdata.Cal.KSHT(i, j) = Val(Mid(temp, 1, 11))
                Next
                temp = Sr.ReadLine()
                Blgdata.Cal.sw_KuiNum(0 + i) = Val(Mid(temp, 1, 11))
                For j = 0 To Blgdata.Cal.KNHH(0) - 1
                    temp = Sr.ReadLine()
                    Blgdata.Cal.KSHH(i, j) = Val(Mid(temp, 1, 11))
                Next
            Next
            temp = Sr.ReadLine()
            temp = Sr.ReadLine()
            ' yHH gives the number of value lines in each of the two groups. Each group also
            ' starts with one line that is skipped.
            Blgdata.GPw.yHH = Val(Mid(temp, 1, 11))
            For i = 0 To 1
                temp = Sr.ReadLine()
                For j = 0 To Blgdata.GPw.yHH - 1
                    temp = Sr.ReadLine()
                    Blgdata.GPw.PYhh(i, j) = Val(Mid(temp, 1, 11))
                Next
            Next
            temp = Sr.ReadLine()
            Blgdata.GPw.yHT = Val(Mid(temp, 1, 11))
            For i = 0 To 1
                temp = Sr.ReadLine()
                For j = 0 To Blgdata.GPw.yHT - 1
                    temp = Sr.ReadLine()
                    Blgdata.GPw.PYht(i, j) = Val(Mid(temp, 1, 11))
                Next
            Next
            ' This skips 3 × 2 × 3 groups of 13 lines, which is 234 lines, without parsing them.
            For i = 0 To 2
                For j = 0 To 1
                    For k = 0 To 2
                        temp = Sr.ReadLine()
                        temp = Sr.ReadLine()
                        temp = Sr.ReadLine()
                        temp = Sr.ReadLine()
                        temp = Sr.ReadLine()
                        temp = Sr.ReadLine()
                        temp = Sr.ReadLine()
                        temp = Sr.ReadLine()
                        temp = Sr.ReadLine()
                        temp = Sr.ReadLine()
                        temp = Sr.ReadLine()
                        temp = Sr.ReadLine()
                        temp = Sr.ReadLine()
                    Next
                Next
            Next
            ' Skips 3 × 3 groups of 5 lines (45 lines), then three pairs of lines.
            For i = 0 To 2
                For j = 0 To 2
                    temp = Sr.ReadLine()
                    temp = Sr.ReadLine()
                    temp = Sr.ReadLine()
                    temp = Sr.ReadLine()
                    temp = Sr.ReadLine()
                Next
            Next
            For k = 0 To 2
                temp = Sr.ReadLine()
                temp = Sr.ReadLine()
            Next
            temp = Sr.ReadLine()
            ' In each of the four blocks, l and m from the first line act as flags. A nonzero l
            ' adds a counted list of lines. A nonzero m adds k groups of 13 lines plus 3 lines,
            ' where k is 1 for a version-14000 file and 4 otherwise. For example, m ≠ 0 skips 16
            ' lines in version 14000 and 55 lines in other versions.
            For i = 0 To 3
                temp = Sr.ReadLine()
                l = Val(Mid(temp, 1, 11))
                m = Val(Mid(temp, 12, 11))
                If CHK_SYS_VER = 14000 Then
                    k = 1
                Else
                    k = 4
                End If
                temp = Sr.ReadLine()
                temp = Sr.ReadLine()
                temp = Sr.ReadLine()
                If l <> 0 Then
                    temp = Sr.ReadLine()
                    For j = 0 To CInt(Val(Mid(temp, 1, 11))) - 1
                        temp = Sr.ReadLine()
                    Next
                End If
                If m <> 0 Then
                    For l = 0 To k - 1
                        temp = Sr.ReadLine()
                        For j = 0 To 5
                            temp = Sr.ReadLine()
                            temp = Sr.ReadLine()
                        Next
                    Next
                    temp = Sr.ReadLine()
                    temp = Sr.ReadLine()
                    temp = Sr.ReadLine()
                End If
            Next
            ' Each pile in the grid has 11 entries, and each entry holds two counted lists that
            ' are skipped.
            For j = 1 To Blgdata.Kihon.KuiCount(0)
                For k = 1 To Blgdata.Kihon.KuiCount(1)
                    For i = 0 To 10
                        temp = Sr.ReadLine()
                        For m = 0 To CInt(Val(Mid(temp, 1, 11))) - 1
                            temp = Sr.ReadLine()
                        Next
                        temp = Sr.ReadLine()
                        For m = 0 To CInt(Val(Mid(temp, 1, 11))) - 1
                            temp = Sr.ReadLine()
                        Next
                    Next
                Next
            Next

            ' Each copy setting is a pair: a switch in characters 1 to 11 and a number in
            ' characters 12 to 22.
            temp = Sr.ReadLine()
            Blgdata.sw_cpy_Kui(0) = Val(Mid(temp, 1, 11))
            Blgdata.Nm_cpy_Kui(0) = Val(Mid(temp, 12, 11))
            temp = Sr.ReadLine()
            Blgdata.sw_cpy_Kui(1) = Val(Mid(temp, 1, 11))
            Blgdata.Nm_cpy_Kui(1) = Val(Mid(temp, 12, 11))

            temp = Sr.ReadLine()
            Blgdata.sw_cpy_Fsk(0) = Val(Mid(temp, 1, 11))
            Blgdata.Nm_cpy_Fsk(0) = Val(Mid(temp, 12, 11))
            temp = Sr.ReadLine()
            Blgdata.sw_cpy_Fsk(1) = Val(Mid(temp, 1, 11))
            Blgdata.Nm_cpy_Fsk(1) = Val(Mid(temp, 12, 11))
            temp = Sr.ReadLine()
            Blgdata.sw_cpy_Fsk(2) = Val(Mid(temp, 1, 11))
            Blgdata.Nm_cpy_Fsk(2) = Val(Mid(temp, 12, 11))
            temp = Sr.ReadLine()
            Blgdata.sw_cpy_Fsk(3) = Val(Mid(temp, 1, 11))
            Blgdata.Nm_cpy_Fsk(3) = Val(Mid(temp, 12, 11))


            temp = Sr.ReadLine()
            Blgdata.sw_cpy_Dos(0) = Val(Mid(temp, 1, 11))
            Blgdata.Nm_cpy_Dos(0) = Val(Mid(temp, 12, 11))
            temp = Sr.ReadLine()
            Blgdata.sw_cpy_Dos(1) = Val(Mid(temp, 1, 11))
            Blgdata.Nm_cpy_Dos(1) = Val(Mid(temp, 12, 11))

            temp = Sr.ReadLine()
            Blgdata.sw_cpy_Gyk(0) = Val(Mid(temp, 1, 11))
            Blgdata.Nm_cpy_Gyk(0) = Val(Mid(temp, 12, 11))
            temp = Sr.ReadLine()
            Blgdata.sw_cpy_Gyk(1) = Val(Mid(temp, 1, 11))
            Blgdata.Nm_cpy_Gyk(1) = Val(Mid(temp, 12, 11))
            temp = Sr.ReadLine()
            Blgdata.sw_cpy_Gyk(2) = Val(Mid(temp, 1, 11))
            Blgdata.Nm_cpy_Gyk(2) = Val(Mid(temp, 12, 11))
            temp = Sr.ReadLine()
            Blgdata.sw_cpy_Gyk(3) = Val(Mid(temp, 1, 11))
            Blgdata.Nm_cpy_Gyk(3) = Val(Mid(temp, 12, 11))

            temp = Sr.ReadLine()
            Blgdata.sw_cpy_Cal(0) = Val(Mid(temp, 1, 11))
            Blgdata.Nm_cpy_Cal(0) = Val(Mid(temp, 12, 11))
            temp = Sr.ReadLine()
            Blgdata.sw_cpy_Cal(1) = Val(Mid(temp, 1, 11))
            Blgdata.Nm_cpy_Cal(1) = Val(Mid(temp, 12, 11))
            ' These post-load routines run only after every field has been read, so the resizing,
            ' the reset and the copies act on the fully loaded data.
            Blgdata.Redim_KT_DMN_Hr_Data()
            Blgdata.Redim_KT_GYK_Hr_Data()
            Call Reset_PIR_Data()

            Call Include_Copy.Copy_KuiData()
            Call Include_Copy.Copy_Blgdata(Blgdata, Chk_Blg)

        Catch ex As Exception
            Throw ex
        End Try

        ' Reaching this line means every section was consumed. The reader is not closed on this
        ' path.
        Return 1
    End Function

End Module
