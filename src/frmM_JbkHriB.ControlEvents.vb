' Event handlers for a beam reinforcement-data entry form. They copy reinforcement records between
' beam entries inside Blgdata.JBK.RC, and they redraw the Pic_bm/Pic_gm pictures through Draw_BK
' when grids are entered or edited. They also format the numeric text boxes, show status-bar
' hints, and open the helper dialogs and help. Almost every handler works on the data set chosen
' by P_Index. Many handlers take an index from fixed character positions of the control's Name, so
' renaming a control changes which data or message it uses. MD_TXT_SEL_FLG is shared by the
' text-box Enter, MouseDown and Leave handlers, and the module-level Msg and Title are filled in
' just before each confirmation box.
Option Strict On

Imports AS_MSGBOX

Partial Public Class frmM_JbkHriB
    Inherits System.Windows.Forms.Form

    '-----------------------------------------------------------------------------------------------------------------------------------------
    '　　プログラム範囲　
    '-----------------------------------------------------------------------------------------------------------------------------------------

    ' Grid制御テーブル

    '　ステータスバー定義

    '-----------------------------------------------------------------------------------------------------------------------------------------
    'プロシージャ-処理                                                                                               '2014.02.17
    '-----------------------------------------------------------------------------------------------------------------------------------------
    Private Sub Btn_gm0314_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0314.Click, Btn_gm0315.Click, Btn_gm0316.Click
        ' One handler serves three buttons. Each copies the reinforcement record of the beam
        ' currently selected in the combo (Cpy_Hr) onto a block of entries in the same data set,
        ' and the block depends on the button pressed.
        Dim Vl_Index, I, J, k, Cpy_Hr As Integer

        '-- 2019.02.17 

        '-----------------------------------------------------------------------------------------------------------------------------------------
        '　　パラメータ的な動作初期設定
        '-----------------------------------------------------------------------------------------------------------------------------------------
        Dim Gr_L(1) As Integer
        Dim B As Button = DirectCast(sender, Button)  ' フォームオブジェクトの呼び出し

        '-- 格子間隔配列の初期設定
        Vl_Index = P_Index                ' 引渡しデータの定義
        ' The 10th character of the name is the button's last digit, so Btn_gm0314, Btn_gm0315 and
        ' Btn_gm0316 give J = 0, 1 and 2.
        J = CInt(Val(Mid(B.Name, 10, 1)) - 4)

        '-- 格子間隔配列の初期設定
        Cpy_Hr = Include.HRNm(Vl_Index).p(Include.cmb_HR_Nm(Vl_Index))
        '-----------------------------------------------------------------------------------------------------------------------------------------
        '　　メッセージボックス表示                                                                           　2014.02.17
        '-----------------------------------------------------------------------------------------------------------------------------------------
        '2019.02.15
        Title = "データのコピー"

        ' Each case pairs a message with an index range. The messages name the support part, the
        ' span part, or both, which matches entries below Num*2 belonging to supports and entries
        ' from Num*2 upward belonging to spans.
        Select Case J
            Case 0
                Msg = "支点部・支間部の梁諸元データを現在表示している梁諸元データでコピーします。" & vbCr & "よろしいですか？"
                ' The loop below stops at Gr_L(1) - 1. With Num = 4 this case copies entries 0 to
                ' 10.
                Gr_L(0) = 0 : Gr_L(1) = Blgdata.Num(Vl_Index) * 3 - 1
            Case 1
                Msg = "支点部の梁諸元データを現在表示している梁諸元データでコピーします。" & vbCr & "よろしいですか？"
                ' With Num = 4 this case copies entries 0 to 7.
                Gr_L(0) = 0 : Gr_L(1) = Blgdata.Num(Vl_Index) * 2
            Case 2
                Msg = "支間部の梁諸元データを現在表示している梁諸元データでコピーします。" & vbCr & "よろしいですか？"
                ' With Num = 4 this case copies entries 8 to 10.
                Gr_L(0) = Blgdata.Num(Vl_Index) * 2 : Gr_L(1) = Blgdata.Num(Vl_Index) * 3 - 1
        End Select

        ' Nothing changes unless the user answers Yes. Get_Grid_Hr_TKKSgn_Data runs before the
        ' loop, so whatever it loads for Vl_Index is the source that gets copied.
        If AS_MSG_BOX.AS_MSG(Msg, MsgBoxStyle.Question Or MsgBoxStyle.YesNo, Title, Nothing) = MsgBoxResult.Yes Then
            ' 鉄筋データテーブルの更新
            Get_Grid_Hr_TKKSgn_Data(Vl_Index)
            ' J is reused here as the top/bottom index (0 and 1) after serving as the button
            ' number above. The source entry Cpy_Hr may fall inside the range, and copying it onto
            ' itself leaves it unchanged.
            For I = Gr_L(0) To Gr_L(1) - 1
                For J = 0 To 1
                    Blgdata.JBK.RC(Vl_Index).Hr(I).TKDan(J) = Blgdata.JBK.RC(Vl_Index).Hr(Cpy_Hr).TKDan(J)
                    ' Only the first TKDan(J) slots of TKDN and TKKN are copied. Any target slots
                    ' beyond that count keep their old values.
                    For k = 0 To Blgdata.JBK.RC(Vl_Index).Hr(Cpy_Hr).TKDan(J) - 1
                        Blgdata.JBK.RC(Vl_Index).Hr(I).TKDN(J, k) = Blgdata.JBK.RC(Vl_Index).Hr(Cpy_Hr).TKDN(J, k)
                        Blgdata.JBK.RC(Vl_Index).Hr(I).TKKN(J, k) = Blgdata.JBK.RC(Vl_Index).Hr(Cpy_Hr).TKKN(J, k)
                    Next
                    Blgdata.JBK.RC(Vl_Index).Hr(I).jkBh(J) = Blgdata.JBK.RC(Vl_Index).Hr(Cpy_Hr).jkBh(J)
                    Blgdata.JBK.RC(Vl_Index).Hr(I).jkTK(J) = Blgdata.JBK.RC(Vl_Index).Hr(Cpy_Hr).jkTK(J)
                    Blgdata.JBK.RC(Vl_Index).Hr(I).ykBh(J) = Blgdata.JBK.RC(Vl_Index).Hr(Cpy_Hr).ykBh(J)

                    Blgdata.JBK.RC(Vl_Index).Hr(I).HKsm(J) = Blgdata.JBK.RC(Vl_Index).Hr(Cpy_Hr).HKsm(J)
                    Blgdata.JBK.RC(Vl_Index).Hr(I).HKss(J) = Blgdata.JBK.RC(Vl_Index).Hr(Cpy_Hr).HKss(J)

                Next
                ' These per-entry fields are outside the two-layer loop, so they are copied once
                ' per entry.
                Blgdata.JBK.RC(Vl_Index).Hr(I).HTK.TKei = Blgdata.JBK.RC(Vl_Index).Hr(Cpy_Hr).HTK.TKei
                Blgdata.JBK.RC(Vl_Index).Hr(I).HTK.Angl = Blgdata.JBK.RC(Vl_Index).Hr(Cpy_Hr).HTK.Angl
                Blgdata.JBK.RC(Vl_Index).Hr(I).HTK.Cple = Blgdata.JBK.RC(Vl_Index).Hr(Cpy_Hr).HTK.Cple
                Blgdata.JBK.RC(Vl_Index).Hr(I).HTK.Pich = Blgdata.JBK.RC(Vl_Index).Hr(Cpy_Hr).HTK.Pich

                Blgdata.JBK.RC(Vl_Index).Hr(I).TGKs_bz = Blgdata.JBK.RC(Vl_Index).Hr(Cpy_Hr).TGKs_bz
            Next
        Else


        End If

    End Sub
    Private Sub Btn_gm0319_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0319.Click
        ' Copies the whole reinforcement table of the displayed direction onto its partner
        ' direction, then refreshes the partner's grid. Here Cpy_Hr is the destination data set,
        ' not a beam index.
        Dim Vl_Index, I, J, K, L, Cpy_Hr As Integer


        '-----------------------------------------------------------------------------------------------------------------------------------------
        '　　パラメータ的な動作初期設定
        '-----------------------------------------------------------------------------------------------------------------------------------------
        '2019.02.15
        Vl_Index = P_Index                ' 引渡しデータの定義
        ' The data sets are paired 0 with 1 and 2 with 3. For any other P_Index, Cpy_Hr stays 0.
        Select Case P_Index
            Case 0 : Cpy_Hr = 1
            Case 1 : Cpy_Hr = 0
            Case 2 : Cpy_Hr = 3
            Case 3 : Cpy_Hr = 2
        End Select

        '-----------------------------------------------------------------------------------------------------------------------------------------
        '　　メッセージボックス表示                                                                           　2014.02.17
        '-----------------------------------------------------------------------------------------------------------------------------------------
        '2019.02.15
        Title = "データのコピー"
        Msg = "現在表示している方向の梁諸元データを「" & Btn_gm0319.Text & "」の梁諸元データにコピーします。" & vbCr & "よろしいですか？"

        ' The copy runs only after a Yes answer and only when both Hr arrays exist.
        If AS_MSG_BOX.AS_MSG(Msg, MsgBoxStyle.Question Or MsgBoxStyle.YesNo, Title, Nothing) = MsgBoxResult.Yes Then
            ' 鉄筋データテーブルの更新
            If IsNothing(Blgdata.JBK.RC(Vl_Index).Hr) = False AndAlso IsNothing(Blgdata.JBK.RC(Cpy_Hr).Hr) = False Then
                Get_Grid_Hr_TKKSgn_Data(Vl_Index)

                ' L is the smaller of the two upper bounds, so only the common index range is
                ' copied. For example, 12 source entries and 9 target entries give L = 8.
                If Blgdata.JBK.RC(Cpy_Hr).Hr.Length - 1 < Blgdata.JBK.RC(Vl_Index).Hr.Length - 1 Then
                    L = Blgdata.JBK.RC(Cpy_Hr).Hr.Length - 1
                Else
                    L = Blgdata.JBK.RC(Vl_Index).Hr.Length - 1
                End If

                ' The switch value is carried over with the entries, so the partner interprets
                ' them the same way.
                Blgdata.JBK.RC(Cpy_Hr).sw_TKK = Blgdata.JBK.RC(Vl_Index).sw_TKK

                For I = 0 To L
                    For J = 0 To 1
                        Blgdata.JBK.RC(Cpy_Hr).Hr(I).TKDan(J) = Blgdata.JBK.RC(Vl_Index).Hr(I).TKDan(J)
                        ' As in the other copy, only the first TKDan(J) slots of TKDN and TKKN are
                        ' copied.
                        For K = 0 To Blgdata.JBK.RC(Vl_Index).Hr(I).TKDan(J) - 1
                            Blgdata.JBK.RC(Cpy_Hr).Hr(I).TKDN(J, K) = Blgdata.JBK.RC(Vl_Index).Hr(I).TKDN(J, K)
                            Blgdata.JBK.RC(Cpy_Hr).Hr(I).TKKN(J, K) = Blgdata.JBK.RC(Vl_Index).Hr(I).TKKN(J, K)
                        Next
                        Include.Blgdata.JBK.RC(Cpy_Hr).Hr(I).jkBh(J) = Include.Blgdata.JBK.RC(Vl_Index).Hr(I).jkBh(J)

                        Blgdata.JBK.RC(Cpy_Hr).Hr(I).jkTK(J) = Blgdata.JBK.RC(Vl_Index).Hr(I).jkTK(J)
                        Blgdata.JBK.RC(Cpy_Hr).Hr(I).ykBh(J) = Blgdata.JBK.RC(Vl_Index).Hr(I).ykBh(J)

                        Blgdata.JBK.RC(Cpy_Hr).Hr(I).HKsm(J) = Blgdata.JBK.RC(Vl_Index).Hr(I).HKsm(J)
                        Blgdata.JBK.RC(Cpy_Hr).Hr(I).HKss(J) = Blgdata.JBK.RC(Vl_Index).Hr(I).HKss(J)

                    Next
                    Blgdata.JBK.RC(Cpy_Hr).Hr(I).HTK.TKei = Blgdata.JBK.RC(Vl_Index).Hr(I).HTK.TKei
                    Blgdata.JBK.RC(Cpy_Hr).Hr(I).HTK.Angl = Blgdata.JBK.RC(Vl_Index).Hr(I).HTK.Angl
                    Blgdata.JBK.RC(Cpy_Hr).Hr(I).HTK.Cple = Blgdata.JBK.RC(Vl_Index).Hr(I).HTK.Cple
                    Blgdata.JBK.RC(Cpy_Hr).Hr(I).HTK.Pich = Blgdata.JBK.RC(Vl_Index).Hr(I).HTK.Pich

                    Blgdata.JBK.RC(Cpy_Hr).Hr(I).TGKs_bz = Blgdata.JBK.RC(Vl_Index).Hr(I).TGKs_bz
                Next
                ' The partner form's grid is rewritten from the data just copied. Without this
                ' call it would keep showing its old values.
                frmM_JbkHri.FrmHrB(Cpy_Hr).Set_Grid_Hr_TKKSgn_Data(Cpy_Hr)
            End If
        Else


        End If

    End Sub
    Private Sub Cmb_TK0310_KeyPress(ByVal sender As System.Object _
                                    , ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb_TK0310.KeyPress
        Dim CmB As GARDENIA_ComboBox = DirectCast(sender, GARDENIA_ComboBox)
        Dim I As Integer = P_Index

        ' On Enter (character 13) the combo is hidden and focus moves to the grid. Focus leaving
        ' the combo raises its Leave event, which stores the chosen text.
        If e.KeyChar = ChrW(13) Then
            CmB.Visible = False
            CmB.Enabled = False
            GridofSdn_Hky.Focus()
        End If
    End Sub
    Private Sub Cmb_TK0310_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_TK0310.Leave
        Dim CmB As GARDENIA_ComboBox = DirectCast(sender, GARDENIA_ComboBox)
        Dim I As Integer = P_Index

        CmB.Visible = False
        CmB.Enabled = False

        ' Only the first cell of the first row receives the combo text.
        GridofSdn_Hky.Rows(0).Cells(0).Value = CmB.Text
    End Sub
    Private Sub GridofRCJBK_Jju00_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofRCJBK_Jju00.CellEndEdit
        Dim xHrKsi As GARDENIA_GRID = DirectCast(sender, GARDENIA_GRID)
        Dim Vl_Index As Integer = P_Index
        ' 寸法データの表示処理
        Draw_BK.DrawJiju_Data(Pic_bm, Pic_gm, xHrKsi, Vl_Index)
        ' Refresh repaints Pic_gm right away with the picture just drawn from the edited grid.
        Pic_gm.Refresh()
    End Sub
    Private Sub GridofRCJBK_Sun00_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofRCJBK_Sun00.CellEndEdit
        Dim xHrSun As GARDENIA_GRID = DirectCast(sender, GARDENIA_GRID)
        Dim Vl_Index As Integer = P_Index
        ' 寸法データの表示処理
        Draw_BK.DrawHari_KeijoData(Pic_bm, Pic_gm, xHrSun, Vl_Index)
        Pic_gm.Refresh()
    End Sub
    Private Sub Gpb_gm0310_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gpb_gm0310.MouseEnter, Gpb_gm0311.MouseEnter, Gpb_gm0312.MouseEnter

        ' The name is read from its 10th character onward, so Gpb_gm0310, Gpb_gm0311 and
        ' Gpb_gm0312 give 0, 1 and 2. Each number selects which drawing is shown when the mouse
        ' enters that group box.
        Dim gpB As GroupBox = DirectCast(sender, GroupBox) ' Tab_名生成
        Dim I As Integer = P_Index

        ' ----------------------------------------------------
        Select Case CInt(Val(Mid(gpB.Name, 10)))
            Case 0
                Draw_BK.DrawHari(Pic_bm, Pic_gm, GridofTKNm_Hr(0), GridofTKNm_Hr(1), Cmb_gm_Hr.Text)
            Case 1
                Draw_BK.DrawHari_KeijoData(Pic_bm, Pic_gm, GridofRCJ_Sun, I)
            Case 2
                Draw_BK.DrawJiju_Data(Pic_bm, Pic_gm, GridofRCJ_Jju, I)
        End Select
    End Sub
    ''' <summary>
    ''' Entering either count grid redraws the beam drawing from both GridofTKNm_Hr grids and the
    ''' beam text shown in Cmb_gm_Hr.
    ''' </summary>
    Private Sub GridofTKNum00_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridofTKNum00.Enter, GridofTKNum01.Enter
        Dim xTkn As GARDENIA_GRID = DirectCast(sender, GARDENIA_GRID)
        Dim Vl_Index As Integer = P_Index
        ' 鉄筋数の表示処理
        Draw_BK.DrawHari(Pic_bm, Pic_gm, GridofTKNm_Hr(0), GridofTKNm_Hr(1), Cmb_gm_Hr.Text)
    End Sub
    Private Sub GridofSdn_Hky00_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridofSdn_Hky00.Enter
        Dim xSdn As GARDENIA_GRID = DirectCast(sender, GARDENIA_GRID)
        Dim Vl_Index As Integer = P_Index
        ' 鉄筋数の表示処理
        Draw_BK.DrawHari(Pic_bm, Pic_gm, GridofTKNm_Hr(0), GridofTKNm_Hr(1), Cmb_gm_Hr.Text)
    End Sub
    Private Sub GridofHrSgn00_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridofHrSgn00.Enter
        Dim xHrSgn As GARDENIA_GRID = DirectCast(sender, GARDENIA_GRID)
        Dim Vl_Index As Integer = P_Index
        ' 鉄筋数の表示処理
        Draw_BK.DrawHari(Pic_bm, Pic_gm, GridofTKNm_Hr(0), GridofTKNm_Hr(1), Cmb_gm_Hr.Text)
    End Sub
    Private Sub GridofRCJBK_Jju00_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofRCJBK_Jju00.CellValueChanged
        Dim xHrKsi As GARDENIA_GRID = DirectCast(sender, GARDENIA_GRID)
        Dim Vl_Index As Integer = P_Index
        ' 寸法データの表示処理
        Draw_BK.DrawJiju_Data(Pic_bm, Pic_gm, xHrKsi, Vl_Index)
        Pic_gm.Refresh()
    End Sub
    ''' <summary>
    ''' Unlike the CellValueChanged and CellEndEdit handlers, the Enter handlers draw without
    ''' calling Pic_gm.Refresh.
    ''' </summary>
    Private Sub GridofRCJBK_Jju00_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridofRCJBK_Jju00.Enter
        Dim xHrKsi As GARDENIA_GRID = DirectCast(sender, GARDENIA_GRID)
        Dim Vl_Index As Integer = P_Index
        ' 寸法データの表示処理
        Draw_BK.DrawJiju_Data(Pic_bm, Pic_gm, xHrKsi, Vl_Index)
    End Sub
    Private Sub GridofRCJBK_Sun00_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofRCJBK_Sun00.CellValueChanged
        Dim xHrSun As GARDENIA_GRID = DirectCast(sender, GARDENIA_GRID)
        Dim Vl_Index As Integer = P_Index
        ' 寸法データの表示処理
        Draw_BK.DrawHari_KeijoData(Pic_bm, Pic_gm, xHrSun, Vl_Index)
        Pic_gm.Refresh()

    End Sub
    Private Sub GridofRCJBK_Sun00_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridofRCJBK_Sun00.Enter
        Dim xHrSun As GARDENIA_GRID = DirectCast(sender, GARDENIA_GRID)
        Dim Vl_Index As Integer = P_Index
        ' 寸法データの表示処理
        Draw_BK.DrawHari_KeijoData(Pic_bm, Pic_gm, xHrSun, Vl_Index)

    End Sub
    Private Sub Opt_gm0311_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm0311.CheckedChanged
        Dim rdB As RadioButton = DirectCast(sender, System.Windows.Forms.RadioButton) ' Tab_名生成

        ' ----------------------------------------------------
        Dim Index As Integer = CInt(Val(Mid(rdB.Name, 9, 1)) - 1)
        ' The grid can be edited only while the option button is checked.
        GridofRCJ_Jju.Enabled = rdB.Checked

    End Sub
    Private Sub Chk_gm0311_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_gm0311.CheckedChanged
        Dim ChK As CheckBox = DirectCast(sender, CheckBox)
        Dim I As Integer = P_Index
        ' The combo's contents are rebuilt for the current data set according to the check state.
        Set_Cmb_gm_Hr(I, ChK.Checked)
    End Sub
    Private Sub Chk_gm0312_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_gm0312.CheckedChanged

        Dim ChK As CheckBox = DirectCast(sender, CheckBox)
        Dim I As Integer = P_Index
        Dim Cpy_Hr As Integer = Include.HRNm(I).p(Include.cmb_HR_Nm(I))

        ' When Chk_gm033 is unchecked the panel is disabled and its visibility is left as it was.
        If Chk_gm033.Checked = False Then
            Pnl_gm03.Enabled = False
            Exit Sub
        End If

        ' The panel is shown only for beams in the support range, 0 to Num*2 - 1. With Num = 4,
        ' beams 0 to 7 show it and beam 8 and above hide it.
        If Cpy_Hr <= Include.Blgdata.Num(I) * 2 - 1 Then
            Pnl_gm03.Visible = True
        Else
            Pnl_gm03.Visible = False
        End If

        ' Whether the panel is enabled then follows Chk_gm034.
        If Chk_gm034.Checked = False Then
            Pnl_gm03.Enabled = False
            Exit Sub
        Else
            Pnl_gm03.Enabled = True   ' true
        End If

    End Sub
    Private Sub Txt_gm0300_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Txt_gm0310.MouseDown, Txt_gm0311.MouseDown, Txt_gm0312.MouseDown, Txt_gm0313.MouseDown, Txt_gm0314.MouseDown, Txt_gm0315.MouseDown, Txt_gm0316.MouseDown, Txt_gm0317.MouseDown
        Dim Txt As TextBox = DirectCast(sender, TextBox)

        ' The Enter and Leave handlers reset the flag to False, so the first click after entering
        ' selects all the text. The second click leaves the caret where it was clicked, and clicks
        ' alternate after that.
        If MD_TXT_SEL_FLG = False Then
            MD_TXT_SEL_FLG = True
        Else
            MD_TXT_SEL_FLG = False
        End If

        If MD_TXT_SEL_FLG = True Then Txt.SelectAll()
    End Sub
    Private Sub Txt_gm0300_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_gm0310.Enter, Txt_gm0311.Enter, Txt_gm0312.Enter, Txt_gm0313.Enter, Txt_gm0314.Enter, Txt_gm0315.Enter, Txt_gm0316.Enter, Txt_gm0317.Enter
        Dim Txt As TextBox = DirectCast(sender, TextBox)
        Dim I, J As Integer
        ' For Txt_gm0312, characters 9–10 give I = 12 and characters 7–8 give J = 3. The status
        ' bar then shows Disp_Msg(3, 0, 12).
        I = CInt(Val(Mid(Txt.Name, 9, 2)))
        J = CInt(Val(Mid(Txt.Name, 7, 2)))
        MD_TXT_SEL_FLG = False
        ToolStripStatusLabel1.Text = Msg_Lst.Disp_Msg(J, 0, I)

    End Sub
    Private Sub Txt_gm0300_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_gm0310.Leave, Txt_gm0311.Leave, Txt_gm0312.Leave, Txt_gm0313.Leave, Txt_gm0314.Leave, Txt_gm0315.Leave, Txt_gm0316.Leave, Txt_gm0317.Leave
        Dim Txt As TextBox = DirectCast(sender, TextBox)
        Dim J As Integer
        Dim I As Integer
        ' CInt("0312") is 312. Integer division by 100 gives I = 3, and J keeps the last two
        ' digits, 12, which decides the format applied.
        J = CInt(Mid(Txt.Name, 7))
        I = CInt(Int(J / 100))
        J = J - I * 100
        MD_TXT_SEL_FLG = False
        Leave_Txt_gm04(Txt, J)

    End Sub
    Private Sub Leave_Txt_gm04(ByVal Txt As TextBox, ByVal Index As Integer)

        ' Index values 15, 25, 35 and 45 are counts and are shown as whole numbers, so "7.6"
        ' becomes "8". All other values get three decimals, so "12.3456" becomes "12.346".
        ' Non-numeric text becomes 0 through Val.
        If Index = 15 Or Index = 25 Or Index = 35 Or Index = 45 Then ' 間隔数のみ
            Txt.Text = Format(Val(Txt.Text), "##0")
        Else
            Txt.Text = Format(Val(Txt.Text), "0.000")
        End If
    End Sub
    Private Sub Tab_C_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab_C004.SelectedIndexChanged
        Dim TC As TabControl = DirectCast(sender, TabControl)

        ' The handler works only when the tab control has pages. Get_Tab_Index_Data sets
        ' Draw_BK.Sel_TabC_Index and Sel_TabP_Index from the tab names, and the code below reads
        ' them.
        If TC.TabPages.Count > 0 Then
            ' 現在表示している径間（度腎の設定）
            Draw_BK.Get_Tab_Index_Data(TC.Name, TC.SelectedTab.Name)
            ' The display window is shown only when the pile-position menu item is checked and a
            ' tab index was found (not negative).
            If frmMain.MenuItem_Dsp_KuiPos.Checked = True And 0 <= Draw_BK.Sel_TabC_Index Then
                frmMain.frmDsp_Show(True, True)
                ' A non-zero sw_KntPos loads pile positions for the selected tab. Zero clears the
                ' display instead.
                If sw_KntPos <> 0 Then   '杭芯位置を表示するなら　
                    frmBKDsp.Get_KuiPos_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index)
                Else
                    frmBKDsp.Dsp_Clear()
                End If
            End If
        End If
    End Sub
    Private Sub Btn_gm0317_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0317.Click
        Dim BtN As Button = DirectCast(sender, Button)

        ' ----------------------------------------------------
        ' 梁材料データ　本数テーブル読込モジュールを呼び出し
        ' ----------------------------------------------------
        TKJ_Index = P_Index
        ' TKJ_Index is set before the modal dialog opens, so the dialog knows which data set to
        ' work on.
        frmKTKj.ShowDialog()

    End Sub
    Private Sub Btn_gm0318_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0318.Click
        Dim BtN As Button = DirectCast(sender, Button)

        ' ----------------------------------------------------
        ' 鉄筋外形形状選択処理呼び出し　T型はり用
        ' 2019.02.15
        ' ----------------------------------------------------
        TKJ_Index = P_Index
        ' This uses the same TKJ_Index hand-off, here for the outline-shape selection dialog.
        frmSbnExt.ShowDialog()


    End Sub
    Private Sub Tab_P_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab_P041.MouseEnter
        ' Moving onto this tab page clears any hint left in the status bar by a text box.
        ToolStripStatusLabel1.Text = ""
    End Sub
    Private Sub Bt_Help_Click(ByVal sender As System.Object _
                           , ByVal e As System.EventArgs) Handles Bt_Help031.Click

        Dim btn As Button = DirectCast(sender, Button)

        ' Characters 8–9 of Bt_Help031 give F_Index = 3. P_Index is shifted by one because the
        ' help table is indexed from 1 on that axis.
        Dim F_Index As Integer = CInt(Val(Mid(btn.Name, 8, 2)))
        Dim N_Index As Integer = P_Index + 1

        ' Starts the help program with the topic chosen by form and data-set index as its
        ' argument.
        System.Diagnostics.Process.Start(Msg_Lst.HlpEXE, Msg_Lst.HlpNm(F_Index, N_Index))

    End Sub


End Class
