''' <summary>
''' Loads, saves and checks the strut (PST) input kept in KST.PST, where KST.PST(n) holds, for each
''' pile n from 1 to Blgdata.Kihon.KuiCount(0), a strut count Num and struts Stt(1..Num). Loading
''' and saving share one Shift-JIS text layout of 11-character fixed-width fields followed by '$'
''' labels. The reader skips exactly the label lines the writer emits, so the two must change
''' together. Both paths end by calling Copy_PSTData. PST_FLG, set by Read_PST_FLG, gates the
''' file-name load, the save and the geometric check, which return 0 without work when it is 0.
''' </summary>
Module FILE_IO_PST

    '******************************************************************************
    '　機能：データファイルオープン
    '******************************************************************************
    ''' <summary>
    ''' データファイルオープン
    ''' </summary>
    Function OpenFileAs_KuiPST(ByVal Sr As IO.StreamReader) As Object
        ' Returns 0 on success and 1 if anything throws; values already stored in KST stay as
        ' read. Each value is sliced from fixed 11-character columns starting at 1, 12, 23 and 34,
        ' the widths SaveFileAs_KuiPST writes, and converted with Val.
        Dim buf As String
        Dim N, K1, K2, K As Integer
        Try
            ' Piles are indexed from 1 and the count comes from Blgdata, so KST.PST must already
            ' have at least KuiCount(0)+1 elements; otherwise the indexing throws and the method
            ' returns 1.
            For N = 1 To Blgdata.Kihon.KuiCount(0)
                '杭単位でループ
                buf = Sr.ReadLine
                ' The first line of each pile block is the strut count; ReDim creates Stt(0..Num)
                ' and only 1..Num are filled, so Num = 0 reads nothing more for that pile.
                KST.PST(N).Num = Val(Mid$(buf, 1, 11))
                '配列の確保
                ReDim KST.PST(N).Stt(KST.PST(N).Num)
                For K1 = 1 To KST.PST(N).Num
                    '接続条件の初期化
                    KST.PST(N).Stt(K1).Init(0)

                    ' Skips the '$ストラット部材K' label line written by the saver.
                    buf = Sr.ReadLine       'ストラット部材
                    '
                    buf = Sr.ReadLine
                    KST.PST(N).Stt(K1).ktlog = Val(Mid$(buf, 1, 11))        'カタログ値の使用

                    '
                    buf = Sr.ReadLine '補剛部材No.
                    '補剛部の軸方向 杭の位置No
                    For k2 = 0 To 1
                        ' One line per strut end: pile position number, elevation and joint
                        ' condition at columns 1, 12 and 23.
                        buf = Sr.ReadLine
                        KST.PST(N).Stt(K1).Kui_Nb(k2) = Val(Mid$(buf, 1, 11))
                        KST.PST(N).Stt(K1).P_Hyko(k2) = Val(Mid$(buf, 12, 11))
                        KST.PST(N).Stt(K1).P_KtgJ(k2) = Val(Mid$(buf, 23, 11))
                    Next

                    buf = Sr.ReadLine
                    KST.PST(N).Stt(K1).Kei = Val(Mid$(buf, 1, 11))      '杭径

                    buf = Sr.ReadLine
                    KST.PST(N).Stt(K1).Atsu = Val(Mid$(buf, 1, 11))     '肉厚

                    ' With catalog values the file holds a label and a line of section properties;
                    ' both are skipped because the saver rebuilds them from Blgdata.Kt_Kui rather
                    ' than from KST.
                    If KST.PST(N).Stt(K1).ktlog <> 0 Then
                        buf = Sr.ReadLine
                        buf = Sr.ReadLine
                    End If

                    buf = Sr.ReadLine
                    KST.PST(N).Stt(K1).Kzi = Val(Mid$(buf, 1, 11))      '鋼種類

                    ' One sleeve block per strut end; each starts with a '$鞘管部' label line that is
                    ' skipped.
                    For k2 = 0 To 1
                        '
                        '幅厚比の検定入力データ
                        '
                        buf = Sr.ReadLine
                        '
                        buf = Sr.ReadLine
                        KST.PST(N).Stt(K1).Sykn(k2).FLG = Val(Mid$(buf, 1, 11))     '鞘管実体への接続条件

                        ' Index 0 is the upper elevation and 1 the lower; Chk_Data_PST rejects an
                        ' active sleeve unless the first is strictly greater.
                        For K = 0 To 1
                            buf = Sr.ReadLine
                            KST.PST(N).Stt(K1).Sykn(k2).P_Hyko(K) = Val(Mid$(buf, 1, 11))    '設置標高
                        Next
                        buf = Sr.ReadLine
                        KST.PST(N).Stt(K1).Sykn(k2).Kei = Val(Mid$(buf, 1, 11))     '外径

                        buf = Sr.ReadLine
                        KST.PST(N).Stt(K1).Sykn(k2).Atsu = Val(Mid$(buf, 1, 11))    '肉厚

                        buf = Sr.ReadLine
                        KST.PST(N).Stt(K1).Sykn(k2).Juten = Val(Mid$(buf, 1, 11))   '充填材の有無
                    Next

                    '
                    '鋼材のヤング係数・単位体積重量
                    '
                    buf = Sr.ReadLine
                    ' Three lines of Young's modulus and unit weight pairs, at columns 1 and 12,
                    ' follow a skipped label.
                    For k2 = 0 To 2
                        buf = Sr.ReadLine
                        KST.PST(N).Stt(K1).E(k2) = Val(Mid$(buf, 1, 11))
                        KST.PST(N).Stt(K1).W(k2) = Val(Mid$(buf, 12, 11))
                    Next

                    '腐食
                    buf = Sr.ReadLine
                    '
                    buf = Sr.ReadLine
                    ' Np sets how many corrosion lines follow; Np of 0 or less reads none. The
                    ' arrays LvHe, DVal, Bosk and LvSW are not resized in this method, so they
                    ' must already hold Np entries.
                    KST.PST(N).Stt(K1).Fsk.Np = Val(Mid$(buf, 1, 11))       '腐食作用範囲数

                    For k2 = 0 To KST.PST(N).Stt(K1).Fsk.Np - 1
                        buf = Sr.ReadLine
                        KST.PST(N).Stt(K1).Fsk.LvHe(k2) = Val(Mid$(buf, 1, 11))     '腐食水面からの距離
                        KST.PST(N).Stt(K1).Fsk.DVal(k2) = Val(Mid$(buf, 12, 11))    'レベル値
                        KST.PST(N).Stt(K1).Fsk.Bosk(k2) = Val(Mid$(buf, 23, 11))    '防食被覆の有無
                        KST.PST(N).Stt(K1).Fsk.LvSW(k2) = Val(Mid$(buf, 34, 11))    'ﾚﾍﾞﾙ値の取扱いスイッチ
                    Next

                Next

            Next
            '
            '複写スイッチ

            buf = Sr.ReadLine
            ' The copy switch and copy source number come on one line after all piles and are
            ' stored before Copy_PSTData is called.
            KST.sw_cpy_PST = Val(Mid$(buf, 1, 11))      'ストラット部材の複写スイッチ
            KST.Nm_cpy_PST = Val(Mid$(buf, 12, 11))     'ストラット部材の複写元のデータのNo

            Call Copy_PSTData() 'PSTの複写処理

        Catch ex As Exception
            Return 1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Opens the named file and hands it to the stream overload. Returns 0 at once when PST_FLG is
    ''' 0 and 1 when the reader reports failure. An exception raised while opening the file lands in
    ''' the empty Catch, and the method then returns 0.
    ''' </summary>
    Function OpenFileAs_KuiPST(ByVal OpenFileName As String) As Object

        If PST_FLG = 0 Then
            Return 0
        End If

        Try
            ' Shift-JIS matches the encoding SaveFileAs_KuiPST writes, so the Japanese label lines
            ' decode as written.
            Using Sr As New IO.StreamReader(OpenFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                If OpenFileAs_KuiPST(Sr) <> 0 Then
                    Return 1
                End If
                Sr.Close()
            End Using

        Catch ex As Exception
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Writes KST.PST in the layout OpenFileAs_KuiPST reads. Returns 0 without touching the file
    ''' when PST_FLG is 0, when Blgdata.KuiSun.KuiHky is not 1, or when KST.PST has nothing beyond
    ''' index 0. Returns 1 if writing throws; the file, opened for overwrite, then keeps whatever
    ''' lines were already written.
    ''' </summary>
    Function SaveFileAs_KuiPST(ByVal SaveFileName As String) As Object
        Dim buf As String
        Dim N, K, k2, ii, jj As Integer

        If PST_FLG = 0 Then
            Return 0
        End If

        If Blgdata.KuiSun.KuiHky <> 1 Then
            Return 0
        End If
        If KST.PST.Length <= 1 Then
            Return 0
        End If

        Try
            Using Sw As New IO.StreamWriter(SaveFileName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                '
                For N = 1 To Blgdata.Kihon.KuiCount(0)
                    ' Every numeric field is produced by StrTool.ValToStr with width argument 11
                    ' and may be followed by a '$' label; the reader only looks at the leading
                    ' 11-character columns.
                    buf = StrTool.ValToStr(KST.PST(N).Num, "#0", 11) & "     $ストラット部材設置数"
                    Sw.WriteLine(buf)
                    For K = 1 To KST.PST(N).Num

                        ' Label line the reader skips; K is appended so the file shows which strut
                        ' follows.
                        buf = "$ストラット部材" & K
                        Sw.WriteLine(buf)

                        buf = StrTool.ValToStr(KST.PST(N).Stt(K).ktlog, "0", 11) & "     $カタログ値　0：しない　1：する"
                        Sw.WriteLine(buf)
                        '
                        buf = "$補剛部" & K
                        Sw.WriteLine(buf)

                        For k2 = 0 To 1
                            buf = StrTool.ValToStr(KST.PST(N).Stt(K).Kui_Nb(k2), "#0", 11) & StrTool.ValToStr(KST.PST(N).Stt(K).P_Hyko(k2), "#0.000", 11) & StrTool.ValToStr(KST.PST(N).Stt(K).P_KtgJ(k2), "0", 11) & "     $杭設置位置,設置標高,結合条件"
                            Sw.WriteLine(buf)
                        Next

                        buf = StrTool.ValToStr(KST.PST(N).Stt(K).Kei, "#0.0", 11) & "     $杭径"
                        Sw.WriteLine(buf)

                        buf = StrTool.ValToStr(KST.PST(N).Stt(K).Atsu, "#0.0", 11) & "     $肉厚"
                        Sw.WriteLine(buf)

                        ' The catalog line is rebuilt from Blgdata.Kt_Kui by matching the diameter
                        ' Kei and then the thickness Atsu. OpenFileAs_KuiPST skips it, so it is
                        ' only readable output.
                        If KST.PST(N).Stt(K).ktlog <> 0 Then
                            buf = "$鋼材諸元 - カタログ値"
                            Sw.WriteLine(buf)
                            '
                            For ii = 0 To Blgdata.Kt_Kui.Length - 1
                                If Blgdata.Kt_Kui(ii).Kuikei = KST.PST(N).Stt(K).Kei Then
                                    Exit For
                                End If
                            Next
                            '
                            For jj = 0 To Blgdata.Kt_Kui(ii).Ns - 1
                                If Blgdata.Kt_Kui(ii).Atsu(jj) = KST.PST(N).Stt(K).Atsu Then
                                    Exit For
                                End If
                            Next

                            buf = StrTool.ValToStr(Blgdata.Kt_Kui(ii).a(jj), "#0.0", 11) & StrTool.ValToStr(Blgdata.Kt_Kui(ii).Im(jj), "#0.0", 11) _
                                    & StrTool.ValToStr(Blgdata.Kt_Kui(ii).z(jj), "#0.0", 11) & StrTool.ValToStr(Blgdata.Kt_Kui(ii).r(jj), "#0.0", 11) _
                                    & "     $カタログ値"
                            Sw.WriteLine(buf)
                        End If
                        buf = StrTool.ValToStr(KST.PST(N).Stt(K).Kzi, "0", 11) & "     $鋼材種類"
                        Sw.WriteLine(buf)

                        '
                        '鞘管部のデータ
                        '
                        For jj = 0 To 1
                            buf = "$鞘管部" & K & "-" & (jj + 1)
                            Sw.WriteLine(buf)

                            buf = StrTool.ValToStr(KST.PST(N).Stt(K).Sykn(jj).FLG, "0", 11) & "     $鞘管の有無　0:なし  1:あり"
                            Sw.WriteLine(buf)

                            For ii = 0 To 1
                                buf = StrTool.ValToStr(KST.PST(N).Stt(K).Sykn(jj).P_Hyko(ii), "#0.000", 11) & "     $鞘管部　設置標高"
                                Sw.WriteLine(buf)
                            Next

                            buf = StrTool.ValToStr(KST.PST(N).Stt(K).Sykn(jj).Kei, "#0.0", 11) & "     $外径"
                            Sw.WriteLine(buf)

                            buf = StrTool.ValToStr(KST.PST(N).Stt(K).Sykn(jj).Atsu, "#0.0", 11) & "     $肉厚"
                            Sw.WriteLine(buf)

                            buf = StrTool.ValToStr(KST.PST(N).Stt(K).Sykn(jj).Juten, "0", 11) & "     $充填材の有無"
                            Sw.WriteLine(buf)
                        Next

                        '
                        '鋼材のヤング係数・単位体積重量
                        '
                        buf = "$ヤング係数・単位体積重量" & K
                        Sw.WriteLine(buf)
                        For k2 = 0 To 2
                            buf = StrTool.ValToStr(KST.PST(N).Stt(K).E(k2), "#0.000", 11) & StrTool.ValToStr(KST.PST(N).Stt(K).W(k2), "#0.000", 11)
                            Sw.WriteLine(buf)
                        Next

                        '
                        'データの保存
                        '腐食
                        buf = "$腐食" & K
                        Sw.WriteLine(buf)

                        buf = StrTool.ValToStr(KST.PST(N).Stt(K).Fsk.Np, "#0", 11) & "     $腐食作用数"
                        Sw.WriteLine(buf)

                        ' Np lines of corrosion data; the count line above tells the reader how
                        ' many to consume.
                        For jj = 0 To KST.PST(N).Stt(K).Fsk.Np - 1
                            buf = StrTool.ValToStr(KST.PST(N).Stt(K).Fsk.LvHe(jj), "#0.000", 11) & StrTool.ValToStr(KST.PST(N).Stt(K).Fsk.DVal(jj), "#0.000", 11) _
                                & StrTool.ValToStr(KST.PST(N).Stt(K).Fsk.Bosk(jj), "0", 11) & StrTool.ValToStr(KST.PST(N).Stt(K).Fsk.LvSW(jj), "0", 11)
                            Sw.WriteLine(buf)
                        Next
                    Next
                Next

                '
                '複写スイッチ

                buf = StrTool.ValToStr(KST.sw_cpy_PST, "0", 11) & StrTool.ValToStr(KST.Nm_cpy_PST, "0", 11)

                ' Copy switch and source number as two 11-character columns, the last line of the
                ' file.
                Sw.WriteLine(buf)

                Call Copy_PSTData() 'PSTの複写処理

            End Using
        Catch ex As Exception
            Return 1
        End Try
        Return 0

    End Function

    ''' <summary>
    ''' Runs the strut check for each case k in 0..1 whose Blgdata.Kihon.sw_Hr_Cal(2 + k) is nonzero
    ''' and returns 1 at the first failure. The pile index passed on is Nm_cpy_Kui(0) + 1 when
    ''' sw_cpy_Kui(0) is 0, else HoT(k) + 1; for example HoT(1) = 2 gives Pile(3).
    ''' </summary>
    Function Chk_Data_PST() As Integer
        Dim k, ExNo As Integer

        For k = 0 To 1
            If Blgdata.Kihon.sw_Hr_Cal(2 + k) <> 0 Then

                If Blgdata.sw_cpy_Kui(0) = 0 Then
                    ExNo = Blgdata.Nm_cpy_Kui(0) + 1    '複写対象の杭No
                Else
                    ExNo = Blgdata.Kihon.HoT(k) + 1     '同じ杭
                End If

                If Chk_Data_PST(ExNo) <> 0 Then
                    Return 1
                End If

            End If
        Next
        Return 0    'エラーなし
    End Function

    ''' <summary>
    ''' Checks the struts of KST.PST(1), since i0 is fixed at 1, against the geometry of Pile(n); n
    ''' is used only to pick the pile rows for tilt. Returns 0 when PST_FLG is 0, when there are no
    ''' struts or when every check passes. On the first failure it fills ErNumber and the ErMsg*
    ''' strings, and on most paths the SER(1) fields, then returns 1.
    ''' </summary>
    Function Chk_Data_PST(ByVal n As Integer) As Integer

        Dim i, j As Integer

        ' XSKT(0..5) hold three points per strut end and XSKT(6..9) the points computed for the
        ' clearance test; XSYKN(j, 0..5) hold six points describing the sleeve at end j.
        Dim XSKT(10), YSKT(10) As Double,
            XSYKN(1, 10), YSYKN(1, 10) As Double

        Dim j0(1) As Integer,
            sw_Syk(1) As Integer

        Dim Ag1, Ag2, DKsy, Ksi As Double,
            Xs, Ys, HKsi, wKmax, HKmin As Double,
            dx, Thea As Double
        Dim Sykdl(1) As Double

        Dim SttNum, i0, i1, j2, SNb, SNb1 As Integer
        Dim hk, hs, Pkj, Pj As Double
        ' Error numbers below are offsets from this base, e.g. 57 + 5 = 62 for ends on the same
        ' pile.
        Dim EmNo As Integer = 5

        If PST_FLG = 0 Then
            Return 0
        End If

        i0 = 1
        If KST.PST(i0).Num = 0 Then
            Return 0
        End If

        SttNum = KST.PST(i0).Num

        ' First pass checks input consistency only, before any geometry is computed.
        For i = 1 To SttNum
            If KST.PST(i0).Stt(i).Kui_Nb(0) = KST.PST(i0).Stt(i).Kui_Nb(1) Then

                ErrIndex = 0
                ErNumber = 57 + EmNo
                ErMsgMoji = "補剛材の設置位置が同じ杭になっています"
                ErMsgMjDt = "　　補剛部材" & i
                ErMsgTitl = "入力エラー"
                ErMsgPath = HlpPathE & "#page=" & ErNumber.ToString()
                ' The grid highlight uses row i - 1, while SER(1).Er_Row records the strut number
                ' i.
                Call FER.Egd.Get_Highlight_Grid_Error("ST部", "XXX", i - 1, 0, 0)
                Call FER.Egd.HighlightGridErrorBackColor("ST部")
                Call SER(1).Get_Dictionary_Event_Custom_Flg(1)
                SER(1).Er_Col = 1
                SER(1).Er_Row = i
                SER(1).Er_Flg = 50
                Call Set_Er_fg(3, "ストラット部")
                Return 1
            End If
            '
            For j = 0 To 1
                ' An active sleeve needs its upper elevation strictly above its lower one; equal
                ' values such as 2.0 and 2.0 fail.
                If KST.PST(i0).Stt(i).Sykn(j).FLG <> 0 Then
                    If KST.PST(i0).Stt(i).Sykn(j).P_Hyko(0) <= KST.PST(i0).Stt(i).Sykn(j).P_Hyko(1) Then

                        ErrIndex = 0
                        ErNumber = 58 + EmNo
                        ErMsgMoji = "鞘管部の標高の入力が正しくありません"
                        ErMsgMjDt = "　　補剛部材" & i
                        ErMsgTitl = "入力エラー"
                        ErMsgPath = HlpPathE & "#page=" & ErNumber.ToString()
                        Call FER.Egd.Get_Highlight_Grid_Error("ST部", "XXX", i - 1, 0, 0)
                        Call FER.Egd.HighlightGridErrorBackColor("ST部")
                        Call SER(1).Get_Dictionary_Event_Custom_Flg(1)
                        SER(1).Er_Col = 1
                        SER(1).Er_Row = i
                        SER(1).Er_Flg = 4
                        Call Set_Er_fg(3, "ストラット部")
                        Return 1
                    End If
                End If
            Next
        Next

        ' Second pass builds points in the vertical section for both ends and for any sleeve
        ' there, then tests the end clearances.
        For i = 1 To SttNum
            '杭径
            hk = KST.PST(i0).Stt(i).Kei / 1000.0 / 2.0
            '軸方向の補剛部の2杭を特定
            If KST.PST(i0).Stt(i).Kui_Nb(0) < KST.PST(i0).Stt(i).Kui_Nb(1) Then
                ' j = 0 always handles the end with the smaller pile number, so XSKT(0..2) belong
                ' to that end and XSKT(3..5) to the other; equal numbers were already rejected in
                ' the first pass.
                j0(0) = 0   '小さい方
                j0(1) = 1
            Else
                j0(0) = 1   '大きい方
                j0(1) = 0
            End If

            For j = 0 To 1
                '
                dx = 0.0
                ' When S_Syurui is 1 and KuiTob is 0, dx becomes (Jobu_Up - Jobu_Dw)/2; e.g.
                ' Jobu_Up 5.0 and Jobu_Dw 3.0 give 4.0 - 3.0 = 1.0. Otherwise dx stays 0.
                If Blgdata.Kihon.S_Syurui = 1 Then
                    If Blgdata.KuiSun.KuiTob = 0 Then
                        '頭部高さ
                        dx = (Blgdata.Kihon.Jobu_Up + Blgdata.Kihon.Jobu_Dw) / 2.0
                        '地表面から上端に変換
                        dx = dx - Blgdata.Kihon.Jobu_Dw
                    Else
                        dx = 0.0
                    End If
                End If

                ' 杭No
                SNb = KST.PST(i0).Stt(i).Kui_Nb(j0(j)) + 1
                'ストラットとして傾斜角を計算
                Ksi = dx / Math.Cos(Pile(n).KRow(SNb).Kui.Keisya * 3.14159265358979 / 180)
                '中詰め鋼材の損抜きオフセット
                DKsy = Pile(n).KRow(SNb).Kui.Kuikei / 1000.0 / 2.0
                ' Thea is the pile's downward direction: 270 degrees plus the tilt Keisya, in
                ' radians. With tilt 0, Cos(Thea) = 0 and Sin(Thea) = -1, so a step along Thea
                ' moves straight down.
                Thea = 270.0 + Pile(n).KRow(SNb).Kui.Keisya
                Thea = Thea * 3.14159265358979 / 180
                ' 杭位置
                Ag1 = Y_Pos(SNb) - Ksi * Math.Cos(Thea - 3.14159265358979)
                ' dx is cleared here, so Xs equals Jobu_Dw in both branches below.
                dx = 0.0
                If Blgdata.Kihon.S_Syurui = 1 Then
                    Xs = Blgdata.Kihon.Jobu_Dw + dx
                Else
                    Xs = Blgdata.Kihon.Jobu_Dw
                End If
                ' 先端 オフセットアングル
                Ag2 = Ksi * Math.Cos(Thea - 270.0 * 3.14159265358979 / 180)
                ' 杭位置の角度
                HKsi = (Blgdata.Kihon.Jobu_Dw - KST.PST(i0).Stt(i).P_Hyko(j0(j))) / Math.Cos(Pile(n).KRow(SNb).Kui.Keisya * 3.14159265358979 / 180)

                '【ひずみ位置】
                '腹板中心
                XSKT(0 + 3 * j) = Ag1 + (HKsi + 0.0) * Math.Cos(Thea)
                ' Points lie at distance HKsi = (Jobu_Dw - elevation)/cos(tilt) along Thea from
                ' (Ag1, Xs). With tilt 0, Jobu_Dw 3.0, elevation 1.0 and Kei 600, HKsi = 2.0 and
                ' the centre Y is 1.0, the front Y 1.3 and the back Y 0.7, so index 1 is the upper
                ' face and index 2 the lower.
                YSKT(0 + 3 * j) = Xs + (HKsi + 0.0) * Math.Sin(Thea)
                '腹板前面
                XSKT(1 + 3 * j) = Ag1 + (HKsi - hk) * Math.Cos(Thea)
                YSKT(1 + 3 * j) = Xs + (HKsi - hk) * Math.Sin(Thea)
                '腹板後面
                XSKT(2 + 3 * j) = Ag1 + (HKsi + hk) * Math.Cos(Thea)
                YSKT(2 + 3 * j) = Xs + (HKsi + hk) * Math.Sin(Thea)
                '
                sw_Syk(j) = 0
                ' The end uses its own sleeve when FLG is set: point 0 at the upper elevation,
                ' point 3 at the lower, and points 1, 2, 4 and 5 from CalTool.funCal_vrt with
                ' offsets -wKmax and +wKmax, where wKmax is the sleeve's outer radius in metres.
                If KST.PST(i0).Stt(i).Sykn(j0(j)).FLG <> 0 Then
                    sw_Syk(j) = 1

                    HKsi = (Blgdata.Kihon.Jobu_Dw - KST.PST(i0).Stt(i).Sykn(j0(j)).P_Hyko(0)) / Math.Cos(Pile(n).KRow(SNb).Kui.Keisya * 3.14159265358979 / 180)
                    hs = (Blgdata.Kihon.Jobu_Dw - KST.PST(i0).Stt(i).Sykn(j0(j)).P_Hyko(1)) / Math.Cos(Pile(n).KRow(SNb).Kui.Keisya * 3.14159265358979 / 180)

                    XSYKN(j, 0) = Ag1 + (HKsi + 0.0) * Math.Cos(Thea)
                    YSYKN(j, 0) = Xs + (HKsi + 0.0) * Math.Sin(Thea)

                    wKmax = KST.PST(i0).Stt(i).Sykn(j0(j)).Kei / 1000.0 / 2.0
                    ' Sykdl is the sleeve's outer diameter in metres (Kei is in millimetres) and
                    ' serves as Ds in the Ds/4 limit.
                    Sykdl(j) = wKmax * 2.0

                    ' funCal_vrt fills points 1 and 2 through its last two arguments; its return
                    ' value only overwrites dx.
                    dx = CalTool.funCal_vrt(Ag1, Xs + Ag2, XSYKN(j, 0), YSYKN(j, 0), -wKmax, XSYKN(j, 1), YSYKN(j, 1))
                    dx = CalTool.funCal_vrt(Ag1, Xs + Ag2, XSYKN(j, 0), YSYKN(j, 0), +wKmax, XSYKN(j, 2), YSYKN(j, 2))

                    XSYKN(j, 3) = Ag1 + (hs + 0.0) * Math.Cos(Thea)
                    YSYKN(j, 3) = Xs + (hs + 0.0) * Math.Sin(Thea)

                    dx = CalTool.funCal_vrt(Ag1, Xs + Ag2, XSYKN(j, 3), YSYKN(j, 3), -wKmax, XSYKN(j, 4), YSYKN(j, 4))
                    dx = CalTool.funCal_vrt(Ag1, Xs + Ag2, XSYKN(j, 3), YSYKN(j, 3), +wKmax, XSYKN(j, 5), YSYKN(j, 5))

                Else
                    ' Without its own sleeve, the end borrows the sleeve of another strut i1 on
                    ' the same pile whose range strictly contains this end's elevation (upper >
                    ' elevation > lower). The first match is used and both loops stop.
                    For i1 = 1 To SttNum
                        If i <> i1 Then
                            For j2 = 0 To 1
                                SNb1 = KST.PST(i0).Stt(i1).Kui_Nb(j2) + 1
                                If SNb = SNb1 Then
                                    If KST.PST(i0).Stt(i1).Sykn(j2).FLG <> 0 Then
                                        If KST.PST(i0).Stt(i1).Sykn(j2).P_Hyko(0) > KST.PST(i0).Stt(i).P_Hyko(j0(j)) And
                                           KST.PST(i0).Stt(i).P_Hyko(j0(j)) > KST.PST(i0).Stt(i1).Sykn(j2).P_Hyko(1) Then

                                            sw_Syk(j) = 1
                                            ' Here hs is the upper sleeve end and HKsi the lower,
                                            ' the reverse of the own-sleeve branch, but point 0 is
                                            ' still the upper end and point 3 the lower.
                                            hs = (Blgdata.Kihon.Jobu_Dw - KST.PST(i0).Stt(i1).Sykn(j2).P_Hyko(0)) / Math.Cos(Pile(n).KRow(SNb).Kui.Keisya * 3.14159265358979 / 180)
                                            HKsi = (Blgdata.Kihon.Jobu_Dw - KST.PST(i0).Stt(i1).Sykn(j2).P_Hyko(1)) / Math.Cos(Pile(n).KRow(SNb).Kui.Keisya * 3.14159265358979 / 180)

                                            XSYKN(j, 0) = Ag1 + (hs + 0.0) * Math.Cos(Thea)
                                            YSYKN(j, 0) = Xs + (hs + 0.0) * Math.Sin(Thea)
                                            wKmax = KST.PST(i0).Stt(i1).Sykn(j2).Kei / 1000.0 / 2.0
                                            Sykdl(j) = wKmax * 2.0

                                            dx = CalTool.funCal_vrt(Ag1, Xs + Ag2, XSYKN(j, 0), YSYKN(j, 0), -wKmax, XSYKN(j, 1), YSYKN(j, 1))
                                            dx = CalTool.funCal_vrt(Ag1, Xs + Ag2, XSYKN(j, 0), YSYKN(j, 0), +wKmax, XSYKN(j, 2), YSYKN(j, 2))

                                            XSYKN(j, 3) = Ag1 + (HKsi + 0.0) * Math.Cos(Thea)
                                            YSYKN(j, 3) = Xs + (HKsi + 0.0) * Math.Sin(Thea)

                                            dx = CalTool.funCal_vrt(Ag1, Xs + Ag2, XSYKN(j, 3), YSYKN(j, 3), -wKmax, XSYKN(j, 4), YSYKN(j, 4))
                                            dx = CalTool.funCal_vrt(Ag1, Xs + Ag2, XSYKN(j, 3), YSYKN(j, 3), +wKmax, XSYKN(j, 5), YSYKN(j, 5))
                                            Exit For
                                        End If
                                    End If
                                End If
                            Next
                            ' Stops scanning the other struts once a sleeve has been taken for
                            ' this end.
                            If sw_Syk(j) <> 0 Then
                                Exit For
                            End If
                        End If
                    Next

                End If

            Next

            'データのチェック　上限側
            '     --5--<--2--<--0--
            '             ｜\
            '             1 4
            '             ↓ ↓
            '             3  3
            'オフセットの合計 1に対する4と3に対する5の値がその合計の２倍とする
            For j = 0 To 1
                ' For each sleeved end, CalTool.funCal_ktn gives XSKT(6+2j) from the strut's
                ' upper-face line (points 1 and 4) and XSKT(7+2j) from its lower-face line (points
                ' 2 and 5), each against a sleeve side line. End 0 uses sleeve points 2 and 5 (the
                ' +wKmax side), end 1 points 1 and 4 (the -wKmax side).
                If sw_Syk(j) <> 0 Then

                    Call CalTool.funCal_ktn(XSKT(1), YSKT(1), XSKT(4), YSKT(4), XSYKN(j, 2 - j), YSYKN(j, 2 - j), XSYKN(j, 5 - j), YSYKN(j, 5 - j), XSKT(6 + 2 * j), YSKT(6 + 2 * j))
                    Call CalTool.funCal_ktn(XSKT(2), YSKT(2), XSKT(5), YSKT(5), XSYKN(j, 2 - j), YSYKN(j, 2 - j), XSYKN(j, 5 - j), YSYKN(j, 5 - j), XSKT(7 + 2 * j), YSKT(7 + 2 * j))

                    ' The sleeve's upper side point must lie above the upper-face point, or there
                    ' is no clearance. Er_Flg encodes the end as (j0(j)+1)*10, so strut end 1
                    ' gives 20.
                    If YSYKN(j, 2 - j) <= YSKT(6 + 2 * j) Then
                        ErrIndex = 0
                        ErNumber = 59 + EmNo
                        ErMsgMoji = "鞘管部の上限位置での端空き長がありません"
                        ErMsgMjDt = "補剛部材" & i
                        ErMsgTitl = "設定エラー"
                        ErMsgPath = HlpPathE & "#page=" & ErNumber.ToString()
                        Call FER.Egd.Get_Highlight_Grid_Error("ST部", "XXX", i - 1, 0, 0)
                        Call FER.Egd.HighlightGridErrorBackColor("ST部")
                        Call SER(1).Get_Dictionary_Event_Custom_Flg(1)
                        SER(1).Er_Col = PSTNum(0)
                        SER(1).Er_Row = i
                        SER(1).Er_Flg = (j0(j) + 1) * 10 + 0
                        Call Set_Er_fg(3, "ストラット部")
                        frmMain.MenuItem_Dsp_Moshiki.Checked = True
                        Return 1
                    End If

                    ' The sleeve's lower side point must lie below the lower-face point. This
                    ' branch sets only the message fields, with a help path from HlpPathM, and
                    ' returns without grid highlighting or SER(1) fields.
                    If YSYKN(j, 5 - j) >= YSKT(7 + 2 * j) Then
                        ErrIndex = 0
                        ErNumber = 59 + EmNo
                        ErMsgMoji = "鞘管部の下限位置での端空き長がありません"
                        ErMsgMjDt = "　　補剛部材" & i
                        ErMsgTitl = "設定エラー"
                        ErMsgPath = HlpPathM & "#page=" & (ErPg_St_No + 16)
                        Return 1
                    End If

                    ' Clearances are straight-line distances from each sleeve end point to the
                    ' matching computed point.
                    HKsi = Math.Sqrt((XSKT(6 + 2 * j) - XSYKN(j, 2 - j)) ^ 2 + (YSKT(6 + 2 * j) - YSYKN(j, 2 - j)) ^ 2)
                    hs = Math.Sqrt((XSKT(7 + 2 * j) - XSYKN(j, 5 - j)) ^ 2 + (YSKT(7 + 2 * j) - YSYKN(j, 5 - j)) ^ 2)

                    ' A clearance must reach both Ds/4 and 0.305 m. A 0.8 m sleeve gives Ds/4 =
                    ' 0.2, so 0.305 governs; a 1.6 m sleeve gives 0.4, which governs. An upper
                    ' failure flags Er_Flg (j0(j)+1)*10 + 1.
                    If HKsi < Sykdl(j) / 4.0 Or HKsi < 0.305 Then
                        ErrIndex = 0
                        ErNumber = 60 + EmNo
                        ErMsgMoji = "鞘管部の上限位置での端空き長が適切ではありません"
                        ErMsgMjDt = "補剛部材" & i & Chr(13) &
                                            "端空き長 =" & Format(HKsi, "##0.000") & " m" & Chr(13) &
                                            "Ds/4 =" & Format(Sykdl(j) / 4.0, "##0.000") & " m"
                        ErMsgTitl = "設定エラー"
                        ErMsgPath = HlpPathE & "#page=" & ErNumber.ToString()
                        Call FER.Egd.Get_Highlight_Grid_Error("ST部", "XXX", i - 1, 0, 0)
                        Call FER.Egd.HighlightGridErrorBackColor("ST部")
                        Call SER(1).Get_Dictionary_Event_Custom_Flg(1)
                        SER(1).Er_Col = PSTNum(0)
                        SER(1).Er_Row = i
                        SER(1).Er_Flg = (j0(j) + 1) * 10 + 1
                        Call Set_Er_fg(3, "ストラット部")
                        frmMain.MenuItem_Dsp_Moshiki.Checked = True
                        Return 1
                    End If
                    ' The lower end uses the same limits but flags Er_Flg (j0(j)+1)*10 + 0, the
                    ' same code as a missing upper clearance.
                    If hs < Sykdl(j) / 4.0 Or hs < 0.305 Then
                        ErrIndex = 0
                        ErNumber = 60 + EmNo
                        ErMsgMoji = "鞘管部の下限位置での端空き長が適切ではありません"
                        ErMsgMjDt = "補剛部材" & i & Chr(13) &
                                            "端空き長 =" & Format(hs, "##0.000") & " m" & Chr(13) &
                                            "Ds/4 =" & Format(Sykdl(j) / 4.0, "##0.000") & " m"
                        ErMsgTitl = "設定エラー"
                        ErMsgPath = HlpPathE & "#page=" & ErNumber.ToString()
                        Call FER.Egd.Get_Highlight_Grid_Error("ST部", "XXX", i - 1, 0, 0)
                        Call FER.Egd.HighlightGridErrorBackColor("ST部")
                        Call SER(1).Get_Dictionary_Event_Custom_Flg(1)
                        SER(1).Er_Col = PSTNum(0)
                        SER(1).Er_Row = i
                        SER(1).Er_Flg = (j0(j) + 1) * 10 + 0
                        Call Set_Er_fg(3, "ストラット部")
                        frmMain.MenuItem_Dsp_Moshiki.Checked = True
                        Return 1
                    End If
                End If

            Next

        Next

        Return 0
    End Function

    ''' <summary>
    ''' Sets PST_FLG from the first line of the file SW_PST_FLG in RCJ_PATH, converted with Val; if
    ''' the file is missing or cannot be read, PST_FLG becomes 0. Always returns 0.
    ''' </summary>
    Function Read_PST_FLG() As Integer

        ' Changes the process's current drive and directory to RCJ_PATH so the relative file name
        ' below resolves there; the change stays in effect after the call.
        ChDrive(RCJ_PATH)
        ChDir(RCJ_PATH)

        Try
            Using Sr As New IO.StreamReader("SW_PST_FLG", System.Text.Encoding.GetEncoding("Shift-JIS"))
                PST_FLG = Val(Sr.ReadLine)
            End Using
        Catch ex As Exception
            PST_FLG = 0
        End Try

        Return 0
    End Function

End Module
