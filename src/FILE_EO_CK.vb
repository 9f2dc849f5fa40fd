''' <summary>
''' Validates the pier design input held in shared data such as Blgdata, Pile, FBD and HRNm, and
''' turns calculation result flags read from files into messages for the user. Chk_Data runs a fixed
''' order of checks over the deck, slab parts, beam lines, piles and limit-state inputs. It passes
''' single slab records to Chk_Data_FB and single moving loads to Chk_Data_TK and Chk_Data_TK_Hg.
''' Chk_Data_Kui reads pile, soil, corrosion and stiffening flags from a "CHK_DAT" file, and
''' Chk_FLG_FILE reads one step's flag. Every failure fills the shared fields ErrIndex, ErNumber,
''' ErMsgMoji, ErMsgMjDt, ErMsgTitl and ErMsgPath, marks controls or cells through FER.Ecd and
''' FER.Egd, and most also call Set_Er_fg. Chk_Data and Chk_Data_Kui call Er_fg_Clear first; the
''' helpers and Chk_FLG_FILE do not, so they rely on their caller's state.
''' </summary>
Module FILE_EO_CK

    ''' <summary>
    '''  入力データのチェック
    ''' </summary>
    Public Function Chk_Data() As Integer

        ' Checks run in a fixed order and the first failure wins. It fills ErrIndex, ErNumber,
        ' ErMsgMoji, ErMsgMjDt, ErMsgTitl and ErMsgPath, highlights the input, calls Set_Er_fg and
        ' returns 1. A return of 0 means every check that applies to the chosen design options
        ' passed. Moving a block changes which message the user sees first.
        Dim i, j, k As Integer
        ' Each array has five slots: slot 0 is the slab and slots 1 to 4 are the four beam lines.
        ' They count the selected limit-state items. Fg_Tetsuko2 later decides whether the
        ' corrosion inputs are required, and Fg_Tetsuko1 whether the moving-load and cargo inputs
        ' are.
        Dim Fg_TK(4), Fg_Seko(4), Fg_Tetsuko1(4), Fg_Tetsuko2(4) As Integer
        ' This is the upper bound for beam load positions, set per beam line from the deck length
        ' or width.
        Dim Len_Nsy As Double

        Dim no_p, no_e As Integer                                       '//Er_Msg_No
        Dim no_err_p As Integer                                         '//エラー Noオフセット
        ' HrCnt holds the number of check rows for the current beam line. It is taken from the
        ' length of the HRNm(j).p mapping, not from RC(j).Hr, so the bar loops visit exactly the
        ' rows that the mapping lists, in the mapping's order.
        Dim HrCnt As Integer
        ' jk picks one of the two directions inside a load group (0 or 1), ss walks the segments
        ' or points of one group and direction, j1 is the inner column index for the beam
        ' combination tables, and x1 walks the filling entries of one pile.
        Dim jk, ss, j1, x1 As Integer
        ' st and ed bound the pile rows for the pile-size, bearing-capacity and reinforcement
        ' loops. Each of those loops sets them again from its own copy switch just before it
        ' starts, so a value left by one loop never carries into the next.
        Dim st, ed As Integer
        ' Sw is a scratch counter shared by many blocks in turn. Each block that tests it sets it
        ' to 0 before counting, so a count left by an earlier block cannot make a later test pass.
        Dim Sw As Integer
        ' TKMax is copied from Blgdata.TKNum before each moving-load loop. With TKNum 0 those
        ' loops do not run at all, and no moving-load check can fail.
        Dim TKMax As Integer

        ' This runs before any check, so every Set_Er_fg call below follows it.
        Er_fg_Clear()

        ' This offset is added to every error number. ErNumber also ends the help link, so 3 + 5
        ' opens "#page=8".
        no_p = 5
        ' Sw starts at zero here, but every block below that reads it resets it again before
        ' counting.
        Sw = 0

        no_err_p = ErPg_St_No


        '//******************************************************************************
        '//      ① 上部工の設計 空白・・・エラー
        '//******************************************************************************
        If Blgdata.Kihon.KPtn(0) = 0 And Blgdata.Kihon.KPtn(1) = 0 Then
            ' With neither slab nor beam design chosen there is nothing to compute, so this comes
            ' before any size input.
            ErrIndex = 0
            ErNumber = 3 + no_p
            ErMsgMoji = "「床版の設計」「梁の設計」がどちらも選択されておりません"
            ' ErMsgMjDt is the detail line shown under the main message. Checks that have no
            ' location to report set it to an empty string, so detail text left from an earlier
            ' failure in the same session is replaced and not shown again.
            ErMsgMjDt = ""
            ErMsgTitl = "設定エラー"
            ' The help path is rebuilt from ErNumber at every failure, so ErNumber has to be set
            ' before this line. Setting it afterwards would leave the link pointing at the
            ' previous error's page.
            ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()
            ' The control to mark is chosen by its label string. The highlight, the page flag and
            ' the message fields are all set before the Return, so everything is in place by the
            ' time the caller sees the 1.
            FER.Ecd.HighlightError("上部工の検討")
            ' The first three failures all pass the same pair to Set_Er_fg, so they flag the same
            ' place even though each shows its own message.
            Set_Er_fg(0, "条件その１")
            ' Returning here leaves every later check unrun. A caller sees only this first
            ' problem, and another call is needed to find the next one after the user corrects the
            ' input.
            Return 1
        End If

        '//******************************************************************************
        '//      ②　横桟橋重上部工寸法 ０・・・エラー
        '//******************************************************************************
        If Blgdata.Kihon.B_Length = 0 Or Blgdata.Kihon.B_Width = 0 Then
            ' This comes before the beam block, which takes Len_Nsy from B_Length or B_Width.
            ErrIndex = 0
            ' Only an exact zero in either dimension triggers this test. A negative length or
            ' width passes this test and goes on to be used as a bound later.
            ErNumber = 4 + no_p
            ErMsgMoji = "横桟橋の上部工の寸法が入力されていません"
            ErMsgMjDt = ""
            ErMsgTitl = "入力エラー"
            ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()
            ' One label covers both dimensions, so the user is not told which of the two is
            ' missing. The detail line is left empty.
            FER.Ecd.HighlightError("上部工形状")
            Set_Er_fg(0, "条件その１")
            Return 1
        End If

        '//******************************************************************************
        '//      ③　上部工寸法 上部工天端＜上部工下端・・・エラー
        '//******************************************************************************
        If Blgdata.Kihon.Jobu_Up <= Blgdata.Kihon.Jobu_Dw Then
            ' Equal heights also fail, so the deck must have a positive depth.
            ErrIndex = 0
            ' With Jobu_Up 3.0 and Jobu_Dw 3.0 the test is true and error 10 is raised. Jobu_Up
            ' 3.0 with Jobu_Dw 1.5 passes.
            ErNumber = 5 + no_p
            ErMsgMoji = "横桟橋の上部工天端高・上部工下端高の入力が正しくありません"
            ErMsgMjDt = ""
            ErMsgTitl = "入力エラー"
            ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()
            FER.Ecd.HighlightError("上部工形状")
            Set_Er_fg(0, "条件その１")
            Return 1
        End If


        '//******************************************************************************
        '//      ④　杭本数 ０・・・ エラー
        '//******************************************************************************
        If Blgdata.Kihon.KuiCount(0) = 0 Or Blgdata.Kihon.KuiCount(1) = 0 Then
            ' Each direction is highlighted on its own, so both are marked when both counts are
            ' zero. The pile loops later run up to these counts.
            ErrIndex = 0
            ' Both directions must have at least one pile. If either count is zero the user gets
            ' error 11, whichever count it is.
            ErNumber = 6 + no_p
            ErMsgMoji = "杭の本数が入力されていません"
            ErMsgMjDt = ""
            ErMsgTitl = "入力エラー"
            ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()
            If Blgdata.Kihon.KuiCount(0) = 0 Then FER.Ecd.HighlightError("法線平行方向杭本数")
            If Blgdata.Kihon.KuiCount(1) = 0 Then FER.Ecd.HighlightError("法線直角方向杭本数")
            ' The pile-count failure flags a different page label from the first three checks,
            ' though it uses the same first argument 0.
            Set_Er_fg(0, "条件その２")
            Return 1
        End If


        '//******************************************************************************
        '//      ⑤　計算鉄筋の下限上限　下限 ＞ 上限　・・・ エラー
        '//******************************************************************************
        For i = 0 To 1
            ' Slot 0 is the slab bar range and slot 1 the beam range. Equal limits are rejected as
            ' well as reversed ones.
            If Blgdata.Cal.sw_min_TK(i) >= Blgdata.Cal.sw_max_TK(i) Then
                ErrIndex = 0
                ' Both bar ranges are checked before any design-specific block, so this runs even
                ' when only the slab or only the beam design is chosen. For example, with only the
                ' slab selected, a bad beam range still fails here.
                ErNumber = 50 + no_p
                ErMsgMoji = "計算に用いる鉄筋の下限値が上限値以上に設定されています"
                ErMsgMjDt = ""
                ErMsgTitl = "入力エラー"
                ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()
                If i = 0 Then
                    FER.Ecd.HighlightError("床版鉄筋径下限値")
                    FER.Ecd.HighlightError("床版鉄筋径上限値")
                Else
                    FER.Ecd.HighlightError("梁鉄筋径下限値")
                    FER.Ecd.HighlightError("梁鉄筋径上限値")
                End If
                ' Unlike the earlier blocks, this flags a calculation-condition page, because the
                ' bar limits are set there rather than with the dimensions.
                Set_Er_fg(8, "計算条件２")
                Return 1
            End If
        Next

        ' Counters start from zero here; only the limit-state blocks below add to them.
        For i = 0 To 4
            Fg_TK(i) = 0
            Fg_Seko(i) = 0
            Fg_Tetsuko1(i) = 0
            Fg_Tetsuko2(i) = 0
        Next

        '***************************************************
        '▲　上部工の設計　=　「床版」
        '***************************************************
        If Blgdata.Kihon.KPtn(0) <> 0 Then
            '//******************************************************************************
            '//　▲　床版の設計
            '//      ①　床版厚　：　空白・・・エラー
            '//******************************************************************************
            If Blgdata.JBK.Bn_Atsu = 0 Or Blgdata.JBK.Bn_Atsu_T(0) = 0 Or Blgdata.JBK.Bn_Atsu_T(1) = 0 _
            Or Blgdata.JBK.Bn_Atsu_T(2) = 0 Or Blgdata.JBK.Bn_Atsu_T(3) = 0 Then
                ' Only exact zero is caught here. A negative thickness is left to the next check,
                ' where it fails against the pavement thickness.
                ErrIndex = 0
                ' Bn_Atsu and all four Bn_Atsu_T entries are tested together, so a single empty
                ' entry among the five gives this one message. The user is not told which of the
                ' five is missing.
                ErNumber = 7 + no_p
                ErMsgMoji = "床版厚が入力されておりません"  : ErMsgMjDt = ""  : ErMsgTitl = "入力エラー"
                ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()
                FER.Ecd.HighlightError("床版厚")
                ' Both the thickness checks flag the same page, and both mark the slab thickness
                ' control.
                Set_Er_fg(2, "上部工諸元")

                Return 1
            End If

            '//******************************************************************************
            '//      ②　床版厚 － 舗装厚 ≦ 0・・・エラー
            '//******************************************************************************
            If Blgdata.JBK.Bn_Atsu - Blgdata.JBK.HosoAtsu <= 0 Or Blgdata.JBK.Bn_Atsu_T(0) - Blgdata.JBK.HosoAtsu <= 0 _
             Or Blgdata.JBK.Bn_Atsu_T(1) - Blgdata.JBK.HosoAtsu <= 0 _
             Or Blgdata.JBK.Bn_Atsu_T(2) - Blgdata.JBK.HosoAtsu <= 0 Or Blgdata.JBK.Bn_Atsu_T(3) - Blgdata.JBK.HosoAtsu <= 0 Then
                ' Every thickness minus the pavement thickness must stay above zero. With Bn_Atsu
                ' 0.30 and HosoAtsu 0.30 the remainder is 0 and the check fails.
                ErrIndex = 0
                ' HosoAtsu is subtracted from each of the five thicknesses, so a pavement at or
                ' above the thinnest one fails. With Bn_Atsu_T(2) at 0.25 and HosoAtsu at 0.25,
                ' the whole check fails even if the other four are thicker.
                ErNumber = 8 + no_p
                ErMsgMoji = "上部工厚が0以下になります"
                ErMsgMjDt = ""
                ErMsgTitl = "入力エラー"
                ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                ' Both controls are marked, since either raising the slab thickness or lowering
                ' the pavement thickness can clear this error.
                FER.Ecd.HighlightError("床版厚")
                FER.Ecd.HighlightError("舗装厚")
                Set_Er_fg(2, "上部工諸元")

                Return 1
            End If


            '//*********************************************************
            '// 床版・地覆・高欄plate・その他への　荷重の作用
            '//*********************************************************
            Sw = 0
            ' This counts the slab parts marked for checking, meaning those with Dsw nonzero.
            ' STp(i).sww says which array holds part i, and the index fields used differ for each
            ' kind.
            For i = 0 To FBD.Np - 1
                ' sww decides which index fields of STp(i) matter. NtNum and NyNum locate a slab
                ' panel, Th_Hk and ThNum an outer curb, Tt_Hk and TtNum an inner curb, and GkNum a
                ' guard fence. A sww outside 0 to 3 matches no case, and that part is neither
                ' counted nor checked.
                Select Case FBD.STp(i).sww
                    Case 0          '床版
                        ' A slab panel is reached through HSp(NtNum).FBn(NyNum). The validation
                        ' loop below uses the same path, so both loops look at the same record for
                        ' part i.
                        If Blgdata.JBK.HSp(FBD.STp(i).NtNum).FBn(FBD.STp(i).NyNum).Dsw <> 0 Then Sw += 1

                    Case 1          '地覆張出し
                        If Blgdata.JBK.tHH(FBD.STp(i).Th_Hk).FBn(FBD.STp(i).ThNum).Dsw <> 0 Then Sw += 1

                    Case 2          '地覆内張り
                        If Blgdata.JBK.tHT(FBD.STp(i).Tt_Hk).FBn(FBD.STp(i).TtNum).Dsw <> 0 Then Sw += 1

                    Case 3          '防護柵
                        ' Guard fence records sit in FBgk, indexed directly by GkNum with no group
                        ' level in between.
                        If Blgdata.JBK.FBgk(FBD.STp(i).GkNum).Dsw <> 0 Then Sw += 1

                End Select
            Next

            ' At least one marked part is required before any part data is checked.
            If Sw = 0 Then
                ' Sw is still 0 either when FBD.Np is 0 or when no part has Dsw set. Both cases
                ' give this same error, and nothing is highlighted per part.
                ErrIndex = 0
                ErNumber = 9 + no_p
                ErMsgMoji = "床版の検討箇所が選択されておりません"
                ErMsgMjDt = ""
                ErMsgTitl = "設定エラー"
                ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()


                ' The part data checks below never run when this fails, so a slab with bad bar
                ' data but no marked part is reported only for the missing selection.
                FER.Ecd.HighlightError("床版の検討")
                Set_Er_fg(2, "床版の設定")

                Return 1
            End If


            ' Every part in FBD is validated here, whether marked or not. i is passed as the part
            ' number for the message and the grid highlight.
            For i = 0 To FBD.Np - 1
                ' The first part that fails stops the loop, and Chk_Data returns 1 at once.
                ' Chk_Data_FB has already filled the message fields, marked the cell and flagged
                ' the page, so nothing more is set here.
                Select Case FBD.STp(i).sww
                    Case 0          '床版
                        ' Chk_Data_FB only reads the record it is given. Passing the panel here
                        ' changes no slab data.
                        If Chk_Data_FB(Blgdata.JBK.HSp(FBD.STp(i).NtNum).FBn(FBD.STp(i).NyNum), i) Then Return 1

                    Case 1          '地覆張出し
                        If Chk_Data_FB(Blgdata.JBK.tHH(FBD.STp(i).Th_Hk).FBn(FBD.STp(i).ThNum), i) Then Return 1

                    Case 2          '地覆内張り
                        If Chk_Data_FB(Blgdata.JBK.tHT(FBD.STp(i).Tt_Hk).FBn(FBD.STp(i).TtNum), i) Then Return 1

                    Case 3          '防護柵
                        ' The guard fence record is passed directly, since FBgk has no group level
                        ' above the part.
                        If Chk_Data_FB(Blgdata.JBK.FBgk(FBD.STp(i).GkNum), i) Then Return 1

                End Select
            Next

            '//*********************************************************
            '//      ⑬　限界状態の検討　　未選択・・・エラー
            '//*********************************************************
            If Blgdata.Kihon.S_Sekkei <> 0 Then
                ' This runs only for limit-state design, when S_Sekkei is nonzero. Gnk row 0 holds
                ' the slab options, and each selected option is counted both in Sw and in the slab
                ' slot of the Fg arrays.
                Sw = 0
                ' When S_Sekkei is 0 these counting loops never run, so slot 0 of every Fg array
                ' keeps the zero set earlier. The corrosion and fatigue checks at the end of
                ' Chk_Data also sit under S_Sekkei, so they never see these slots in that case.
                For i = 0 To 2
                    If Blgdata.Gnk.Cal_Eg(0, i) <> 0 Then
                        Sw += 1
                        Fg_TK(0) += 1
                    End If
                Next
                For i = 0 To 2
                    If Blgdata.Gnk.Cal_Sg(0, i) <> 0 Then
                        Sw += 1
                        Fg_Seko(0) += 1
                    End If
                Next
                ' Cal_Tg counts into Fg_Tetsuko2 and Cal_Hg into Fg_Tetsuko1. The later corrosion
                ' check reads Fg_Tetsuko2 and the moving-load and cargo checks read Fg_Tetsuko1,
                ' so swapping these changes which inputs become required.
                For i = 0 To 1
                    If Blgdata.Gnk.Cal_Tg(0, i) <> 0 Then
                        Sw += 1
                        Fg_Tetsuko2(0) += 1
                    End If
                Next
                For i = 0 To 1
                    If Blgdata.Gnk.Cal_Hg(0, i) <> 0 Then
                        Sw += 1
                        Fg_Tetsuko1(0) += 1
                    End If
                Next


                ' None of the ten slab options (3 + 3 + 2 + 2) is selected.
                If Sw = 0 Then
                    ' Error 19 is raised only when all ten counters stayed at zero. A single
                    ' chosen option, in any of the four groups, passes.
                    ErrIndex = 0
                    ErNumber = 14 + no_p
                    ErMsgMoji = "床版の検討方法－限界状態が選択されておりません"
                    ErMsgMjDt = ""
                    ErMsgTitl = "設定エラー"
                    ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                    FER.Ecd.HighlightError("限界状態の検討")
                    ' The limit-state page is flagged with first argument 11, and the matching
                    ' control is marked above it.
                    Set_Er_fg(11, "限界状態の検討")
                    Return 1
                End If
            End If


            '//******************************************************************************
            '//  床版の設計　●荷重の組合せ　未選択　・・・ エラー
            '//******************************************************************************
            Sw = 0
            ' Kke is 4 by 5, and one nonzero entry is enough.
            For i = 0 To 3
                ' Sw only needs to reach 1 for the check to pass. Counting every nonzero entry
                ' instead of stopping at the first gives the same pass or fail result.
                For j = 0 To 4
                    If Blgdata.CbFB.Kke(i, j) <> 0 Then
                        Sw += 1              '//修正04/04/04
                    End If
                Next
            Next

            If Sw = 0 Then
                ErrIndex = 0
                ' This uses the same error number as the serviceability combination check below;
                ' only the highlighted control differs.
                ErNumber = 13 + no_p
                ErMsgMoji = "床版の荷重の組合せが選択されておりません"
                ErMsgMjDt = ""
                ErMsgTitl = "設定エラー"
                ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()
                ' The ultimate-combination control is marked here, and the serviceability control
                ' is marked by the check below.
                FER.Ecd.HighlightError("床版－終局組合せ")
                Set_Er_fg(9, "床版")

                Return 1
            End If

            If Blgdata.Kihon.S_Sekkei <> 0 Then
                ' Kss, which is 3 by 5, is required only for limit-state design.
                Sw = 0
                ' Kss for the slab is 3 rows by 5 columns. The beam tables checked later are
                ' larger and indexed per beam line.
                For i = 0 To 2
                    For j = 0 To 4
                        If Blgdata.CbFB.Kss(i, j) <> 0 Then
                            Sw += 1              '//修正04/04/04
                        End If
                    Next
                Next

                If Sw = 0 Then
                    ErrIndex = 0
                    ErNumber = 13 + no_p
                    ErMsgMoji = "床版の荷重の組合せが選択されておりません"
                    ErMsgMjDt = ""
                    ErMsgTitl = "設定エラー"
                    ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()
                    FER.Ecd.HighlightError("床版－使用組合せ")
                    Set_Er_fg(9, "床版")

                    Return 1
                End If
            End If
        End If

        '***************************************************
        '▲　上部工の設計　=　「梁」
        '***************************************************
        If Blgdata.Kihon.KPtn(1) <> 0 Then
            ' Sw counts the beam lines chosen for checking. Indexes 0 and 1 are the parallel lines
            ' and 2 and 3 the perpendicular lines, which matches the labels built in the messages
            ' below.
            Sw = 0
            For i = 0 To 3
                If Blgdata.Kihon.sw_Hr_Cal(i) <> 0 Then Sw += 1
            Next

            '//*********************************************************
            '//      ⑯　梁の検討箇所　未存在・・・エラー
            '//*********************************************************
            If Sw = 0 Then
                ErrIndex = 0
                ErNumber = 16 + no_p
                ErMsgMoji = "梁の検討箇所が選択されておりません"
                ErMsgMjDt = ""
                ErMsgTitl = "設定エラー"
                ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                ' どれも選択されていないので、４つのチェックボックスすべてを強調表示
                FER.Ecd.HighlightError("梁検討－法平１")
                FER.Ecd.HighlightError("梁検討－法平２")
                FER.Ecd.HighlightError("梁検討－法直１")
                FER.Ecd.HighlightError("梁検討－法直２")

                ' All four checkbox highlights and this page flag are set before the single
                ' Return, so the user sees every empty choice at once.
                Set_Er_fg(4, "梁諸元")
                Return 1
            End If

            ' Only selected beam lines are checked, and every nested check uses j as the beam
            ' line.
            For j = 0 To 3
                ' A beam line whose switch is off is skipped entirely. Its bars, shapes, self
                ' weight, combinations, moving loads and acting loads are all left unchecked.
                If Blgdata.Kihon.sw_Hr_Cal(j) <> 0 Then

                    ' HRNm(j).p maps each check row i to a member index k in RC(j).Hr. The row,
                    ' not k, is used for messages and grid highlights.
                    HrCnt = HRNm(j).p.Length

                    If j <= 1 Then
                        Len_Nsy = Blgdata.Kihon.B_Length
                    Else
                        Len_Nsy = Blgdata.Kihon.B_Width
                    End If


                    '//******************************************************************************
                    '//      ⑬－１　鉄筋本数　上下面共に空白・・・エラー
                    '//******************************************************************************
                    For i = 0 To HrCnt - 1
                        k = HRNm(j).p(i)
                        ' The top (0) and bottom (1) layer counts must both be positive.
                        If Blgdata.JBK.RC(j).Hr(k).TKDan(0) <= 0 Or Blgdata.JBK.RC(j).Hr(k).TKDan(1) <= 0 Then
                            ErrIndex = 0
                            ' Error 22 is tested before the cover and position values, so a member
                            ' missing both its layer counts and its covers is first reported for
                            ' the counts.
                            ErNumber = 17 + no_p
                            ErMsgMoji = "鉄筋本数が正しく入力されていない梁諸元があります"
                            ' The detail starts with a prefix, then adds the direction, then the
                            ' row position. The four trailing spaces separate the direction from
                            ' the position.
                            ErMsgMjDt = "　　法線"
                            If j = 0 Or j = 1 Then
                                ErMsgMjDt = ErMsgMjDt + "平行方向" + (j + 1).ToString + "    "
                            ElseIf j = 2 Or j = 3 Then
                                ErMsgMjDt = ErMsgMjDt + "直角方向" + (j - 1).ToString + "    "
                            End If
                            ' Row labels depend on sw_Stn_St. When it is 0, the first Num(j) rows
                            ' are supports and the rest are spans. With Num(j) = 3, row i = 4 is
                            ' reported as span 2 (4 + 1 - 3).
                            If Blgdata.JBK.RC(j).sw_Stn_St = 0 Then
                                If i < Blgdata.Num(j) Then
                                    ErMsgMjDt = ErMsgMjDt + "支点部" + (i + 1).ToString
                                Else
                                    ErMsgMjDt = ErMsgMjDt + "支間部" + (i + 1 - Blgdata.Num(j)).ToString
                                End If
                            Else
                                ' Otherwise each support takes two rows, left then right, so
                                ' supports fill the first Num(j) * 2 rows. With Num(j) = 3, row i
                                ' = 3 is support 2 right (Int(3 / 2) + 1 = 2, odd row), and row i
                                ' = 7 is span 2 (7 + 1 - 6).
                                If i < Blgdata.Num(j) * 2 Then
                                    If i Mod 2 = 0 Then
                                        ErMsgMjDt = ErMsgMjDt + "支点部" + (Int(i / 2) + 1).ToString + " - 左側"
                                    Else
                                        ErMsgMjDt = ErMsgMjDt + "支点部" + (Int(i / 2) + 1).ToString + " - 右側"
                                    End If
                                Else
                                    ErMsgMjDt = ErMsgMjDt + "支間部" + (i + 1 - Blgdata.Num(j) * 2).ToString
                                End If
                            End If
                            ErMsgTitl = "入力エラー"
                            ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                            ' Only the failing side is marked, at row i of the matching grid.
                            Select Case j
                                Case 0
                                    If Blgdata.JBK.RC(j).Hr(k).TKDan(0) <= 0 Then
                                        FER.Egd.Get_Highlight_Grid_Error("配筋上－法平１", "段数", 0, i, 0)
                                        FER.Egd.HighlightGridErrorBackColor("配筋上－法平１")
                                    End If
                                    If Blgdata.JBK.RC(j).Hr(k).TKDan(1) <= 0 Then
                                        FER.Egd.Get_Highlight_Grid_Error("配筋下－法平１", "段数", 0, i, 0)
                                        FER.Egd.HighlightGridErrorBackColor("配筋下－法平１")
                                    End If
                                    ' Each beam line passes its own page label with the same first
                                    ' argument 4, so the flag names the line that failed.
                                    Set_Er_fg(4, "法線平行方向１")
                                Case 1
                                    If Blgdata.JBK.RC(j).Hr(k).TKDan(0) <= 0 Then
                                        FER.Egd.Get_Highlight_Grid_Error("配筋上－法平２", "段数", 0, i, 0)
                                        FER.Egd.HighlightGridErrorBackColor("配筋上－法平２")
                                    End If
                                    If Blgdata.JBK.RC(j).Hr(k).TKDan(1) <= 0 Then
                                        FER.Egd.Get_Highlight_Grid_Error("配筋下－法平２", "段数", 0, i, 0)
                                        FER.Egd.HighlightGridErrorBackColor("配筋下－法平２")
                                    End If
                                    Set_Er_fg(4, "法線平行方向２")
                                Case 2
                                    If Blgdata.JBK.RC(j).Hr(k).TKDan(0) <= 0 Then
                                        FER.Egd.Get_Highlight_Grid_Error("配筋上－法直１", "段数", 0, i, 0)
                                        FER.Egd.HighlightGridErrorBackColor("配筋上－法直１")
                                    End If
                                    If Blgdata.JBK.RC(j).Hr(k).TKDan(1) <= 0 Then
                                        FER.Egd.Get_Highlight_Grid_Error("配筋下－法直１", "段数", 0, i, 0)
                                        FER.Egd.HighlightGridErrorBackColor("配筋下－法直１")
                                    End If
                                    Set_Er_fg(4, "法線直角方向１")
                                Case 3
                                    If Blgdata.JBK.RC(j).Hr(k).TKDan(0) <= 0 Then
                                        FER.Egd.Get_Highlight_Grid_Error("配筋上－法直２", "段数", 0, i, 0)
                                        FER.Egd.HighlightGridErrorBackColor("配筋上－法直２")
                                    End If
                                    If Blgdata.JBK.RC(j).Hr(k).TKDan(1) <= 0 Then
                                        FER.Egd.Get_Highlight_Grid_Error("配筋下－法直２", "段数", 0, i, 0)
                                        FER.Egd.HighlightGridErrorBackColor("配筋下－法直２")
                                    End If
                                    Set_Er_fg(4, "法線直角方向２")
                            End Select

                            Return 1
                        End If

                        ' Each member has six values, top (0) and bottom (1): ykBh, jkTK and jkBh
                        ' must all be positive.
                        If Blgdata.JBK.RC(j).Hr(k).ykBh(0) <= 0 Or Blgdata.JBK.RC(j).Hr(k).ykBh(1) <= 0 _
                        Or Blgdata.JBK.RC(j).Hr(k).jkTK(0) <= 0 Or Blgdata.JBK.RC(j).Hr(k).jkTK(1) <= 0 _
                        Or Blgdata.JBK.RC(j).Hr(k).jkBh(0) <= 0 Or Blgdata.JBK.RC(j).Hr(k).jkBh(1) <= 0 Then

                            ' A member with ykBh(0) 0.08, jkTK both set and jkBh(1) 0 fails here
                            ' on the bottom jkBh alone, and only that cell is marked below.
                            ErrIndex = 0
                            ErNumber = 18 + no_p
                            ErMsgMoji = "有効かぶり、鉄筋配置位置が正しく入力されていない梁諸元があります"
                            ErMsgMjDt = "　　法線"
                            If j = 0 Or j = 1 Then
                                ErMsgMjDt = ErMsgMjDt + "平行方向" + (j + 1).ToString + "    "
                            ElseIf j = 2 Or j = 3 Then
                                ErMsgMjDt = ErMsgMjDt + "直角方向" + (j - 1).ToString + "    "
                            End If
                            ' The row label follows the same support and span rules as the
                            ' layer-count message above, so the same row reads the same way in
                            ' both messages.
                            If Blgdata.JBK.RC(j).sw_Stn_St = 0 Then
                                If i < Blgdata.Num(j) Then
                                    ErMsgMjDt = ErMsgMjDt + "支点部" + (i + 1).ToString
                                Else
                                    ErMsgMjDt = ErMsgMjDt + "支間部" + (i + 1 - Blgdata.Num(j)).ToString
                                End If

                            Else
                                If i < Blgdata.Num(j) * 2 Then
                                    If i Mod 2 = 0 Then
                                        ErMsgMjDt = ErMsgMjDt + "支点部" + (Int(i / 2) + 1).ToString + " - 左側"

                                    Else
                                        ErMsgMjDt = ErMsgMjDt + "支点部" + (Int(i / 2) + 1).ToString + " - 右側"
                                    End If
                                Else
                                    ErMsgMjDt = ErMsgMjDt + "支間部" + (i + 1 - Blgdata.Num(j) * 2).ToString
                                End If
                            End If
                            ErMsgTitl = "入力エラー"
                            ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()


                            Select Case j
                                Case 0
                                    ' Columns 0, 1 and 2 of the top or bottom block hold ykBh,
                                    ' jkTK and jkBh.
                                    If Blgdata.JBK.RC(j).Hr(k).ykBh(0) <= 0 Then FER.Egd.Get_Highlight_Grid_Error("梁諸元－法平１", "上側", 0, i, 0)
                                    If Blgdata.JBK.RC(j).Hr(k).jkTK(0) <= 0 Then FER.Egd.Get_Highlight_Grid_Error("梁諸元－法平１", "上側", 1, i, 0)
                                    If Blgdata.JBK.RC(j).Hr(k).jkBh(0) <= 0 Then FER.Egd.Get_Highlight_Grid_Error("梁諸元－法平１", "上側", 2, i, 0)
                                    If Blgdata.JBK.RC(j).Hr(k).ykBh(1) <= 0 Then FER.Egd.Get_Highlight_Grid_Error("梁諸元－法平１", "下側", 0, i, 0)
                                    If Blgdata.JBK.RC(j).Hr(k).jkTK(1) <= 0 Then FER.Egd.Get_Highlight_Grid_Error("梁諸元－法平１", "下側", 1, i, 0)
                                    If Blgdata.JBK.RC(j).Hr(k).jkBh(1) <= 0 Then FER.Egd.Get_Highlight_Grid_Error("梁諸元－法平１", "下側", 2, i, 0)
                                    ' All six values sit in one grid, so a single back-colour call
                                    ' follows the cell calls. The layer counts, by contrast, use
                                    ' separate top and bottom grids.
                                    FER.Egd.HighlightGridErrorBackColor("梁諸元－法平１")
                                    Set_Er_fg(4, "法線平行方向１")
                                Case 1
                                    If Blgdata.JBK.RC(j).Hr(k).ykBh(0) <= 0 Then FER.Egd.Get_Highlight_Grid_Error("梁諸元－法平２", "上側", 0, i, 0)
                                    If Blgdata.JBK.RC(j).Hr(k).jkTK(0) <= 0 Then FER.Egd.Get_Highlight_Grid_Error("梁諸元－法平２", "上側", 1, i, 0)
                                    If Blgdata.JBK.RC(j).Hr(k).jkBh(0) <= 0 Then FER.Egd.Get_Highlight_Grid_Error("梁諸元－法平２", "上側", 2, i, 0)
                                    If Blgdata.JBK.RC(j).Hr(k).ykBh(1) <= 0 Then FER.Egd.Get_Highlight_Grid_Error("梁諸元－法平２", "下側", 0, i, 0)
                                    If Blgdata.JBK.RC(j).Hr(k).jkTK(1) <= 0 Then FER.Egd.Get_Highlight_Grid_Error("梁諸元－法平２", "下側", 1, i, 0)
                                    If Blgdata.JBK.RC(j).Hr(k).jkBh(1) <= 0 Then FER.Egd.Get_Highlight_Grid_Error("梁諸元－法平２", "下側", 2, i, 0)
                                    FER.Egd.HighlightGridErrorBackColor("梁諸元－法平２")
                                    Set_Er_fg(4, "法線平行方向２")
                                Case 2
                                    If Blgdata.JBK.RC(j).Hr(k).ykBh(0) <= 0 Then FER.Egd.Get_Highlight_Grid_Error("梁諸元－法直１", "上側", 0, i, 0)
                                    If Blgdata.JBK.RC(j).Hr(k).jkTK(0) <= 0 Then FER.Egd.Get_Highlight_Grid_Error("梁諸元－法直１", "上側", 1, i, 0)
                                    If Blgdata.JBK.RC(j).Hr(k).jkBh(0) <= 0 Then FER.Egd.Get_Highlight_Grid_Error("梁諸元－法直１", "上側", 2, i, 0)
                                    If Blgdata.JBK.RC(j).Hr(k).ykBh(1) <= 0 Then FER.Egd.Get_Highlight_Grid_Error("梁諸元－法直１", "下側", 0, i, 0)
                                    If Blgdata.JBK.RC(j).Hr(k).jkTK(1) <= 0 Then FER.Egd.Get_Highlight_Grid_Error("梁諸元－法直１", "下側", 1, i, 0)
                                    If Blgdata.JBK.RC(j).Hr(k).jkBh(1) <= 0 Then FER.Egd.Get_Highlight_Grid_Error("梁諸元－法直１", "下側", 2, i, 0)
                                    FER.Egd.HighlightGridErrorBackColor("梁諸元－法直１")
                                    Set_Er_fg(4, "法線直角方向１")
                                Case 3
                                    If Blgdata.JBK.RC(j).Hr(k).ykBh(0) <= 0 Then FER.Egd.Get_Highlight_Grid_Error("梁諸元－法直２", "上側", 0, i, 0)
                                    If Blgdata.JBK.RC(j).Hr(k).jkTK(0) <= 0 Then FER.Egd.Get_Highlight_Grid_Error("梁諸元－法直２", "上側", 1, i, 0)
                                    If Blgdata.JBK.RC(j).Hr(k).jkBh(0) <= 0 Then FER.Egd.Get_Highlight_Grid_Error("梁諸元－法直２", "上側", 2, i, 0)
                                    If Blgdata.JBK.RC(j).Hr(k).ykBh(1) <= 0 Then FER.Egd.Get_Highlight_Grid_Error("梁諸元－法直２", "下側", 0, i, 0)
                                    If Blgdata.JBK.RC(j).Hr(k).jkTK(1) <= 0 Then FER.Egd.Get_Highlight_Grid_Error("梁諸元－法直２", "下側", 1, i, 0)
                                    If Blgdata.JBK.RC(j).Hr(k).jkBh(1) <= 0 Then FER.Egd.Get_Highlight_Grid_Error("梁諸元－法直２", "下側", 2, i, 0)
                                    FER.Egd.HighlightGridErrorBackColor("梁諸元－法直２")
                                    Set_Er_fg(4, "法線直角方向２")
                            End Select

                            Return 1
                        End If
                    Next

                    '//******************************************************************************
                    '//      ⑬－１　梁・上部工形状　未入力（形の数）・・・エラー
                    '//******************************************************************************
                    If Blgdata.JBK.RC(j).np = 0 Then
                        ' RC(j).np is the number of shape segments, and the loops that follow
                        ' assume at least one.
                        ErrIndex = 0
                        ErNumber = 19 + no_p
                        ErMsgMoji = "上部工形状が入力されておりません"
                        ' The detail gives only the direction and no row, since the whole shape
                        ' table of this line is empty.
                        ErMsgMjDt = "　　法線"
                        If j = 0 Or j = 1 Then
                            ErMsgMjDt = ErMsgMjDt + "平行方向" + (j + 1).ToString
                        ElseIf j = 2 Or j = 3 Then
                            ErMsgMjDt = ErMsgMjDt + "直角方向" + (j - 1).ToString
                        End If
                        ErMsgTitl = "入力エラー"
                        ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                        Select Case j
                            Case 0
                                ' With no rows at all, the first length cell is marked as the
                                ' place to start input.
                                FER.Egd.Get_Highlight_Grid_Error("梁形状－法平１", "長さ", 0, 0, 0)
                                FER.Egd.HighlightGridErrorBackColor("梁形状－法平１")
                                Set_Er_fg(4, "法線平行方向１")


                            Case 1

                                FER.Egd.Get_Highlight_Grid_Error("梁形状－法平２", "長さ", 0, 0, 0)
                                FER.Egd.HighlightGridErrorBackColor("梁形状－法平２")
                                Set_Er_fg(4, "法線平行方向２")

                            Case 2

                                FER.Egd.Get_Highlight_Grid_Error("梁形状－法直１", "長さ", 0, 0, 0)
                                FER.Egd.HighlightGridErrorBackColor("梁形状－法直１")
                                Set_Er_fg(4, "法線直角方向１")

                            Case 3

                                FER.Egd.Get_Highlight_Grid_Error("梁形状－法直２", "長さ", 0, 0, 0)
                                FER.Egd.HighlightGridErrorBackColor("梁形状－法直２")
                                Set_Er_fg(4, "法線直角方向２")

                        End Select

                        Return 1
                    End If

                    '//******************************************************************************
                    '//      ⑬－１　梁・上部工形状　上下面幅高さ共に空白・・・エラー
                    '//******************************************************************************
                    For i = 0 To Blgdata.JBK.RC(j).np - 1
                        ' Each segment needs a positive width B and height H.
                        If Blgdata.JBK.RC(j).B(i) <= 0 Or Blgdata.JBK.RC(j).H(i) <= 0 Then
                            ErrIndex = 0
                            ' Error 25 is shared by this width and height test and by both length
                            ' tests below. The marked cells show which of them failed.
                            ErNumber = 20 + no_p
                            ErMsgMoji = "上部工形状が正しく入力されておりません"
                            ErMsgMjDt = "　　法線"
                            If j = 0 Or j = 1 Then
                                ErMsgMjDt = ErMsgMjDt + "平行方向" + (j + 1).ToString
                            ElseIf j = 2 Or j = 3 Then
                                ErMsgMjDt = ErMsgMjDt + "直角方向" + (j - 1).ToString
                            End If
                            ErMsgTitl = "入力エラー"
                            ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                            Select Case j
                                Case 0
                                    ' Only the empty height or width cell of segment i is marked.
                                    ' A segment missing both values gets both cells.
                                    If Blgdata.JBK.RC(j).H(i) <= 0 Then FER.Egd.Get_Highlight_Grid_Error("梁形状－法平１", "高さ", i, 0, 0)
                                    If Blgdata.JBK.RC(j).B(i) <= 0 Then FER.Egd.Get_Highlight_Grid_Error("梁形状－法平１", "幅", i, 0, 0)
                                    FER.Egd.HighlightGridErrorBackColor("梁形状－法平１")
                                    Set_Er_fg(4, "法線平行方向１")

                                Case 1
                                    If Blgdata.JBK.RC(j).H(i) <= 0 Then FER.Egd.Get_Highlight_Grid_Error("梁形状－法平２", "高さ", i, 0, 0)
                                    If Blgdata.JBK.RC(j).B(i) <= 0 Then FER.Egd.Get_Highlight_Grid_Error("梁形状－法平２", "幅", i, 0, 0)
                                    FER.Egd.HighlightGridErrorBackColor("梁形状－法平２")
                                    Set_Er_fg(4, "法線平行方向２")

                                Case 2
                                    If Blgdata.JBK.RC(j).H(i) <= 0 Then FER.Egd.Get_Highlight_Grid_Error("梁形状－法直１", "高さ", i, 0, 0)
                                    If Blgdata.JBK.RC(j).B(i) <= 0 Then FER.Egd.Get_Highlight_Grid_Error("梁形状－法直１", "幅", i, 0, 0)
                                    FER.Egd.HighlightGridErrorBackColor("梁形状－法直１")
                                    Set_Er_fg(4, "法線直角方向１")

                                Case 3
                                    If Blgdata.JBK.RC(j).H(i) <= 0 Then FER.Egd.Get_Highlight_Grid_Error("梁形状－法直２", "高さ", i, 0, 0)
                                    If Blgdata.JBK.RC(j).B(i) <= 0 Then FER.Egd.Get_Highlight_Grid_Error("梁形状－法直２", "幅", i, 0, 0)
                                    FER.Egd.HighlightGridErrorBackColor("梁形状－法直２")
                                    Set_Er_fg(4, "法線直角方向２")

                            End Select

                            Return 1
                        End If
                    Next

                    '//******************************************************************************
                    '//      ⑬－１　梁・上部工形状　入力値が前の値よりも大きい（長さ）・・・エラー
                    '//******************************************************************************
                    For i = 0 To Blgdata.JBK.RC(j).np - 2
                        ' L must not decrease, though equal neighbours are allowed. L(0) = 2.0
                        ' with L(1) = 1.5 fails and marks both cells.
                        If Blgdata.JBK.RC(j).L(i) > Blgdata.JBK.RC(j).L(i + 1) Then
                            ' The loop stops at np - 2 so that i + 1 stays inside the arrays. With
                            ' np 1 it does not run, and a single segment needs only the width and
                            ' height test.
                            ErrIndex = 0
                            ErNumber = 20 + no_p
                            ErMsgMoji = "上部工形状が正しく入力されておりません"
                            ErMsgMjDt = "　　法線"
                            If j = 0 Or j = 1 Then
                                ErMsgMjDt = ErMsgMjDt + "平行方向" + (j + 1).ToString
                            ElseIf j = 2 Or j = 3 Then
                                ErMsgMjDt = ErMsgMjDt + "直角方向" + (j - 1).ToString
                            End If
                            ErMsgTitl = "入力エラー"
                            ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                            Select Case j
                                Case 0
                                    Set_Er_fg(4, "法線平行方向１")
                                    FER.Egd.Get_Highlight_Grid_Error("梁形状－法平１", "長さ", i, 0, 0)
                                    FER.Egd.Get_Highlight_Grid_Error("梁形状－法平１", "長さ", i + 1, 0, 0)
                                    FER.Egd.HighlightGridErrorBackColor("梁形状－法平１")
                                Case 1
                                    FER.Egd.Get_Highlight_Grid_Error("梁形状－法平２", "長さ", i, 0, 0)
                                    FER.Egd.Get_Highlight_Grid_Error("梁形状－法平２", "長さ", i + 1, 0, 0)
                                    FER.Egd.HighlightGridErrorBackColor("梁形状－法平２")
                                    Set_Er_fg(4, "法線平行方向２")
                                Case 2
                                    FER.Egd.Get_Highlight_Grid_Error("梁形状－法直１", "長さ", i, 0, 0)
                                    FER.Egd.Get_Highlight_Grid_Error("梁形状－法直１", "長さ", i + 1, 0, 0)
                                    FER.Egd.HighlightGridErrorBackColor("梁形状－法直１")
                                    Set_Er_fg(4, "法線直角方向１")
                                Case 3
                                    FER.Egd.Get_Highlight_Grid_Error("梁形状－法直２", "長さ", i, 0, 0)
                                    FER.Egd.Get_Highlight_Grid_Error("梁形状－法直２", "長さ", i + 1, 0, 0)
                                    FER.Egd.HighlightGridErrorBackColor("梁形状－法直２")
                                    Set_Er_fg(4, "法線直角方向２")
                            End Select

                            Return 1
                        End If

                        '//******************************************************************************
                        '//      ⑬－１　梁・上部工形状　入力値より長かったら　幅高さとも違う・・・エラー
                        '//******************************************************************************
                        If Blgdata.JBK.RC(j).L(i) < Blgdata.JBK.RC(j).L(i + 1) AndAlso (Math.Abs(Blgdata.JBK.RC(j).B(i) - Blgdata.JBK.RC(j).B(i + 1)) > 0.0001 And Math.Abs(Blgdata.JBK.RC(j).H(i) - Blgdata.JBK.RC(j).H(i + 1)) > 0.0001) Then
                            ' Where the length grows between segments, at least one of width or
                            ' height must stay the same within 0.0001. L 1.0 to 2.0 with B 0.5 to
                            ' 0.6 and H 0.8 to 0.8 passes; with H also going 0.8 to 0.9 it fails.
                            ' Equal lengths skip the test, because AndAlso stops at the first
                            ' false part.
                            ErrIndex = 0
                            ErNumber = 20 + no_p
                            ErMsgMoji = "上部工形状が正しく入力されておりません"
                            ErMsgMjDt = "　　法線"
                            If j = 0 Or j = 1 Then
                                ErMsgMjDt = ErMsgMjDt + "平行方向" + (j + 1).ToString
                            ElseIf j = 2 Or j = 3 Then
                                ErMsgMjDt = ErMsgMjDt + "直角方向" + (j - 1).ToString
                            End If
                            ErMsgTitl = "入力エラー"
                            ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                            Select Case j
                                Case 0
                                    ' All four cells, both widths and both heights, are marked
                                    ' since making either pair equal clears the error.
                                    FER.Egd.Get_Highlight_Grid_Error("梁形状－法平１", "幅", i, 0, 0)
                                    FER.Egd.Get_Highlight_Grid_Error("梁形状－法平１", "幅", i + 1, 0, 0)
                                    FER.Egd.Get_Highlight_Grid_Error("梁形状－法平１", "高さ", i, 0, 0)
                                    FER.Egd.Get_Highlight_Grid_Error("梁形状－法平１", "高さ", i + 1, 0, 0)
                                    FER.Egd.HighlightGridErrorBackColor("梁形状－法平１")
                                    Set_Er_fg(4, "法線平行方向１")

                                Case 1
                                    FER.Egd.Get_Highlight_Grid_Error("梁形状－法平２", "幅", i, 0, 0)
                                    FER.Egd.Get_Highlight_Grid_Error("梁形状－法平２", "幅", i + 1, 0, 0)
                                    FER.Egd.Get_Highlight_Grid_Error("梁形状－法平２", "高さ", i, 0, 0)
                                    FER.Egd.Get_Highlight_Grid_Error("梁形状－法平２", "高さ", i + 1, 0, 0)
                                    FER.Egd.HighlightGridErrorBackColor("梁形状－法平２")
                                    Set_Er_fg(4, "法線平行方向２")

                                Case 2
                                    FER.Egd.Get_Highlight_Grid_Error("梁形状－法直１", "幅", i, 0, 0)
                                    FER.Egd.Get_Highlight_Grid_Error("梁形状－法直１", "幅", i + 1, 0, 0)
                                    FER.Egd.Get_Highlight_Grid_Error("梁形状－法直１", "高さ", i, 0, 0)
                                    FER.Egd.Get_Highlight_Grid_Error("梁形状－法直１", "高さ", i + 1, 0, 0)
                                    FER.Egd.HighlightGridErrorBackColor("梁形状－法直１")
                                    Set_Er_fg(4, "法線直角方向１")

                                Case 3
                                    FER.Egd.Get_Highlight_Grid_Error("梁形状－法直２", "幅", i, 0, 0)
                                    FER.Egd.Get_Highlight_Grid_Error("梁形状－法直２", "幅", i + 1, 0, 0)
                                    FER.Egd.Get_Highlight_Grid_Error("梁形状－法直２", "高さ", i, 0, 0)
                                    FER.Egd.Get_Highlight_Grid_Error("梁形状－法直２", "高さ", i + 1, 0, 0)
                                    FER.Egd.HighlightGridErrorBackColor("梁形状－法直２")
                                    Set_Er_fg(4, "法線直角方向２")


                            End Select
                            Return 1
                        End If
                    Next

                    '//******************************************************************************
                    '//      ⑬－２　梁・自重条件(Plate)　未入力（形の数）・・・エラー
                    '//******************************************************************************
                    If Blgdata.JBK.RC(j).sw_J_Cal <> 0 Then
                        ' Self-weight input is required only when sw_J_Cal is set.
                        If Blgdata.JBK.RC(j).ns = 0 Then
                            ErrIndex = 0
                            ' ns counts the self-weight rows, and the order test below assumes at
                            ' least one. The empty case raises error 26, while an order fault
                            ' raises error 27.
                            ErNumber = 21 + no_p
                            ErMsgMoji = "梁－自重が入力されておりません"
                            ErMsgMjDt = "　　法線"
                            If j = 0 Or j = 1 Then
                                ErMsgMjDt = ErMsgMjDt + "平行方向" + (j + 1).ToString
                            ElseIf j = 2 Or j = 3 Then
                                ErMsgMjDt = ErMsgMjDt + "直角方向" + (j - 1).ToString
                            End If
                            ErMsgTitl = "入力エラー"
                            ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                            Select Case j
                                Case 0

                                    FER.Egd.Get_Highlight_Grid_Error("梁自重－法平１", "長さ", 0, 0, 0)
                                    FER.Egd.HighlightGridErrorBackColor("梁自重－法平１")
                                    Set_Er_fg(4, "法線平行方向１")
                                Case 1
                                    FER.Egd.Get_Highlight_Grid_Error("梁自重－法平２", "長さ", 0, 0, 0)
                                    FER.Egd.HighlightGridErrorBackColor("梁自重－法平２")
                                    Set_Er_fg(4, "法線平行方向２")
                                Case 2
                                    FER.Egd.Get_Highlight_Grid_Error("梁自重－法直１", "長さ", 0, 0, 0)
                                    FER.Egd.HighlightGridErrorBackColor("梁自重－法直１")
                                    Set_Er_fg(4, "法線直角方向１")
                                Case 3
                                    FER.Egd.Get_Highlight_Grid_Error("梁自重－法直２", "長さ", 0, 0, 0)
                                    FER.Egd.HighlightGridErrorBackColor("梁自重－法直２")
                                    Set_Er_fg(4, "法線直角方向２")
                            End Select

                            Return 1
                        End If

                        '//******************************************************************************
                        '//      ⑬－２　梁・自重条件(Plate)　入力値が前の値よりも大きい（長さ）・・・エラー
                        '//******************************************************************************
                        For i = 0 To Blgdata.JBK.RC(j).ns - 2
                            ' Pos must not decrease; this is the same rule as for the shape
                            ' lengths.
                            If Blgdata.JBK.RC(j).Pos(i) > Blgdata.JBK.RC(j).Pos(i + 1) Then
                                ' With ns 1 the loop does not run. Only the order is tested; the
                                ' positions are compared neither with zero nor with the beam
                                ' length.
                                ErrIndex = 0
                                ErNumber = 22 + no_p
                                ErMsgMoji = "梁－自重が正しく入力されておりません"
                                ErMsgMjDt = "　　法線"
                                If j = 0 Or j = 1 Then
                                    ErMsgMjDt = ErMsgMjDt + "平行方向" + (j + 1).ToString
                                ElseIf j = 2 Or j = 3 Then
                                    ErMsgMjDt = ErMsgMjDt + "直角方向" + (j - 1).ToString
                                End If
                                ErMsgTitl = "入力エラー"
                                ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                Select Case j
                                    Case 0
                                        FER.Egd.Get_Highlight_Grid_Error("梁自重－法平１", "長さ", i, 0, 0)
                                        FER.Egd.Get_Highlight_Grid_Error("梁自重－法平１", "長さ", i + 1, 0, 0)
                                        FER.Egd.HighlightGridErrorBackColor("梁自重－法平１")
                                        Set_Er_fg(4, "法線平行方向１")

                                    Case 1
                                        FER.Egd.Get_Highlight_Grid_Error("梁自重－法平２", "長さ", i, 0, 0)
                                        FER.Egd.Get_Highlight_Grid_Error("梁自重－法平２", "長さ", i + 1, 0, 0)
                                        FER.Egd.HighlightGridErrorBackColor("梁自重－法平２")
                                        Set_Er_fg(4, "法線平行方向２")

                                    Case 2
                                        FER.Egd.Get_Highlight_Grid_Error("梁自重－法直１", "長さ", i, 0, 0)
                                        FER.Egd.Get_Highlight_Grid_Error("梁自重－法直１", "長さ", i + 1, 0, 0)
                                        FER.Egd.HighlightGridErrorBackColor("梁自重－法直１")
                                        Set_Er_fg(4, "法線直角方向１")

                                    Case 3
                                        FER.Egd.Get_Highlight_Grid_Error("梁自重－法直２", "長さ", i, 0, 0)
                                        FER.Egd.Get_Highlight_Grid_Error("梁自重－法直２", "長さ", i + 1, 0, 0)
                                        FER.Egd.HighlightGridErrorBackColor("梁自重－法直２")
                                        Set_Er_fg(4, "法線直角方向２")

                                End Select

                                Return 1
                            End If
                        Next
                    End If

                    '//******************************************************************************
                    '//  ●荷重の組合せ　未選択　・・・ エラー
                    '//******************************************************************************
                    Sw = 0
                    ' j1 is the inner index because j is the outer beam-line counter; reusing j
                    ' here would overwrite it and skip or repeat beam lines. Kke for one beam line
                    ' is 7 by 16, and a single nonzero entry is enough to pass.
                    For i = 0 To 6
                        For j1 = 0 To 15
                            If Blgdata.CbHr(j).Kke(i, j1) <> 0 Then
                                Sw += 1              '//修正04/04/04
                            End If
                        Next
                    Next

                    ' Ultimate combinations (Kke) are always required for a checked beam line,
                    ' whatever S_Sekkei is.
                    If Sw = 0 Then
                        ' Ultimate combinations are required for every selected beam line, even
                        ' when S_Sekkei is 0.
                        ErrIndex = 0
                        ErNumber = 23 + no_p
                        ErMsgMoji = "梁の荷重の組合せが選択されておりません"
                        ErMsgMjDt = "　　法線"
                        If j = 0 Then
                            ErMsgMjDt = ErMsgMjDt + "平行方向1"
                        ElseIf j = 1 Then
                            ErMsgMjDt = ErMsgMjDt + "平行方向2"
                        ElseIf j = 2 Then
                            ErMsgMjDt = ErMsgMjDt + "直角方向1"
                        ElseIf j = 3 Then
                            ErMsgMjDt = ErMsgMjDt + "直角方向2"
                        End If
                        ' The suffix follows S_Sekkei: above 1 it reads as section failure, 1
                        ' reads as ultimate limit state, and 0 adds nothing.
                        If Blgdata.Kihon.S_Sekkei <> 0 Then
                            If Blgdata.Kihon.S_Sekkei > 1 Then
                                ErMsgMjDt = ErMsgMjDt + "－断面破壊"
                            Else
                                ErMsgMjDt = ErMsgMjDt + "－終局限界状態"
                            End If
                        End If
                        ErMsgTitl = "設定エラー"
                        ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                        ' Each line marks its own combination control, numbered 1 to 4 in j + 1
                        ' order, and flags its own page label.
                        Select Case j
                            Case 0
                                FER.Ecd.HighlightError("梁１－終局組合せ")
                                Set_Er_fg(9, "梁－法線平行方向１")
                            Case 1
                                FER.Ecd.HighlightError("梁２－終局組合せ")
                                Set_Er_fg(9, "梁－法線平行方向２")

                            Case 2
                                FER.Ecd.HighlightError("梁３－終局組合せ")
                                Set_Er_fg(9, "梁－法線直角方向１")

                            Case 3
                                FER.Ecd.HighlightError("梁４－終局組合せ")
                                Set_Er_fg(9, "梁－法線直角方向２")

                        End Select

                        Return 1
                    End If

                    If Blgdata.Kihon.S_Sekkei <> 0 Then
                        ' Kss here is 6 by 16, one row fewer than Kke, and it is required only for
                        ' limit-state design.
                        Sw = 0
                        For i = 0 To 5
                            For j1 = 0 To 15
                                If Blgdata.CbHr(j).Kss(i, j1) <> 0 Then
                                    Sw += 1              '//修正04/04/04
                                End If
                            Next
                        Next

                        ' Both the ultimate and the serviceability checks use error 28. The suffix
                        ' in the detail line and the marked control show which table is empty.
                        If Sw = 0 Then
                            ErrIndex = 0
                            ErNumber = 23 + no_p
                            ErMsgMoji = "梁の荷重の組合せが選択されておりません"
                            ErMsgMjDt = "　　法線"
                            If j = 0 Then
                                ErMsgMjDt = ErMsgMjDt + "平行方向1"
                            ElseIf j = 1 Then
                                ErMsgMjDt = ErMsgMjDt + "平行方向2"
                            ElseIf j = 2 Then
                                ErMsgMjDt = ErMsgMjDt + "直角方向1"
                            ElseIf j = 3 Then
                                ErMsgMjDt = ErMsgMjDt + "直角方向2"
                            End If
                            ' Above 1 this reads as serviceability; otherwise it reads as
                            ' serviceability limit state.
                            If Blgdata.Kihon.S_Sekkei > 1 Then
                                ErMsgMjDt = ErMsgMjDt + "－使用性"
                            Else
                                ErMsgMjDt = ErMsgMjDt + "－使用限界状態"
                            End If
                            ErMsgTitl = "設定エラー"
                            ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                            Select Case j
                                Case 0
                                    FER.Ecd.HighlightError("梁１－使用組合せ")
                                    Set_Er_fg(9, "梁－法線平行方向１")
                                Case 1
                                    FER.Ecd.HighlightError("梁２－使用組合せ")
                                    Set_Er_fg(9, "梁－法線平行方向２")

                                Case 2
                                    FER.Ecd.HighlightError("梁３－使用組合せ")
                                    Set_Er_fg(9, "梁－法線直角方向１")

                                Case 3
                                    FER.Ecd.HighlightError("梁４－使用組合せ")
                                    Set_Er_fg(9, "梁－法線直角方向２")

                            End Select

                            Return 1
                        End If

                    End If


                    '//******************************************************************************
                    '//　移動荷重　作用位置数　・・・ エラー
                    '//******************************************************************************
                    TKMax = Blgdata.TKNum
                    ' Moving loads are stored from index 1 to TKNum, and each one is checked
                    ' against beam line j.
                    For i = 1 To TKMax
                        ' Chk_Data_TK gets the load, the beam line and the load's index. It
                        ' returns 1 only when the load acts on line j and one of its position sets
                        ' holds exactly one entry.
                        If Chk_Data_TK(Blgdata.TK(i), j, i) <> 0 Then

                            Return 1
                        End If
                    Next

                    '//******************************************************************************
                    '//      ⑬－３　作用力条件・・・エラー
                    '//******************************************************************************
                    '　▲分布荷重
                    For i = 0 To 3

                        '　　　●作用位置
                        '　　　　・作用位置に荷重の大きさよりも小さい値が入っている
                        '　　　　・作用位置に０よりも小さい値が入っている
                        '　　　　・作用位置に梁の長さよりも大きい値が入っている
                        If Blgdata.JBK.RC(j).sw_GYK_st(i) <> 0 Then
                            ' Each of the four load groups is checked only when its switch
                            ' sw_GYK_st(i) is set. Within a group, jk picks one of two directions,
                            ' so group i, direction jk is stored at GKJ(2 * i + jk); group 2,
                            ' direction 1 is GKJ(5).
                            For jk = 0 To 1
                                ' np is the distributed segment count for this group and
                                ' direction. An empty set goes straight to the concentrated-load
                                ' checks.
                                For ss = 0 To Blgdata.DKJ(j).GKJ(2 * i + jk).np - 1
                                    ' For each segment the checks run in this order: start after
                                    ' end, gap to the previous segment, negative position, then
                                    ' beyond the beam length. Xi must not exceed Xj, so a
                                    ' zero-length segment passes.
                                    If Blgdata.DKJ(j).GKJ(2 * i + jk).Xi(ss) > Blgdata.DKJ(j).GKJ(2 * i + jk).Xj(ss) Then
                                        ' Xi 3.0 with Xj 2.0 fails here, while Xi 2.0 with Xj 2.0
                                        ' passes.
                                        ErrIndex = 0
                                        ErNumber = 67 + no_p
                                        ErMsgMoji = "分布荷重作用位置が正しく入力されておりません"
                                        Select Case j
                                            Case 0, 1
                                                ' Chr(13) breaks the detail into two lines: the beam
                                                ' line first, then the group and direction.
                                                ErMsgMjDt = "法線平行方向" + (j + 1).ToString + Chr(13)
                                                ' i is at most 3, so the label reads No.01 to No.04.
                                                ErMsgMjDt = ErMsgMjDt + "No.0" + (i + 1).ToString + " "
                                                If jk = 0 Then
                                                    ' For parallel lines the two directions print as
                                                    ' left to right and right to left. For perpendicular
                                                    ' lines they print as sea to land and land to sea.
                                                    ErMsgMjDt = ErMsgMjDt + "(左→右)"
                                                Else
                                                    ErMsgMjDt = ErMsgMjDt + "(右→左)"
                                                End If
                                            Case 2, 3
                                                ErMsgMjDt = "法線直角方向" + (j - 1).ToString + Chr(13)
                                                ErMsgMjDt = ErMsgMjDt + "No.0" + (i + 1).ToString + " "
                                                If jk = 0 Then
                                                    ErMsgMjDt = ErMsgMjDt + "(海→陸)"
                                                Else
                                                    ErMsgMjDt = ErMsgMjDt + "(陸→海)"
                                                End If
                                        End Select


                                        ErMsgTitl = "入力エラー"
                                        ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                        Select Case j
                                            Case 0
                                                ' Both ends of the segment are marked, since moving
                                                ' either end can restore the order. Passing ss and 2
                                                ' * i + jk picks the cell for this segment and this
                                                ' group and direction.
                                                FER.Egd.Get_Highlight_Grid_Error("任意分布－法平１", "作用位置i", ss, 2 * i + jk, 0)
                                                FER.Egd.Get_Highlight_Grid_Error("任意分布－法平１", "作用位置j", ss, 2 * i + jk, 0)
                                                FER.Egd.HighlightGridErrorBackColor("任意分布－法平１")
                                                Set_Er_fg(6, "作用力－法平１")


                                            Case 1
                                                FER.Egd.Get_Highlight_Grid_Error("任意分布－法平２", "作用位置i", ss, 2 * i + jk, 0)
                                                FER.Egd.Get_Highlight_Grid_Error("任意分布－法平２", "作用位置j", ss, 2 * i + jk, 0)
                                                FER.Egd.HighlightGridErrorBackColor("任意分布－法平２")
                                                Set_Er_fg(6, "作用力－法平２")

                                            Case 2
                                                FER.Egd.Get_Highlight_Grid_Error("任意分布－法直１", "作用位置i", ss, 2 * i + jk, 0)
                                                FER.Egd.Get_Highlight_Grid_Error("任意分布－法直１", "作用位置j", ss, 2 * i + jk, 0)
                                                FER.Egd.HighlightGridErrorBackColor("任意分布－法直１")
                                                Set_Er_fg(6, "作用力－法直１")

                                            Case 3
                                                FER.Egd.Get_Highlight_Grid_Error("任意分布－法直２", "作用位置i", ss, 2 * i + jk, 0)
                                                FER.Egd.Get_Highlight_Grid_Error("任意分布－法直２", "作用位置j", ss, 2 * i + jk, 0)
                                                FER.Egd.HighlightGridErrorBackColor("任意分布－法直２")
                                                Set_Er_fg(6, "作用力－法直２")

                                        End Select

                                        Return 1
                                    ElseIf ss > 0 Then
                                        ' From the second segment on, each start must meet the
                                        ' previous end within 0.0001. Segments 0 to 2 then 2 to 5
                                        ' pass. Segments 0 to 2 then 2.5 to 5 leave a gap of 0.5
                                        ' and fail, and so would an overlap starting at 1.5.
                                        If Math.Abs(Blgdata.DKJ(j).GKJ(2 * i + jk).Xi(ss) - Blgdata.DKJ(j).GKJ(2 * i + jk).Xj(ss - 1)) > 0.0001 Then
                                            ' The gap failure reuses error 72. It marks both ends
                                            ' of segment ss, not the end of the previous segment.
                                            ErrIndex = 0
                                            ErNumber = 67 + no_p
                                            ErMsgMoji = "分布荷重作用位置が正しく入力されておりません"
                                            Select Case j
                                                Case 0, 1
                                                    ErMsgMjDt = "法線平行方向" + (j + 1).ToString + Chr(13)
                                                    ErMsgMjDt = ErMsgMjDt + "No.0" + (i + 1).ToString + " "
                                                    If jk = 0 Then
                                                        ErMsgMjDt = ErMsgMjDt + "(左→右)"
                                                    Else
                                                        ErMsgMjDt = ErMsgMjDt + "(右→左)"
                                                    End If
                                                Case 2, 3
                                                    ErMsgMjDt = "法線直角方向" + (j - 1).ToString + Chr(13)
                                                    ErMsgMjDt = ErMsgMjDt + "No.0" + (i + 1).ToString + " "
                                                    If jk = 0 Then
                                                        ErMsgMjDt = ErMsgMjDt + "(海→陸)"
                                                    Else
                                                        ErMsgMjDt = ErMsgMjDt + "(陸→海)"
                                                    End If
                                            End Select


                                            ErMsgTitl = "入力エラー"
                                            ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                            Select Case j
                                                Case 0
                                                    FER.Egd.Get_Highlight_Grid_Error("任意分布－法平１", "作用位置i", ss, 2 * i + jk, 0)
                                                    FER.Egd.Get_Highlight_Grid_Error("任意分布－法平１", "作用位置j", ss, 2 * i + jk, 0)
                                                    FER.Egd.HighlightGridErrorBackColor("任意分布－法平１")
                                                    Set_Er_fg(6, "作用力－法平１")

                                                Case 1
                                                    FER.Egd.Get_Highlight_Grid_Error("任意分布－法平２", "作用位置i", ss, 2 * i + jk, 0)
                                                    FER.Egd.Get_Highlight_Grid_Error("任意分布－法平２", "作用位置j", ss, 2 * i + jk, 0)
                                                    FER.Egd.HighlightGridErrorBackColor("任意分布－法平２")
                                                    Set_Er_fg(6, "作用力－法平２")

                                                Case 2
                                                    FER.Egd.Get_Highlight_Grid_Error("任意分布－法直１", "作用位置i", ss, 2 * i + jk, 0)
                                                    FER.Egd.Get_Highlight_Grid_Error("任意分布－法直１", "作用位置j", ss, 2 * i + jk, 0)
                                                    FER.Egd.HighlightGridErrorBackColor("任意分布－法直１")
                                                    Set_Er_fg(6, "作用力－法直１")

                                                Case 3
                                                    FER.Egd.Get_Highlight_Grid_Error("任意分布－法直２", "作用位置i", ss, 2 * i + jk, 0)
                                                    FER.Egd.Get_Highlight_Grid_Error("任意分布－法直２", "作用位置j", ss, 2 * i + jk, 0)
                                                    FER.Egd.HighlightGridErrorBackColor("任意分布－法直２")
                                                    Set_Er_fg(6, "作用力－法直２")
                                            End Select

                                            Return 1
                                        End If
                                    End If


                                    '//******************************************************************************
                                    '//　・作用位置に０よりも小さい値が入っている　・・・ エラー
                                    '//******************************************************************************

                                    If Blgdata.DKJ(j).GKJ(2 * i + jk).Xi(ss) < 0 Or Blgdata.DKJ(j).GKJ(2 * i + jk).Xj(ss) < 0 Then
                                        ' Only the negative end is marked in the grid.
                                        ErrIndex = 0
                                        ' The negative test runs after the order tests. So a
                                        ' segment with Xi -1 and Xj -2 is reported as out of order
                                        ' (error 72), not as negative.
                                        ErNumber = 68 + no_p
                                        ErMsgMoji = "分布荷重作用位置に０よりも小さい値が設定されています"
                                        Select Case j
                                            Case 0, 1
                                                ErMsgMjDt = "法線平行方向" + (j + 1).ToString + Chr(13)
                                                ErMsgMjDt = ErMsgMjDt + "No.0" + (i + 1).ToString + " "
                                                If jk = 0 Then
                                                    ErMsgMjDt = ErMsgMjDt + "(左→右)"
                                                Else
                                                    ErMsgMjDt = ErMsgMjDt + "(右→左)"
                                                End If
                                            Case 2, 3
                                                ErMsgMjDt = "法線直角方向" + (j - 1).ToString + Chr(13)
                                                ErMsgMjDt = ErMsgMjDt + "No.0" + (i + 1).ToString + " "
                                                If jk = 0 Then
                                                    ErMsgMjDt = ErMsgMjDt + "(海→陸)"
                                                Else
                                                    ErMsgMjDt = ErMsgMjDt + "(陸→海)"
                                                End If
                                        End Select

                                        ErMsgTitl = "入力エラー"
                                        ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                        Select Case j
                                            Case 0
                                                If Blgdata.DKJ(j).GKJ(2 * i + jk).Xi(ss) < 0 Then FER.Egd.Get_Highlight_Grid_Error("任意分布－法平１", "作用位置i", ss, 2 * i + jk, 0)
                                                If Blgdata.DKJ(j).GKJ(2 * i + jk).Xj(ss) < 0 Then FER.Egd.Get_Highlight_Grid_Error("任意分布－法平１", "作用位置j", ss, 2 * i + jk, 0)
                                                FER.Egd.HighlightGridErrorBackColor("任意分布－法平１")
                                                Set_Er_fg(6, "作用力－法平１")


                                            Case 1
                                                If Blgdata.DKJ(j).GKJ(2 * i + jk).Xi(ss) < 0 Then FER.Egd.Get_Highlight_Grid_Error("任意分布－法平２", "作用位置i", ss, 2 * i + jk, 0)
                                                If Blgdata.DKJ(j).GKJ(2 * i + jk).Xj(ss) < 0 Then FER.Egd.Get_Highlight_Grid_Error("任意分布－法平２", "作用位置j", ss, 2 * i + jk, 0)
                                                FER.Egd.HighlightGridErrorBackColor("任意分布－法平２")
                                                Set_Er_fg(6, "作用力－法平２")

                                            Case 2
                                                If Blgdata.DKJ(j).GKJ(2 * i + jk).Xi(ss) < 0 Then FER.Egd.Get_Highlight_Grid_Error("任意分布－法直１", "作用位置i", ss, 2 * i + jk, 0)
                                                If Blgdata.DKJ(j).GKJ(2 * i + jk).Xj(ss) < 0 Then FER.Egd.Get_Highlight_Grid_Error("任意分布－法直１", "作用位置j", ss, 2 * i + jk, 0)
                                                FER.Egd.HighlightGridErrorBackColor("任意分布－法直１")
                                                Set_Er_fg(6, "作用力－法直１")

                                            Case 3
                                                If Blgdata.DKJ(j).GKJ(2 * i + jk).Xi(ss) < 0 Then FER.Egd.Get_Highlight_Grid_Error("任意分布－法直２", "作用位置i", ss, 2 * i + jk, 0)
                                                If Blgdata.DKJ(j).GKJ(2 * i + jk).Xj(ss) < 0 Then FER.Egd.Get_Highlight_Grid_Error("任意分布－法直２", "作用位置j", ss, 2 * i + jk, 0)
                                                FER.Egd.HighlightGridErrorBackColor("任意分布－法直２")
                                                Set_Er_fg(6, "作用力－法直２")

                                        End Select

                                        Return 1
                                    End If

                                    '//******************************************************************************
                                    '//　・作用位置に梁の長さよりも大きい値が入っている　・・・ エラー
                                    '//******************************************************************************
                                    If Blgdata.DKJ(j).GKJ(2 * i + jk).Xi(ss) > Len_Nsy Or Blgdata.DKJ(j).GKJ(2 * i + jk).Xj(ss) > Len_Nsy Then
                                        ' A position equal to Len_Nsy is accepted.
                                        ErrIndex = 0
                                        ' Len_Nsy came from B_Length or B_Width for this line.
                                        ' With B_Length 40, a parallel-line position of 40.5 fails
                                        ' while 40.0 passes.
                                        ErNumber = 69 + no_p
                                        ErMsgMoji = "分布荷重作用位置に梁の長さよりも大きい値が設定されています"
                                        Select Case j
                                            Case 0, 1
                                                ErMsgMjDt = "法線平行方向" + (j + 1).ToString + Chr(13)
                                                ErMsgMjDt = ErMsgMjDt + "No.0" + (i + 1).ToString + " "
                                                If jk = 0 Then
                                                    ErMsgMjDt = ErMsgMjDt + "(左→右)"
                                                Else
                                                    ErMsgMjDt = ErMsgMjDt + "(右→左)"
                                                End If
                                            Case 2, 3
                                                ErMsgMjDt = "法線直角方向" + (j - 1).ToString + Chr(13)
                                                ErMsgMjDt = ErMsgMjDt + "No.0" + (i + 1).ToString + " "
                                                If jk = 0 Then
                                                    ErMsgMjDt = ErMsgMjDt + "(海→陸)"
                                                Else
                                                    ErMsgMjDt = ErMsgMjDt + "(陸→海)"
                                                End If
                                        End Select
                                        ErMsgTitl = "入力エラー"
                                        ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                        Select Case j
                                            Case 0
                                                ' Both ends are marked even when only one exceeds
                                                ' the length. The negative check above marks only
                                                ' the negative end.
                                                FER.Egd.Get_Highlight_Grid_Error("任意分布－法平１", "作用位置i", ss, 2 * i + jk, 0)
                                                FER.Egd.Get_Highlight_Grid_Error("任意分布－法平１", "作用位置j", ss, 2 * i + jk, 0)
                                                FER.Egd.HighlightGridErrorBackColor("任意分布－法平１")
                                                Set_Er_fg(6, "作用力－法平１")


                                            Case 1
                                                FER.Egd.Get_Highlight_Grid_Error("任意分布－法平２", "作用位置i", ss, 2 * i + jk, 0)
                                                FER.Egd.Get_Highlight_Grid_Error("任意分布－法平２", "作用位置j", ss, 2 * i + jk, 0)
                                                FER.Egd.HighlightGridErrorBackColor("任意分布－法平２")
                                                Set_Er_fg(6, "作用力－法平２")

                                            Case 2
                                                FER.Egd.Get_Highlight_Grid_Error("任意分布－法直１", "作用位置i", ss, 2 * i + jk, 0)
                                                FER.Egd.Get_Highlight_Grid_Error("任意分布－法直１", "作用位置j", ss, 2 * i + jk, 0)
                                                FER.Egd.HighlightGridErrorBackColor("任意分布－法直１")
                                                Set_Er_fg(6, "作用力－法直１")

                                            Case 3
                                                FER.Egd.Get_Highlight_Grid_Error("任意分布－法直２", "作用位置i", ss, 2 * i + jk, 0)
                                                FER.Egd.Get_Highlight_Grid_Error("任意分布－法直２", "作用位置j", ss, 2 * i + jk, 0)
                                                FER.Egd.HighlightGridErrorBackColor("任意分布－法直２")
                                                Set_Er_fg(6, "作用力－法直２")

                                        End Select

                                        Return 1
                                    End If
                                Next


                                '//******************************************************************************
                                '//　▲集中荷重
                                '//　・作用位置に０よりも小さい値が入っている　・・・ エラー
                                '//******************************************************************************
                                For ss = 0 To Blgdata.DKJ(j).GKJ(2 * i + jk).ns - 1
                                    ' Concentrated positions Ys use the same group and direction
                                    ' index. They are checked only for range, not for order.
                                    If Blgdata.DKJ(j).GKJ(2 * i + jk).Ys(ss) < 0 Then
                                        ErrIndex = 0
                                        ' ns counts the concentrated points of group i, direction
                                        ' jk. With ns 0 nothing is checked for that direction.
                                        ErNumber = 70 + no_p
                                        ErMsgMoji = "集中荷重作用位置に０よりも小さい値が設定されています"
                                        Select Case j
                                            Case 0, 1
                                                ErMsgMjDt = "法線平行方向" + (j + 1).ToString + Chr(13)
                                                ErMsgMjDt = ErMsgMjDt + "No.0" + (i + 1).ToString + " "
                                                If jk = 0 Then
                                                    ErMsgMjDt = ErMsgMjDt + "(左→右)"
                                                Else
                                                    ErMsgMjDt = ErMsgMjDt + "(右→左)"
                                                End If
                                            Case 2, 3
                                                ErMsgMjDt = "法線直角方向" + (j - 1).ToString + Chr(13)
                                                ErMsgMjDt = ErMsgMjDt + "No.0" + (i + 1).ToString + " "
                                                If jk = 0 Then
                                                    ErMsgMjDt = ErMsgMjDt + "(海→陸)"
                                                Else
                                                    ErMsgMjDt = ErMsgMjDt + "(陸→海)"
                                                End If
                                        End Select
                                        ErMsgTitl = "入力エラー"
                                        ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()
                                        Select Case j
                                            Case 0
                                                ' One cell per point is marked, in the
                                                ' concentrated-load grid of the same beam line.
                                                FER.Egd.Get_Highlight_Grid_Error("任意集中－法平１", "作用位置", ss, 2 * i + jk, 0)
                                                FER.Egd.HighlightGridErrorBackColor("任意集中－法平１")
                                                Set_Er_fg(6, "作用力－法平１")
                                            Case 1
                                                FER.Egd.Get_Highlight_Grid_Error("任意集中－法平２", "作用位置", ss, 2 * i + jk, 0)
                                                FER.Egd.HighlightGridErrorBackColor("任意集中－法平２")
                                                Set_Er_fg(6, "作用力－法平２")
                                            Case 2
                                                FER.Egd.Get_Highlight_Grid_Error("任意集中－法直１", "作用位置", ss, 2 * i + jk, 0)
                                                FER.Egd.HighlightGridErrorBackColor("任意集中－法直１")
                                                Set_Er_fg(6, "作用力－法直１")
                                            Case 3
                                                FER.Egd.Get_Highlight_Grid_Error("任意集中－法直２", "作用位置", ss, 2 * i + jk, 0)
                                                FER.Egd.HighlightGridErrorBackColor("任意集中－法直２")
                                                Set_Er_fg(6, "作用力－法直２")
                                        End Select


                                        Return 1
                                    End If
                                    '//******************************************************************************
                                    '//　・作用位置に梁の長さよりも大きい値が入っている　・・・ エラー
                                    '//******************************************************************************
                                    If Blgdata.DKJ(j).GKJ(2 * i + jk).Ys(ss) > Len_Nsy Then
                                        ' The bound is the same as for distributed loads, and the
                                        ' beam length itself is accepted.
                                        ErrIndex = 0
                                        ' A point of -1 is reported by the negative test and never
                                        ' reaches this upper-bound test.
                                        ErNumber = 71 + no_p
                                        ErMsgMoji = "集中荷重作用位置に梁の長さよりも大きい値が設定されています"
                                        Select Case j
                                            Case 0, 1
                                                ErMsgMjDt = "法線平行方向" + (j + 1).ToString + Chr(13)
                                                ErMsgMjDt = ErMsgMjDt + "No.0" + (i + 1).ToString + " "
                                                If jk = 0 Then
                                                    ErMsgMjDt = ErMsgMjDt + "(左→右)"
                                                Else
                                                    ErMsgMjDt = ErMsgMjDt + "(右→左)"
                                                End If
                                            Case 2, 3
                                                ErMsgMjDt = "法線直角方向" + (j - 1).ToString + Chr(13)
                                                ErMsgMjDt = ErMsgMjDt + "No.0" + (i + 1).ToString + " "
                                                If jk = 0 Then
                                                    ErMsgMjDt = ErMsgMjDt + "(海→陸)"
                                                Else
                                                    ErMsgMjDt = ErMsgMjDt + "(陸→海)"
                                                End If
                                        End Select
                                        ErMsgTitl = "入力エラー"
                                        ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()
                                        Select Case j
                                            Case 0
                                                FER.Egd.Get_Highlight_Grid_Error("任意集中－法平１", "作用位置", ss, 2 * i + jk, 0)
                                                FER.Egd.HighlightGridErrorBackColor("任意集中－法平１")
                                                Set_Er_fg(6, "作用力－法平１")
                                            Case 1
                                                FER.Egd.Get_Highlight_Grid_Error("任意集中－法平２", "作用位置", ss, 2 * i + jk, 0)
                                                FER.Egd.HighlightGridErrorBackColor("任意集中－法平２")
                                                Set_Er_fg(6, "作用力－法平２")
                                            Case 2
                                                FER.Egd.Get_Highlight_Grid_Error("任意集中－法直１", "作用位置", ss, 2 * i + jk, 0)
                                                FER.Egd.HighlightGridErrorBackColor("任意集中－法直１")
                                                Set_Er_fg(6, "作用力－法直１")
                                            Case 3
                                                FER.Egd.Get_Highlight_Grid_Error("任意集中－法直２", "作用位置", ss, 2 * i + jk, 0)
                                                FER.Egd.HighlightGridErrorBackColor("任意集中－法直２")
                                                Set_Er_fg(6, "作用力－法直２")
                                        End Select

                                        Return 1
                                    End If
                                Next
                            Next
                        End If
                    Next
                End If
            Next

            '//******************************************************************************
            '      ⑪－１　杭寸法　杭長さ未入力・・・エラー
            '//******************************************************************************
            If Blgdata.sw_cpy_Kui(0) = 0 Then
                ' The pile-size, bearing-capacity and beam limit-state checks sit inside the
                ' beam-design block, so they run only when KPtn(1) is nonzero. sw_cpy_Kui(0) = 0
                ' limits the check to the single row Nm_cpy_Kui(0) + 1. The stored number counts
                ' from 0 while Pile counts from 1, so Nm_cpy_Kui(0) = 2 checks only row 3.
                st = Blgdata.Nm_cpy_Kui(0) + 1
                ed = Blgdata.Nm_cpy_Kui(0) + 1
            Else
                ' With the copy switch on, every row from 1 to KuiCount(0) is checked.
                st = 1
                ed = Blgdata.Kihon.KuiCount(0)
            End If

            For i = st To ed

                ' Columns always span all of KuiCount(1); only the row range depends on the copy
                ' switch.
                For j = 1 To Blgdata.Kihon.KuiCount(1)

                    ' Rows i and columns j both count from 1, matching the pile counts in each
                    ' direction.
                    If Pile(i).KRow(j).Kui.length <= 0 Then
                        ' Pile(i).KRow(j) is addressed with the same 1-based row and column as the
                        ' loops. The arrays therefore have to hold indexes up to KuiCount(0) and
                        ' KuiCount(1).
                        ErrIndex = 0
                        ErNumber = 24 + no_p
                        ' The detail line names the parallel row i and the perpendicular column j,
                        ' split by Chr(13).
                        ErMsgMoji = "杭長が正しく入力されておりません"  : ErMsgMjDt = "　　法線平行方向" + i.ToString + "列目" + Chr(13) + _
                                    "　　法線直角方向" + j.ToString + "列目"
                        ErMsgTitl = "入力エラー"
                        ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                        ' The grid column is named by text, such as "3列目" for j = 3, and i is
                        ' passed as the row.
                        FER.Egd.Get_Highlight_Grid_Error("杭寸法", j.ToString + "列目", -1, i, 0)
                        FER.Egd.HighlightGridErrorBackColor("杭寸法")

                        ' SER(0) receives the pile position and a code for the field: 1 length, 2
                        ' diameter, 3 thickness, and 500 plus an entry number for filling
                        ' elevations. The file-driven pile checks in Chk_Data_Kui reuse these
                        ' codes.
                        SER(0).Get_Dictionary_Event_Custom_Flg(1)
                        ' Er_Col gets i and Er_Row gets j. Every pile entry in this module pairs
                        ' them in the same way.
                        SER(0).Er_Col = i
                        SER(0).Er_Row = j
                        SER(0).Er_Flg = 1
                        Set_Er_fg(1, "杭寸法")

                        Return 1

                    End If

                    '//******************************************************************************
                    '//      ⑪－１　杭寸法　杭径　未入力・・・　エラー
                    '//******************************************************************************
                    If Pile(i).KRow(j).Kui.Kuikei <= 0 Then
                        ' The checks run in the order length, diameter, thickness, then filling
                        ' order. So a pile missing both length and diameter is first reported for
                        ' its length.
                        ErrIndex = 0
                        ErNumber = 25 + no_p
                        ErMsgMoji = "杭径が正しく入力されておりません"
                        ErMsgMjDt = "　　法線平行方向" + i.ToString + "列目" + Chr(13) + _
                                    "　　法線直角方向" + j.ToString + "列目"
                        ErMsgTitl = "入力エラー"
                        ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                        FER.Egd.Get_Highlight_Grid_Error("杭寸法", j.ToString + "列目", -1, i, 0)
                        FER.Egd.HighlightGridErrorBackColor("杭寸法")

                        SER(0).Get_Dictionary_Event_Custom_Flg(1)
                        SER(0).Er_Col = i
                        SER(0).Er_Row = j
                        SER(0).Er_Flg = 2
                        Set_Er_fg(1, "杭寸法")
                        Return 1
                    End If

                    '//******************************************************************************
                    '//      ⑪－１　杭寸法　杭厚み　未入力・・・　エラー
                    '//******************************************************************************
                    If Pile(i).KRow(j).Kui.Atsusa(0) <= 0 Then
                        ' Only the first thickness entry, Atsusa(0), must be positive here.
                        ErrIndex = 0
                        ErNumber = 26 + no_p
                        ErMsgMoji = "杭厚さが正しく入力されておりません"
                        ErMsgMjDt = "　　法線平行方向" + i.ToString + "列目" + Chr(13) + _
                                    "　　法線直角方向" + j.ToString + "列目"
                        ErMsgTitl = "入力エラー"
                        ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()


                        FER.Egd.Get_Highlight_Grid_Error("杭寸法", j.ToString + "列目", -1, i, 0)
                        FER.Egd.HighlightGridErrorBackColor("杭寸法")

                        SER(0).Get_Dictionary_Event_Custom_Flg(1)
                        SER(0).Er_Col = i
                        SER(0).Er_Row = j
                        SER(0).Er_Flg = 3
                        Set_Er_fg(1, "杭寸法")

                        Return 1
                    End If

                    ' Filling entries are checked only when Jtn_N is positive. Each pair of
                    ' neighbours is then compared in turn.
                    If Pile(i).KRow(j).Kui.Jtn_N > 0 Then
                        '//******************************************************************************
                        '//      ㉒　杭寸法　充填箇所　上杭 ＞ 下杭・・・ 　エラー
                        '//******************************************************************************
                        For x1 = 0 To Pile(i).KRow(j).Kui.Jtn_N - 1
                            ' Filling elevations must not rise from one entry to the next. 2.0
                            ' then 1.5 passes, and 1.5 then 2.0 fails. The guard stops at the last
                            ' entry so that x1 + 1 stays within Jtn_N.
                            If x1 < Pile(i).KRow(j).Kui.Jtn_N - 1 Then
                                If Pile(i).KRow(j).Kui.JtnHyoko(x1 + 1) > Pile(i).KRow(j).Kui.JtnHyoko(x1) Then
                                    ErrIndex = 0
                                    ErNumber = 29 + no_p
                                    ErMsgMoji = "充填箇所の標高の入力が正しくありません"
                                    ErMsgMjDt = "　　法線平行方向" + i.ToString + "列目" + Chr(13) + _
                                                "　　法線直角方向" + j.ToString + "列目"

                                    ErMsgTitl = "入力エラー"
                                    ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                    FER.Egd.Get_Highlight_Grid_Error("杭寸法", j.ToString + "列目", -1, i, 0)
                                    FER.Egd.HighlightGridErrorBackColor("杭寸法")
                                    ' The filling error uses the CGrid event flag, while length,
                                    ' diameter and thickness use the custom flag.
                                    SER(0).Get_Dictionary_Event_CGrid_Flg(1)
                                    SER(0).Er_Col = i
                                    SER(0).Er_Row = j
                                    ' The code names the later entry of the pair, so x1 = 0 gives
                                    ' 501.
                                    SER(0).Er_Flg = 500 + (x1 + 1)
                                    Set_Er_fg(1, "杭寸法")
                                    Return 1
                                End If
                            End If
                        Next
                    End If
                Next
            Next

            '//******************************************************************************
            '//  杭の支持力諸元　未入力・・・エラー
            '//******************************************************************************
            If Blgdata.sw_cpy_Cal(0) = 0 Then

                ' The single-row rule is the same as for the pile sizes, but uses sw_cpy_Cal and
                ' Nm_cpy_Cal.
                st = Blgdata.Nm_cpy_Cal(0) + 1
                ed = Blgdata.Nm_cpy_Cal(0) + 1
            Else
                st = 1
                ed = Blgdata.Kihon.KuiCount(0)
            End If

            For i = st To ed

                For j = 1 To Blgdata.Kihon.KuiCount(1)


                    If Blgdata.KuiSun.KuiBne = 2 Then
                        ' Seko.s(0) is required only when KuiBne is 2; other values skip this
                        ' check.
                        If Pile(i).KRow(j).Seko.s(0) = 0 Then
                            ' A missing bearing-capacity value marks a single control and flags a
                            ' calculation-condition page, not the pile-size grid.
                            ErrIndex = 0
                            ErNumber = 55 + no_p
                            ErMsgMoji = "支持力に関する諸元が入力されておりません"
                            ErMsgMjDt = "　　法線平行方向" + i.ToString + "列目" + Chr(13) + _
                                        "　　法線直角方向" + j.ToString + "列目"
                            ErMsgTitl = "入力エラー"
                            ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                            FER.Ecd.HighlightError("杭の支持力諸元")
                            Set_Er_fg(8, "支持力")
                            Return 1
                        End If
                    End If

                Next
            Next

            '//******************************************************************************
            '//      ㉘　杭の補強　標高
            '//******************************************************************************
            If Blgdata.KuiSun.KuiHky <> 0 Then
                ' Reinforcement positions are visited only when KuiHky is set. They use
                ' sw_cpy_Kui(1) and Nm_cpy_Kui(1), the second slot of the same copy arrays used
                ' for the pile sizes.
                If Blgdata.sw_cpy_Kui(1) = 0 Then

                    st = Blgdata.Nm_cpy_Kui(1) + 1
                    ed = Blgdata.Nm_cpy_Kui(1) + 1
                Else
                    st = 1
                    ed = Blgdata.Kihon.KuiCount(0)
                End If

                For i = st To ed

                    For j = 1 To Blgdata.Kihon.KuiCount(1)

                        If Pile(i).KRow(j).Hky.sw_Hokyo <> 0 Then
                            Dim Wk1 As Double
                            Dim Wk2 As Double
                            Wk1 = Pile(i).KRow(j).Hky.Hyoko(0)
                            Wk2 = Pile(i).KRow(j).Hky.Hyoko(1)
                        End If
                    Next
                Next
            End If

            '//******************************************************************************
            '//      ㉙　梁の検討方法　限界状態　未選択・・・ エラー
            '//******************************************************************************
            If Blgdata.Kihon.S_Sekkei <> 0 Then
                ' Gnk rows 1 to 4 are the beam lines, one above the sw_Hr_Cal index, because row 0
                ' holds the slab. Only selected beam lines are counted, each into its own Fg slot
                ' i, and each line's selections into its own Sw.
                For i = 1 To 4
                    If Blgdata.Kihon.sw_Hr_Cal(i - 1) <> 0 Then
                        Sw = 0
                        ' j is reused here as the option column; the pile loops no longer need its
                        ' value.
                        For j = 0 To 2
                            If Blgdata.Gnk.Cal_Eg(i, j) <> 0 Then
                                Sw += 1
                                Fg_TK(i) += 1
                            End If
                        Next
                        For j = 0 To 2
                            If Blgdata.Gnk.Cal_Sg(i, j) <> 0 Then
                                Sw += 1
                                Fg_Seko(i) += 1
                            End If
                        Next
                        For j = 0 To 1
                            If Blgdata.Gnk.Cal_Tg(i, j) <> 0 Then
                                Sw += 1
                                Fg_Tetsuko2(i) += 1
                            End If
                        Next
                        For j = 0 To 1
                            If Blgdata.Gnk.Cal_Hg(i, j) <> 0 Then
                                Sw += 1
                                Fg_Tetsuko1(i) += 1
                            End If
                        Next
                        If Sw = 0 Then
                            ErrIndex = 0
                            ErNumber = 31 + no_p
                            ErMsgMoji = "梁の検討方法－限界状態が選択されていない検討項目があります"
                            ErMsgMjDt = "　　"
                            ' i runs from 1 to 4 here, so case 1 is sw_Hr_Cal(0), the first
                            ' parallel line.
                            Select Case i
                                Case 1
                                    ErMsgMjDt = ErMsgMjDt + "法線平行方向1"
                                Case 2
                                    ErMsgMjDt = ErMsgMjDt + "法線平行方向2"
                                Case 3
                                    ErMsgMjDt = ErMsgMjDt + "法線直角方向1"
                                Case 4
                                    ErMsgMjDt = ErMsgMjDt + "法線直角方向2"
                            End Select
                            ErMsgTitl = "設定エラー"
                            ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()
                            FER.Ecd.HighlightError("限界状態の検討")
                            Set_Er_fg(11, "限界状態の検討")
                            Return 1
                        End If
                    End If
                Next
            End If
        End If


        '//******************************************************************************
        '//      ㉚　腐食諸元　塩化物イオン濃度　未入力・・・ エラー
        '//******************************************************************************
        If Blgdata.Kihon.S_Sekkei <> 0 Then
            Sw = 0
            ' This sums the Cal_Tg selections from the slab and all beams. The corrosion inputs
            ' are required only if any of them was chosen.
            For i = 0 To 4
                Sw += Fg_Tetsuko2(i)
            Next
            If Sw <> 0 Then
                For i = 0 To 1
                    ' i 0 is the slab and i 1 the beam. Each has its own Gnk values, checked only
                    ' if that design is on.
                    If Blgdata.Kihon.KPtn(i) <> 0 Then
                        ' For S_Sekkei 1, Kk_a and Ganmasp are also required when SW_DKCAL is set.
                        ' S_Sekkei 3 checks the rest of the set without them, and other values
                        ' check none of them here.
                        If Blgdata.Kihon.S_Sekkei = 1 Then
                            ' This fails on any zero among W_C, Ganmacb, Betae, Ganmae, Cb_C, Clim
                            ' and C0 for this design, or on a zero Ganmacl. Ganmacl has no index,
                            ' so the slab and the beam share it.
                            If Blgdata.Gnk.W_C(i) = 0 Or Blgdata.Gnk.Ganmacb(i) = 0 Or Blgdata.Gnk.Betae(i) = 0 _
                            Or Blgdata.Gnk.Ganmae(i) = 0 Or Blgdata.Gnk.Cb_C(i) = 0 Or Blgdata.Gnk.Clim(i) = 0 _
                            Or Blgdata.Gnk.C0(i) = 0 _
                            Or (Blgdata.Gnk.SW_DKCAL <> 0 And (Blgdata.Gnk.Kk_a(i) = 0 Or Blgdata.Gnk.Ganmasp(i) = 0)) _
                            Or Blgdata.Gnk.Ganmacl = 0 Then

                                ErrIndex = 0
                                ErNumber = 32 + no_p
                                ' Within the S_Sekkei 1 branch this always picks the
                                ' time-dependent-performance wording. In the S_Sekkei 3 branch
                                ' below, the durability wording is used.
                                If Blgdata.Kihon.S_Sekkei > 1 Then
                                    ErMsgMoji = "耐久性に対する値が入力されておりません"
                                Else
                                    ErMsgMoji = "性能の経時変化に対する値が入力されておりません"
                                End If
                                ErMsgMjDt = ""
                                ErMsgTitl = "入力エラー"
                                ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()
                                ' W_C has its own control; any other missing value highlights the
                                ' chloride group.
                                If Blgdata.Gnk.W_C(i) = 0 Then
                                    ' If W_C is zero, only the water-cement control is marked,
                                    ' even when other chloride values are also missing.
                                    FER.Ecd.HighlightError("水セメント比")
                                Else
                                    FER.Ecd.HighlightError("塩化物諸元")
                                End If
                                Set_Er_fg(11, "塩化物イオン濃度")

                                Return 1
                            End If
                        ElseIf Blgdata.Kihon.S_Sekkei = 3 Then
                            If (Blgdata.Gnk.W_C(i) = 0 Or Blgdata.Gnk.Ganmacb(i) = 0 Or Blgdata.Gnk.Betae(i) = 0 _
                            Or Blgdata.Gnk.Ganmae(i) = 0 Or Blgdata.Gnk.Cb_C(i) = 0 Or Blgdata.Gnk.Clim(i) = 0 _
                            Or Blgdata.Gnk.C0(i) = 0 _
                            Or Blgdata.Gnk.Ganmacl = 0) Then

                                ErrIndex = 0
                                ErNumber = 32 + no_p
                                If Blgdata.Kihon.S_Sekkei > 1 Then
                                    ErMsgMoji = "耐久性に対する値が入力されておりません"
                                Else
                                    ErMsgMoji = "性能の経時変化に対する値が入力されておりません"
                                End If
                                ErMsgMjDt = ""
                                ErMsgTitl = "入力エラー"
                                ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()
                                If Blgdata.Gnk.W_C(i) = 0 Then
                                    FER.Ecd.HighlightError("水セメント比")
                                Else
                                    FER.Ecd.HighlightError("塩化物諸元")
                                End If
                                Set_Er_fg(11, "塩化物イオン濃度")

                                Return 1
                            End If
                        End If
                    End If
                Next

                '//******************************************************************************
                '  腐食諸元　耐用年数　未入力・・・ エラー
                '//******************************************************************************
                If Blgdata.KuiSun.Taiyo_Nensu(1) = 0 Then

                    ' Service life slot 1 is required whenever any Cal_Tg item is selected, even
                    ' when all chloride values are given.
                    ErrIndex = 0
                    ' Only Taiyo_Nensu(1) is tested, yet both service-life controls are marked and
                    ' two pages are flagged.
                    ErNumber = 38 + no_p
                    ErMsgMoji = "耐用年数が入力されておりません"
                    ErMsgMjDt = ""

                    ErMsgTitl = "入力エラー"
                    ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                    FER.Ecd.HighlightError("耐用年数1")
                    FER.Ecd.HighlightError("耐用年数2")
                    Set_Er_fg(1, "腐食")
                    Set_Er_fg(11, "限界状態の検討")

                    Return 1
                End If
            End If

            ' This sums the Cal_Hg selections. The moving-load rated values and the total cargo
            ' are needed only if any was chosen.
            Sw = 0
            For i = 0 To 4
                Sw += Fg_Tetsuko1(i)
            Next
            If Sw <> 0 Then
                '//******************************************************************************
                '//    　　移動荷重　定格荷重・取扱総貨物量　未入力・・・ エラー
                '//******************************************************************************
                TKMax = Blgdata.TKNum
                ' The rated-load checks run before the cargo total, so a bad rated load is
                ' reported first.
                For i = 1 To TKMax
                    ' Each moving load is passed with its 1-based index, which becomes the grid
                    ' row.
                    If Chk_Data_TK_Hg(Blgdata.TK(i), i) <> 0 Then   '////00/04/16
                        Return 1
                    End If
                Next
                ' SumKm(0) is the cargo total. It is needed as soon as any Cal_Hg option is on,
                ' even when there is no moving load and the loop above did nothing.
                If Blgdata.Gnk.SumKm(0) = 0 Then
                    ErrIndex = 0
                    ErNumber = 36 + no_p
                    ErMsgMoji = "取扱総貨物量が入力されておりません"
                    ErMsgMjDt = ""
                    ErMsgTitl = "入力エラー"
                    ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                    FER.Ecd.HighlightError("取扱総貨物量")
                    ' S_Sekkei 3 flags the fatigue-failure page, and other values flag the
                    ' fatigue-limit page.
                    If Blgdata.Kihon.S_Sekkei = 3 Then
                        Set_Er_fg(11, "疲労破壊")
                    Else
                        Set_Er_fg(11, "疲労限界")
                    End If

                    Return 1
                End If
            End If

            '//******************************************************************************
            '//      総取扱コンテナ数・耐用年数　未入力・・・ エラー
            '//******************************************************************************
            For i = 0 To 4
                ' Each slot is handled separately. Slot 0 looks for a moving load with Sers 3 and
                ' sw_s set, and slots 1 to 4 look for Sers 3 with sw_h(i - 1) set.
                Sw = 0
                ' A slot with no Cal_Hg selection is skipped. Container data and service life are
                ' therefore asked for only where that option is on.
                If Fg_Tetsuko1(i) <> 0 Then
                    If i = 0 Then
                        TKMax = Blgdata.TKNum
                        For j = 1 To TKMax
                            ' Only Sers 3 loads can require container data here. Exit For stops at
                            ' the first match, because one such load is enough.
                            If (Blgdata.TK(j).Sers = 3 And Blgdata.TK(j).sw_s <> 0) Then
                                Sw = 1
                                Exit For
                            End If
                        Next
                        If Sw <> 0 Then
                            ' sw_Cmve 0 requires the container total SumKm(1); any other value
                            ' requires the service life instead.
                            If Blgdata.Gnk.sw_Cmve(0) = 0 Then
                                ' With sw_Cmve 0, the container total SumKm(1) is needed. The
                                ' cargo total SumKm(0) has already been checked above.
                                If Blgdata.Gnk.SumKm(1) = 0 Then
                                    ErrIndex = 0
                                    ErNumber = 37 + no_p
                                    ErMsgMoji = "総取扱コンテナ数が入力されておりません"
                                    ErMsgMjDt = ""
                                    ErMsgTitl = "入力エラー"
                                    ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                    FER.Ecd.HighlightError("総取扱コンテナ数")
                                    If Blgdata.Kihon.S_Sekkei = 3 Then
                                        Set_Er_fg(11, "疲労破壊")
                                    Else
                                        Set_Er_fg(11, "疲労限界")
                                    End If

                                    Return 1
                                End If
                            ElseIf Blgdata.KuiSun.Taiyo_Nensu(1) = 0 Then
                                ErrIndex = 0
                                ErNumber = 38 + no_p
                                ErMsgMoji = "耐用年数が入力されておりません"
                                ErMsgMjDt = ""

                                ErMsgTitl = "入力エラー"
                                ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                FER.Ecd.HighlightError("耐用年数1")
                                FER.Ecd.HighlightError("耐用年数2")
                                Set_Er_fg(1, "腐食")
                                Set_Er_fg(11, "限界状態の検討")

                                Return 1
                            End If

                        End If
                    Else
                        TKMax = Blgdata.TKNum
                        For j = 1 To TKMax
                            ' sw_h(i - 1) maps beam slot i to the load's beam switch, which
                            ' Chk_Data_TK also reads with the beam line index. Slot 1 reads
                            ' sw_h(0).
                            If Blgdata.TK(j).Sers = 3 And Blgdata.TK(j).sw_h(i - 1) <> 0 Then
                                Sw = 1
                                Exit For
                            End If
                        Next
                        If Sw <> 0 Then
                            If i = 1 Or i = 2 Then
                                ' Beam slots 1 and 2 share sw_Cmve(1), and slots 3 and 4 share
                                ' sw_Cmve(2). k is reused here as a scratch index.
                                k = 1
                            Else
                                k = 2
                            End If
                            ' A nonzero sw_Cmve(k) skips the container total and asks for the
                            ' service life instead, as in the slab branch.
                            If Blgdata.Gnk.sw_Cmve(k) = 0 Then
                                If Blgdata.Gnk.SumKm(1) = 0 Then
                                    ErrIndex = 0
                                    ErNumber = 37 + no_p
                                    ErMsgMoji = "総取扱コンテナ数が入力されておりません"
                                    ErMsgMjDt = ""
                                    ErMsgTitl = "入力エラー"
                                    ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                    FER.Ecd.HighlightError("総取扱コンテナ数")
                                    If Blgdata.Kihon.S_Sekkei = 3 Then
                                        Set_Er_fg(11, "疲労破壊")
                                    Else
                                        Set_Er_fg(11, "疲労限界")
                                    End If

                                    Return 1
                                End If
                            ElseIf Blgdata.KuiSun.Taiyo_Nensu(1) = 0 Then
                                ErrIndex = 0
                                ErNumber = 38 + no_p
                                ErMsgMoji = "耐用年数が入力されておりません"
                                ErMsgMjDt = ""

                                ErMsgTitl = "入力エラー"
                                ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                FER.Ecd.HighlightError("耐用年数1")
                                FER.Ecd.HighlightError("耐用年数2")
                                Set_Er_fg(1, "腐食")
                                Set_Er_fg(11, "限界状態の検討")

                                Return 1
                            End If
                        End If
                    End If
                End If
            Next
        End If

        ' This is reached only after every applicable check passed.
        Return 0

    End Function

    ''' <summary>
    ''' 床版に関するデータのチェック
    ''' </summary>
    Public Function Chk_Data_FB(ByVal FB As Shoban_Data, ByVal p As Integer) As Integer

        ' This checks one slab part's bar data over i, j and k, each 0 or 1. j * 2 + k selects the
        ' column: parallel support, parallel span, perpendicular support, perpendicular span. i
        ' shifts the grid index by 4, with pitch at 3 + 4i and cover at 2 + 4i, so pitch for i = 1
        ' is index 7. It returns 1 on the first failure and 0 otherwise.
        Dim i, j, k As Integer
        Dim no_p, no_e As Integer                                       '//Er_Msg_No
        Dim no_err_p As Integer                                         '//エラー Noオフセット


        ' no_p is 5 here as in Chk_Data, so error numbers and help pages line up across both
        ' functions.
        no_p = 5

        no_err_p = ErPg_St_No

        ' The loops run with i outermost, then j, then k. For each combination, pitch, cover
        ' presence and cover fit are tested in turn, and the first failing combination is
        ' reported.
        For i = 0 To 1
            For j = 0 To 1
                For k = 0 To 1
                    '//******************************************************************************
                    '//      ⑨　床版　配筋諸元　ピッチ　未入力・・・　エラー
                    '//******************************************************************************
                    If FB.Pich(i, j, k) = 0 Then

                        ' Only exact zero is caught; a negative pitch passes.
                        ErrIndex = 0
                        ErNumber = 10 + no_p
                        ErMsgMoji = "配筋ピッチが入力されていない床版があります"
                        ' p + 1 numbers the part from 1, so part index 0 reads as slab 1. The same
                        ' label is used for curbs and fences.
                        ErMsgMjDt = "　　床版" + (p + 1).ToString
                        ErMsgTitl = "入力エラー"
                        ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()
                        ' j * 2 + k picks the column. For example, j 1 and k 0 give case 2, the
                        ' perpendicular support column.
                        Select Case j * 2 + k
                            Case 0
                                FER.Egd.Get_Highlight_Grid_Error("床版諸元", "法平支点部", 3 + i * 4, p, 0)
                            Case 1
                                FER.Egd.Get_Highlight_Grid_Error("床版諸元", "法平支間部", 3 + i * 4, p, 0)
                            Case 2
                                FER.Egd.Get_Highlight_Grid_Error("床版諸元", "法直支点部", 3 + i * 4, p, 0)
                            Case 3
                                FER.Egd.Get_Highlight_Grid_Error("床版諸元", "法直支間部", 3 + i * 4, p, 0)

                        End Select
                        FER.Egd.HighlightGridErrorBackColor("床版諸元")

                        ' Every bar-data failure flags the slab specification page with first
                        ' argument 2.
                        Set_Er_fg(2, "床版諸元")

                        Return 1
                    End If

                    '//******************************************************************************
                    '//      ⑫　床版(地覆・高欄・その他)　有効かぶり　未入力・・・ エラー
                    '//******************************************************************************
                    If FB.YKkb(i, j, k) = 0 Then

                        ' Only exact zero is caught here; the comparison with the thickness
                        ' follows.
                        ErrIndex = 0
                        ErNumber = 11 + no_p
                        ErMsgMoji = "有効かぶりが入力されていない床版があります"
                        ErMsgMjDt = "　　床版" + (p + 1).ToString
                        ErMsgTitl = "入力エラー"
                        ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                        Select Case j * 2 + k
                            Case 0
                                FER.Egd.Get_Highlight_Grid_Error("床版諸元", "法平支点部", 2 + i * 4, p, 0)
                            Case 1
                                FER.Egd.Get_Highlight_Grid_Error("床版諸元", "法平支間部", 2 + i * 4, p, 0)

                            Case 2
                                FER.Egd.Get_Highlight_Grid_Error("床版諸元", "法直支点部", 2 + i * 4, p, 0)
                            Case 3
                                FER.Egd.Get_Highlight_Grid_Error("床版諸元", "法直支間部", 2 + i * 4, p, 0)
                        End Select


                        FER.Egd.HighlightGridErrorBackColor("床版諸元")

                        Set_Er_fg(2, "床版諸元")
                        Return 1
                    End If
                    '//******************************************************************************
                    '//      ⑭　床版　床版厚 ＜ 有効かぶり・・・ エラー
                    '//******************************************************************************
                    If FB.YKkb(i, j, k) / 1000 > FB.Atu - Blgdata.JBK.HosoAtsu Then
                        ' YKkb is divided by 1000 before the comparison, so it is stored in a unit
                        ' a thousand times smaller than Atu and HosoAtsu. With YKkb 100, Atu 0.30
                        ' and HosoAtsu 0.05, 0.10 is within 0.25 and passes, while YKkb 260 fails.
                        ' The part's own Atu is used, not Bn_Atsu.
                        ErrIndex = 0
                        ErNumber = 12 + no_p
                        ErMsgMoji = "床版厚が有効かぶりよりも下回っています"
                        ErMsgMjDt = "　　床版" + (p + 1).ToString
                        ErMsgTitl = "入力エラー"
                        ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                        ' Both the slab thickness control and the cover cell are marked, with
                        ' flags for both pages, since either value can cause this.
                        FER.Ecd.HighlightError("床版厚")
                        Set_Er_fg(2, "上部工諸元")

                        Select Case j * 2 + k
                            Case 0
                                FER.Egd.Get_Highlight_Grid_Error("床版諸元", "法平支点部", 2 + i * 4, p, 0)
                            Case 1
                                FER.Egd.Get_Highlight_Grid_Error("床版諸元", "法平支間部", 2 + i * 4, p, 0)
                            Case 2
                                FER.Egd.Get_Highlight_Grid_Error("床版諸元", "法直支点部", 2 + i * 4, p, 0)
                            Case 3
                                FER.Egd.Get_Highlight_Grid_Error("床版諸元", "法直支間部", 2 + i * 4, p, 0)
                        End Select
                        FER.Egd.HighlightGridErrorBackColor("床版諸元")

                        Set_Er_fg(2, "床版諸元")
                        Return 1
                    End If
                Next
            Next
        Next

        ' This is reached only when all eight combinations pass all three tests.
        Return 0

    End Function

    ''' <summary>
    ''' 移動荷重データのチェック
    ''' </summary>
    Public Function Chk_Data_TK_Hg(ByVal TK As TKData, ByVal m As Integer) As Integer

        ' This checks the rated load of one moving load, where m is its 1-based index. It returns
        ' 1 on failure and 0 otherwise.
        Dim ii As Integer
        Dim Wd As Double
        Dim no_p, no_e As Integer
        Dim no_err_p As Integer

        Wd = 0
        ' With Ns 0, Wd stays 0, so any positive STTK fails the later comparison.
        For ii = 0 To TK.TKs.Ns - 1
            ' dpp holds Ns entries, read from 0 to Ns - 1, and their sum Wd is the bound for STTK
            ' below.
            Wd += TK.TKs.dpp(ii)
        Next

        no_p = 5

        no_err_p = ErPg_St_No

        '//　定格荷重のチェック
        If TK.Sers <= 2 Then
            ' Only Sers up to 2 is checked; every other series returns 0.
            If TK.STTK <= 0 Then
                '//******************************************************************************
                '//　　ストラット移動荷重に対してストラット定格荷重未入力　・・・ エラー
                '//******************************************************************************
                ErrIndex = 0
                ' no_p is added here as in Chk_Data, giving 38 with no_p 5.
                ErNumber = no_p + 33
                ErMsgMoji = "以下の定格荷重が正しく入力されておりません"
                ' The detail names the load by TK.Name rather than by row number.
                ErMsgMjDt = "　・" + TK.Name
                ErMsgTitl = "入力エラー"
                ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()


                ' Grid rows count from 0, so the load at index m sits at row m - 1, while SER(2)
                ' takes m itself.
                FER.Egd.Get_Highlight_Grid_Error("移動荷重", "名称", m - 1, 0, 0)
                FER.Egd.HighlightGridErrorBackColor("移動荷重")

                ' SER(2) gets the load index m as Er_Col, row 0 and code 1. Both rated-load errors
                ' set the same three values.
                SER(2).Get_Dictionary_Event_Custom_Flg(1)
                SER(2).Er_Col = m
                SER(2).Er_Row = 0
                SER(2).Er_Flg = 1

                Set_Er_fg(6, "他外力")
                Return 1


            Else
                '//******************************************************************************
                '//　　定格荷重が作用荷重の合計値以上　・・・ エラー
                '//******************************************************************************
                If Wd <= TK.STTK Then           '単車輪分布幅 <= 定格荷重　・・・ エラー

                    ' Wd is the sum of dpp, so STTK must be strictly below it. With dpp of 50 and
                    ' 50, Wd is 100: STTK 100 fails and STTK 90 passes.
                    ErrIndex = 0
                    ' Error 39 follows the missing-rating error 38. A rating of zero or below is
                    ' caught first and never reaches the sum test.
                    ErNumber = no_p + 34
                    ErMsgMoji = "以下の定格荷重に床版での作用荷重の合計値以上の値が設定されています"
                    ErMsgMjDt = "　・" + TK.Name
                    ErMsgTitl = "入力エラー"
                    ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                    FER.Egd.Get_Highlight_Grid_Error("移動荷重", "名称", m - 1, 0, 0)
                    FER.Egd.HighlightGridErrorBackColor("移動荷重")

                    SER(2).Get_Dictionary_Event_Custom_Flg(1)
                    SER(2).Er_Col = m
                    SER(2).Er_Row = 0
                    SER(2).Er_Flg = 1

                    Set_Er_fg(6, "他外力")
                    Return 1

                End If
            End If
        End If

        Return 0

    End Function
    ''' <summary>
    ''' 移動荷重データのチェック（梁）
    ''' </summary>
    Public Function Chk_Data_TK(ByVal TK As TKData, ByVal p As Integer, ByVal m As Integer) As Integer

        ' This checks the concentrated-load positions of moving load m (1-based) on beam line p.
        ' It returns 1 on failure and 0 otherwise.
        Dim i As Integer
        Dim no_p, no_e As Integer
        Dim no_err_p As Integer

        no_p = 5

        no_err_p = ErPg_St_No


        ' A load whose sw_h(p) is off never fails here, whatever its position counts are.
        If TK.sw_h(p) <> 0 Then
            '	'集中荷重
            If TK.sw_CalHr = 0 Then    '//梁ごとに記入
                '//******************************************************************************
                '//      必須入力  　集中作用位置数・・・ エラー 梁用-集中作用位置数ｎ
                '//******************************************************************************
                For i = 0 To 1
                    ' This is reached only when the load acts on beam line p. With sw_CalHr 0 the
                    ' per-beam TKh sets are checked, and otherwise TKp. Exactly one position
                    ' fails, while 0 or two or more pass.
                    If TK.TKh(i).Ns = 1 Then
                        ' Error 40 is raised on the first set with one position. Set 0 is tested
                        ' before set 1.
                        ErrIndex = 0
                        ErNumber = no_p + 35
                        ErMsgMoji = "梁に作用する荷重の作用位置が１つしか入力されていません"
                        ErMsgMjDt = "　・" + TK.Name
                        ErMsgTitl = "入力エラー"
                        ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()
                        FER.Egd.Get_Highlight_Grid_Error("移動荷重", "名称", m - 1, 0, 0)
                        FER.Egd.HighlightGridErrorBackColor("移動荷重")

                        ' The CGrid flag is used here, while the rated-load errors in
                        ' Chk_Data_TK_Hg use the custom flag.
                        SER(2).Get_Dictionary_Event_CGrid_Flg(1)
                        SER(2).Er_Col = m
                        SER(2).Er_Row = 0
                        ' 10 + i marks TKh set i; the TKp branch uses 100 + i, so the two can be
                        ' told apart.
                        SER(2).Er_Flg = 10 + i

                        Set_Er_fg(6, "他外力")

                        Return 1


                    End If
                Next
            Else
                '//******************************************************************************
                '//      必須入力  　集中作用位置数・・・ エラー 梁用-集中作用位置数ｎ
                '//******************************************************************************
                For i = 0 To 1
                    ' When sw_CalHr is nonzero, the shared sets TKp are used. The test is the
                    ' same; only the data and the code 100 + i differ.
                    If TK.TKp(i).Ns = 1 Then
                        ErrIndex = 0
                        ErNumber = no_p + 35
                        ErMsgMoji = "梁に作用する荷重の作用位置が１つしか入力されていません"
                        ErMsgMjDt = "　・" + TK.Name
                        ErMsgTitl = "入力エラー"
                        ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                        FER.Egd.Get_Highlight_Grid_Error("移動荷重", "名称", m - 1, 0, 0)
                        FER.Egd.HighlightGridErrorBackColor("移動荷重")
                        SER(2).Get_Dictionary_Event_CGrid_Flg(1)
                        SER(2).Er_Col = m
                        SER(2).Er_Row = 0
                        SER(2).Er_Flg = 100 + i
                        Set_Er_fg(6, "他外力")
                        Return 1

                    End If
                Next
            End If
        End If
        ' Zero means the load either does not act on line p or has no set with exactly one
        ' position.
        Return 0

    End Function

    ''' <summary>
    ''' 杭のデータのチェック
    ''' </summary>
    Public Function Chk_Data_Kui(ByVal m As Integer) As Integer

        ' This reads the result flags written to "CHK_DAT" plus m and reports the first flagged
        ' problem for piles, soil, corrosion or the stiffened parts. It returns 1 when a problem
        ' is reported and 0 otherwise. Er_fg_Clear runs first, as in Chk_Data.
        Dim i, j, k, i0, i1, p1 As Integer
        Dim BrTitl(3) As String                 'FLGファイルの内容のメッセージ
        ' Four groups, 0 to 3, are read. BRflg holds each group's flag and BrTitl its packed
        ' location text.
        Dim BRflg(3) As Integer
        Dim BrRow, BrCol As Integer
        Dim FskRow, FskCol As Integer         '行、列修正
        Dim StNo As Integer
        Dim no_p, no_err_p As Integer

        ' The flags are cleared before the file is read, so a failed read still leaves them clear.
        Er_fg_Clear()

        no_p = 5
        no_err_p = ErPg_St_No

        Try
            ' The path is relative, so it resolves against the current directory; m = 2 opens
            ' "CHK_DAT2". The file is read as Shift-JIS.
            Using sr As New System.IO.StreamReader("CHK_DAT" + m.ToString, System.Text.Encoding.GetEncoding("Shift-JIS"))

                Dim line As String
                ' The first three lines give groups 0 to 2. Each line holds the flag in characters
                ' 1 to 11 and the location text in characters 12 to 22, trimmed.
                For j = 0 To 2
                    line = sr.ReadLine()
                    ' Val reads the leading number of the field and returns 0 for text without
                    ' one, so a blank flag counts as no error.
                    BRflg(j) = Val(Mid(line, 1, 11))
                    BrTitl(j) = Trim(Mid(line, 12, 11))

                Next
                ' The fourth line carries only p1. The fifth line gives group 3 in the same layout
                ' as the first three.
                j = 3
                line = sr.ReadLine()
                p1 = Val(Mid(line, 1, 11))
                line = sr.ReadLine()
                BRflg(j) = Val(Mid(line, 1, 11))
                BrTitl(j) = Trim(Mid(line, 12, 11))

                sr.Close()
            End Using

        Catch ex As Exception
        End Try

        ' A read failure is discarded by the Catch above. Groups not yet read keep BRflg 0 and
        ' count as no error.
        For j = 0 To 3
            If BRflg(j) <> 0 Then

                ' The title fields sit at fixed positions: 1 character for BrRow, then 2 each for
                ' BrCol, i0 and i1. A title of "1030205" gives BrRow 1, BrCol 3, i0 2 and i1 5.
                BrRow = Val(Mid(BrTitl(j), 1, 1))
                BrCol = Val(Mid(BrTitl(j), 2, 2))
                i0 = Val(Mid(BrTitl(j), 4, 2))
                ' A title shorter than seven characters leaves the missing fields at 0: Mid
                ' returns an empty string past the end, and Val of an empty string is 0.
                i1 = Val(Mid(BrTitl(j), 6, 2))

                ' Group 2 is corrosion, group 1 soil and group 0 piles. Group 3 falls to Case Else
                ' and is read only when p1 is nonzero. Groups are tried in order 0 to 3, and the
                ' first nonzero flag with a matching case returns.
                Select Case j
                    Case 2      '腐食

                        ' Within the corrosion group, the flag selects the message: 1 and 4 are
                        ' the upper limit, 2 is pile thickness, 3 is reinforcement thickness, and
                        ' 100 or more is a sleeve.
                        Select Case BRflg(j)
                            Case 1      '範囲上限

                                '//******************************************************************************
                                '//      腐食上限標高 　 上⇒下・・・ エラー
                                '//******************************************************************************
                                ErrIndex = 0
                                ErNumber = 46 + no_p
                                ErMsgMoji = "腐食上限位置が上部工下端高よりも高い位置で入力されている箇所があります"
                                ErMsgMjDt = "　　法線平行方向" + i0.ToString + "列目" + Chr(13) + _
                                            "　　法線直角方向" + i1.ToString + "列目"
                                ErMsgTitl = "入力エラー"
                                ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                ' With sw_cpy_Fsk off, the single shared corrosion entry at
                                ' Nm_cpy_Fsk + 1 is marked; otherwise the pile's own i0 and i1 are
                                ' used.
                                If Blgdata.sw_cpy_Fsk(0) = 0 Then
                                    ' Nm_cpy_Fsk counts from 0, so Nm_cpy_Fsk(0) = 2 gives row 3.
                                    FskRow = Blgdata.Nm_cpy_Fsk(0) + 1
                                Else
                                    FskRow = i0
                                End If
                                If Blgdata.sw_cpy_Fsk(1) = 0 Then
                                    FskCol = Blgdata.Nm_cpy_Fsk(1) + 1
                                Else
                                    FskCol = i1
                                End If
                                ' BrRow 1 marks the current-state grid, and any other value marks
                                ' the service-life grid.
                                If BrRow = 1 Then
                                    ' BrCol, FskRow and FskCol are passed in that order. The
                                    ' corrosion cell is picked from the packed column and the row
                                    ' and column found above.
                                    FER.Egd.Get_Highlight_Grid_Error("腐食－現況", "範囲上限", BrCol, FskRow, FskCol)
                                    FER.Egd.HighlightGridErrorBackColor("腐食－現況")
                                Else
                                    FER.Egd.Get_Highlight_Grid_Error("腐食－耐用", "範囲上限", BrCol, FskRow, FskCol)
                                    FER.Egd.HighlightGridErrorBackColor("腐食－耐用")
                                End If
                                ' Corrosion upper-limit failures flag only the corrosion page, not
                                ' the pile size page.
                                Set_Er_fg(1, "腐食")
                                Return 1


                            Case 2      '腐食量

                                '//******************************************************************************
                                '//      腐食後杭厚 < 0・・・ エラー
                                '//******************************************************************************
                                ErrIndex = 0
                                ErNumber = 47 + no_p
                                ErMsgMoji = "腐食後の杭厚さが０以下になる箇所があります"
                                ErMsgMjDt = "　　法線平行方向" + i0.ToString + "列目" + Chr(13) + _
                                            "　　法線直角方向" + i1.ToString + "列目"
                                ErMsgTitl = "入力エラー"
                                ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                If Blgdata.sw_cpy_Fsk(0) = 0 Then
                                    FskRow = Blgdata.Nm_cpy_Fsk(0) + 1
                                Else
                                    FskRow = i0
                                End If
                                If Blgdata.sw_cpy_Fsk(1) = 0 Then
                                    FskCol = Blgdata.Nm_cpy_Fsk(1) + 1
                                Else
                                    FskCol = i1
                                End If
                                If BrRow = 1 Then
                                    FER.Egd.Get_Highlight_Grid_Error("腐食－現況", "腐食量", BrCol, FskRow, FskCol)
                                    FER.Egd.HighlightGridErrorBackColor("腐食－現況")
                                Else
                                    FER.Egd.Get_Highlight_Grid_Error("腐食－耐用", "腐食量", BrCol, FskRow, FskCol)
                                    FER.Egd.HighlightGridErrorBackColor("腐食－耐用")
                                End If
                                Set_Er_fg(1, "腐食")

                                ' Thickness below zero after corrosion also marks the pile size
                                ' grid, since either input can cause it.
                                FER.Egd.Get_Highlight_Grid_Error("杭寸法", i1.ToString + "列目", -1, i0, 0)
                                FER.Egd.HighlightGridErrorBackColor("杭寸法")

                                SER(0).Get_Dictionary_Event_Custom_Flg(1)
                                SER(0).Er_Col = i0
                                SER(0).Er_Row = i1
                                If StNo = 0 Then
                                    SER(0).Er_Flg = 3
                                Else
                                    SER(0).Er_Flg = 5
                                End If
                                Set_Er_fg(1, "杭寸法")

                                Return 1


                            Case 3      '補強材腐食量
                                '//******************************************************************************
                                '//      腐食後補強材厚 < 0・・・ エラー
                                '//******************************************************************************
                                ErrIndex = 0
                                ErNumber = 48 + no_p
                                ErMsgMoji = "腐食後の補強材－鉄板の厚みが０以下になる箇所があります"
                                ErMsgMjDt = "　　法線平行方向" + i0.ToString + "列目" + Chr(13) + _
                                            "　　法線直角方向" + i1.ToString + "列目"
                                ErMsgTitl = "入力エラー"
                                ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                ' Here the reinforcement grid is marked first, then the corrosion
                                ' grid.
                                FER.Egd.Get_Highlight_Grid_Error("杭補強", i1.ToString + "列目", -1, i0, 0)
                                FER.Egd.HighlightGridErrorBackColor("杭補強")

                                ' Custom flag 2 is used for reinforcement, while pile length,
                                ' diameter and thickness use 1.
                                SER(0).Get_Dictionary_Event_Custom_Flg(2)
                                SER(0).Er_Col = i0
                                SER(0).Er_Row = i1
                                SER(0).Er_Flg = 6
                                Set_Er_fg(1, "補強")

                                If Blgdata.sw_cpy_Fsk(0) = 0 Then
                                    FskRow = Blgdata.Nm_cpy_Fsk(0) + 1
                                Else
                                    FskRow = i0
                                End If
                                If Blgdata.sw_cpy_Fsk(1) = 0 Then
                                    FskCol = Blgdata.Nm_cpy_Fsk(1) + 1
                                Else
                                    FskCol = i1
                                End If
                                If BrRow = 1 Then
                                    FER.Egd.Get_Highlight_Grid_Error("腐食－現況", "腐食量", BrCol, FskRow, FskCol)
                                    FER.Egd.HighlightGridErrorBackColor("腐食－現況")
                                Else
                                    FER.Egd.Get_Highlight_Grid_Error("腐食－耐用", "腐食量", BrCol, FskRow, FskCol)
                                    FER.Egd.HighlightGridErrorBackColor("腐食－耐用")
                                End If

                                Set_Er_fg(1, "腐食")
                                Return 1


                            Case 4      '範囲上限
                                ' Flag 4 marks the same cells as flag 1 but shows a general
                                ' message with error 54.
                                ErrIndex = 0
                                ErNumber = 49 + no_p
                                ErMsgMoji = "腐食上限位置が正しく入力されていない箇所があります"
                                ErMsgMjDt = "　　法線平行方向" + i0.ToString + "列目" + Chr(13) + _
                                            "　　法線直角方向" + i1.ToString + "列目"
                                ErMsgTitl = "入力エラー"
                                ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                If Blgdata.sw_cpy_Fsk(0) = 0 Then
                                    FskRow = Blgdata.Nm_cpy_Fsk(0) + 1
                                Else
                                    FskRow = i0
                                End If
                                If Blgdata.sw_cpy_Fsk(1) = 0 Then
                                    FskCol = Blgdata.Nm_cpy_Fsk(1) + 1
                                Else
                                    FskCol = i1
                                End If
                                If BrRow = 1 Then
                                    FER.Egd.Get_Highlight_Grid_Error("腐食－現況", "範囲上限", BrCol, FskRow, FskCol)
                                    FER.Egd.HighlightGridErrorBackColor("腐食－現況")
                                Else
                                    FER.Egd.Get_Highlight_Grid_Error("腐食－耐用", "範囲上限", BrCol, FskRow, FskCol)
                                    FER.Egd.HighlightGridErrorBackColor("腐食－耐用")
                                End If
                                Set_Er_fg(1, "腐食")
                                Return 1


                            Case Is >= 100  '鞘管部腐食量
                                ' Flags from 100 up name a sleeve row. StNo = flag - 100 counts
                                ' from 0, so flag 102 marks grid entry 2 and passes row 3 to
                                ' SER(1).
                                StNo = BRflg(j) - 100
                                ErrIndex = 0
                                ErNumber = 72 + no_p
                                ErMsgMoji = "腐食後の鞘管部－鉄板の厚みが０以下になる箇所があります"
                                ErMsgMjDt = "　　法線平行方向" + i0.ToString + "列目" + Chr(13) + _
                                            "　　法線直角方向" + i1.ToString + "列目"
                                ErMsgTitl = "入力エラー"
                                ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                If Blgdata.sw_cpy_Fsk(0) = 0 Then
                                    FskRow = Blgdata.Nm_cpy_Fsk(0) + 1
                                Else
                                    FskRow = i0
                                End If
                                If Blgdata.sw_cpy_Fsk(1) = 0 Then
                                    FskCol = Blgdata.Nm_cpy_Fsk(1) + 1
                                Else
                                    FskCol = i1
                                End If
                                If BrRow = 1 Then
                                    FER.Egd.Get_Highlight_Grid_Error("腐食－現況", "腐食量", BrCol, FskRow, FskCol)
                                    FER.Egd.HighlightGridErrorBackColor("腐食－現況")
                                Else
                                    FER.Egd.Get_Highlight_Grid_Error("腐食－耐用", "腐食量", BrCol, FskRow, FskCol)
                                    FER.Egd.HighlightGridErrorBackColor("腐食－耐用")
                                End If
                                Set_Er_fg(1, "腐食")

                                ' The sleeve grid is marked at StNo alone, with no pile row or
                                ' column.
                                FER.Egd.Get_Highlight_Grid_Error("ST部", "XXX", StNo, 0, 0)
                                FER.Egd.HighlightGridErrorBackColor("ST部")

                                SER(1).Get_Dictionary_Event_Custom_Flg(1)
                                SER(1).Er_Col = 1
                                SER(1).Er_Row = StNo + 1
                                ' 100 + BrCol carries the corrosion column to SER(1).
                                SER(1).Er_Flg = 100 + BrCol

                                Set_Er_fg(3, "ストラット部")
                                Return 1

                        End Select

                    Case 1          '//地盤

                        ' Soil flags 1 to 5, 8 and 9 are handled. Flags 6, 7 and any other value
                        ' match nothing, and the loop moves to the next group.
                        Select Case BRflg(j)
                            Case 1          '土質条件　未設定

                                '//******************************************************************************
                                '//      土質条件　未設定・・・エラー
                                '//******************************************************************************
                                ErrIndex = 0
                                ErNumber = 41 + no_p
                                ErMsgMoji = "土質条件が設定されていない箇所があります"
                                ErMsgMjDt = "　　法線平行方向" + i0.ToString + "列目" + Chr(13) + _
                                            "　　法線直角方向" + i1.ToString + "列目"
                                ErMsgTitl = "入力エラー"
                                ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                ' Soil cells take BrCol with i0 and i1 directly, without the copy
                                ' switches used for corrosion.
                                FER.Egd.Get_Highlight_Grid_Error("土質条件", "層上限標高", BrCol, i0, i1)
                                FER.Egd.HighlightGridErrorBackColor("土質条件")
                                Set_Er_fg(5, "土質条件")
                                Return 1


                            Case 2

                                ErrIndex = 0
                                ErNumber = 42 + no_p
                                ErMsgMoji = "杭長が土層の最下層まで貫入しておりません"
                                ErMsgMjDt = "　　法線平行方向" + i0.ToString + "列目" + Chr(13) + _
                                            "　　法線直角方向" + i1.ToString + "列目"
                                ErMsgTitl = "入力エラー"
                                ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                FER.Egd.Get_Highlight_Grid_Error("杭寸法", i1.ToString + "列目", -1, i0, 0)
                                FER.Egd.HighlightGridErrorBackColor("杭寸法")

                                SER(0).Get_Dictionary_Event_Custom_Flg(1)
                                SER(0).Er_Col = i0
                                SER(0).Er_Row = i1
                                SER(0).Er_Flg = 1

                                Set_Er_fg(1, "杭寸法")

                                ' A pile length short of the bottom layer marks both the pile size
                                ' grid and the soil grid.
                                FER.Egd.Get_Highlight_Grid_Error("土質条件", "層上限標高", BrCol, i0, i1)
                                FER.Egd.HighlightGridErrorBackColor("土質条件")
                                Set_Er_fg(5, "土質条件")

                                ' MenuItem_Dsp_Moshiki on the main form is set to checked before
                                ' returning. The sleeve overlap cases in group 3 do the same.
                                frmMain.MenuItem_Dsp_Moshiki.Checked = True

                                Return 1


                            Case 3

                                '//******************************************************************************
                                '//      土質　粘着力・・・エラー
                                '//******************************************************************************
                                ErrIndex = 0
                                ErNumber = 43 + no_p
                                ErMsgMoji = "土層の諸元が正しく設定されていない箇所があります"
                                ErMsgMjDt = "　　法線平行方向" + i0.ToString + "列目" + Chr(13) + _
                                            "　　法線直角方向" + i1.ToString + "列目"
                                ErMsgTitl = "入力エラー"
                                ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                ' Three soil columns are marked because the message does not say
                                ' which of the values is wrong.
                                FER.Egd.Get_Highlight_Grid_Error("土質条件", "粘着力", BrCol, i0, i1)
                                FER.Egd.Get_Highlight_Grid_Error("土質条件", "粘着勾配", BrCol, i0, i1)
                                FER.Egd.Get_Highlight_Grid_Error("土質条件", "N値", BrCol, i0, i1)
                                FER.Egd.HighlightGridErrorBackColor("土質条件")
                                Set_Er_fg(5, "土質条件")
                                Return 1


                            Case 4

                                ErrIndex = 0
                                ErNumber = 44 + no_p
                                ErMsgMoji = "Kh値が正しく設定されていない箇所があります"
                                ErMsgMjDt = "　　法線平行方向" + i0.ToString + "列目" + Chr(13) + _
                                            "　　法線直角方向" + i1.ToString + "列目"
                                ErMsgTitl = "入力エラー"
                                ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                FER.Egd.Get_Highlight_Grid_Error("土質条件", "Kh", BrCol, i0, i1)
                                FER.Egd.HighlightGridErrorBackColor("土質条件")
                                Set_Er_fg(5, "土質条件")
                                Return 1

                            Case 5

                                ErrIndex = 0
                                ErNumber = 45 + no_p
                                ErMsgMoji = "E0値が正しく設定されていない箇所があります"
                                ErMsgMjDt = "　　法線平行方向" + i0.ToString + "列目" + Chr(13) + _
                                            "　　法線直角方向" + i1.ToString + "列目"

                                ErMsgTitl = "入力エラー"
                                ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                FER.Egd.Get_Highlight_Grid_Error("土質条件", "E0", BrCol, i0, i1)
                                FER.Egd.HighlightGridErrorBackColor("土質条件")
                                Set_Er_fg(5, "土質条件")
                                Return 1


                            Case 8

                                ErrIndex = 0
                                ErNumber = 75 + no_p
                                ErMsgMoji = "平均粘着力が適切でない箇所があります"
                                ErMsgMjDt = "　　法線平行方向" + i0.ToString + "列目" + Chr(13) + _
                                            "　　法線直角方向" + i1.ToString + "列目"

                                ErMsgTitl = "入力エラー"
                                ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                ' The average cohesion error marks the cohesion, its gradient and
                                ' its reference height.
                                FER.Egd.Get_Highlight_Grid_Error("土質条件", "粘着力", BrCol, i0, i1)
                                FER.Egd.Get_Highlight_Grid_Error("土質条件", "粘着勾配", BrCol, i0, i1)
                                FER.Egd.Get_Highlight_Grid_Error("土質条件", "粘着基準高", BrCol, i0, i1)
                                FER.Egd.HighlightGridErrorBackColor("土質条件")
                                Set_Er_fg(5, "土質条件")
                                Return 1

                            Case 9
                                '//******************************************************************************
                                '//      土質　層上限標高・・・エラー
                                '//******************************************************************************
                                ErrIndex = 0
                                ' This shares error number 43 with case 3 but marks only the layer
                                ' top elevation.
                                ErNumber = 43 + no_p
                                ErMsgMoji = "土層の諸元が正しく設定されていない箇所があります"
                                ErMsgMjDt = "　　法線平行方向" + i0.ToString + "列目" + Chr(13) + _
                                            "　　法線直角方向" + i1.ToString + "列目"
                                ErMsgTitl = "入力エラー"
                                ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                FER.Egd.Get_Highlight_Grid_Error("土質条件", "層上限標高", BrCol, i0, i1)
                                FER.Egd.HighlightGridErrorBackColor("土質条件")
                                Set_Er_fg(5, "土質条件")
                                Return 1


                        End Select


                    Case 0      '//杭

                        ' Pile flags 1 to 7 are handled, each with its own SER(0) code.
                        ' Reinforcement cases use custom flag 2 and the others use 1.
                        Select Case BRflg(j)
                            Case 1          '継杭 上杭長さ

                                ErrIndex = 0
                                ErNumber = 39 + no_p
                                ErMsgMoji = "継杭－上杭長さが正しく入力されておりません"
                                ErMsgMjDt = "　　法線平行方向" + i0.ToString + "列目" + Chr(13) + _
                                            "　　法線直角方向" + i1.ToString + "列目"
                                ErMsgTitl = "入力エラー"
                                ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                FER.Egd.Get_Highlight_Grid_Error("杭寸法", i1.ToString + "列目", -1, i0, 0)
                                FER.Egd.HighlightGridErrorBackColor("杭寸法")

                                SER(0).Get_Dictionary_Event_Custom_Flg(1)
                                SER(0).Er_Col = i0
                                SER(0).Er_Row = i1
                                ' Code 4 is used only for the upper-pile length of a jointed pile.
                                SER(0).Er_Flg = 4

                                Set_Er_fg(1, "杭寸法")
                                Return 1


                            Case 2

                                ErrIndex = 0
                                ' Flags 2 and 3 reuse errors 30 and 31 from the direct pile checks
                                ' in Chk_Data, and the same SER(0) codes 2 and 3 (or 5).
                                ErNumber = 25 + no_p
                                ErMsgMoji = "杭径が正しく入力されておりません"
                                ErMsgMjDt = "　　法線平行方向" + i0.ToString + "列目" + Chr(13) + _
                                            "　　法線直角方向" + i1.ToString + "列目"
                                ErMsgTitl = "入力エラー"
                                ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                FER.Egd.Get_Highlight_Grid_Error("杭寸法", i1.ToString + "列目", -1, i0, 0)
                                FER.Egd.HighlightGridErrorBackColor("杭寸法")

                                SER(0).Get_Dictionary_Event_Custom_Flg(1)
                                SER(0).Er_Col = i0
                                SER(0).Er_Row = i1
                                SER(0).Er_Flg = 2

                                Set_Er_fg(1, "杭寸法")
                                Return 1


                            Case 3

                                ErrIndex = 0
                                ErNumber = 26 + no_p
                                ErMsgMoji = "杭厚さが正しく入力されておりません"
                                ErMsgMjDt = "　　法線平行方向" + i0.ToString + "列目" + Chr(13) + _
                                            "　　法線直角方向" + i1.ToString + "列目"
                                ErMsgTitl = "入力エラー"
                                ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                FER.Egd.Get_Highlight_Grid_Error("杭寸法", i1.ToString + "列目", -1, i0, 0)
                                FER.Egd.HighlightGridErrorBackColor("杭寸法")
                                SER(0).Get_Dictionary_Event_Custom_Flg(1)
                                SER(0).Er_Col = i0
                                SER(0).Er_Row = i1

                                ' BrCol 0 gives code 3 and any other value gives code 5.
                                If BrCol = 0 Then
                                    SER(0).Er_Flg = 3
                                Else
                                    SER(0).Er_Flg = 5
                                End If

                                Set_Er_fg(1, "杭寸法")
                                Return 1

                            Case 4

                                ErrIndex = 0
                                ErNumber = 40 + no_p
                                ErMsgMoji = "補強材の厚さが正しく入力されておりません"
                                ErMsgMjDt = "　　法線平行方向" + i0.ToString + "列目" + Chr(13) + _
                                            "　　法線直角方向" + i1.ToString + "列目"
                                ErMsgTitl = "入力エラー"
                                ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                FER.Egd.Get_Highlight_Grid_Error("杭補強", i1.ToString + "列目", -1, i0, 0)
                                FER.Egd.HighlightGridErrorBackColor("杭補強")

                                SER(0).Get_Dictionary_Event_Custom_Flg(2)
                                SER(0).Er_Col = i0
                                SER(0).Er_Row = i1
                                SER(0).Er_Flg = 6

                                Set_Er_fg(1, "補強")
                                Return 1


                            Case 5

                                ErrIndex = 0
                                ErNumber = 30 + no_p
                                ErMsgMoji = "充填箇所の標高に杭頭部より大きい値が設定されています"
                                ErMsgMjDt = "　　法線平行方向" + i0.ToString + "列目" + Chr(13) + _
                                            "　　法線直角方向" + i1.ToString + "列目"
                                ErMsgTitl = "入力エラー"
                                ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()


                                FER.Egd.Get_Highlight_Grid_Error("杭寸法", i1.ToString + "列目", -1, i0, 0)
                                FER.Egd.HighlightGridErrorBackColor("杭寸法")

                                SER(0).Get_Dictionary_Event_Custom_Flg(1)
                                SER(0).Er_Col = i0
                                SER(0).Er_Row = i1
                                ' 500 + BrCol follows the filling-elevation code scheme that
                                ' Chk_Data uses with SER(0).
                                SER(0).Er_Flg = 500 + BrCol

                                Set_Er_fg(1, "杭寸法")

                                Return 1


                            Case 6

                                ErrIndex = 0
                                ErNumber = 28 + no_p
                                ErMsgMoji = "補強箇所の標高に上部工下端高より大きい値が設定されています"
                                ErMsgMjDt = "　　法線平行方向" + i0.ToString + "列目" + Chr(13) + _
                                            "　　法線直角方向" + i1.ToString + "列目"
                                ErMsgTitl = "入力エラー"
                                ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                FER.Egd.Get_Highlight_Grid_Error("杭補強", i1.ToString + "列目", -1, i0, 0)
                                FER.Egd.HighlightGridErrorBackColor("杭補強")

                                SER(0).Get_Dictionary_Event_Custom_Flg(2)
                                SER(0).Er_Col = i0
                                SER(0).Er_Row = i1
                                ' Codes 7 and 8 tell the two reinforcement elevation errors apart.
                                SER(0).Er_Flg = 7

                                Set_Er_fg(1, "補強")

                                Return 1

                            Case 7

                                ErrIndex = 0
                                ErNumber = 27 + no_p
                                ErMsgMoji = "補強箇所の標高の入力が正しくありません"
                                ErMsgMjDt = "　　法線平行方向" + i0.ToString + "列目" + Chr(13) + _
                                            "　　法線直角方向" + i1.ToString + "列目"
                                ErMsgTitl = "入力エラー"
                                ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                FER.Egd.Get_Highlight_Grid_Error("杭補強", i1.ToString + "列目", -1, i0, 0)
                                FER.Egd.HighlightGridErrorBackColor("杭補強")

                                SER(0).Get_Dictionary_Event_Custom_Flg(2)
                                SER(0).Er_Col = i0
                                SER(0).Er_Row = i1
                                SER(0).Er_Flg = 8

                                Set_Er_fg(1, "補強")

                                Return 1
                        End Select


                    Case Else


                        ' p1 from the fourth line gates every group 3 flag.
                        If p1 <> 0 Then

                            ' Group 3 flags 1 to 7 are handled. Here i0 names the stiffening
                            ' member in the message, and BrCol is passed as the grid index.
                            Select Case BRflg(j)
                                Case 1
                                    ErrIndex = 0
                                    ErNumber = 61 + no_p
                                    ErMsgMoji = "腐食上限位置が補剛部最上限標高よりも高い位置で入力されている箇所があります"
                                    ErMsgMjDt = "　　補剛部材" + i0.ToString
                                    ErMsgTitl = "入力エラー"
                                    ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                    ' The stiffening corrosion grid and its detail grid are both
                                    ' marked; the detail cell uses i1 and BrCol.
                                    FER.Egd.Get_Highlight_Grid_Error("ST部腐食", "XXX", BrCol, 0, 0)
                                    FER.Egd.HighlightGridErrorBackColor("ST部腐食")
                                    FER.Egd.Get_Highlight_Grid_Error("ST部腐食詳細", "I_POS", i1, 0, BrCol)
                                    FER.Egd.HighlightGridErrorBackColor("ST部腐食詳細")

                                    Set_Er_fg(3, "腐食(補剛部)")
                                    Return 1

                                Case 2
                                    ErrIndex = 0
                                    ErNumber = 62 + no_p
                                    ErMsgMoji = "補剛部での外径が正しく入力されておりません"
                                    ErMsgMjDt = "　　補剛部材" + i0.ToString
                                    ErMsgTitl = "入力エラー"
                                    ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                    FER.Egd.Get_Highlight_Grid_Error("ST部", "XXX", BrCol, 0, 0)
                                    FER.Egd.HighlightGridErrorBackColor("ST部")

                                    ' SER(1) gets column 1 and row BrCol + 1, which shows that
                                    ' BrCol counts from 0 in this group.
                                    SER(1).Get_Dictionary_Event_Custom_Flg(1)
                                    SER(1).Er_Col = 1
                                    SER(1).Er_Row = BrCol + 1
                                    SER(1).Er_Flg = 5

                                    Set_Er_fg(3, "ストラット部")
                                    Return 1


                                Case 3
                                    ErrIndex = 0
                                    ErNumber = 63 + no_p
                                    ErMsgMoji = "補剛部での肉厚が正しく入力されておりません"
                                    ErMsgMjDt = "　　補剛部材" + i0.ToString
                                    ErMsgTitl = "入力エラー"
                                    ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                    FER.Egd.Get_Highlight_Grid_Error("ST部", "XXX", BrCol, 0, 0)
                                    FER.Egd.HighlightGridErrorBackColor("ST部")

                                    SER(1).Get_Dictionary_Event_Custom_Flg(1)
                                    SER(1).Er_Col = 1
                                    SER(1).Er_Row = BrCol + 1
                                    ' Codes 5 and 6 tell outer diameter apart from wall thickness
                                    ' for SER(1).
                                    SER(1).Er_Flg = 6

                                    Set_Er_fg(3, "ストラット部")

                                    Return 1

                                Case 4
                                    ErrIndex = 0
                                    ErNumber = 74 + no_p
                                    ErMsgMoji = "補剛部での腐食上限位置が正しく入力されていない箇所があります"
                                    ErMsgMjDt = "　　補剛部材" + i0.ToString
                                    ErMsgTitl = "入力エラー"
                                    ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                    FER.Egd.Get_Highlight_Grid_Error("ST部腐食", "XXX", BrCol, 0, 0)
                                    FER.Egd.HighlightGridErrorBackColor("ST部腐食")
                                    FER.Egd.Get_Highlight_Grid_Error("ST部腐食詳細", "I_POS", i1, 0, BrCol)
                                    FER.Egd.HighlightGridErrorBackColor("ST部腐食詳細")
                                    Set_Er_fg(3, "腐食(補剛部)")
                                    Return 1

                                Case 5
                                    ErrIndex = 0
                                    ErNumber = 64 + no_p
                                    ErMsgMoji = "腐食後の補剛部－肉厚が０以下になる箇所があります"
                                    ErMsgMjDt = "　　補剛部材" + i0.ToString
                                    ErMsgTitl = "入力エラー"
                                    ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                    FER.Egd.Get_Highlight_Grid_Error("ST部腐食", "XXX", BrCol, 0, 0)
                                    FER.Egd.HighlightGridErrorBackColor("ST部腐食")
                                    FER.Egd.Get_Highlight_Grid_Error("ST部腐食詳細", "I_FSK", i1, 0, BrCol)
                                    FER.Egd.HighlightGridErrorBackColor("ST部腐食詳細")

                                    Set_Er_fg(3, "腐食(補剛部)")

                                    FER.Egd.Get_Highlight_Grid_Error("ST部", "XXX", BrCol, 0, 0)
                                    FER.Egd.HighlightGridErrorBackColor("ST部")

                                    SER(1).Get_Dictionary_Event_Custom_Flg(1)
                                    SER(1).Er_Col = 1
                                    SER(1).Er_Row = BrCol + 1
                                    ' The after-corrosion thickness failure reuses code 6 from the
                                    ' wall-thickness case.
                                    SER(1).Er_Flg = 6

                                    Set_Er_fg(3, "ストラット部")

                                    Return 1

                                Case 6
                                    ErrIndex = 0
                                    ErNumber = 65 + no_p
                                    ErMsgMoji = "鞘管部が重複して入力されている箇所があります"
                                    ErMsgMjDt = "　　法線直角方向 杭" + i0.ToString + "列目"
                                    ErMsgTitl = "入力エラー"
                                    ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                    FER.Egd.Get_Highlight_Grid_Error("ST部", "XXX", BrCol, 0, 0)
                                    ' Both overlapping sleeve rows, BrCol and i0, are marked.
                                    FER.Egd.Get_Highlight_Grid_Error("ST部", "XXX", i0, 0, 0)
                                    FER.Egd.HighlightGridErrorBackColor("ST部")

                                    SER(1).Get_Dictionary_Event_Custom_Flg(1)
                                    SER(1).Er_Col = 1
                                    ' Er_Row packs two positions: BrCol + 1, plus 100 times (i0 +
                                    ' 1). BrCol 2 with i0 1 gives 3 + 200 = 203.
                                    SER(1).Er_Row = BrCol + 1 + 100 * (i0 + 1)
                                    ' 100 + i1 carries the third packed field to SER(1).
                                    SER(1).Er_Flg = 100 + i1

                                    Set_Er_fg(3, "ストラット部")
                                    frmMain.MenuItem_Dsp_Moshiki.Checked = True
                                    Return 1

                                Case 7

                                    ErrIndex = 0
                                    ErNumber = 66 + no_p
                                    ErMsgMoji = "補強部と鞘管部が重複して入力されている箇所があります"
                                    ErMsgMjDt = "　　法線直角方向 杭" + i0.ToString + "列目"
                                    ErMsgTitl = "入力エラー"
                                    ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()

                                    FER.Egd.Get_Highlight_Grid_Error("ST部", "XXX", BrCol, 0, 0)
                                    FER.Egd.HighlightGridErrorBackColor("ST部")

                                    SER(1).Get_Dictionary_Event_Custom_Flg(1)
                                    SER(1).Er_Col = 1
                                    SER(1).Er_Row = BrCol + 1
                                    SER(1).Er_Flg = 100 + i1

                                    Set_Er_fg(3, "ストラット部")

                                    ' With the reinforcement copy switch off, only row 1 of the
                                    ' reinforcement grid is marked and SER(0) takes Nm_cpy_Kui(1)
                                    ' + 1. With it on, row i0 + 1 is used.
                                    If Blgdata.sw_cpy_Kui(1) = 0 Then
                                        ' Group 3 indexes count from 0, hence the + 1 on i0 and
                                        ' i1.
                                        FER.Egd.Get_Highlight_Grid_Error("杭補強", (i1 + 1).ToString + "列目", -1, 1, 0)
                                    Else
                                        FER.Egd.Get_Highlight_Grid_Error("杭補強", (i1 + 1).ToString + "列目", -1, i0 + 1, 0)
                                    End If
                                    FER.Egd.HighlightGridErrorBackColor("杭補強")

                                    SER(0).Get_Dictionary_Event_Custom_Flg(2)
                                    If Blgdata.sw_cpy_Kui(1) = 0 Then
                                        SER(0).Er_Col = Blgdata.Nm_cpy_Kui(1) + 1
                                    Else                    '全体のコピー
                                        SER(0).Er_Col = i0 + 1
                                    End If
                                    ' i1 + 1 gives the reinforcement column, matching the column
                                    ' text marked above.
                                    SER(0).Er_Row = i1 + 1
                                    SER(0).Er_Flg = 9


                                    Set_Er_fg(1, "補強")
                                    frmMain.MenuItem_Dsp_Moshiki.Checked = True

                                    Return 1


                            End Select

                        End If

                End Select
            End If
        Next


        ' This is reached when no group has a nonzero flag with a matching case.
        Return 0

    End Function

    ''' <summary>
    ''' Unlike the other checks, this does not call Er_fg_Clear or Set_Er_fg and marks no control;
    ''' only the message fields change.
    ''' </summary>
    Public Function Chk_FLG_FILE(ByVal FileName As String, ByVal m As Integer, ByVal n As Integer) As Integer

        ' This reads a step's result flag from the first line of FileName, characters 1 to 11. It
        ' returns the flag itself, so any nonzero value, not just 1, signals failure, and on
        ' failure it fills the error fields for the caller.
        Dim br_flg As Integer
        Dim Line As String
        Dim MsgTitl, MsgMoji As String
        Dim no_p As Integer

        no_p = 5

        Try
            Using sr As New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                Line = sr.ReadLine()
                ' A blank first line gives Val 0, so the step counts as passed.
                br_flg = Val(Mid(Line, 1, 11))
                sr.Close()
            End Using
        Catch ex As Exception
            ' A missing or unreadable file counts as a failed step.
            br_flg = 1
        End Try
        ' MsgTitl becomes the detail line (ErMsgMjDt); the title itself is fixed to the
        ' calculation-error text.
        MsgTitl = "" : MsgMoji = ""
        If br_flg <> 0 Then

            Select Case m
                ' m 0 to 3 are the beam steps, with error numbers 56 to 59 after the offset. Any
                ' other m is the slab analysis.
                Case 0
                    MsgMoji = "梁－部材作成が正常に処理されませんでした"
                    ErNumber = 51 + no_p
                Case 1
                    MsgMoji = "梁－フレーム計算が正常に処理されませんでした"
                    ErNumber = 52 + no_p
                Case 2
                    MsgMoji = "梁－影響線計算が正常に処理されませんでした"
                    ErNumber = 53 + no_p
                Case 3
                    MsgMoji = "梁－設計部材力の計算が正常に処理されませんでした"
                    ErNumber = 54 + no_p
                Case Else
                    MsgMoji = "床版解析の計算が正常に処理されませんでした"
            End Select

            Select Case n
                ' n names the beam line as in Chk_Data; any other n leaves the detail empty.
                Case 0, 1
                    ' n 0 gives parallel direction 1 and n 3 gives perpendicular direction 2.
                    MsgTitl = MsgTitl + "法線平行方向" + (n + 1).ToString + Chr(13)
                Case 2, 3
                    MsgTitl = MsgTitl + "法線直角方向" + (n - 1).ToString + Chr(13)
            End Select

            ErrIndex = 0

            ErMsgMoji = MsgMoji
            ErMsgMjDt = MsgTitl
            ' Every step failure carries the same calculation-error title; only the main message
            ' and the detail differ.
            ErMsgTitl = "計算エラー"
            ErMsgPath = HlpPathE + "#page=" + ErNumber.ToString()
        End If

        ' A zero return leaves every error field as it was before the call.
        Return br_flg

    End Function


End Module
