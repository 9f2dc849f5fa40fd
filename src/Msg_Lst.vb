' Builds context help for an input screen: file URLs with page anchors into PDF manuals, plus
' one-line Japanese hint strings picked by three integers. Set_HelpName fills the shared HlpNm
' table and the three HlpPath values, so it must run before anything reads them. Disp_Msg uses its
' first argument to pick one of eight private Dsp_Msg_* functions. That function then uses sw to
' choose a group and Index to choose a message within it, and returns an empty string when nothing
' matches. Two module-level values outside the arguments also change the wording: sw_Gnk, and
' Blgdata.Kihon.S_Sekkei.
Imports System.IO
Imports System.Text
Module Msg_Lst
    ''' <summary>
    ''' File URLs of three PDF manuals, set on each Set_HelpName call; only HlpPathM is combined
    ''' into the HlpNm entries, while the other two are assigned alongside it.
    ''' </summary>
    Public HlpPathM, HlpPathN, HlpPathE As String
    ''' <summary>
    ''' Page-anchored help URLs, sized 13 by 5 (indices 0 to 12, 0 to 4) by the ReDim in
    ''' Set_HelpName; slots that procedure never assigns stay Nothing, so a caller reading e.g.
    ''' HlpNm(5, 1) gets Nothing, not a URL.
    ''' </summary>
    Public HlpNm(,) As String
    Public HlpEXE As String
    ''' <summary>
    ''' Read only by Dsp_Msg_Khn for sw 0, Index 19: 0 selects the allowable-stress wording and any
    ''' other value, including negatives, selects the yield-stress wording.
    ''' </summary>
    Public sw_Gnk As Integer


    ''' <summary>
    ''' ファイルに関連付けされているアプリケーションを取得する
    ''' </summary>
    ''' <param name="fileName">対象のファイル名</param>
    ''' <returns>取得できた時は実行ファイル名、取得できなかった時はstring.Empty</returns>
    Public Function FindExecutableFile(ByVal fileName As String) As String
        ' Fixed 255-character buffer that FindExecutable fills with the associated program's path.
        Dim sb As New StringBuilder(255)
        ' The shell API reports success with a value above 32, so 32 or less means no association
        ' or an error, and the caller receives String.Empty rather than Nothing.
        If FindExecutable(fileName, Nothing, sb) <= 32 Then
            Return String.Empty
        End If

        ' Only the buffer contents up to its terminating null are returned.
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Rebuilds the help URLs from the current Rcj_Path; the ReDim drops any earlier HlpNm
    ''' contents, so calling again after Rcj_Path changes gives a fresh table rather than a mix of
    ''' old and new entries.
    ''' </summary>
    Public Sub Set_HelpName()
        ReDim HlpNm(12, 4)
        If (PST_FLG = 0) Then
            HlpPathM = New Uri(Path.Combine(Rcj_Path, "操作説明.pdf")).AbsoluteUri
        Else
            HlpPathM = New Uri(Path.Combine(Rcj_Path, "操作説明.pdf")).AbsoluteUri
        End If
        HlpPathN = New Uri(Path.Combine(Rcj_Path, "商品概説.pdf")).AbsoluteUri
        HlpPathE = New Uri(Path.Combine(Rcj_Path, "エラーメッセージ_説明.pdf")).AbsoluteUri
        ' Each base is the file URL of the combined path, and every HlpNm entry below adds its
        ' "#page=" fragment to it. Uri writes spaces (and the Japanese names) in %-form, so a
        ' Rcj_Path of "C:\Program Files\X" gives "file:///C:/Program%20Files/X/%E6%93%8D...pdf".

        ErPg_St_No = 93
        ' ErPg_St_No, ErPg_Ed_No and CtPg_St_No are module-level integers assigned here on every
        ' call; nothing else in this module reads them.
        ErPg_Ed_No = 107
        CtPg_St_No = 112

        ' The first index picks a row and the second a column inside it; every entry is HlpPathM
        ' plus a "#page=N" fragment, which PDF viewers that honour open parameters use as the
        ' starting page.
        Dim i As Integer
        i = 0
        ' Worked example: with HlpPathM ending in ".../%E6%93%8D...pdf", row 0 column 0 becomes
        ' that same URL followed by "#page=25", so the manual opens at page 25.
        HlpNm(i, 0) = HlpPathM & "#page=25"
        HlpNm(i, 1) = HlpPathM & "#page=27"
        HlpNm(i, 2) = HlpPathM & "#page=28"
        i = 1
        HlpNm(i, 0) = HlpPathM & "#page=30"
        HlpNm(i, 1) = HlpPathM & "#page=34"
        HlpNm(i, 2) = HlpPathM & "#page=36"
        i = 2
        HlpNm(i, 0) = HlpPathM & "#page=42"
        HlpNm(i, 1) = HlpPathM & "#page=45"
        HlpNm(i, 2) = HlpPathM & "#page=48"
        i = 3
        ' Row 3 fills all five columns, but columns 1 to 4 all point to page 53, so different
        ' column indices can open the same page.
        HlpNm(i, 0) = HlpPathM & "#page=50"
        HlpNm(i, 1) = HlpPathM & "#page=53"
        HlpNm(i, 2) = HlpPathM & "#page=53"
        HlpNm(i, 3) = HlpPathM & "#page=53"
        HlpNm(i, 4) = HlpPathM & "#page=53"
        i = 4
        ' Row 4 points to pages 38 and 41, which fall between rows 1 and 2, so page numbers do not
        ' rise with the row index and nothing can rely on that order.
        HlpNm(i, 0) = HlpPathM & "#page=38"
        HlpNm(i, 1) = HlpPathM & "#page=41"
        i = 5
        ' Rows 5, 7, 10 and 12 assign only column 0; their columns 1 to 4 keep the Nothing left by
        ' the ReDim.
        HlpNm(i, 0) = HlpPathM & "#page=56"
        i = 6
        ' Row 6 jumps from page 59 in column 0 to page 70 in columns 1 to 4, while row 7 points
        ' back to page 68.
        HlpNm(i, 0) = HlpPathM & "#page=59"
        HlpNm(i, 1) = HlpPathM & "#page=70"
        HlpNm(i, 2) = HlpPathM & "#page=70"
        HlpNm(i, 3) = HlpPathM & "#page=70"
        HlpNm(i, 4) = HlpPathM & "#page=70"
        i = 7
        HlpNm(i, 0) = HlpPathM & "#page=68"
        i = 8
        HlpNm(i, 0) = HlpPathM & "#page=74"
        HlpNm(i, 1) = HlpPathM & "#page=76"
        HlpNm(i, 2) = HlpPathM & "#page=81"
        i = 9
        HlpNm(i, 0) = HlpPathM & "#page=72"
        HlpNm(i, 1) = HlpPathM & "#page=73"
        HlpNm(i, 2) = HlpPathM & "#page=73"
        HlpNm(i, 3) = HlpPathM & "#page=73"
        HlpNm(i, 4) = HlpPathM & "#page=73"
        i = 10
        HlpNm(i, 0) = HlpPathM & "#page=82"
        i = 11
        HlpNm(i, 0) = HlpPathM & "#page=84"
        HlpNm(i, 1) = HlpPathM & "#page=85"
        HlpNm(i, 2) = HlpPathM & "#page=86"
        ' Within row 11, column 3 gives page 91 and column 4 gives page 88, so even columns in one
        ' row are not in page order.
        HlpNm(i, 3) = HlpPathM & "#page=91"
        HlpNm(i, 4) = HlpPathM & "#page=88"
        i = 12
        ' Row 12 is the last row the ReDim allows; adding a row 13 would need the first bound of
        ' the ReDim raised, or the assignment throws IndexOutOfRangeException.
        HlpNm(i, 0) = HlpPathM & "#page=18"
    End Sub

    ''' <summary>
    ''' Sends the call to one message function based on TabIndex and passes sw and Index through
    ''' unchanged; TabIndex 4, 7 and any value outside 0 to 9 have no case and return the empty
    ''' string set on the next line.
    ''' </summary>
    Public Function Disp_Msg(ByVal TabIndex As Integer, ByVal sw As Integer, ByVal Index As Integer) As String
        ' Starting from "" means every unmatched path returns an empty string rather than Nothing;
        ' e.g. Disp_Msg(9, 0, 47) goes to Dsp_Msg_Gnk and returns the service-life message.
        Disp_Msg = ""
        Select Case TabIndex
            Case 0
                Disp_Msg = Dsp_Msg_Khn(sw, Index)
            Case 1
                Disp_Msg = Dsp_Msg_Kui(sw, Index)
            Case 2
                Disp_Msg = Dsp_Msg_Jbk(sw, Index)
            Case 3
                Disp_Msg = Dsp_Msg_Hri(sw, Index)
            Case 5
                Disp_Msg = Dsp_Msg_Dos(sw, Index)
            Case 6
                Disp_Msg = Dsp_Msg_Gyk(sw, Index)
            Case 8
                Disp_Msg = Dsp_Msg_Cal(sw, Index)
            Case 9
                Disp_Msg = Dsp_Msg_Gnk(sw, Index)
        End Select
    End Function

    ''' <summary>
    ''' Groups are keyed by sw 0 to 4; any other sw, and any Index without a case, returns "".
    ''' </summary>
    Private Function Dsp_Msg_Khn(ByVal sw As Integer, ByVal Index As Integer) As String
        Dsp_Msg_Khn = ""
        Select Case sw
            Case 0
                Select Case Index
                    Case 0
                        Dsp_Msg_Khn = "業務名称を入力します(半角60文字まで)"
                    Case 1
                        Dsp_Msg_Khn = "上部工の延長を入力します"
                    Case 2
                        Dsp_Msg_Khn = "上部工の幅を入力します"
                    Case 3
                        Dsp_Msg_Khn = "上部工天端高を入力します"
                    Case 4
                        Dsp_Msg_Khn = "上部工下端高を入力します"
                    Case 5
                        Dsp_Msg_Khn = "渡版幅を入力します（0.0 の場合、渡版はありません）"
                    ' Range cases cover every index from 6 to 9, so Index 7 returns the
                    ' ground-surface message; Index 12 has no case under sw 0 and returns "".
                    Case 6 To 9
                        Dsp_Msg_Khn = "地表面の各諸元を入力します"
                    Case 10, 11
                        Dsp_Msg_Khn = "杭の本数を入力します"
                    Case 13
                        Dsp_Msg_Khn = "設計潮位を入力します"
                    Case 14
                        Dsp_Msg_Khn = "コンクリート－設計基準強度を入力します"
                    Case 15
                        Dsp_Msg_Khn = "コンクリート－ヤング係数を入力します"
                    Case 16
                        Dsp_Msg_Khn = "鉄筋－ヤング係数を入力します"
                    Case 17
                        Dsp_Msg_Khn = "鉄筋－引張降伏強度を入力します"
                    Case 18
                        Dsp_Msg_Khn = "鉄筋－引張強度を入力します"
                    Case 19
                        ' The wording depends on module state, not only on the arguments, so the
                        ' same call can return different text after sw_Gnk changes.
                        If (sw_Gnk = 0) Then
                            Dsp_Msg_Khn = "鉄筋－許容応力度を入力します"
                        Else
                            Dsp_Msg_Khn = "鉄筋－降伏応力度を入力します"
                        End If
                End Select
            Case 1
                Select Case Index
                    Case 0, 1
                        Dsp_Msg_Khn = "設計法を指定します"
                    Case 8, 9
                        Dsp_Msg_Khn = "渡版の考え方を指定します"
                    Case 10, 11
                        Dsp_Msg_Khn = "渡版に作用する上載荷重の考え方を指定します"
                End Select
            Case 2
                Select Case Index
                    Case 1
                        Dsp_Msg_Khn = "上部工と陸地部（または渡版）との結合条件を指定します"
                    Case 2
                        Dsp_Msg_Khn = "渡版と陸地部との結合条件を指定します"
                End Select
            Case 3
                ' In group 3 the Index is not examined at all: every value returns the same
                ' message.
                Dsp_Msg_Khn = "上部工の設計項目を指定します"
            ' Group 4 reuses texts from groups 0 to 3 under different index numbers; e.g. Index 6
            ' here gives the same text as sw 0, Index 13.
            Case 4
                Select Case Index
                    Case 0
                        Dsp_Msg_Khn = "業務名称を入力します(半角60文字まで)"
                    Case 1
                        Dsp_Msg_Khn = "上部工の設計項目を指定します"
                    Case 2
                        Dsp_Msg_Khn = "設計法を指定します"
                    Case 6
                        Dsp_Msg_Khn = "設計潮位を入力します"
                    Case 7
                        Dsp_Msg_Khn = "渡版の考え方を指定します"
                    Case 8
                        Dsp_Msg_Khn = "渡版に作用する上載荷重の考え方を指定します"
                End Select
        End Select
    End Function

    ''' <summary>
    ''' Two sets of indices share texts: under sw 0, 0 and 3, 1 and 4, and 2 and 5 give the same
    ''' messages, and sw 4 gives sw 1's three texts at indices 0, 1 and 2.
    ''' </summary>
    Private Function Dsp_Msg_Kui(ByVal sw As Integer, ByVal Index As Integer) As String
        Dsp_Msg_Kui = ""
        Select Case sw
            Case 0
                Select Case Index
                    Case 0, 3
                        Dsp_Msg_Kui = "電気防食有率を入力します"
                    Case 1, 4
                        Dsp_Msg_Kui = "電気防食有効年数を入力します"
                    Case 2, 5
                        Dsp_Msg_Kui = "耐用年数を入力します"
                End Select
            Case 1
                Select Case Index
                    Case 0, 1
                        Dsp_Msg_Kui = "フレームモデルの杭頭位置の設定をします"
                    Case 2, 3
                        Dsp_Msg_Kui = "フレームモデルの杭長の設定をします"
                    Case 4, 5
                        Dsp_Msg_Kui = "杭に対する補強の有無を指定します"
                End Select
            Case 4
                Select Case Index
                    Case 0
                        Dsp_Msg_Kui = "フレームモデルの杭頭位置の設定をします"
                    Case 1
                        Dsp_Msg_Kui = "フレームモデルの杭長の設定をします"
                    Case 2
                        Dsp_Msg_Kui = "杭に対する補強の有無を指定します"
                End Select
            Case 5
                ' Only indices 4, 14, 24, 25, 34 and 35 are matched here; the pairs 24/25 and
                ' 34/35 return identical texts, and every other index returns "".
                Select Case Index
                    Case 4
                        Dsp_Msg_Kui = "選択している杭列での杭寸法データを各法線平行方向杭列の杭寸法データにコピーします"
                    Case 14
                        Dsp_Msg_Kui = "選択している杭列での補強・補修データを各法線平行方向杭列の補強・補修データにコピーします"
                    Case 24
                        Dsp_Msg_Kui = "選択している杭列での腐食データを各法線平行方向杭列の腐食データにコピーします"
                    Case 25
                        Dsp_Msg_Kui = "選択している杭列での腐食データを各法線平行方向杭列の腐食データにコピーします"
                    Case 34
                        Dsp_Msg_Kui = "現在表示している杭の腐食データを法線直角方向の杭の腐食データにコピーします"
                    Case 35
                        Dsp_Msg_Kui = "現在表示している杭の腐食データを法線直角方向の杭の腐食データにコピーします"
                End Select
            Case 6
                Select Case Index
                    Case 0
                        Dsp_Msg_Kui = "杭寸法に関する諸元を入力します（ダブルクリックで編集画面が表示されます）"
                    Case 1
                        Dsp_Msg_Kui = "鋼管杭の補強に関する諸元を入力します（ダブルクリックで編集画面が表示されます）"
                End Select
        End Select
    End Function

    ''' <summary>
    ''' Under sw 0, Index 12 has no case and returns ""; sw 2 has no group at all.
    ''' </summary>
    Private Function Dsp_Msg_Jbk(ByVal sw As Integer, ByVal Index As Integer) As String
        Dsp_Msg_Jbk = ""
        Select Case sw
            Case 0
                Select Case Index
                    Case 0
                        Dsp_Msg_Jbk = "床版自重を入力します"
                    Case 1
                        Dsp_Msg_Jbk = "舗装厚を入力します"
                    Case 2
                        Dsp_Msg_Jbk = "舗装自重を入力します"
                    Case 3 To 7
                        Dsp_Msg_Jbk = "上部工版厚（床版厚）を入力します"
                    Case 8 To 11
                        Dsp_Msg_Jbk = "渡版の各諸元を入力します"
                    Case 13
                        Dsp_Msg_Jbk = "梁の考慮による断面力の低減係数を入力します"
                    Case 14
                        Dsp_Msg_Jbk = "部分等分布荷重の算定における補正係数ηを入力します"
                End Select
            Case 1
                Select Case Index
                    Case 0 To 11
                        Dsp_Msg_Jbk = "梁の形状を指定します"
                    Case 12, 13
                        Dsp_Msg_Jbk = "床版のスパン長の計算方法を指定します"
                    Case 14, 15
                        Dsp_Msg_Jbk = "移動荷重による等分布荷重の計算方法を指定します"
                End Select
            Case 3
                Select Case Index
                    Case 0
                        Dsp_Msg_Jbk = "床版配筋の自動／手動の設定を指定します"
                    Case 1
                        Dsp_Msg_Jbk = "ハンチ1/3の考慮の有無を指定します"
                End Select
            Case 4
                Select Case Index
                    Case 3 To 5
                        Dsp_Msg_Jbk = "上部工版厚（床版厚）を入力します"
                    Case 6
                        Dsp_Msg_Jbk = "渡版の各諸元を入力します"
                    Case 10
                        Dsp_Msg_Jbk = "床版の各種諸元を指定します"
                    Case 11
                        Dsp_Msg_Jbk = "床版のスパン長の計算方法を指定します"
                    ' The cases here do not overlap, so their written order does not change which
                    ' one matches; Index 7 and 12 fall between them and return "".
                    Case 8, 9, 13 To 16
                        Dsp_Msg_Jbk = "梁の形状を指定します"
                End Select
            ' Groups 5 and 6 have empty case bodies, so they return the initial "" just as an
            ' unmatched sw would.
            Case 5
            Case 6
        End Select
    End Function

    ''' <summary>
    ''' Under sw 0 the indices follow a tens pattern: 10 to 13, 20 to 23, 30 to 33 and 40 to 43
    ''' share one text, and 14, 24, 34 and 44 share another; e.g. Index 34 returns the
    ''' slab-thickness text, and indices 4 to 9 return "".
    ''' </summary>
    Private Function Dsp_Msg_Hri(ByVal sw As Integer, ByVal Index As Integer) As String
        Dsp_Msg_Hri = ""
        Select Case sw
            Case 0
                Select Case Index
                    Case 0 To 3
                        Dsp_Msg_Hri = "設計震度を入力します"
                    Case 10 To 13, 20 To 23, 30 To 33, 40 To 43
                        Dsp_Msg_Hri = "梁－断面力の低減係数を入力します"
                    Case 14, 24, 34, 44
                        Dsp_Msg_Hri = "梁の計算に用いる床版厚を入力します"
                End Select
            Case 1
                ' Group 1 returns one text whatever the Index.
                Dsp_Msg_Hri = "梁－自重の計算方法を指定します"
            Case 2
                Select Case Index
                    Case 0 To 3
                        Dsp_Msg_Hri = "横桟橋の計算検討箇所を指定します"
                End Select
            Case 3
                Select Case Index
                    Case 0 To 3
                        Dsp_Msg_Hri = "横桟橋の計算検討箇所を指定します"
                    ' Index 50 to 53 and 60 to 63 share the reduction-coefficient text; the gaps
                    ' between these ranges return "".
                    Case 50 To 53, 60 To 63
                        Dsp_Msg_Hri = "梁－断面力における低減係数の作用を指定します"
                End Select
            Case 4
                Select Case Index
                    Case 0
                        Dsp_Msg_Hri = "横桟橋の計算検討箇所を指定します"
                    Case 1
                        Dsp_Msg_Hri = "設計震度を入力します"
                    Case 3 To 5
                        Dsp_Msg_Hri = "梁－断面力における低減係数の作用を指定します"
                End Select
        End Select
    End Function

    ''' <summary>
    ''' Only sw 0 and sw 5 have groups; the value ranges named in these texts are message text only,
    ''' and nothing here checks or applies them.
    ''' </summary>
    Private Function Dsp_Msg_Dos(ByVal sw As Integer, ByVal Index As Integer) As String
        Dsp_Msg_Dos = ""
        Select Case sw
            Case 0
                Select Case Index
                    Case 0
                        Dsp_Msg_Dos = "通常 40.0 ～ 80.0 の値を入力します"
                    Case 1
                        Dsp_Msg_Dos = "地盤反力係数の推定に用いる係数α（N値→kh値）を入力します（0.0 の場合は道路橋示方書に従う）"
                    Case 2
                        Dsp_Msg_Dos = "地盤反力係数の推定に用いる係数α（E0値→kh値）を入力します（0.0 の場合は道路橋示方書に従う）"
                End Select
            Case 5
                Select Case Index
                    Case 20
                        Dsp_Msg_Dos = "各杭の仮想地表面を自動的に計算します"
                    Case 21
                        Dsp_Msg_Dos = "現在表示している法線直角方向の各土層データを法線平行方向でコピーします"
                    Case 22
                        Dsp_Msg_Dos = "現在表示している土層データを法線直角方向でコピーします"
                End Select
        End Select
    End Function

    ''' <summary>
    ''' The cases under sw 0 do not overlap, so each index matches only one of them; e.g. Index 27
    ''' falls in 25 To 28 and returns the wind-load text, while Index 37 and above return "".
    ''' </summary>
    Private Function Dsp_Msg_Gyk(ByVal sw As Integer, ByVal Index As Integer) As String
        Dsp_Msg_Gyk = ""
        Select Case sw
            Case 0
                Select Case Index
                    Case 0, 1
                        Dsp_Msg_Gyk = "床版に作用する上載荷重を入力します"
                    Case 2, 3
                        Dsp_Msg_Gyk = "梁に作用する上載荷重を入力します"
                    Case 4
                        Dsp_Msg_Gyk = "海水の単位体積重量を入力します"
                    Case 5
                        Dsp_Msg_Gyk = "入射波高を入力します"
                    Case 6, 29, 30
                        Dsp_Msg_Gyk = "接岸力を入力します"
                    Case 7, 31, 32
                        Dsp_Msg_Gyk = "牽引力を入力します"
                    Case 8, 25 To 28, 33 To 36
                        Dsp_Msg_Gyk = "風荷重を入力します"
                    Case 9 To 24
                        Dsp_Msg_Gyk = "作用力名称を入力します"
                End Select
            Case 1
                Select Case Index
                    Case 0, 1
                        Dsp_Msg_Gyk = "揚圧力の考慮を指定します"
                    Case 2, 3
                        Dsp_Msg_Gyk = "揚圧力の計算方法を指定します"
                End Select
            ' Group 3 ignores Index and always returns the uplift text that mentions beams only.
            Case 3
                Dsp_Msg_Gyk = "揚圧力の計算方法を指定します（梁のみ）"
            Case 4
                Select Case Index
                    Case 1
                        Dsp_Msg_Gyk = "床版に作用する上載荷重を入力します"
                    Case 2
                        Dsp_Msg_Gyk = "梁に作用する上載荷重を入力します"
                    Case 3
                        Dsp_Msg_Gyk = "揚圧力の考慮を指定します"
                    Case 4
                        Dsp_Msg_Gyk = "揚圧力の計算方法を指定します"
                    ' Indices 10, 20, 30 and 40 head each tens block; the three indices after each
                    ' head (11 to 13, and so on) share the section-force text.
                    Case 10, 20, 30, 40
                        Dsp_Msg_Gyk = "作用力名称を入力します"
                    Case 11 To 13, 21 To 23, 31 To 33, 41 To 43
                        Dsp_Msg_Gyk = "梁に作用する断面力を入力します"
                End Select
        End Select
    End Function

    ''' <summary>
    ''' Under sw 0, indices 0 to 47 all return the load-factor text; 48 to 59 and anything above 84
    ''' fall in no range and return "".
    ''' </summary>
    Private Function Dsp_Msg_Cal(ByVal sw As Integer, ByVal Index As Integer) As String
        Dsp_Msg_Cal = ""
        Select Case sw
            Case 0
                Select Case Index
                    Case 0 To 47
                        Dsp_Msg_Cal = "荷重係数を入力します"
                    Case 60 To 71
                        Dsp_Msg_Cal = "部材係数を入力します"
                    Case 72 To 77
                        Dsp_Msg_Cal = "材料係数を入力します"
                    Case 78 To 84
                        Dsp_Msg_Cal = "構造物係数を入力します"
                End Select
            Case 1
                Select Case Index
                    Case 0 To 2
                        Dsp_Msg_Cal = "鋼管杭の先端支持条件を指定します"
                    Case 3, 4
                        Dsp_Msg_Cal = "杭自重の考慮を指定します"
                    ' Index 46 is listed with 5 and 6, so it returns the same text even though it
                    ' lies far outside the nearby range.
                    Case 5, 6, 46
                        Dsp_Msg_Cal = "杭軸方向のバネ定数に作用する係数aの考え方を指定します"
                    Case 7 To 9
                        Dsp_Msg_Cal = "鋼管杭の打設工法を指定します"
                    Case 10, 11
                        Dsp_Msg_Cal = "梁－部材力の計算方法を指定します"
                    Case 12, 13
                        Dsp_Msg_Cal = "梁－部材力の計算方法で「固定荷重の値を採用する」を選択した場合、どの限界状態で行うかを選択します"
                    Case 14, 15
                        Dsp_Msg_Cal = "梁－上載荷重の計算方法を指定します"
                    Case 16, 17
                        Dsp_Msg_Cal = "梁－上載荷重の計算方法で「影響線により計算」を選択した場合の計算に用いる影響線の種類を選択します"
                    Case 18, 19
                        Dsp_Msg_Cal = "梁－揚圧力の計算方法を指定します"
                    Case 20, 21
                        Dsp_Msg_Cal = "梁－揚圧力の計算方法で「影響線により計算」を選択した場合の計算に用いる影響線の種類を選択します"
                    Case 22, 23
                        Dsp_Msg_Cal = "配筋の照査方法を指定します"
                    Case 24 To 26
                        Dsp_Msg_Cal = "梁－部材の照査方法を指定します"
                    Case 27, 28
                        Dsp_Msg_Cal = "設計用値の設定方法を指定します"
                    Case 50, 51
                        Dsp_Msg_Cal = "桁丸めの計算方法を指定します"
                    Case 54, 55
                        Dsp_Msg_Cal = "周面摩擦に用いる杭の長さの取り方を指定します"
                    Case 56, 57, 58, 59
                        Dsp_Msg_Cal = "中堀鋼管(平成29年道路橋示方書)での打設工法を指定します"
                End Select
            Case 2
                Select Case Index
                    Case 0
                        Dsp_Msg_Cal = "床版に用いる鉄筋径の下限値を指定します"
                    Case 1
                        Dsp_Msg_Cal = "梁に用いる鉄筋径の下限値を指定します"
                End Select
            Case 3
                Select Case Index
                    Case 0
                        Dsp_Msg_Cal = "法線平行方向１での各支点部の杭本数を指定します"
                    Case 1
                        Dsp_Msg_Cal = "法線平行方向２での各支点部の杭本数を指定します"
                    Case 2
                        Dsp_Msg_Cal = "法線直角方向１での各支点部の杭本数を指定します"
                    Case 3
                        Dsp_Msg_Cal = "法線直角方向２での各支点部の杭本数を指定します"
                    ' Indices 50 to 54 share one text; indices 4 to 49 under this group return "".
                    Case 50 To 54
                        Dsp_Msg_Cal = "梁の検討での帳票印刷で出力する項目を指定します"
                End Select
            Case 4
                Select Case Index
                    ' Group 4 uses one compact index per setting and reuses texts from groups 1 to
                    ' 3; Index 1 has no case and returns "".
                    Case 0
                        Dsp_Msg_Cal = "各検討方向での各支点部の杭本数を指定します"
                    Case 2
                        Dsp_Msg_Cal = "梁－部材力の計算方法を指定します"
                    Case 3
                        Dsp_Msg_Cal = "梁－上載荷重の計算方法を指定します"
                    Case 4
                        Dsp_Msg_Cal = "梁－揚圧力の計算方法を指定します"
                    Case 5
                        Dsp_Msg_Cal = "梁－部材力の計算方法で「固定荷重の値を採用する」を選択した場合、どの限界状態で行うかを選択します"
                    Case 6
                        Dsp_Msg_Cal = "梁－上載荷重の計算方法で「影響線により計算」を選択した場合の計算に用いる影響線の種類を選択します"
                    Case 7
                        Dsp_Msg_Cal = "梁－揚圧力の計算方法で「影響線により計算」を選択した場合の計算に用いる影響線の種類を選択します"
                    Case 8
                        Dsp_Msg_Cal = "鋼管杭の先端支持条件を指定します"
                    Case 9
                        Dsp_Msg_Cal = "杭自重の考慮を指定します"
                    Case 10
                        Dsp_Msg_Cal = "杭軸方向のバネ定数に作用する係数aの考え方を指定します"
                    Case 11
                        Dsp_Msg_Cal = "鋼管杭の打設工法を指定します"
                    Case 12
                        Dsp_Msg_Cal = "鉄筋の組合せ照査方法を指定します"
                    Case 13
                        Dsp_Msg_Cal = "梁－部材の照査方法を指定します"
                    Case 14
                        Dsp_Msg_Cal = "床版・梁に用いる鉄筋径の下限値を指定します"
                    Case 15
                        Dsp_Msg_Cal = "設計用値の設定方法を指定します"
                    Case 16
                        Dsp_Msg_Cal = "桁丸めの計算方法を指定します"
                    Case 17
                        Dsp_Msg_Cal = "梁の検討での帳票印刷で出力する項目を指定します"
                End Select
        End Select
    End Function

    ''' <summary>
    ''' Groups are keyed by sw 0, 1, 2 and 4; sw 3 and any index without a case return "".
    ''' </summary>
    Private Function Dsp_Msg_Gnk(ByVal sw As Integer, ByVal Index As Integer) As String
        Dsp_Msg_Gnk = ""
        Select Case sw
            Case 0
                Select Case Index
                    Case 0 To 3
                        Dsp_Msg_Gnk = "許容ひび割れ幅の係数を入力します"
                    Case 4, 5
                        Dsp_Msg_Gnk = "コンクリートの乾燥収縮及びクリープによるひび割れを考慮するための係数を入力します"
                    Case 6
                        Dsp_Msg_Gnk = "鉄筋応力度増加量の制限値を入力します"
                    Case 7
                        Dsp_Msg_Gnk = "変動荷重の頻度の影響を考慮する係数を入力します"
                    Case 8, 9
                        Dsp_Msg_Gnk = "かぶりの設計値を入力します"
                    Case 10, 11
                        Dsp_Msg_Gnk = "かぶりの施工誤差を入力します"
                    Case 12, 13
                        Dsp_Msg_Gnk = "有効水結合材比を入力します"
                    Case 14, 15
                        Dsp_Msg_Gnk = "中性化深さの設計用値のばらつきを考慮した部分係数を入力します"
                    Case 16, 17
                        Dsp_Msg_Gnk = "環境作用の程度を表す係数を入力します"
                    Case 18, 19
                        Dsp_Msg_Gnk = "コンクリートの中性化速度係数の予測値の精度に関する安全係数を入力します"
                    Case 20, 21
                        Dsp_Msg_Gnk = "かぶりの設計値を入力します"
                    Case 22, 23
                        Dsp_Msg_Gnk = "水セメント比を入力します"
                    Case 24, 25
                        Dsp_Msg_Gnk = "鉄筋腐食発生限界濃度を入力します"
                    Case 26, 27
                        Dsp_Msg_Gnk = "表面塩化物イオン濃度を入力します"
                    Case 28, 29
                        ' This text depends on Blgdata.Kihon.S_Sekkei: only the value 3 selects
                        ' the wording that quotes a default for 0.0; the quoted figure is text
                        ' only, and nothing here replaces the input.
                        If (Blgdata.Kihon.S_Sekkei <> 3) Then
                            Dsp_Msg_Gnk = "初期塩化物イオン濃度を入力します"
                        Else
                            Dsp_Msg_Gnk = "初期塩化物イオン濃度を入力します．0.0の場合は0.3を設定します"
                        End If
                    Case 30, 31
                        ' As above, S_Sekkei equal to 3 switches the quoted default inside the
                        ' text; the calculation itself is not done here.
                        If (Blgdata.Kihon.S_Sekkei <> 3) Then
                            Dsp_Msg_Gnk = "コンクリート中の塩化物イオンの移動に及ぼすひび割れの影響を表す定数を入力します．0.0の場合は200.0を設定します"
                        Else
                            Dsp_Msg_Gnk = "コンクリート中の塩化物イオンの移動に及ぼすひび割れの影響を表す定数を入力します．0.0の場合は400.0を設定します"
                        End If
                    Case 32, 33
                        Dsp_Msg_Gnk = "コンクリートの塩化物イオンに対する拡散係数の特性値を入力します"
                    Case 34, 35
                        Dsp_Msg_Gnk = "コンクリートの塩化物イオン濃度に対する拡散係数を算定するための換算係数を入力します"
                    Case 36, 37
                        Dsp_Msg_Gnk = "コンクリートの拡散係数の予測値の精度に関する安全係数を入力します"
                    Case 38, 39
                        Dsp_Msg_Gnk = "エポキシ樹脂塗膜の厚さを入力します"
                    Case 40, 41
                        Dsp_Msg_Gnk = "エポキシ樹脂塗膜内への塩化物イオンの侵入を拡散現象とみなした場合の塩化物イオンに対する拡散係数を入力します"
                    Case 42, 43
                        Dsp_Msg_Gnk = "埋設型枠の厚さを入力します"
                    Case 44, 45
                        Dsp_Msg_Gnk = "埋設型枠内への塩化物イオンの侵入を拡散現象とみなした場合の塩化物イオンに対する拡散係数を入力します"
                    Case 46
                        Dsp_Msg_Gnk = "鋼材位置における塩化物イオン濃度の設計用値のばらつきを考慮した安全係数を入力します"
                    Case 47
                        Dsp_Msg_Gnk = "耐用年数を入力します"
                    Case 48
                        Dsp_Msg_Gnk = "取扱総貨物量を入力します"
                    Case 49
                        Dsp_Msg_Gnk = "総取扱コンテナ数を入力します"
                End Select
            Case 1
                Select Case Index
                    Case 10, 11
                        Dsp_Msg_Gnk = "かぶりの設定方法を指定します"
                    Case 12, 13
                        Dsp_Msg_Gnk = "塩化物イオン濃度の照査方法を指定します"
                    Case 14, 15
                        Dsp_Msg_Gnk = "塩化物イオンの拡散係数 Ddの算定方法を指定します"
                    Case 16, 17
                        Dsp_Msg_Gnk = "使用するコンクリートの種類を指定します"
                    Case 18, 19
                        Dsp_Msg_Gnk = "コンクリートの塩化物イオンに対する拡散係数の特性値 Dkの算定の指定及び諸元を入力します"
                    Case 20, 21
                        Dsp_Msg_Gnk = "鉄筋の採用方法を指定します"
                    ' Indices 22 to 27 all return the crane-movement text.
                    Case 22 To 27
                        Dsp_Msg_Gnk = "上部工に作用するクレーンの移動方法を指定します"
                End Select
            Case 2
                Select Case Index
                    ' Each tens block from 10 to 40 repeats the same three texts at offsets 0, 1
                    ' and 2; e.g. Index 32 returns the influence-line calculation text.
                    Case 10, 20, 30, 40
                        Dsp_Msg_Gnk = "梁に移動荷重を作用させる場合での設置方向を指定します"
                    Case 11, 21, 31, 41
                        Dsp_Msg_Gnk = "影響線に作用する移動荷重の設置方法を指定します"
                    Case 12, 22, 32, 42
                        Dsp_Msg_Gnk = "影響線の計算方法を指定します　ただし、クレーン荷重は常に沈下を考慮した影響線を用いて計算を行います"
                End Select
            Case 4
                Select Case Index
                    ' In group 4, indices 64 to 70, 72 and 78 to 89 have no case and return "",
                    ' like any index above 92.
                    Case 0, 1
                        Dsp_Msg_Gnk = "床版に作用する荷重の組合せを指定します"
                    Case 10, 11
                        Dsp_Msg_Gnk = "梁－法線平行方向1に作用する荷重の組合せを指定します"
                    Case 20, 21
                        Dsp_Msg_Gnk = "梁－法線平行方向2に作用する荷重の組合せを指定します"
                    Case 30, 31
                        Dsp_Msg_Gnk = "梁－法線直角方向1に作用する荷重の組合せを指定します"
                    Case 40, 41
                        Dsp_Msg_Gnk = "梁－法線直角方向2に作用する荷重の組合せを指定します"
                    Case 51
                        Dsp_Msg_Gnk = "かぶりの設定方法を指定します"
                    Case 52
                        Dsp_Msg_Gnk = "鉄筋応力度増加量の制限値を入力します"
                    Case 53
                        Dsp_Msg_Gnk = "変動荷重の頻度の影響を考慮する係数を入力します"
                    Case 54
                        Dsp_Msg_Gnk = "許容ひび割れ幅の係数を入力します"
                    Case 55
                        Dsp_Msg_Gnk = "コンクリートの乾燥収縮及びクリープによるひび割れを考慮するための係数を入力します"
                    Case 56
                        Dsp_Msg_Gnk = "性能の経時変化の検討に関する諸元を設定します"
                    Case 57, 58
                        Dsp_Msg_Gnk = "中性化の検討に関する諸元を設定します"
                    Case 59
                        Dsp_Msg_Gnk = "塩化物イオン濃度の検討に関する諸元を設定します"
                    Case 60
                        Dsp_Msg_Gnk = "塩化物イオン濃度の照査方法を指定します"
                    Case 61
                        Dsp_Msg_Gnk = "塩化物イオンの拡散係数 Ddの算定方法を指定します"
                    Case 62
                        Dsp_Msg_Gnk = "使用するコンクリートの種類を指定します"
                    Case 63
                        Dsp_Msg_Gnk = "コンクリートの塩化物イオンに対する拡散係数の特性値 Dkの算定の指定及び諸元を入力します"
                    Case 71
                        Dsp_Msg_Gnk = "鉄筋の採用方法を指定します"
                    Case 73 To 77
                        Dsp_Msg_Gnk = "上部工に作用するクレーンの移動方法を指定します"
                    Case 90
                        Dsp_Msg_Gnk = "梁に移動荷重を作用させる場合での設置方向を指定します"
                    Case 91
                        Dsp_Msg_Gnk = "影響線に作用する移動荷重の設置方法を指定します"
                    Case 92
                        Dsp_Msg_Gnk = "影響線の計算方法を指定します　ただし、クレーン荷重は常に沈下を考慮した影響線を用いて計算を行います"
                End Select
        End Select
    End Function
End Module
