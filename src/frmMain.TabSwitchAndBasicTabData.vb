' Handles the main form's basic-data tab and the tool buttons Tool_Bt00 to Tool_Bt11, each of
' which shows one tab control from Tab_gm. Set_Tool_Bt_Click makes the checked button's tab the
' only one shown and fills it through that tab's SetTabData routine. ToolBL marks the tab on
' screen, and ChkRCJData reads only that tab back into Blgdata through its GetTabData routine. It
' then compares the result with Chk_Blg and sets FState.Dirty and FState.CAL to -1 on any
' difference. Every tab switch, New and Open call ChkRCJData first, so edits on the outgoing tab
' are captured before it is hidden. Set_KuiCount_Data turns the two pile counts into coordinate
' arrays and spacing grids, and Chk_Sanbashi_Tab_Data enables buttons 1 to 11 only when beam
' length, beam width and both counts are positive.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'メインフォームで扱うコントロール配列の宣言

    '-------------------------------------------------------------------------------
    ' データストリップメニュー＞新規作成をクリック
    '-------------------------------------------------------------------------------
    Private Sub MenuItem_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_New.Click, ToolStripButton1.Click
        'RCJのデータチェック
        ChkRCJData()

        '(RCJ_PATH)\にRCJ_C.zipをコピーしてZIPファイル解凍
        Zip_Process.ChkZIPData(RCJ_PATH, RCJ_CPATH)

        'エラーウィンドウが開いていれば閉じる
        If frmError.Visible = True Then frmError.Close()

        'コモンダイアログを開く(新規保存)
        Dim ret As Integer = CInt(File_IO.File_Open_New())

        'キャンセルの場合はそのまま終了
        If ret = Windows.Forms.DialogResult.Cancel Then : Exit Sub : End If

        'Zipファイルを削除
        Call Delete_File(RCJ_PATH + "\ZIPData.zip")

        '新規書類フラグ
        FILE_NEW_FLG = 1

        'ダーティフラグの初期化
        FState.Dirty = 0
        ' CAL is the second flag that ChkRCJData raises to -1 together with Dirty, so both are
        ' cleared for a new document.
        FState.CAL = 0
        Dirty_state = 0

        '入力チェック画面の初期化
        For i As Integer = 0 To ToolBL.Length - 1
            ' With every ToolBL entry False, no tab counts as shown, so ChkRCJData reads nothing
            ' back and Set_Tool_Bt_Click treats button 0 as newly checked.
            ToolBL(i) = False
        Next

        'ツールボタンを初期化
        For i As Integer = 1 To ToolBt.Length - 1
            ' The loop starts at 1, so button 0 (the basic-data tab) stays usable.
            ' Chk_Sanbashi_Tab_Data enables the rest again once length, width and both pile counts
            ' are positive.
            ToolBt(i).Enabled = False
            ToolSt(i).Enabled = False
        Next

        '梁表示ページを初期化
        Tab_gm(0).TabPages(1).Enabled = False

        'ピット逃げ現在の杭表データをクリア
        GridofPile(0).RowCount = 0
        ' Both spacing grids are emptied here, and Set_KuiCount_Data creates their rows again from
        ' the pile counts.
        GridofPile(1).RowCount = 0
        'デフォルトの設定
        Me.Text = rcj_newName

        ' CheckedChanged fires only when the value changes, so an already checked button 0 is
        ' handled by a direct call. Because ToolBL(0) was cleared above, that call still counts as
        ' a new check and refills the tab through SetTabData_Khn. Otherwise, setting Checked
        ' raises Tool_Bt00_CheckedChanged, which reaches the same call.
        If ToolBt(0).Checked = True Then
            Call Set_Tool_Bt_Click(0)
        Else
            ToolBt(0).Checked = True
        End If
    End Sub
    '-------------------------------------------------------------------------------
    '   データタブを表示
    '-------------------------------------------------------------------------------
    Private Sub SetTabData_Khn()
        '規定名     構造データ
        Txt_gm00(0).Text = Blgdata.Kihon.G_Name

        '梁せい     構造データ
        Txt_gm00(1).Text = Format(Blgdata.Kihon.B_Length, "##0.000")

        '梁幅       構造データ
        Txt_gm00(2).Text = Format(Blgdata.Kihon.B_Width, "##0.000")

        'ジョブ上端  構造データ
        Txt_gm00(3).Text = Format(Blgdata.Kihon.Jobu_Up, "##0.000")

        'ジョブ下端  構造データ
        Txt_gm00(4).Text = Format(Blgdata.Kihon.Jobu_Dw, "##0.000")

        '敷幅  構造データ
        Txt_gm00(5).Text = Format(Blgdata.Kihon.W_Width, "##0.000")

        '(外)水深    構造データ
        Txt_gm00(6).Text = Format(Blgdata.Kihon.F_Suishin, "##0.000")

        '(内)水深    構造データ
        Txt_gm00(7).Text = Format(Blgdata.Kihon.B_Suishin, "##0.000")

        '根入れ値（構造データ）
        Txt_gm00(8).Text = Format(Blgdata.Kihon.KobaiPos(0), "##0.000")
        ' The "##0.000" format always shows three decimals, e.g. 12.5 becomes "12.500" and 0.25
        ' becomes "0.250".
        Txt_gm00(9).Text = Format(Blgdata.Kihon.KobaiPos(1), "##0.000")

        '敷分布関連
        '敷分布形式(0:外側分布 1:内側分布)（構造データ）
        If Blgdata.Kihon.Suishin_HK = 0 Then Opt_gm0024.Checked = True Else Opt_gm0025.Checked = True

        '杭間隔表示制御
        If Blgdata.Kihon.KPtn(0) = 0 Then : Chk_gm0000.Checked = False : Else : Chk_gm0000.Checked = True : End If

        '等分割入力表示制御
        If Blgdata.Kihon.KPtn(1) = 0 Then : Chk_gm0001.Checked = False : Else : Chk_gm0001.Checked = True : End If

        '設計状態 0:設計時 1:使用時1 2:使用時2（構造データ）
        If Blgdata.Kihon.S_Sekkei = 0 Then
            ' S_Sekkei 0 and 1 map to their own options, and any other value selects Opt_gm0002;
            ' GetTabData_Khn turns that option back into 2.
            Opt_gm0000.Checked = True
        ElseIf Blgdata.Kihon.S_Sekkei = 1 Then
            Opt_gm0001.Checked = True
        Else
            Opt_gm0002.Checked = True
        End If

        '入力杭本数（構造データ）
        Txt_Pil(0).Text = Format(Blgdata.Kihon.KuiCount(0), "#0")
        ' The pile counts must be in the text boxes before Set_KuiCount_Data runs, because it
        ' reads Txt_Pil rather than KuiCount.
        Txt_Pil(1).Text = Format(Blgdata.Kihon.KuiCount(1), "#0")

        'ファイルを開く場合
        If SAVEDATA = True Then
            '入力杭本数（構造データ）
            Call Set_KuiCount_Data(0)
            ' While SAVEDATA is True, Set_KuiCount_Data copies the stored T_Kui and Y_Kui
            ' coordinates instead of spacing piles evenly. Clearing the flag afterwards means
            ' later count edits generate coordinates instead.
            Call Set_KuiCount_Data(1)

            'ファイル読込の終了
            SAVEDATA = False
        End If

        '杭配置情報（構造データ）
        If Blgdata.Kihon.KuiCount(0) > 0 And Blgdata.Kihon.KuiCount(1) > 0 Then
            ' Set_Knt_Pos runs only when both directions have at least one pile.
            Call frmM_JbkHri.Set_Knt_Pos()
        End If

        '盛土荷重（構造データ）
        Txt_gm00(13).Text = Format(Blgdata.Kihon.S_Choi, "#0.000")

        'Fck（構造データ）
        Txt_gm00(14).Text = Format(Blgdata.Kihon.Fck, "##0.0")

        'Eck（構造データ）
        Txt_gm00(15).Text = Format(Blgdata.Kihon.Eck, "##0.000")

        'Ess（構造データ）
        Txt_gm00(16).Text = Format(Blgdata.Kihon.Ess, "##0.000")

        'Fyk（構造データ）
        Txt_gm00(17).Text = Format(Blgdata.Kihon.Fyk, "##0.0")

        'Fuk（構造データ）
        Txt_gm00(18).Text = Format(Blgdata.Kihon.Fuk, "##0.0")

        'γｍ（構造データ）
        Txt_gm00(19).Text = Format(Blgdata.Kihon.SGm, "##0.0")

        For i As Integer = 0 To Cmb_gm00.Length - 1
            ' Set_Cmb_gmKJ fills combos 0 and 1 with five items, so stored W_JA values for them
            ' must be -1 to 4, or setting SelectedIndex raises an exception.
            Cmb_gm00(i).SelectedIndex = Blgdata.Kihon.W_JA(i)
        Next i

        ' The joint drawing reads Cmb_gm00(0) after the loop above, so it reflects the loaded
        ' selection.
        Call DrawKetsugo_Joken(Pic_bm(1), Pic_gm(1), Cmb_gm00(0).SelectedIndex, -1)

        '#65(2015/08/04)-------------------------------------------------
        Blgdata.Kihon.W_Cnd = 1
        ' W_Cnd is set to 1 on the line before, so this always checks Opt_gm0008, and the loaded
        ' W_Cnd in Blgdata is replaced.
        If Blgdata.Kihon.W_Cnd = 0 Then Opt_gm0009.Checked = True Else Opt_gm0008.Checked = True

        '#66(2015/08/04)-------------------------------------------------
        If Blgdata.Kihon.W_WKj = 0 Then Opt_gm0011.Checked = True Else Opt_gm0010.Checked = True

    End Sub
    '-------------------------------------------------------------------------------
    '   データタブの取込み（SetTabData_Khn の逆）
    '-------------------------------------------------------------------------------
    Private Sub GetTabData_Khn()
        ' Reverses SetTabData_Khn. Val takes the leading number of each text box, so "" gives 0
        ' and "1.5m" gives 1.5.
        Dim i As Integer

        Blgdata.Kihon.G_Name = Txt_gm00(0).Text
        Blgdata.Kihon.B_Length = Val(Txt_gm00(1).Text)
        Blgdata.Kihon.B_Width = Val(Txt_gm00(2).Text)
        Blgdata.Kihon.Jobu_Up = Val(Txt_gm00(3).Text)
        Blgdata.Kihon.Jobu_Dw = Val(Txt_gm00(4).Text)
        Blgdata.Kihon.W_Width = Val(Txt_gm00(5).Text)
        Blgdata.Kihon.F_Suishin = Val(Txt_gm00(6).Text)
        Blgdata.Kihon.B_Suishin = Val(Txt_gm00(7).Text)
        Blgdata.Kihon.KobaiPos(0) = Val(Txt_gm00(8).Text)
        Blgdata.Kihon.KobaiPos(1) = Val(Txt_gm00(9).Text)

        ' Only the two states are stored: Opt_gm0024 maps to 0 and anything else to 1; the two
        ' check boxes map to 1 or 0.
        If Opt_gm0024.Checked = True Then Blgdata.Kihon.Suishin_HK = 0 Else Blgdata.Kihon.Suishin_HK = 1
        If Chk_gm0000.Checked = True Then Blgdata.Kihon.KPtn(0) = 1 Else Blgdata.Kihon.KPtn(0) = 0
        If Chk_gm0001.Checked = True Then Blgdata.Kihon.KPtn(1) = 1 Else Blgdata.Kihon.KPtn(1) = 0

        ' Same three-way mapping as SetTabData_Khn: Opt_gm0000 gives 0, Opt_gm0001 gives 1, and
        ' otherwise 2.
        If Opt_gm0000.Checked = True Then
            Blgdata.Kihon.S_Sekkei = 0
        ElseIf Opt_gm0001.Checked = True Then
            Blgdata.Kihon.S_Sekkei = 1
        Else
            Blgdata.Kihon.S_Sekkei = 2
        End If

        '杭の座標（杭本数は Set_KuiCount_Data が KuiCount に入れている。最後の要素は梁の端）
        ReDim Blgdata.Kihon.T_Kui(Blgdata.Kihon.KuiCount(0) + 1)
        ' Both arrays get count+2 slots. The copy loops leave slot 0 unused, and the last slot
        ' holds the beam end. Example: KuiCount(0)=3 gives T_Kui(0 to 4), with T_Kui(1 to
        ' 3)=T_Pos(1 to 3) and T_Kui(4)=B_Length.
        ReDim Blgdata.Kihon.Y_Kui(Blgdata.Kihon.KuiCount(1) + 1)
        For i = 1 To Blgdata.Kihon.KuiCount(0)
            ' T_Pos and Y_Pos come from Set_KuiCount_Data, which sizes them to Kui_P+2 slots, so
            ' they must hold at least KuiCount entries from index 1.
            Blgdata.Kihon.T_Kui(i) = T_Pos(i)
        Next
        For i = 1 To Blgdata.Kihon.KuiCount(1)
            Blgdata.Kihon.Y_Kui(i) = Y_Pos(i)
        Next
        ' The end value comes from B_Length as just read from text box 1, not from T_Pos's own end
        ' slot.
        Blgdata.Kihon.T_Kui(Blgdata.Kihon.KuiCount(0) + 1) = Blgdata.Kihon.B_Length
        Blgdata.Kihon.Y_Kui(Blgdata.Kihon.KuiCount(1) + 1) = Blgdata.Kihon.B_Width

        Blgdata.Kihon.S_Choi = Val(Txt_gm00(13).Text)
        Blgdata.Kihon.Fck = Val(Txt_gm00(14).Text)
        Blgdata.Kihon.Eck = Val(Txt_gm00(15).Text)
        Blgdata.Kihon.Ess = Val(Txt_gm00(16).Text)
        Blgdata.Kihon.Fyk = Val(Txt_gm00(17).Text)
        Blgdata.Kihon.Fuk = Val(Txt_gm00(18).Text)
        Blgdata.Kihon.SGm = Val(Txt_gm00(19).Text)

        For i = 0 To Cmb_gm00.Length - 1
            ' W_JA stores the combo's item position, so the order of items in Set_Cmb_gmKJ defines
            ' the stored codes.
            Blgdata.Kihon.W_JA(i) = Cmb_gm00(i).SelectedIndex
        Next i

        If Opt_gm0009.Checked = True Then Blgdata.Kihon.W_Cnd = 0 Else Blgdata.Kihon.W_Cnd = 1
        If Opt_gm0011.Checked = True Then Blgdata.Kihon.W_WKj = 0 Else Blgdata.Kihon.W_WKj = 1
    End Sub
    '-------------------------------------------------------------------------------
    '   データのチェック（保存は行わない）：Chk_Blg と違えば -1、同じなら 0
    '-------------------------------------------------------------------------------
    Private Function ChkTabData_Khn() As Integer
        Dim i As Integer

        ' The result starts at 0, and every mismatch sets it to -1 without exiting early. Callers
        ' get only "changed" (-1) or "unchanged" (0), never which field changed.
        ChkTabData_Khn = 0
        With Blgdata.Kihon
            If .G_Name <> Chk_Blg.Kihon.G_Name Then ChkTabData_Khn = -1
            If .B_Length <> Chk_Blg.Kihon.B_Length Then ChkTabData_Khn = -1
            If .B_Width <> Chk_Blg.Kihon.B_Width Then ChkTabData_Khn = -1
            If .Jobu_Up <> Chk_Blg.Kihon.Jobu_Up Then ChkTabData_Khn = -1
            If .Jobu_Dw <> Chk_Blg.Kihon.Jobu_Dw Then ChkTabData_Khn = -1
            If .W_Width <> Chk_Blg.Kihon.W_Width Then ChkTabData_Khn = -1
            If .F_Suishin <> Chk_Blg.Kihon.F_Suishin Then ChkTabData_Khn = -1
            If .B_Suishin <> Chk_Blg.Kihon.B_Suishin Then ChkTabData_Khn = -1
            If .Suishin_HK <> Chk_Blg.Kihon.Suishin_HK Then ChkTabData_Khn = -1
            If .S_Sekkei <> Chk_Blg.Kihon.S_Sekkei Then ChkTabData_Khn = -1
            If .S_Choi <> Chk_Blg.Kihon.S_Choi Then ChkTabData_Khn = -1
            If .Fck <> Chk_Blg.Kihon.Fck Then ChkTabData_Khn = -1
            If .Eck <> Chk_Blg.Kihon.Eck Then ChkTabData_Khn = -1
            If .Ess <> Chk_Blg.Kihon.Ess Then ChkTabData_Khn = -1
            If .Fyk <> Chk_Blg.Kihon.Fyk Then ChkTabData_Khn = -1
            If .Fuk <> Chk_Blg.Kihon.Fuk Then ChkTabData_Khn = -1
            If .SGm <> Chk_Blg.Kihon.SGm Then ChkTabData_Khn = -1
            If .W_Cnd <> Chk_Blg.Kihon.W_Cnd Then ChkTabData_Khn = -1
            If .W_WKj <> Chk_Blg.Kihon.W_WKj Then ChkTabData_Khn = -1

            ' Only elements 0 and 1 of KobaiPos, KPtn and W_JA are compared.
            For i = 0 To 1
                If .KobaiPos(i) <> Chk_Blg.Kihon.KobaiPos(i) Then ChkTabData_Khn = -1
                If .KPtn(i) <> Chk_Blg.Kihon.KPtn(i) Then ChkTabData_Khn = -1
                If .W_JA(i) <> Chk_Blg.Kihon.W_JA(i) Then ChkTabData_Khn = -1
            Next

            '杭の座標は本数が同じときだけ比べる（本数の違いで既に -1）
            If .KuiCount(0) <> Chk_Blg.Kihon.KuiCount(0) Then
                ChkTabData_Khn = -1
            Else
                ' Coordinates 1 to count are compared. The end slot equals B_Length or B_Width,
                ' which are compared above.
                For i = 1 To .KuiCount(0)
                    If .T_Kui(i) <> Chk_Blg.Kihon.T_Kui(i) Then ChkTabData_Khn = -1
                Next
            End If
            If .KuiCount(1) <> Chk_Blg.Kihon.KuiCount(1) Then
                ChkTabData_Khn = -1
            Else
                For i = 1 To .KuiCount(1)
                    If .Y_Kui(i) <> Chk_Blg.Kihon.Y_Kui(i) Then ChkTabData_Khn = -1
                Next
            End If
        End With
    End Function
    '-------------------------------------------------------------------------------
    '   上部工配置データのタブを表示
    '-------------------------------------------------------------------------------
    Private Sub SetTabData_Msk()
        ' Set_Tool_Bt_Click sees this item checked right after this returns and calls
        ' MenuItem_Dsp_Moshiki_CheckedChanged itself, so tab 7 always gets the schematic.
        MenuItem_Dsp_Moshiki.Checked = True     '模式図（表示メニューと同じ）
    End Sub

    '-------------------------------------------------------------------------------
    ''   データコントロールボックス(コンボボックス)内にデータを書き込む
    '-------------------------------------------------------------------------------
    Private Sub Set_Cmb_gmKJ()
        ' Only combos 0 and 1 are filled. Clearing first keeps repeated calls from duplicating
        ' items, and DropDownList limits SelectedIndex to the five entries.
        For jj As Integer = 0 To 1
            Cmb_gm00(jj).DropDownStyle = ComboBoxStyle.DropDownList
            Cmb_gm00(jj).Items.Clear()
            Cmb_gm00(jj).Items.Add("固定")
            Cmb_gm00(jj).Items.Add("ピン")
            Cmb_gm00(jj).Items.Add("水平ローラー")
            Cmb_gm00(jj).Items.Add("剛結(自由)")
            Cmb_gm00(jj).Items.Add("鉛直ローラー")
            Cmb_gm00(jj).SelectedIndex = 0
        Next
    End Sub

    '-------------------------------------------------------------------------------
    'ツールストリップボタン＞チェックボックスチェック処理
    '-------------------------------------------------------------------------------
    Private Sub Tool_Bt00_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Tool_Bt00.CheckedChanged, _
            Tool_Bt01.CheckedChanged, Tool_Bt02.CheckedChanged, Tool_Bt03.CheckedChanged, _
            Tool_Bt04.CheckedChanged, Tool_Bt05.CheckedChanged, Tool_Bt06.CheckedChanged, _
            Tool_Bt07.CheckedChanged, Tool_Bt08.CheckedChanged, Tool_Bt09.CheckedChanged, _
            Tool_Bt10.CheckedChanged, Tool_Bt11.CheckedChanged
        '選択されたタブのインデックス
        Dim j As Integer = CInt(Val(Mid(CType(sender, ToolStripButton).Name, 8)))

        'ステータスバーを初期化
        ToolStripStatusLabel1.Text = ""
        ' Display and mouse modes return to -1 on every button change, before any check below can
        ' exit.
        Disp_mode = -1
        Mouse_sw = -1
        Mse_sw = -1

        '杭の本数チェック
        If Chk_Sanbashi_Tab_Data() <> 0 And j <> 0 Then
            '選択不能にする
            ToolBt(j).Enabled = False
            ' Chk_Sanbashi_Tab_Data has already disabled buttons 1 to 11 when it returns nonzero,
            ' so only j needs its state forced here.
            ToolSt(j).Enabled = False

            ' Unchecking j raises this handler again for j. Checking button 0 below raises it for
            ' 0, which passes the j<>0 test and shows the basic-data tab.
            ToolBt(j).Checked = False
            'ツールボタン(データ変更)を選択状態にする.
            ToolBt(0).Enabled = True
            ToolSt(0).Enabled = True
            ToolBt(0).Checked = True
            Exit Sub
        End If

        'RCJのデータ確認
        Call ChkRCJData()

        ' Runs when the button became checked, or when it was unchecked while its tab is shown. In
        ' the second case Set_Tool_Bt_Click puts the check back. ChkRCJData has already stored the
        ' outgoing tab's input at this point.
        If ToolBt(j).Checked = True Or ToolBL(j) = True Then
            If j = 7 Then
                ' File_Moshiki_Flg is True only for button 7 and is reset for every other button.
                File_Moshiki_Flg = True     '模式図印刷画面フラグ
            Else
                File_Moshiki_Flg = False    '模式図印刷画面フラグ
            End If

            '対象のタブのインデックス値を代入
            Call Set_Tool_Bt_Click(j)

            '選択されたタブのインデックス
            If ToolBt(j).Checked = True Then
                ' The selected tab index and its inner page are recorded only when the button ends
                ' up checked.
                Sel_TabC_Index = j

                'タブのインデックス退避
                Tab_Sel_Index(j) = Tab_gm(j).SelectedIndex
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns 1 when beam length (box 1), beam width (box 2) or either pile count is zero or
    ''' blank, and 0 when all four are positive. Negative entries are first reset to "0" with a
    ''' warning, so they count as zero and one of the two branches always runs. Button 0 is never
    ''' touched.
    ''' </summary>
    Private Function Chk_Sanbashi_Tab_Data() As Integer
        '杭全長入力値外れ       
        If Val(Txt_gm00(1).Text) < 0 Then
            Txt_gm00(1).Text = "0"
            AS_MSG("適切な値を入力して下さい", vbExclamation + vbOKOnly, "注意", Nothing)
        End If

        '杭幅入力値外れ       
        If Val(Txt_gm00(2).Text) < 0 Then
            Txt_gm00(2).Text = "0"
            AS_MSG("適切な値を入力して下さい", vbExclamation + vbOKOnly, "注意", Nothing)
        End If

        '杭本数入力値外れ（側壁方向）
        If Val(Txt_Pil(0).Text) < 0 Then
            Txt_Pil(0).Text = "0"
            AS_MSG("適切な値を入力して下さい", vbExclamation + vbOKOnly, "注意", Nothing)
        End If

        '杭本数入力値外れ（前壁方向）
        If Val(Txt_Pil(1).Text) < 0 Then
            Txt_Pil(1).Text = "0"
            AS_MSG("適切な値を入力して下さい", vbExclamation + vbOKOnly, "注意", Nothing)
        End If

        '（数値がゼロ、または空欄）ツールストリップメニュー使用不可色設定 
        If Val(Txt_gm00(1).Text) = 0 Or Val(Txt_gm00(2).Text) = 0 Or Val(Txt_Pil(0).Text) = 0 Or Val(Txt_Pil(1).Text) = 0 Then
            ' Any zero disables buttons 1 to 11 together, whatever their earlier state.
            Chk_Sanbashi_Tab_Data = 1

            '選択不能にする
            For i As Integer = 1 To ToolBt.Length - 1
                ToolBt(i).Enabled = False
                ToolSt(i).Enabled = False
            Next i

        ElseIf Val(Txt_gm00(1).Text) > 0 And Val(Txt_gm00(2).Text) > 0 And Val(Txt_Pil(0).Text) > 0 And Val(Txt_Pil(1).Text) > 0 Then
            Chk_Sanbashi_Tab_Data = 0

            'ツールストリップメニュー使用許可設定

            'ケーソン配置
            Dim idx As Integer = 1
            ' Buttons 1, 4, 5, 7 and 10 follow Chk_gm0001, the box SetTabData_Khn sets from
            ' KPtn(1).
            ToolBt(idx).Enabled = Chk_gm0001.Checked
            ToolSt(idx).Enabled = Chk_gm0001.Checked

            '杭配置
            idx = 2
            ' Buttons 2, 6, 8 and 9 are always enabled once all four values are positive.
            ToolBt(idx).Enabled = True
            ToolSt(idx).Enabled = True

            '杭座標
            idx = 3
            ' Button 3 also needs Blgdata.KuiSun.KuiHky = 1. Both operands are evaluated, since
            ' And does not short-circuit.
            ToolBt(idx).Enabled = (Chk_gm0001.Checked And Blgdata.KuiSun.KuiHky = 1)
            ToolSt(idx).Enabled = (Chk_gm0001.Checked And Blgdata.KuiSun.KuiHky = 1)

            'フーチング配置
            idx = 4
            ToolBt(idx).Enabled = Chk_gm0001.Checked
            ToolSt(idx).Enabled = Chk_gm0001.Checked

            '梁配置
            idx = 5
            ToolBt(idx).Enabled = Chk_gm0001.Checked
            ToolSt(idx).Enabled = Chk_gm0001.Checked

            '荷重配置
            idx = 6
            ToolBt(idx).Enabled = True
            ToolSt(idx).Enabled = True

            'ソケット座標表示
            idx = 7
            ToolBt(idx).Enabled = Chk_gm0001.Checked
            ToolSt(idx).Enabled = Chk_gm0001.Checked

            '杭計算
            idx = 8
            ToolBt(idx).Enabled = True
            ToolSt(idx).Enabled = True

            'フーチング計算
            idx = 9
            ToolBt(idx).Enabled = True
            ToolSt(idx).Enabled = True

            '梁計算
            idx = 10
            ToolBt(idx).Enabled = Chk_gm0001.Checked
            ToolSt(idx).Enabled = Chk_gm0001.Checked

            '設計全体図
            idx = 11
            ' Button 11 is enabled only when design state 1 or 2 (S_Sekkei 1 or 2) is selected.
            ToolBt(idx).Enabled = (Opt_gm0001.Checked Or Opt_gm0002.Checked)
            ToolSt(idx).Enabled = (Opt_gm0001.Checked Or Opt_gm0002.Checked)

        End If
    End Function

    '-------------------------------------------------------------------------------
    ' データコントロールボックス(テキストボックス)内に書き込む
    '-------------------------------------------------------------------------------
    '引数:Index=0:側壁方向 1:前壁方向 の杭本数計算
    Public Sub Set_KuiCount_Data(ByVal Index As Integer)
        ' Turns the pile-count text for direction Index (0 uses T_Pos and length, 1 uses Y_Pos and
        ' BWidth) into pile-centre coordinates. It shows pile 1's position and then each gap in
        ' the spacing grid, stores the count in Kui_P and Blgdata.Kihon.KuiCount, resizes the pile
        ' arrays, refreshes dependent forms and redraws. The count is limited to 20, and
        ' non-numeric or negative text becomes 0.
        Dim jj As Integer, j As Integer, sw As Integer       '内部利用カウンタ
        Dim Kan As Double, KuiLength As Double      '杭間隔, 杭幅
        Dim II As Integer                           '内部利用カウンタ

        '登録可能数は20まで
        If Val(Txt_Pil(Index).Text) > 20 Then Txt_Pil(Index).Text = (20).ToString : AS_MSG("杭の最大本数は" + (20).ToString + "本までです", vbExclamation + vbOKOnly, "注意", Nothing)

        '入力値のチェック
        If (Not (IsNumeric(Txt_Pil(Index).Text))) Or Val(Txt_Pil(Index).Text) < 0 Then : Txt_Pil(Index).Text = "0" : AS_MSG("適切な値を入力して下さい", vbExclamation + vbOKOnly, "注意", Nothing) : End If

        '入力値が0の場合は抜ける
        If Val(Txt_Pil(Index).Text) = 0 Then
            '杭の本数が少なくなる場合
            GridofPile(Index).RowCount = 0         '杭座標グリッドの行数を設定

            ' With zero piles, both stored counts are cleared and the drawing blanked, but T_Pos
            ' and Y_Pos keep their old size and values.
            Kui_P(Index) = 0                                            '杭の本数を退避

            Blgdata.Kihon.KuiCount(Index) = 0  '杭の本数を退避           'セーブデータ領域

            Pic_bm(0).Clear(Color.Black)
            Pic_gm(0).Refresh()
            '杭本数が0の場合はタブボタンを使用不可にする
            Call Chk_Sanbashi_Tab_Data()
            ' Jumps past all array, grid and redraw work; the button states have just been
            ' updated.
            GoTo ExitSub
        End If

        ' For two or more piles, the even spacing is (span - 1)/(count - 1), rounded to three
        ' decimals. Example: span 10 with 5 piles gives 9/4 = 2.25. A span of exactly 1.0 gives 0
        ' and is refused.
        If Val(Txt_Pil(Index).Text) > 1 Then
            '杭間隔の計算
            If (Index = 0) Then
                ' The span is length, replaced by the stored B_Length while loading, and by
                ' cLength whenever cLength differs from length.
                KuiLength = length

                If (SAVEDATA = True) Then
                    KuiLength = Blgdata.Kihon.B_Length
                End If

                '梁長自動設定か?(構造データ)
                If cLength <> length Then KuiLength = cLength

            Else
                KuiLength = BWidth

                If (SAVEDATA = True) Then
                    KuiLength = Blgdata.Kihon.B_Width
                End If

                '梁幅自動設定か?(構造データ)
                If cWidth <> BWidth Then KuiLength = cWidth

            End If

            Kan = Math.Round((KuiLength - 1.0#) / (Val(Txt_Pil(Index).Text) - 1.0#), 3)

            If Kan = 0 Then
                '数ミリの間隔の場合にメッセージ
                AS_MSG("杭間隔がゼロになります　適切な杭本数を設定して下さい", vbExclamation + vbOKOnly, "注意", Nothing)
                ' Restores the previous count and returns directly, so the grid, arrays and button
                ' states stay as they were.
                Txt_Pil(Index).Text = Format(Kui_P(Index), "0")
                Exit Sub
            End If
        End If

        ' The text is rewritten as a whole number, e.g. "2.6" becomes "3"; the 20 limit was
        ' applied before this rounding.
        Txt_Pil(Index).Text = Format(Val(Txt_Pil(Index).Text), "#0")

        ' sw=10 means the count is unchanged and existing coordinates are kept. sw=-10 means
        ' coordinates are spaced evenly again, which also happens whenever cLength or cWidth
        ' differs from the current span.
        If Kui_P(Index) = Val(Txt_Pil(Index).Text) Then : sw = 10 : Else : sw = -10 : End If

        '梁長自動設定か?(構造データ)
        If cLength <> length Then sw = -10
        '梁幅自動設定か?(構造データ)
        If cWidth <> BWidth Then sw = -10

        '杭の本数を退避
        If SAVEDATA = True Then
            ' While loading, the count comes from the stored data; otherwise it comes from the
            ' normalised text.
            Kui_P(Index) = Blgdata.Kihon.KuiCount(Index)
        Else
            Kui_P(Index) = CInt(Val(Txt_Pil(Index).Text))
        End If

        '側壁と前壁のテキスト数字が入ってたら
        If Txt_Pil(0).Text <> "" And Txt_Pil(1).Text <> "" Then
            '杭座標グリッドコントロールを使用可能にする
            GridofPile(0).Enabled = True
            GridofPile(1).Enabled = True
        End If

        If Index = 0 Then
            ' T_Pos and the grid are rebuilt only when the count changed, a file is loading, or
            ' cLength differs. Otherwise they stay as they were. The stored count is updated here
            ' only outside loading.
            If Blgdata.Kihon.KuiCount(Index) <> Kui_P(Index) Or (SAVEDATA = True) Or cLength <> length Then
                If SAVEDATA = False Then Blgdata.Kihon.KuiCount(Index) = Kui_P(Index)     '杭の本数を退避           'セーブデータ領域

                '梁長自動設定か?(構造データ)
                If SAVEDATA = True Then length = Blgdata.Kihon.B_Length

                '梁長自動設定か?(構造データ)
                If cLength <> length Then length = cLength
                ' Preserve keeps earlier coordinates. Slot count+1 is reserved for the beam end
                ' written after the branch.
                ReDim Preserve T_Pos(Kui_P(Index) + 1)      '杭本数の数だけ配列の変数を増やす

                If Kui_P(Index) > 1 Then
                    '杭の本数が１本よりは大きい場合
                    If sw < 0 Then T_Pos(1) = 0.5#

                    If SAVEDATA = True Then T_Pos(1) = Blgdata.Kihon.T_Kui(1)         '杭の座標（構造データ）

                    If Kui_P(Index) >= 7 Then
                        GridofPile(Index).Width = GridofPile(Index).RowHeadersWidth + GridofPile(Index).Columns(0).Width + 17
                    Else
                        GridofPile(Index).Width = GridofPile(Index).RowHeadersWidth + GridofPile(Index).Columns(0).Width + 0
                    End If
                    GridofPile(Index).RowCount = Kui_P(Index)         '杭座標グリッドの行数を設定

                    For jj = 0 To GridofPile(Index).Rows.Count - 1
                        GridofPile(Index).Rows(jj).Height = 21 '行の高さ調整
                    Next jj

                    If GridofPile(Index).RowCount = 0 Then GoTo ExitSub
                    GridofPile(Index).Rows(0).HeaderCell.Value = "1列目"            'コメントの表示
                    ' Row 1 shows pile 1's absolute position, and every later row shows the gap
                    ' from the previous pile.
                    GridofPile(Index).Rows(0).Cells(0).Value = Format(T_Pos(1), "#0.000")
                    ' Example: length 10, T_Pos(1)=0.5 and 4 piles give (10 - 1)/3 = 3, so the
                    ' positions are 0.5, 3.5, 6.5 and 9.5, and the rows read 0.500, 3.000, 3.000,
                    ' 3.000.
                    Kan = Math.Round((length - 2.0# * T_Pos(1)) / (Kui_P(Index) - 1), 3)

                    For jj = 2 To Kui_P(Index)
                        If sw < 0 Then T_Pos(jj) = T_Pos((jj) - 1) + Kan              '杭間隔の追加

                        ' Any position past the span is pulled back to the span itself.
                        If T_Pos(jj) > length Then T_Pos(jj) = length           '梁せいを超えた場合

                        ' While loading, the stored coordinate overrides both the computed value
                        ' and the clamp, so the grid shows the stored gaps.
                        If SAVEDATA = True Then T_Pos(jj) = Blgdata.Kihon.T_Kui(jj)         '杭の座標（構造データ）

                        GridofPile(Index).Rows((jj) - 1).HeaderCell.Value = CStr((jj)) & "列目"          'コメントの表示
                        GridofPile(Index).Rows((jj) - 1).Cells(0).Value = Format(T_Pos(jj) - T_Pos((jj) - 1), "#0.000")
                    Next jj

                Else
                    '杭の本数が１本の場合

                    If SAVEDATA = True Then
                        T_Pos(1) = Blgdata.Kihon.T_Kui(1)         '杭の座標（構造データ）
                    Else

                        ' A single pile is centred, e.g. length 8 puts it at 4.000; Kui_P is 1
                        ' here, so this writes T_Pos(1).
                        T_Pos(Kui_P(Index)) = length / 2.0#    '杭の座標 (T_Pos) (計算データ)
                    End If

                    GridofPile(Index).RowCount = Kui_P(Index)         '杭座標グリッドの行数を設定

                    For jj = 0 To GridofPile(Index).Rows.Count - 1
                        GridofPile(Index).Rows(jj).Height = 21 '行の高さ調整
                    Next jj

                    If GridofPile(Index).RowCount = 0 Then GoTo ExitSub
                    GridofPile(Index).Rows(0).HeaderCell.Value = "1列目"            'コメントの表示
                    GridofPile(Index).Rows(0).Cells(0).Value = Format(T_Pos(1), "#0.000")
                End If

                '計算用杭心配置(単位:m)
                T_Pos(Kui_P(Index) + 1) = length

            End If
        Else
            ' Mirrors the direction-0 branch for Y_Pos and BWidth. While loading, it also records
            ' PreKuiNum and takes BWidth from the stored B_Width.
            If Blgdata.Kihon.KuiCount(Index) <> Kui_P(Index) Or (SAVEDATA = True) Or cWidth <> BWidth Then
                If SAVEDATA = False Then Blgdata.Kihon.KuiCount(Index) = Kui_P(Index)     '杭の本数を退避           'セーブデータ領域

                If SAVEDATA = True Then
                    ' PreKuiNum keeps the count read from the file for direction 1.
                    PreKuiNum = Kui_P(Index)                  'セーブデータ時の杭の本数
                    BWidth = Blgdata.Kihon.B_Width
                End If

                '梁幅自動設定か?(構造データ)
                If cWidth <> BWidth Then BWidth = cWidth

                ReDim Preserve Y_Pos(Kui_P(Index) + 1)      '杭本数の数だけ配列の変数を増やす

                If Kui_P(Index) > 1 Then
                    '杭の本数が１本よりは大きい場合

                    If sw < 0 Then Y_Pos(1) = 0.5#

                    If SAVEDATA = True Then Y_Pos(1) = Blgdata.Kihon.Y_Kui(1)         '杭の座標（構造データ）

                    If Kui_P(Index) >= 7 Then
                        GridofPile(Index).Width = GridofPile(Index).RowHeadersWidth + GridofPile(Index).Columns(0).Width + 17
                    Else
                        GridofPile(Index).Width = GridofPile(Index).RowHeadersWidth + GridofPile(Index).Columns(0).Width + 0
                    End If

                    GridofPile(Index).RowCount = Kui_P(Index)         '杭座標グリッドの行数を設定

                    For jj = 0 To GridofPile(Index).Rows.Count - 1
                        GridofPile(Index).Rows(jj).Height = 21 '行の高さ調整
                    Next jj

                    If GridofPile(Index).RowCount = 0 Then GoTo ExitSub
                    GridofPile(Index).Rows(0).HeaderCell.Value = "1列目"            'コメントの表示
                    GridofPile(Index).Rows(0).Cells(0).Value = Format(Y_Pos(1), "#0.000")
                    Kan = Math.Round((BWidth - 2.0# * Y_Pos(1)) / (Kui_P(Index) - 1), 3)

                    For jj = 2 To Kui_P(Index)
                        If sw < 0 Then Y_Pos(jj) = Y_Pos((jj) - 1) + Kan              '杭間隔の追加

                        If Y_Pos(jj) > BWidth Then Y_Pos(jj) = BWidth           '梁幅を超えた場合

                        If SAVEDATA = True Then Y_Pos(jj) = Blgdata.Kihon.Y_Kui(jj)         '杭の座標（構造データ）

                        GridofPile(Index).Rows((jj) - 1).HeaderCell.Value = CStr((jj)) & "列目"          'コメントの表示
                        GridofPile(Index).Rows((jj) - 1).Cells(0).Value = Format(Y_Pos(jj) - Y_Pos((jj) - 1), "#0.000")
                    Next jj

                Else
                    '杭の本数が１本の場合

                    If SAVEDATA = True Then
                        Y_Pos(1) = Blgdata.Kihon.Y_Kui(1)         '杭の座標（構造データ）
                    Else
                        Y_Pos(Kui_P(Index)) = BWidth / 2.0#
                    End If

                    ' Index is 1 in this branch, so Kui_P(1) is the same as Kui_P(Index).
                    GridofPile(Index).RowCount = Kui_P(1)         '杭座標グリッドの行数を設定

                    GridofPile(Index).Rows(0).HeaderCell.Value = "1列目"            'コメントの表示
                    GridofPile(Index).Rows(0).Cells(0).Value = Format(Y_Pos(1), "#0.000")
                End If

                ' The end slot holds the span, as GetTabData_Khn also sets for Y_Kui.
                Y_Pos(Kui_P(Index) + 1) = BWidth            '計算用杭心配置(単位:m)
            End If
        End If

        '杭の数が０でない場合
        If Blgdata.Kihon.KuiCount(0) > 0 And Blgdata.Kihon.KuiCount(1) > 0 Then
            Try
                ' Any exception from moving or clearing the selection is caught and ignored, so
                ' the array and redraw steps below still run.
                GridofPile(Index).CurrentCell = GridofPile(Index)(0, 0)  '最初のセルに戻す
                GridofPile(Index).CurrentCell.Selected = False
                GridofPile(Index).CurrentRow.Selected = False
            Catch ex As Exception
            End Try

            '杭座標の数だけ要素を確保する

            '杭の重量計算のための配列定義
            '########################################
            If SAVEDATA = False Then
                ' Outside loading, Pile gets KuiCount(0)+1 entries, each with KuiCount(1)+1 KRow
                ' elements. Set_Pile_Array(1) is called on every element, including those kept by
                ' Preserve.
                ReDim Preserve Pile(0 To (Blgdata.Kihon.KuiCount(0)))
                For j = 0 To Kui_P(0)
                    ReDim Preserve Pile(j).KRow(0 To (Blgdata.Kihon.KuiCount(1)))

                    For jj = 0 To Blgdata.Kihon.KuiCount(1)
                        Pile(j).KRow(jj).Set_Pile_Array(1)
                    Next jj
                Next j

                ReDim Preserve PKui(0 To (Blgdata.Kihon.KuiCount(1)))
                For jj = 0 To Blgdata.Kihon.KuiCount(1)
                    PKui(jj).Set_Pile_Array(1)
                Next jj

                'グリッドの表示用
                sw_Pile_KRow = 1


                '#110(2015/12/02)-------------------------------------
                If (PST_FLG <> 0) Then
                    ' PST references to a direction-1 pile beyond the new count are reset to 0.
                    ' With 3 piles, Kui_Nb 3 gives 4 > 3 and becomes 0, while 2 is kept.
                    ReDim Preserve KST.PST(0 To (Blgdata.Kihon.KuiCount(0)))

                    For j = 0 To Blgdata.Kihon.KuiCount(0)
                        For jj = 1 To KST.PST(j).Num
                            For II = 0 To 1
                                If (KST.PST(j).Stt(jj).Kui_Nb(II) + 1) > Blgdata.Kihon.KuiCount(1) Then KST.PST(j).Stt(jj).Kui_Nb(II) = 0
                            Next
                        Next
                    Next
                End If

            End If


            '重複杭のチェック
            '###################################
            Dim jfuku As Integer = 0, kfuku As Integer = 0
            ' Jufuku(d) becomes 1 when any two neighbouring piles in direction d share a
            ' coordinate, e.g. T_Pos 2.0 and 2.0.
            Jufuku(0) = 0
            Jufuku(1) = 0

            '側壁方向の重複杭の確認
            For j = 1 To Kui_P(0) - 1
                If T_Pos(j) = T_Pos(j + 1) Then Jufuku(0) = 1 : jfuku = jfuku + 1
            Next

            '前壁方向の重複杭の確認
            For j = 1 To Kui_P(1) - 1
                If Y_Pos(j) = Y_Pos(j + 1) Then Jufuku(1) = 1 : kfuku = kfuku + 1
            Next

            '杭座標変更時の杭配置フラグの初期化（杭座標）
            For j = 0 To 3
                ' Stored pile selections above the new count are reset to -1, e.g. 3 piles turn
                ' KuHNum 5 into -1 and keep 3.
                If Kui_P(0) < KuHNum(j) Then KuHNum(j) = -1
            Next j

            For j = 0 To 3
                If Kui_P(1) < kuiNum(j) Then kuiNum(j) = -1
            Next j

            'コンボボックス再設定（杭座標、杭段数）
            frmM_KuiSun.Tab_C001.Enabled = True
            frmM_KuiSun.Set_Cmb_gm_Kui()
            frmM_KuiDos.Set_Cmb_gm_Dos()
            frmM_CalJkn.Set_Cmb_gm_Cal()
            frmM_KuiSun.Tab_C001.Enabled = False

            '杭位置の設定
            Call frmM_JbkHri.Set_Knt_Pos()

            '杭位置の描画
            Call DrawBlock_Knt_Pos(Pic_bm(0), Pic_gm(0), frmM_JbkHri.Cmb_gm030, frmM_JbkHri.Chk_gm030, 1, 1, 33.0F, 7.0F)

            '上部工寸法再描画
            If MenuItem_Dsp_KuiPos.Checked = True And Sel_TabC_Index >= 0 Then Call frmDsp_Show(True, True)

            '上部工寸法再描画
            If MenuItem_Dsp_Moshiki.Checked = True Then Call frmDsp_Show(True, True)

        End If

        'グリッドのフォーカスを元に戻す
        GridofPile(Index).Dsp_Grid_IdxC = 0   'カレントのセルx座標
        ' The grid's current cell is reset to column 0, row 0, and its error colouring is redrawn
        ' for the new rows.
        GridofPile(Index).Dsp_Grid_IdxR = 0   'カレントのセルy座標
        GridofPile(Index).HighlightGridErrorBackColor()

        '（数値がゼロ、または空欄）ツールストリップメニュー使用不可色設定
        Call Chk_Sanbashi_Tab_Data()

' The zero-count exit lands here after its own Chk_Sanbashi_Tab_Data call, so it skips the final
' one.
ExitSub:
    End Sub

    '-------------------------------------------------------------------------------
    '   ツールボタン＞対象のタブを表示し、そのデータを画面へ書き込む
    '-------------------------------------------------------------------------------
    Private Sub Set_Tool_Bt_Click(ByVal Index As Integer)
        ' Must be called after the button's Checked value has changed, because it compares Checked
        ' with ToolBL to tell a new selection from an undone one.
        Dim ii As Integer

        ' ToolBL は表示中のタブの印。CheckOnClick で Checked は既に変わっている。新しくチェックされた
        ' ボタンならタブを切り替え、表示中のボタンを外されたらチェックを戻す（常にひとつのタブを表示）。
        If ToolBt(Index).Checked And Not ToolBL(Index) Then

            ' 他のボタンを外す間（CheckedChanged → ChkRCJData）はどのタブも表示中にしない。
            ' ToolBL(Index) は画面へ書き込んだ後に立てる。
            For ii = 0 To Tab_gm.Length - 1
                Tab_gm(ii).Enabled = False
                Tab_gm(ii).Visible = False
                If Index <> ii Then ToolBL(ii) = False
                ' ToolBL(ii) is cleared before Checked. When the unchecked button's handler runs,
                ' its check-and-shown test fails, so it does not re-check itself.
                If Index <> ii Then ToolBt(ii).Checked = False
            Next

            Tab_gm(Index).Enabled = True                ' 該当するタブコントロールを可視化
            Tab_gm(Index).Visible = True
            Tab_gm(Index).Focus()

            Select Case Index
                ' Index 7 fills locally and the others fill through their own forms. ChkRCJData
                ' has no case 7, so the schematic tab is never read back.
                Case 0 : Call SetTabData_Khn()
                Case 1 : Call frmM_KuiSun.SetTabData_Kui()
                Case 2 : Call frmM_JbkFlr.SetTabData_Jbk()
                Case 3 : Call frmM_KuiPST.SetTabData_PST()
                Case 4 : Call frmM_JbkHri.SetTabData_Hri()
                Case 5 : Call frmM_KuiDos.SetTabData_Dos()
                Case 6 : Call frmM_OthGyk.SetTabData_Gyk()
                Case 7 : Call SetTabData_Msk()
                Case 8 : Call frmM_CalJkn.SetTabData_Cal()
                Case 9 : Call frmM_KMSkju.SetTabData_KMS()
                Case 10 : Call frmM_EksJkn.SetTabData_Ekn()
                Case 11 : Call frmM_GnkJkn.SetTabData_Gnk()
            End Select

            ' Set only after the tab is filled, so a ChkRCJData raised while filling cannot read a
            ' half-filled tab back.
            ToolBL(Index) = True

            ' タブの SelectedIndexChanged と同じく選択位置を取り直し、開いている杭位置表・模式図を描き直す
            Call Tab_C_SelectedIndexChanged(Tab_gm(Index), EventArgs.Empty)
            If MenuItem_Dsp_Moshiki.Checked = True Then Call MenuItem_Dsp_Moshiki_CheckedChanged(MenuItem_Dsp_Moshiki, EventArgs.Empty)
        ElseIf Not ToolBt(Index).Checked And ToolBL(Index) Then
            ' Re-checking raises CheckedChanged again. Checked and ToolBL are then both True, so
            ' neither branch runs and the loop stops.
            ToolBt(Index).Checked = True
        End If

    End Sub

    '-------------------------------------------------------------------------------
    '   RCJのデータがあるかどうか確認
    '   表示中のタブ（ToolBL）の入力を Blgdata へ取り込み、読込・保存時の内容と違えば更新ありにする
    '-------------------------------------------------------------------------------
    Public Sub ChkRCJData()
        ' ret is declared once outside the loop and is not reset for each tab; Set_Tool_Bt_Click
        ' keeps at most one ToolBL entry True.
        Dim ret As Integer = 0

        ' Each shown tab is written into Blgdata before comparison, so Blgdata matches the screen
        ' afterwards whether or not it changed.
        For j As Integer = 0 To ToolBL.Length - 1
            If ToolBL(j) = True Then
                Select Case j
                    Case 0 : Call GetTabData_Khn() : ret = ChkTabData_Khn()
                    Case 1 : Call frmM_KuiSun.GetTabData_Kui() : ret = frmM_KuiSun.ChkTabData_Kui()
                    Case 2 : Call frmM_JbkFlr.GetTabData_Jbk() : ret = frmM_JbkFlr.ChkTabData_Jbk()
                    Case 3 : Call frmM_KuiPST.GetTabData_PST() : ret = frmM_KuiPST.ChkTabData_PST()
                    Case 4 : Call frmM_JbkHri.GetTabData_Hri() : ret = frmM_JbkHri.ChkTabData_Hri()
                    Case 5 : Call frmM_KuiDos.GetTabData_Dos() : ret = frmM_KuiDos.ChkTabData_Dos()
                    Case 6 : Call frmM_OthGyk.GetTabData_Gyk() : ret = frmM_OthGyk.ChkTabData_Gyk()
                    Case 8 : Call frmM_CalJkn.GetTabData_Cal() : ret = frmM_CalJkn.ChkTabData_Cal()
                    Case 9 : Call frmM_KMSkju.GetTabData_KMS() : ret = frmM_KMSkju.ChkTabData_KMS()
                    Case 10 : Call frmM_EksJkn.GetTabData_Ekn() : ret = frmM_EksJkn.ChkTabData_Ekn()
                    Case 11 : Call frmM_GnkJkn.GetTabData_Gnk() : ret = frmM_GnkJkn.ChkTabData_Gnk()
                End Select

                'データ更新あり（保存確認・再計算の対象）
                If ret <> 0 Then
                    ' The flags are only raised here, never cleared. MenuItem_New_Click resets
                    ' them to 0.
                    FState.Dirty = -1
                    FState.CAL = -1
                End If
            End If
        Next
    End Sub

    '-------------------------------------------------------------------------------
    '   杭間隔グリッドの設定　Index = 0:法線平行方向 1:法線直角方向
    '   行（杭の列）は Set_KuiCount_Data が杭本数に合わせて作る
    '-------------------------------------------------------------------------------
    Private Sub Set_Grid_Pile(ByVal Grid As GARDENIA_GRID, ByVal Index As Integer)
        ' Prepares a one-column spacing grid with no rows. Its width is 80 + 80 = 160, the same
        ' value Set_KuiCount_Data uses for fewer than 7 piles.
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect
        Grid.StandardTab = True
        Grid.RowHeadersWidth = 80
        Grid.Columns(0).Width = 80
        Grid.Columns(0).HeaderText = "杭間隔(m)"
        Grid.Set_KetaMoji(0, "#0.000", True)
        Grid.RowCount = 0
        Grid.Width = Grid.RowHeadersWidth + Grid.Columns(0).Width

        If Index = 0 Then
            ' Index 0 gets the parallel-direction help text and index 1 the perpendicular one. The
            ' text appears in ToolStripStatusLabel1.
            Grid.AEC_HelpMsgTxt(0, 0) = "法線平行方向の杭の間隔を入力します"
        Else
            Grid.AEC_HelpMsgTxt(0, 0) = "法線直角方向の杭の間隔を入力します"
        End If
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True
    End Sub
    ''' <summary>
    ''' Changes drive and directory to RCJ_PATH, so relative paths resolve there. It also captures
    ''' the current tab's edits before the dialog; File_Open signals OK with 0, while the New
    ''' handler instead tests for DialogResult.Cancel.
    ''' </summary>
    Private Sub MenuItem_Open_Click(sender As Object, e As EventArgs) Handles MenuItem_Open.Click, ToolStripButton2.Click
        'カレントドライブの変更
        ChDrive(RCJ_PATH)

        'カレントディレクトリの変更
        ChDir(RCJ_PATH)

        ' FILE_NEW_FLG is cleared before the dialog opens, so it stays 0 even if the dialog is
        ' cancelled.
        FILE_NEW_FLG = 0
        If frmError.Visible = True Then frmError.Close()    'エラーウィンドウが開いていれば閉じる
        ChkRCJData() 'RCJのデータがあるかどうか確認
        Zip_Process.ChkZIPData(RCJ_PATH, RCJ_CPATH) ' (RCJ_PATH)\にRCJ_C.zipをコピーしてZIPファイル解凍

        'コモンダイアログを開く
        Dim ret As Integer = CInt(File_IO.File_Open(0, ""))

        'OKの時
        If ret = 0 Then

            'ファイルオープン一般
            Set_FileOpen_Form(0)
        End If

    End Sub

End Class
