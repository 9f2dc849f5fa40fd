' Event handlers for this form's controls. When told which text box it is, Leave_Txt_gm09 rounds
' and reformats that box's number. Focusing a radio button or pointing at a group box shows a
' status-bar message chosen by digits cut from the control's name, and pointing at a tab page
' clears it. One radio pair enables a group box, and the help buttons launch the help program on a
' topic also picked from the button's name.
Option Strict Off
Option Explicit On

Partial Public Class frmM_GnkJkn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Val reads only the leading number, so blank or non-numeric text becomes 0 and shows, for
    ''' example, as "0.0000". An Index outside 0 to 49 leaves the text as typed.
    ''' </summary>
    Private Sub Leave_Txt_gm09(ByVal Txt As TextBox, ByVal Index As Integer)
        Select Case Index
            Case 0 To 3                                             '小数点4位まで
                ' Example: "3.14159" becomes "3.1416".
                Txt.Text = Format(Val(Txt.Text), "0.0000")
            Case 4, 5, 40, 41, 44, 45
                Txt.Text = Format(Val(Txt.Text), "0.0000000")   '小数点7位まで
            Case 6, 30, 31                                             '小数点1位まで
                ' The trailing 0 before the point keeps a leading zero, so ".25" shows as "0.3".
                Txt.Text = Format(Val(Txt.Text), "##0.0")
            Case 7, 14 To 19, 34 To 37, 46                          '小数点2位まで
                Txt.Text = Format(Val(Txt.Text), "0.00")
            Case 8 To 13, 20 To 23, 42, 43, 47 '整数
                Txt.Text = Format(Val(Txt.Text), "##0")
            Case 24 To 29, 32, 33, 38, 39                           '小数点3位まで
                Txt.Text = Format(Val(Txt.Text), "#0.000")
            Case 48 ' 有効期間(年)
                Txt.Text = Format(Val(Txt.Text), "######0.0")
            Case 49 ' 届出番号
                Txt.Text = Format(Val(Txt.Text), "########0")
        End Select
    End Sub

    Private Sub Opt_gm_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_gm0910.Enter, Opt_gm0911.Enter, Opt_gm0912.Enter, Opt_gm0913.Enter, Opt_gm0914.Enter, Opt_gm0915.Enter, Opt_gm0916.Enter, Opt_gm0917.Enter, Opt_gm0918.Enter, Opt_gm0919.Enter, Opt_gm0920.Enter, Opt_gm0921.Enter, Opt_gm0922.Enter, Opt_gm0923.Enter, Opt_gm0924.Enter, Opt_gm0925.Enter, Opt_gm0926.Enter, Opt_gm0927.Enter
        Dim Op As RadioButton
        Dim Tag1, Tag2 As Integer
        Op = CType(sender, RadioButton)
        ' For "Opt_gm0910", characters 7-8 give Tag1 = 9 and characters 9-10 give Tag2 = 10, so
        ' names must keep this fixed layout.
        Tag1 = CInt(Val(Mid(Op.Name, 7, 2)))
        Tag2 = CInt(Val(Mid(Op.Name, 9, 2)))
        ToolStripStatusLabel1.Text = Msg_Lst.Disp_Msg(Tag1, 1, Tag2)
    End Sub

    Private Sub Gpb_gm_MouseEnter(sender As Object, e As EventArgs) Handles Gpb_gm0951.MouseEnter, Gpb_gm0952.MouseEnter, Gpb_gm0953.MouseEnter, Gpb_gm0954.MouseEnter, Gpb_gm0955.MouseEnter, Gpb_gm0956.MouseEnter, Gpb_gm0957.MouseEnter, Gpb_gm0958.MouseEnter, Gpb_gm0959.MouseEnter, Gpb_gm0960.MouseEnter, Gpb_gm0961.MouseEnter, Gpb_gm0962.MouseEnter, Gpb_gm0963.MouseEnter, Gpb_gm0971.MouseEnter, Gpb_gm0973.MouseEnter, Gpb_gm0974.MouseEnter, Gpb_gm0975.MouseEnter, Gpb_gm0976.MouseEnter, Gpb_gm0977.MouseEnter
        Dim Gp As GroupBox
        Dim Tag1, Tag2 As Integer
        Gp = CType(sender, GroupBox)
        ' "Gpb_gm0951" gives Tag1 = 9 and Tag2 = 51.
        Tag1 = CInt(Val(Mid(Gp.Name, 7, 2)))
        Tag2 = CInt(Val(Mid(Gp.Name, 9, 2)))
        ' The middle argument is 4 here, where radio buttons pass 1.
        ToolStripStatusLabel1.Text = Msg_Lst.Disp_Msg(Tag1, 4, Tag2)
    End Sub

    Private Sub Tab_P_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Tab_P110.MouseEnter, Tab_P111.MouseEnter, Tab_P112.MouseEnter, Tab_P113.MouseEnter
        ToolStripStatusLabel1.Text = ""
    End Sub


    ''' <summary>
    ''' Both buttons of the pair fire this, so the group box follows the choice whichever one
    ''' changes. It is enabled only while Opt_gm0911 is checked.
    ''' </summary>
    Private Sub Opt_gm0910_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0910.CheckedChanged, Opt_gm0911.CheckedChanged
        Gpb_gm0964.Enabled = Opt_gm0911.Checked
    End Sub

    Private Sub Bt_Help_Click(sender As Object, e As EventArgs) Handles Bt_Help110.Click, Bt_Help111.Click, Bt_Help112.Click, Bt_Help113.Click, Bt_Help114.Click
        Dim Bt As Button
        Dim Index1, Index2 As Integer
        Bt = CType(sender, Button)
        ' "Bt_Help114" gives Index1 = 11 from characters 8-9 and Index2 = 4 from character 10.
        Index1 = CInt(Val(Mid(Bt.Name, 8, 2)))
        Index2 = CInt(Val(Mid(Bt.Name, 10, 1)))
        System.Diagnostics.Process.Start(Msg_Lst.HlpEXE, Msg_Lst.HlpNm(Index1, Index2))
    End Sub

    Private Sub Txt_gm0872_TextChanged(sender As Object, e As EventArgs) Handles Txt_gm0872.TextChanged

    End Sub
End Class
