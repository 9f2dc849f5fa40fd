' Event handlers for the form's controls: most of them read a digit suffix from the sender's Name
' with Mid and Val, and use it to pick an array slot, a status-bar message or a help entry, so
' renaming a control changes what its handler does. The pile-row combo box first writes the grid
' back into the row it is leaving, then parses the new row number from the combo text and reloads
' the grid, with Include_Pile holding the stored row number and text between calls. The copy
' button writes the chosen row's data into every other pile. Several handlers finish by refreshing
' frmBKDsp and frmMSK when the matching frmMain menu items are checked, inside a Try that discards
' any exception. The dialog buttons set S_K_Index or S_B_Index before the modal dialog opens.
Partial Public Class frmM_CalJkn
    Inherits System.Windows.Forms.Form

#Region " コントロールイベント"
    '========================================================================================
    '   機能： コンボボックス位置選択イベント
    '   引数： Sender : イベントセンダー
    '         e :  Ｅ,e,(イベント)
    '   戻値： 無し
    '   備考： 
    '========================================================================================
    Private Sub Cmb_gmHoH_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_gm0800.SelectedIndexChanged
        ' Only Cmb_gm0800 is wired here, so in practice s is 4; the other name branches map their
        ' combos to slots 0–3, and a name that matches none leaves s at 0.
        Dim s As Integer
        Dim CmbNm As ComboBox = CType(sender, System.Windows.Forms.ComboBox)
        If CmbNm.Name = "Cmb_gm0100" Then
            s = 0
        ElseIf CmbNm.Name = "Cmb_gm0101" Then
            s = 1
        ElseIf CmbNm.Name = "Cmb_gm0102" Then
            s = 2
        ElseIf CmbNm.Name = "Cmb_gm0500" Then
            s = 3
        ElseIf CmbNm.Name = "Cmb_gm0800" Then
            s = 4
        End If
        ' Moji is a shared field, not a local; it holds the new combo text and is then cut down to
        ' the row number below.
        Moji = CmbNm.Text

        ' A real switch needs all of these: the text differs from the stored text, a stored text
        ' exists and the stored row number is at least 1. VB's And evaluates every operand, so
        ' KuH_Mj(s) and KuHNum(s) must both be valid indexes even when the first test fails.
        If Moji <> Include_Pile.KuH_Mj(s) And Include_Pile.KuH_Mj(s) <> "" And Include_Pile.KuHNum(s) >= 1 Then
            ' Only when the old row number is within Kui_P(0) is the grid written back into it; of
            ' the slots, only 4 has a grid to save.
            If Kui_P(0) >= Include_Pile.KuHNum(s) Then
                Select Case s
                    Case 0
                    Case 1
                    Case 2
                    Case 3
                    Case 4
                        ' The grid must be saved into the old row before KuHNum(4) is overwritten
                        ' below, or its edits would be lost or stored under the new row.
                        Get_Grid_KuiSeko_Data(Me.GridofKuiSeko)
                End Select
            End If
        End If

        ' The number is taken as characters 9 to 12 of the combo text, trimmed. For example, if
        ' those four characters are "  12", KuHNum(s) becomes 12. CInt raises an exception if they
        ' are not numeric, and this step is outside the Try.
        If Kui_P(0) >= Include_Pile.KuHNum(s) Or Include_Pile.KuHNum(s) >= 1 Then
            Moji = Mid(Moji, 9, 4)
            Moji = Trim(Moji)
            Include_Pile.KuHNum(s) = CInt(Moji)
        Else
            ' This is reached only when KuHNum(s) is below 1 and also below Kui_P(0), and the row
            ' then defaults to 1.
            Include_Pile.KuHNum(s) = 1
        End If
        If s = 4 Then
            ' This reloads the grid from the newly selected row, the counterpart of the save
            ' above.
            Set_Grid_KuiSeko_Data(Me.GridofKuiSeko)
        End If

        ' The full text is stored so that the next change can be compared against it in the first
        ' test.
        Include_Pile.KuH_Mj(s) = CmbNm.Text
        Try
            ' The display refresh is optional, and any exception from it is swallowed so that the
            ' selection change itself still stands.
            If frmMain.MenuItem_Dsp_KuiPos.Checked = True And Sel_TabC_Index >= 0 Then
                frmMain.frmDsp_Show(True, True)
                If sw_KntPos <> 0 Then
                    frmBKDsp.Get_KuiPos_Data(Sel_TabC_Index, Sel_TabP_Index)
                Else
                    frmBKDsp.Dsp_Clear()
                End If
            End If
            If frmMain.MenuItem_Dsp_Moshiki.Checked = True Then
                frmMain.frmDsp_Show(True, True)
                If sw_KntPos <> 0 Then
                    frmMSK.Get_Sanbashi_Data(Sel_TabC_Index, Sel_TabP_Index, -1, -1)
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    '========================================================================================
    '   機能： 杭長さコンボボックス変更チェックボックスイベント 
    '   引数： Sender : イベントセンダー
    '         e :  Ｅ,e,(イベント)
    '   戻値： 無し
    '   備考： 
    '========================================================================================
    Private Sub Chk_gm0100_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_gm0805.CheckedChanged
        Dim ChkNm As CheckBox = CType(sender, System.Windows.Forms.CheckBox)
        ' For the wired name "Chk_gm0805", character 8 is "8" and character 10 is "5". ht is then
        ' forced to 0, so this check box always drives slot 0.
        Dim s As Integer = CInt(Val(Mid(ChkNm.Name, 8, 1)))
        Dim ht As Integer = CInt(Val(Mid(ChkNm.Name, 10, 1)))
        Select Case s
            Case 8
                ht = 0
                Pnl_KC80(ht).Enabled = Chk_KC80(ht).Checked
                If (Chk_KC80(ht).Checked = True) Then
                    Blgdata.sw_cpy_Cal(ht) = 1
                Else
                    ' When copying is switched off, the currently selected Cmb_HH index is
                    ' recorded with it.
                    Blgdata.sw_cpy_Cal(ht) = 0
                    Blgdata.Nm_cpy_Cal(ht) = Cmb_HH.SelectedIndex
                End If

        End Select
        Try
            If frmMain.MenuItem_Dsp_KuiPos.Checked = True And Sel_TabC_Index >= 0 Then
                frmMain.frmDsp_Show(True, True)
                If sw_KntPos <> 0 Then
                    frmBKDsp.Get_KuiPos_Data(Sel_TabC_Index, Sel_TabP_Index)
                Else
                    frmBKDsp.Dsp_Clear()
                End If
            End If
            If frmMain.MenuItem_Dsp_Moshiki.Checked = True Then
                frmMain.frmDsp_Show(True, True)
                If sw_KntPos <> 0 Then
                    frmMSK.Get_Sanbashi_Data(Sel_TabC_Index, Sel_TabP_Index, -1, -1)
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Btn_gm0100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0805.Click, Btn_gm0806.Click, Btn_gm0804.Click, Btn_gm0807.Click
        Dim b As Button = CType(sender, System.Windows.Forms.Button)
        ' For "Btn_gm0806", characters 8–9 give 80 and character 10 gives 6. s is not used
        ' afterward.
        Dim s As Integer = CInt(Val(Mid(b.Name, 8, 2)))
        Dim ht As Integer = CInt(Val(Mid(b.Name, 10, 1)))

        ' Suffixes 4–7 become 0–3: 0804 goes to the first item, 0805 to the previous one, 0806 to
        ' the next and 0807 to the last.
        ht = ht - 4
        Dim idx As Integer = Cmb_HH.SelectedIndex
        Select Case ht
            Case 0
                idx = 0
                '戻る
            Case 1
                idx = idx - 1
                ' The previous step is clamped at the first item, so pressing it on item 0 stays
                ' on 0.
                If idx < 0 Then idx = 0
                '１つ戻る
            Case 2
                idx = idx + 1
                ' The next step is clamped at the last item; for example, with 5 items on index 4,
                ' index 5 goes back to 4.
                If Cmb_HH.Items.Count <= idx Then idx = Cmb_HH.Items.Count - 1
                '１つ越える
            Case 3
                idx = Cmb_HH.Items.Count - 1
                '最後
        End Select
        ' Setting SelectedIndex here moves Cmb_HH the same way a user selection would.
        Cmb_HH.SelectedIndex = idx
    End Sub

    '========================================================================================
    '   機能： 打設選択チェックボックス変更
    '   引数： Sender : イベントセンダー
    '         e :  Ｅ,e,(イベント)
    '   戻値： 無し
    '   備考： 
    '========================================================================================
    Private Sub Chk_gm0800_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_gm0803.CheckedChanged, Chk_gm0802.CheckedChanged, Chk_gm0801.CheckedChanged, Chk_gm0800.CheckedChanged
        Dim chkNm As CheckBox = CType(sender, System.Windows.Forms.CheckBox)
        ' Mid from position 7 gives "0800" to "0803", so Val minus 800 gives indexes 0 to 3 into
        ' Btn_gm08.
        Dim mrNum As Integer = CInt(Val(Mid(chkNm.Name, 7)) - 800)
        ' The button is enabled only when its box is checked and the matching sw_Hr_Cal flag is
        ' nonzero; either condition alone leaves it disabled.
        Btn_gm08(mrNum).Enabled = chkNm.Checked And Blgdata.Kihon.sw_Hr_Cal(mrNum) <> 0

    End Sub

    '========================================================================================
    '   機能： 杭数入力ダイアログ表示 
    '   引数： Sender : イベントセンダー
    '         e :  Ｅ,e,(イベント)
    '   戻値： 無し
    '   備考： 
    '========================================================================================
    Private Sub Btn_gm0800_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0803.Click, Btn_gm0802.Click, Btn_gm0801.Click, Btn_gm0800.Click
        Dim l As Button = CType(sender, System.Windows.Forms.Button)
        ' The index must be set before ShowDialog, since the shared S_K_Index is how the modal
        ' frmKuiNum learns which row the click came from; 0800–0803 give 0 to 3.
        S_K_Index = CInt(Val(Mid(l.Name, 7)) - 800)
        frmKuiNum.ShowDialog()

    End Sub

    '========================================================================================
    '   機能： 分布荷重入力ダイアログ表示
    '   引数： Sender : イベントセンダー
    '         e :  Ｅ,e,(イベント)
    '   戻値： 無し
    '   備考： 
    '========================================================================================
    Private Sub Btn_gm0880_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0883.Click, Btn_gm0882.Click, Btn_gm0881.Click, Btn_gm0880.Click
        Dim l As Button = CType(sender, System.Windows.Forms.Button)
        ' Likewise, 0880–0883 give 0 to 3 in S_B_Index before the modal frmBJkj opens.
        S_B_Index = CInt(Val(Mid(l.Name, 7)) - 880)
        frmBJkj.ShowDialog()

    End Sub

    '========================================================================================
    '   機能： 分布荷重チェックボックス変更
    '   引数： Sender : イベントセンダー
    '         e :  Ｅ,e,(イベント)
    '   戻値： 無し
    '   備考： 
    '========================================================================================
    Private Sub Chk_gm0820_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_gm0823.CheckedChanged, Chk_gm0822.CheckedChanged, Chk_gm0821.CheckedChanged, Chk_gm0820.CheckedChanged
        Dim chkNm As CheckBox = CType(sender, System.Windows.Forms.CheckBox)
        ' Names 0820–0823 give 0 to 3, and each box enables only its own Btn_gmBJ entry.
        Dim mrNum As Integer = CInt(Val(Mid(chkNm.Name, 7)) - 820)
        Btn_gmBJ(mrNum).Enabled = chkNm.Checked

    End Sub

    '========================================================================================
    '   機能： 押抜せん断小梁ラジオ変更
    '   引数： Sender : イベントセンダー
    '         e :  Ｅ,e,(イベント)
    '   戻値： 無し
    '   備考： 
    '========================================================================================
    Private Sub Opt_gm0814_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm0815.CheckedChanged, Opt_gm0814.CheckedChanged
        ' This is wired to both radios, so it runs for each one whose state changes, and the group
        ' box follows Opt_gm0815 alone.
        Gpb_gm0806.Enabled = Opt_gm0815.Checked
    End Sub

    '========================================================================================
    '   機能： ラジオ変更
    '   引数： Sender : イベントセンダー
    '         e :  Ｅ,e,(イベント)
    '   戻値： 無し
    '   備考： 
    '========================================================================================
    Private Sub Opt_gm0852_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm0853.CheckedChanged, Opt_gm0852.CheckedChanged
        ' The grid is rebuilt on a change of either radio, which can mean twice for one switch.
        Set_Grid_TKK_Data(Me.GridofTKK)
    End Sub


    Private Sub Opt_gm_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    Opt_gm0800.Enter, Opt_gm0801.Enter, Opt_gm0802.Enter, Opt_gm0803.Enter, Opt_gm0804.Enter, Opt_gm0805.Enter, Opt_gm0806.Enter, Opt_gm0807.Enter, Opt_gm0808.Enter, Opt_gm0809.Enter, _
    Opt_gm0810.Enter, Opt_gm0811.Enter, Opt_gm0812.Enter, Opt_gm0813.Enter, Opt_gm0814.Enter, Opt_gm0815.Enter, Opt_gm0816.Enter, Opt_gm0817.Enter, Opt_gm0818.Enter, Opt_gm0819.Enter, _
    Opt_gm0820.Enter, Opt_gm0821.Enter, Opt_gm0822.Enter, Opt_gm0823.Enter, Opt_gm0824.Enter, Opt_gm0825.Enter, Opt_gm0826.Enter, Opt_gm0827.Enter, Opt_gm0828.Enter, _
    Opt_gm0846.Enter, Opt_gm0850.Enter, Opt_gm0851.Enter, Opt_gm0856.Enter, Opt_gm0857.Enter, Opt_gm0858.Enter, Opt_gm0859.Enter, Opt_gm0854.Enter, Opt_gm0855.Enter
        Dim rdoNm As RadioButton = CType(sender, System.Windows.Forms.RadioButton)
        ' For "Opt_gm0856", characters 7–8 give Sig 8 and characters 9–10 give Num 56.
        Dim Sig As Integer = CInt(Val(Mid(rdoNm.Name, 7, 2)))
        Dim Num As Integer = CInt(Val(Mid(rdoNm.Name, 9, 2)))

        ' The second argument tells the control kinds apart for Disp_Msg: 1 for radios, 2 for
        ' combos, 3 for check boxes and 4 for group boxes.
        Me.ToolStripStatusLabel1.Text = Disp_Msg(Sig, 1, Num)

    End Sub
    Private Sub Cmb_gm_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    Cmb_TK0800.Enter, Cmb_TK0801.Enter, Cmb_TK0802.Enter, Cmb_TK0803.Enter
        Dim CmbNm As ComboBox = CType(sender, System.Windows.Forms.ComboBox)
        ' "Cmb_TK0802" gives Sig 8 and Num 2.
        Dim Sig As Integer = CInt(Val(Mid(CmbNm.Name, 7, 2)))
        Dim Num As Integer = CInt(Val(Mid(CmbNm.Name, 9, 2)))

        Me.ToolStripStatusLabel1.Text = Disp_Msg(Sig, 2, Num)

    End Sub

    Private Sub Chk_gm_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    Chk_gm0800.Enter, Chk_gm0801.Enter, Chk_gm0802.Enter, Chk_gm0803.Enter, _
    Chk_gm0850.Enter, Chk_gm0851.Enter, Chk_gm0852.Enter, Chk_gm0853.Enter, Chk_gm0854.Enter
        Dim chkNm As CheckBox = CType(sender, System.Windows.Forms.CheckBox)
        ' "Chk_gm0851" gives Sig 8 and Num 51.
        Dim Sig As Integer = CInt(Val(Mid(chkNm.Name, 7, 2)))
        Dim Num As Integer = CInt(Val(Mid(chkNm.Name, 9, 2)))

        Me.ToolStripStatusLabel1.Text = Disp_Msg(Sig, 3, Num)

    End Sub
    ''' <summary>
    ''' Group boxes use MouseEnter rather than Enter, so their message shows on hover instead of on
    ''' focus.
    ''' </summary>
    Private Sub Gpb_gm_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    Gpb_gm0800.MouseEnter, Gpb_gm0802.MouseEnter, Gpb_gm0803.MouseEnter, Gpb_gm0804.MouseEnter, _
    Gpb_gm0805.MouseEnter, Gpb_gm0806.MouseEnter, Gpb_gm0807.MouseEnter, Gpb_gm0808.MouseEnter, Gpb_gm0809.MouseEnter, _
    Gpb_gm0810.MouseEnter, Gpb_gm0811.MouseEnter, Gpb_gm0812.MouseEnter, Gpb_gm0813.MouseEnter, Gpb_gm0814.MouseEnter, _
    Gpb_gm0815.MouseEnter, Gpb_gm0816.MouseEnter, Gpb_gm0817.MouseEnter
        Dim gpbNm As GroupBox = CType(sender, System.Windows.Forms.GroupBox)
        ' "Gpb_gm0817" gives Sig 8 and Num 17.
        Dim Sig As Integer = CInt(Val(Mid(gpbNm.Name, 7, 2)))
        Dim Num As Integer = CInt(Val(Mid(gpbNm.Name, 9, 2)))

        Me.ToolStripStatusLabel1.Text = Disp_Msg(Sig, 4, Num)

    End Sub

    '========================================================================================
    '   機能： 片持ちラジオ変更イベント
    '   引数： Sender : イベントセンダー
    '         e :  Ｅ,e,(イベント)
    '   戻値： 無し
    '   備考： 
    '========================================================================================
    Private Sub Opt_gm0805_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    Opt_gm0805.CheckedChanged, Opt_gm0806.CheckedChanged, Opt_gm0846.CheckedChanged

        ' The three radios decide the enabled state together: choosing 0846 enables Pnl_gm0801 and
        ' Gpb_gm0826 and disables Gpb_gm0808, while Gpb_gm0811 is enabled only by 0806.
        Pnl_gm0801.Enabled = Opt_gm0846.Checked

        Gpb_gm0808.Enabled = Not (Opt_gm0846.Checked)
        Gpb_gm0811.Enabled = Opt_gm0806.Checked
        Gpb_gm0826.Enabled = Opt_gm0846.Checked

    End Sub

    '========================================================================================
    '   機能：　情報選択仮想クリック処理
    '   引数：   Sender : イベントセンダー
    '       　    e(イベント情報)
    '   戻値：   無し
    '   機能説明：
    '   備考：
    '========================================================================================
    Private Sub Btn_gm0808_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0808.Click
        Dim WKuNum As Integer
        Dim NXDNum As Integer
        ' Chr(&HD) puts a carriage return between the lines of the prompt.
        Msg = "選択している杭列での打設条件データを" & Chr(&HD) & _
        "各法線平行方向杭列の打設条件データにコピーします。" & Chr(&HD) & _
        "よろしいですか？"
        Title = "データのコピー"

        ' Nothing is copied unless the user answers Yes.
        If AS_MSG(Msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, Title, Nothing) = vbYes Then

            Moji = Cmb_gm0800.Text

            ' The source row number is parsed exactly as in the combo handler, from characters 9
            ' to 12 of Cmb_gm0800's text.
            Moji = Mid(Moji, 9, 4)
            Moji = Trim(Moji)
            Include_Pile.KuHNum(4) = CInt(Moji)
            ' The grid is saved into the source row first, so that the copy carries any edits
            ' still on screen.
            Get_Grid_KuiSeko_Data(Me.GridofKuiSeko)
            ' Piles and rows are numbered from 1. For example, with KuiCount(0) = 3 and source
            ' pile 2, piles 1 and 3 each receive every row from 1 to KuiCount(1) of pile 2, and
            ' pile 2 is skipped.
            For WKuNum = 1 To Blgdata.Kihon.KuiCount(0)
                If WKuNum <> Include_Pile.KuHNum(4) Then
                    For NXDNum = 1 To Blgdata.Kihon.KuiCount(1)
                        Include_Pile.Pile(WKuNum).KRow(NXDNum).Copy_Pile_SekData(Include_Pile.Pile(Include_Pile.KuHNum(4)).KRow(NXDNum))
                    Next
                End If
            Next
        End If

    End Sub

    Private Sub Opt_gm0821_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm0821.CheckedChanged

    End Sub

    Private Sub Opt_gm0811_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm0811.CheckedChanged

        '========================================================================================
        '   機能： グループボックス選択
        '   引数： Sender : イベントセンダー
        '         e :  Ｅ,e,(イベント)
        '   戻値： 無し
        '   備考： 
        '========================================================================================
        Dim rdoNm As RadioButton = CType(sender, System.Windows.Forms.RadioButton)
        ' Wired only to its own radio, so the group box turns on when the radio is checked and off
        ' when it is unchecked.
        Gpb_gm0805.Enabled = rdoNm.Checked
    End Sub
    Private Sub Opt_gm0819_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm0819.CheckedChanged


        '========================================================================================
        '   機能： グループボックス選択
        '   引数： Sender : イベントセンダー
        '         e :  Ｅ,e,(イベント)
        '   戻値： 無し
        '   備考： 
        '========================================================================================
        Dim rdoNm As RadioButton = CType(sender, System.Windows.Forms.RadioButton)
        ' This works the same way, with Gpb_gm0807 following Opt_gm0819.
        Gpb_gm0807.Enabled = rdoNm.Checked
    End Sub


    Private Sub Tab_C_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab_C008.SelectedIndexChanged
        Dim Tab_C As TabControl
        Tab_C = CType(sender, System.Windows.Forms.TabControl)
        ' With no pages, SelectedTab would be Nothing, so the whole handler is skipped.
        If Tab_C.TabPages.Count > 0 Then
            Try
                ' This runs before the display refresh, which reads Sel_TabC_Index and
                ' Sel_TabP_Index. Unlike the other handlers, only the pile-position display is
                ' refreshed here.
                Call Get_Tab_Index_Data(Tab_C.Name, Tab_C.SelectedTab.Name)
                If frmMain.MenuItem_Dsp_KuiPos.Checked = True And Sel_TabC_Index >= 0 Then
                    frmMain.frmDsp_Show(True, True)
                    If sw_KntPos <> 0 Then
                        frmBKDsp.Get_KuiPos_Data(Sel_TabC_Index, Sel_TabP_Index)
                    Else
                        frmBKDsp.Dsp_Clear()
                    End If
                End If
            Catch ex As Exception

            End Try
        End If

    End Sub

    Private Sub Bt_Help_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles Bt_Help080.Click, Bt_Help081.Click, Bt_Help082.Click
        Dim b As Button = CType(sender, System.Windows.Forms.Button)
        ' "Bt_Help081" gives 8 from characters 8–9 and 1 from character 10.
        Dim Sm_Num As Integer = CInt(Val(Mid(b.Name, 8, 2)))    '  メッセージ参照行
        Dim Gyo As Integer = CInt(Val(Mid(b.Name, 10, 1)))      '  メッセージ参照列

        ' This starts the help program named by Msg_Lst.HlpEXE, passing the chosen HlpNm entry as
        ' its argument.
        System.Diagnostics.Process.Start(Msg_Lst.HlpEXE, Msg_Lst.HlpNm(Sm_Num, Gyo))

    End Sub
#End Region


End Class
