' Builds an XML save file from the in-memory pier data. Set_Write_XML resets the AS_Root tree,
' XML_Copy fills its basic, supplementary, beam, slab and pile sections from a Sanbashi_Data
' record, and Save_XML serializes the tree to disk in Shift-JIS. The XML_Copy_* routines append to
' lists in the tree with Add, so Set_Write_XML calls Init first; running XML_Copy twice without it
' would add every entry again. Some values come from the Blg argument and others from the globals
' Include.Blgdata and Include_Pile.Pile, so both must describe the same structure when a save
' runs.
Imports AS_MSGBOX.MsgBox_AS
Module XML_PIR_RCJ_IO
    Public RCJXML As New AS_Root()     ' 保存時に書き出すXMLの作業領域（Set_Write_XMLがInitしてから埋める）
    Public Sub Set_Write_XML(ByVal SaveFileName As String, ByRef RCJ As AS_Root, ByVal Blg As Include.Sanbashi_Data)
        ' A zero S_Syurui means nothing happens at all: no Init, no copy, and no file is created
        ' or overwritten.
        If Blg.Kihon.S_Syurui = 0 Then Exit Sub

        RCJ.Init()
        XML_Copy(RCJ, Blg)
        Save_XML(RCJ, SaveFileName)
    End Sub
    Public Sub XML_Copy(ByRef RCJ As AS_Root, ByVal Blg As Include.Sanbashi_Data)
        XML_Copy_RCk(RCJ.KRC, Blg)
        XML_Copy_RCh(RCJ.SRC, Blg)
        XML_Copy_Hri(RCJ.Hri, Blg)
        XML_Copy_Sbn(RCJ.Sbn, Blg)
        XML_Copy_Kui(RCJ.kui, Blg, Include_Pile.Pile)
    End Sub

    ''' <summary>
    ''' Serializes the whole AS_Root tree with XmlSerializer into a Shift-JIS text file. The writer
    ''' is opened without append, so any existing file is replaced. Failures are shown in a critical
    ''' message box and are not re-thrown, so callers get no signal that the save failed.
    ''' </summary>
    Public Sub Save_XML(ByVal RCJ As AS_Root, ByVal SaveFileName As String)
        Try
            Dim wrt_xml As New System.Xml.Serialization.XmlSerializer(GetType(AS_Root))
            Using sw_xml As New System.IO.StreamWriter(SaveFileName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                wrt_xml.Serialize(sw_xml, RCJ)
            End Using
        Catch ex As Exception
            SaveFileName = ""
            AS_MSG("ファイルの保存に失敗しました" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "エラー", Nothing)
        Finally
        End Try

    End Sub
    ''' <summary>
    ''' Copies overall dimensions and the pile layout. Blg.Kihon.T_Kui and Y_Kui hold cumulative
    ''' positions with index 0 as the origin, and the XML receives the spacings between them, so
    ''' T_Kui needs at least nKui_HH + 1 entries. Example: T_Kui = {0, 5, 11} with nKui_HH = 2 gives
    ''' 5 and 6. A count of 0 adds nothing.
    ''' </summary>
    Public Sub XML_Copy_RCk(ByRef RCk As AS_Root.RCKihon, ByVal Blg As Include.Sanbashi_Data)
        RCk.B_Length = Blg.Kihon.B_Length
        RCk.B_Width = Blg.Kihon.B_Width
        ' Beam counts come from Num(0) and Num(2); Num(1) is not written.
        RCk.nHr_HH = Blg.Num(0)
        RCk.nHr_HT = Blg.Num(2)
        '
        RCk.HosoAtsu = Include.Blgdata.JBK.HosoAtsu
        ' The W and WH thicknesses and WEpron are read from the global Include.Blgdata.JBK rather
        ' than the Blg argument, while W_Width comes from Blg. Epron is always written as 0.
        RCk.W_Atsu = Include.Blgdata.JBK.W_Atsu
        RCk.W_Width = Blg.Kihon.W_Width
        RCk.WHAtsu = Include.Blgdata.JBK.WHAtsu
        RCk.Epron = 0.0
        RCk.WEpron = Include.Blgdata.JBK.WEpron
        '-------------------------
        RCk.nKui_HH = Blg.Kihon.KuiCount(0)
        RCk.nKui_HT = Blg.Kihon.KuiCount(1)
        '----------------
        For i As Integer = 1 To RCk.nKui_HH
            RCk.T_Kui.Add(Blg.Kihon.T_Kui(i) - Blg.Kihon.T_Kui(i - 1))
        Next
        '----------------
        For i As Integer = 1 To RCk.nKui_HT
            RCk.Y_Kui.Add(Blg.Kihon.Y_Kui(i) - Blg.Kihon.Y_Kui(i - 1))
        Next
    End Sub

    ''' <summary>
    ''' Copies the descriptive settings unchanged except S_Sekkei, which is capped at 2: a value of
    ''' 3 is written as 2, and values up to 2 pass through.
    ''' </summary>
    Public Sub XML_Copy_RCh(ByRef RCh As AS_Root.RCHosoku, ByVal Blg As Include.Sanbashi_Data)
        RCh.G_Name = Blg.Kihon.G_Name

        RCh.S_Syurui = Blg.Kihon.S_Syurui
        RCh.S_Sekkei = Blg.Kihon.S_Sekkei
        If RCh.S_Sekkei > 2 Then RCh.S_Sekkei = 2    '送信は標準と許容応力のみ
        RCh.Jobu_Up = Blg.Kihon.Jobu_Up
        RCh.Jobu_Dw = Blg.Kihon.Jobu_Dw
        RCh.S_Choi = Blg.Kihon.S_Choi
        RCh.F_Suishin = Blg.Kihon.F_Suishin
        RCh.B_Suishin = Blg.Kihon.B_Suishin
        RCh.KobaiPosS = Blg.Kihon.KobaiPos(0)
        RCh.KobaiPosE = Blg.Kihon.KobaiPos(1)
    End Sub

    ''' <summary>
    ''' Fills the beam section twice: once for the HH direction from RC(0)/RC(1), Snp(0) and Num(0),
    ''' and once for the HT direction from RC(2)/RC(3), Snp(1) and Num(2). It then writes the HC
    ''' dimensions from both Snp entries, with g as width and f as height. Each direction first gets
    ''' two all-zero hpk entries.
    ''' </summary>
    Public Sub XML_Copy_Hri(ByRef Hri As AS_Root.J_Hari, ByVal Blg As Include.Sanbashi_Data)
        '自由長幅
        Dim lstKui_W As Double
        '===================================================
        For i As Integer = 0 To 1
            Dim hpk As New AS_Root.J_Hari.J_Hr_HH.J_HrAdv_HH.J_HrsAdv_HH
            hpk.Set_AdvData(0.000, 0.000, 0.000, 0.000, 0.000)
            Hri.HH.hpa.hpk.Add(hpk)
        Next
        '===================================================
        'HPA（長幅）  hpa
        '===================================================
        '長幅間隔がない場合の陸側を「0」とし、陸側を探す。
        Dim j_nm_sns As Integer = 0
        ' RC(1) is used only when RC(0) has no entries and RC(1) has some. In every other case,
        ' including when both are empty, RC(0) is read, and an empty source gives all-zero hph
        ' entries.
        If Blg.JBK.RC(0).np = 0 And Blg.JBK.RC(1).np > 0 Then j_nm_sns = 1

        lstKui_W = 0.0
        For i As Integer = 0 To Blg.Num(0) - 1 '1
            Dim hph As New AS_Root.J_Hari.J_Hr_HH.J_HrAdv_HH.J_HrmAdv_HH

            ' The inner loop does not depend on i, so each of the Num(0) hph entries receives the
            ' same sequence of Set_AdvData calls, one per RC entry with its L, H and B values.
            If Blg.JBK.RC(j_nm_sns).np > 0 Then
                For j As Integer = 0 To Blg.JBK.RC(j_nm_sns).np - 1   '2

                    lstKui_W = Blg.JBK.RC(j_nm_sns).B(j)

                    hph.Set_AdvData(Blg.JBK.RC(j_nm_sns).L(j), Blg.JBK.RC(j_nm_sns).H(j), lstKui_W, 0.000, 0.000)  '長幅
                Next
            Else
                hph.Set_AdvData(0.000, 0.000, 0.000, 0.000, 0.000)  '長幅
            End If
            Hri.HH.hpa.hph.Add(hph)
        Next
        '===================================================
        'HPS（主桁）  hps
        '===================================================
        For i As Integer = 0 To Blg.Num(0) - 1 '3
            'hpw:主桁幅
            Hri.HH.hps.hpw.Add(Blg.JBK.Snp(0).a(i))
        Next
        'hplkw:左突出
        Hri.HH.hps.hplkw = Blg.JBK.Snp(0).d
        'hplkh:左突出高
        Hri.HH.hps.hplkh = Blg.JBK.Snp(0).b
        'hprkw:右突出
        Hri.HH.hps.hprkw = Blg.JBK.Snp(0).e
        'hprkh:右突出高
        Hri.HH.hps.hprkh = Blg.JBK.Snp(0).c
        'hplkk:左突出種類
        Hri.HH.hps.hplkk = Blg.JBK.Snp(0).SH_Ptn(0)
        'hprkk:右突出種類
        Hri.HH.hps.hprkk = Blg.JBK.Snp(0).SH_Ptn(1)
        '===================================================
        For i As Integer = 0 To 1
            Dim hpk As New AS_Root.J_Hari.J_Hr_HT.J_HrAdv_HT.J_HrsAdv_HT
            hpk.Set_AdvData(0.000, 0.000, 0.000, 0.000, 0.000)
            Hri.HT.hpa.hpk.Add(hpk)
        Next

        '===================================================
        'HPA（長幅）  hpa
        '===================================================
        j_nm_sns = 2
        ' Same selection rule as the HH side, applied to RC(2) and RC(3).
        If Blg.JBK.RC(2).np = 0 And Blg.JBK.RC(3).np > 0 Then j_nm_sns = 3
        lstKui_W = 0.0
        For i As Integer = 0 To Blg.Num(2) - 1 '1
            Dim hph As New AS_Root.J_Hari.J_Hr_HT.J_HrAdv_HT.J_HrmAdv_HT


            If Blg.JBK.RC(j_nm_sns).np > 0 Then
                For j As Integer = 0 To Blg.JBK.RC(j_nm_sns).np - 1   '2
                    lstKui_W = Blg.JBK.RC(j_nm_sns).B(j)
                    hph.Set_AdvData(Blg.JBK.RC(j_nm_sns).L(j), Blg.JBK.RC(j_nm_sns).H(j), lstKui_W, 0.000, 0.000)  '長幅
                Next
            Else
                hph.Set_AdvData(0.000, 0.000, 0.000, 0.000, 0.000)  '長幅
            End If
            Hri.HT.hpa.hph.Add(hph)
        Next
        '===================================================
        'HPS（主桁）  hps
        '===================================================
        For i As Integer = 0 To Blg.Num(2) - 1 '3
            ' Snp(1).a must have at least Num(2) elements, just as Snp(0).a needs at least Num(0)
            ' on the HH side.
            Hri.HT.hps.hpw.Add(Blg.JBK.Snp(1).a(i))
        Next

        Hri.HT.hps.hplkw = Blg.JBK.Snp(1).d
        Hri.HT.hps.hplkh = Blg.JBK.Snp(1).b
        Hri.HT.hps.hprkw = Blg.JBK.Snp(1).e
        Hri.HT.hps.hprkh = Blg.JBK.Snp(1).c
        Hri.HT.hps.hplkk = Blg.JBK.Snp(1).SH_Ptn(0)
        Hri.HT.hps.hprkk = Blg.JBK.Snp(1).SH_Ptn(1)


        '===================================================
        Hri.HC.hh.hhb.HH.hw = Blg.JBK.Snp(0).g
        Hri.HC.hh.hhb.HH.hh = Blg.JBK.Snp(0).f
        Hri.HC.hh.hhb.HT.hw = Blg.JBK.Snp(1).g
        Hri.HC.hh.hhb.HT.hh = Blg.JBK.Snp(1).f
        '===================================================

    End Sub

    Public Sub XML_Copy_Sbn(ByRef sbn As AS_Root.S_Ban, ByVal blg As Include.Sanbashi_Data)
        For j As Integer = 0 To blg.JBK.RC.Length - 1
            If blg.JBK.RC(j).np > 0 Then Exit For
        Next
        ''================================================================================
        sbn.inside = blg.JBK.Bn_Atsu

        ' Bn_Atsu_T elements 0 to 3 map in order to edgHTs, edgHTg, edgHHl and edgHHr, so the
        ' array needs at least four elements.
        sbn.edgHTs = blg.JBK.Bn_Atsu_T(0)
        sbn.edgHTg = blg.JBK.Bn_Atsu_T(1)
        sbn.edgHHl = blg.JBK.Bn_Atsu_T(2)
        sbn.edgHHr = blg.JBK.Bn_Atsu_T(3)

    End Sub
    ''' <summary>
    ''' Writes one Pile_pHH per HH pile and, inside each, one Pile_pHT per HT pile. It does this
    ''' first for pile properties (kp) and then for protection data (kpr). Rows are read from the
    ''' global Include_Pile.Pile, indexed from 1, and each row's KRow is also indexed from 1 through
    ''' Coutn = j + 1.
    ''' </summary>
    Public Sub XML_Copy_Kui(ByRef Kui As AS_Root.Pile, ByVal Blg As Include.Sanbashi_Data, ByVal Pil() As Include_Pile.PileData)
        Dim m_Kui(1) As Integer
        m_Kui(0) = Blg.Kihon.KuiCount(0)
        m_Kui(1) = Blg.Kihon.KuiCount(1)
        ' Dim with upper bound m_Kui(0) gives m_Kui(0) + 1 elements. The loop fills indexes 0
        ' through m_Kui(0), so HH row i defaults to Pile(i + 1).
        Dim nm_st(m_Kui(0)) As Integer
        Dim nm_PR(m_Kui(0)) As Integer
        For i As Integer = 0 To nm_st.Length - 1
            nm_st(i) = i + 1
            nm_PR(i) = i + 1
        Next

        '向きの補正
        If Blg.sw_cpy_Kui(0) = 0 Then '後ろ向き
            For i As Integer = 0 To nm_st.Length - 1
                nm_st(i) = Blg.Nm_cpy_Kui(0) + 1
            Next
        End If

        If Blg.sw_cpy_Kui(1) = 0 Then '後ろ向き
            For i As Integer = 0 To nm_PR.Length - 1
                nm_PR(i) = Blg.Nm_cpy_Kui(1) + 1
            Next
        End If

        Dim J_t As Double
        ' J_t is the length added to every pile. With KuiTob = 0 it becomes (Jobu_Up - Jobu_Dw) /
        ' 2, otherwise 0. Example: Jobu_Up = 3.0 and Jobu_Dw = 2.0 give 2.5 - 2.0 = 0.5.
        If Blg.KuiSun.KuiTob = 0 Then
            J_t = (Blg.Kihon.Jobu_Up + Blg.Kihon.Jobu_Dw) / 2.0
        Else
            J_t = Blg.Kihon.Jobu_Dw
        End If
        J_t = J_t - Blg.Kihon.Jobu_Dw
        Dim Coutn As Integer
        '==================================================================
        '杭桁の入力
        '==================================================================
        For i As Integer = 0 To m_Kui(0) - 1    'HH
            Dim kp As New AS_Root.Pile.Pile_P.Pile_pHH
            Kui.kp.kHH.Add(kp)
            For j As Integer = 0 To m_Kui(1) - 1    'HT
                Coutn = j + 1
                Dim kphht As New AS_Root.Pile.Pile_P.Pile_pHH.Pile_pHT

                kp.kHT.Add(kphht)
                kphht.kl = Include_Pile.Pile(nm_st(i)).KRow(Coutn).Kui.length + J_t
                kphht.kk1 = Include_Pile.Pile(nm_st(i)).KRow(Coutn).Kui.kui(0)
                kphht.kia = Include_Pile.Pile(nm_st(i)).KRow(Coutn).Kui.Keisya
                kphht.kd = Include_Pile.Pile(nm_st(i)).KRow(Coutn).Kui.Kuikei
                kphht.kt1 = Include_Pile.Pile(nm_st(i)).KRow(Coutn).Kui.Atsusa(0)
                kphht.kt2 = Include_Pile.Pile(nm_st(i)).KRow(Coutn).Kui.Atsusa(1)
                kphht.kjl = Include_Pile.Pile(nm_st(i)).KRow(Coutn).Kui.HenkaPos
                kphht.kk2 = Include_Pile.Pile(nm_st(i)).KRow(Coutn).Kui.kui(1)
                ' Joint entries are written only when Jtn_N > 0, pairing JtnHyoko(j1) with
                ' Jtn_Hnti(j1) for each of the Jtn_N joints.
                If Include_Pile.Pile(nm_st(i)).KRow(Coutn).Kui.Jtn_N > 0 Then
                    For j1 As Integer = 0 To Include_Pile.Pile(nm_st(i)).KRow(Coutn).Kui.Jtn_N - 1    'HT
                        Dim kphhtj As New AS_Root.Pile.Pile_P.Pile_pHH.Pile_pHT.Pile_pJTN
                        kphht.kj.Add(kphhtj)
                        kphhtj.kjjl = Include_Pile.Pile(nm_st(i)).KRow(Coutn).Kui.JtnHyoko(j1)
                        kphhtj.kjpa = Include_Pile.Pile(nm_st(i)).KRow(Coutn).Kui.Jtn_Hnti(j1)
                    Next
                End If
            Next

        Next
        '==================================================================
        '杭防錆
        '==================================================================


        For i As Integer = 0 To m_Kui(0) - 1    'HH
            Dim kppr As New AS_Root.Pile.Pile_PR.Pile_prHH

            Kui.kpr.kpHH.Add(kppr)
            For j As Integer = 0 To m_Kui(1) - 1    'HT
                Coutn = j + 1
                Dim kpprh As New AS_Root.Pile.Pile_PR.Pile_prHH.Pile_prHT

                kppr.kpHT.Add(kpprh)

                ' Protection rows are looked up through nm_PR, so they can point to a different
                ' Pile record than the property rows above.
                kpprh.sw_Hokyo = Include_Pile.Pile(nm_PR(i)).KRow(Coutn).Hky.sw_Hokyo
                kpprh.Hyko_u = Include_Pile.Pile(nm_PR(i)).KRow(Coutn).Hky.Hyoko(0)
                kpprh.Hyko_l = Include_Pile.Pile(nm_PR(i)).KRow(Coutn).Hky.Hyoko(1)
                kpprh.Atsu_C = Include_Pile.Pile(nm_PR(i)).KRow(Coutn).Hky.Atsu_C
                kpprh.Atsu_S = Include_Pile.Pile(nm_PR(i)).KRow(Coutn).Hky.Atsu_S
                ' With sw_Kei_S = 0, the protected diameter is derived as the pile diameter plus
                ' twice Atsu_S; for example, Kuikei 800 and Atsu_S 10 give 820. Otherwise the
                ' stored KuiKei_S is copied.
                If Include_Pile.Pile(nm_PR(i)).KRow(Coutn).Hky.sw_Kei_S = 0 Then
                    kpprh.KuiKei_S = Include_Pile.Pile(nm_PR(i)).KRow(Coutn).Kui.Kuikei + (Include_Pile.Pile(nm_PR(i)).KRow(Coutn).Hky.Atsu_S * 2.0)
                Else
                    kpprh.KuiKei_S = Include_Pile.Pile(nm_PR(i)).KRow(Coutn).Hky.KuiKei_S
                End If
            Next

        Next

    End Sub

End Module
