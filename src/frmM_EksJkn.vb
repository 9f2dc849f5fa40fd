' Hosts a settings tab with four rows. Each row has a label, four drop-down lists and eight step
' buttons, and the row's choices move between those controls and Blgdata.Ekn. Set_Control_Ekn must
' run first: it binds the designer controls into row-by-column arrays, creates the bitmap the
' preview draws on, and fills every list. Changing or entering a list in the first two columns
' redraws the preview through Draw_EK, and the step buttons move a list's selection by one.
' SetTabData_Ekn loads stored indexes into the lists, GetTabData_Ekn writes them back, and
' ChkTabData_Ekn compares the stored values with Chk_Blg.
Imports System.Drawing
Imports System.Windows.Forms

Public Class frmM_EksJkn
    ''' <summary>
    ''' Graphics over Pic_gm's bitmap, passed with Pic_gm to each Draw_EK call, so it must exist
    ''' before any list raises a change event.
    ''' </summary>
    Private Pic_bm As Graphics
    Private Pic_gm As PictureBox

    ''' <summary>
    ''' Indexed (row, column). The row is the ninth name character minus one and the column is the
    ''' last digit, so Cmb_gm0932 sits at (2, 2). Columns 0 to 3 hold the four list kinds filled in
    ''' Set_Control_Ekn.
    ''' </summary>
    Private Cmb_gm09(,) As ComboBox
    Private Lbl_gm09() As Label
    ''' <summary>
    ''' Rows match Cmb_gm09. Columns 2k and 2k+1 step list column k down and up; for example, column
    ''' 5 raises list column 2.
    ''' </summary>
    Private Btn_gm09(,) As Button

    Private Sub FrmM_EksJkn_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Public Sub Set_Control_Ekn()
        '***********************
        Pic_gm = Pic_gm0900

        Pic_gm.Image = New Bitmap(Pic_gm.ClientRectangle.Width, Pic_gm.ClientRectangle.Height)
        ' This is done before the lists are filled below, because selecting their first items can
        ' raise the change handlers that draw through Pic_bm.
        Pic_bm = Graphics.FromImage(Pic_gm.Image)

        ReDim Lbl_gm09(3)
        Lbl_gm09(0) = Lbl_gm1000
        Lbl_gm09(1) = Lbl_gm1001
        Lbl_gm09(2) = Lbl_gm1002
        Lbl_gm09(3) = Lbl_gm1003

        ReDim Cmb_gm09(3, 3)
        Cmb_gm09(0, 0) = Cmb_gm0910
        Cmb_gm09(0, 1) = Cmb_gm0911
        Cmb_gm09(0, 2) = Cmb_gm0912
        Cmb_gm09(0, 3) = Cmb_gm0913

        Cmb_gm09(1, 0) = Cmb_gm0920
        Cmb_gm09(1, 1) = Cmb_gm0921
        Cmb_gm09(1, 2) = Cmb_gm0922
        Cmb_gm09(1, 3) = Cmb_gm0923

        Cmb_gm09(2, 0) = Cmb_gm0930
        Cmb_gm09(2, 1) = Cmb_gm0931
        Cmb_gm09(2, 2) = Cmb_gm0932
        Cmb_gm09(2, 3) = Cmb_gm0933

        Cmb_gm09(3, 0) = Cmb_gm0940
        Cmb_gm09(3, 1) = Cmb_gm0941
        Cmb_gm09(3, 2) = Cmb_gm0942
        Cmb_gm09(3, 3) = Cmb_gm0943

        ReDim Btn_gm09(3, 7)
        Btn_gm09(0, 0) = Btn_gm0910
        Btn_gm09(0, 1) = Btn_gm0911
        Btn_gm09(0, 2) = Btn_gm0912
        Btn_gm09(0, 3) = Btn_gm0913
        Btn_gm09(0, 4) = Btn_gm0914
        Btn_gm09(0, 5) = Btn_gm0915
        Btn_gm09(0, 6) = Btn_gm0916
        Btn_gm09(0, 7) = Btn_gm0917

        Btn_gm09(1, 0) = Btn_gm0920
        Btn_gm09(1, 1) = Btn_gm0921
        Btn_gm09(1, 2) = Btn_gm0922
        Btn_gm09(1, 3) = Btn_gm0923
        Btn_gm09(1, 4) = Btn_gm0924
        Btn_gm09(1, 5) = Btn_gm0925
        Btn_gm09(1, 6) = Btn_gm0926
        Btn_gm09(1, 7) = Btn_gm0927

        Btn_gm09(2, 0) = Btn_gm0930
        Btn_gm09(2, 1) = Btn_gm0931
        Btn_gm09(2, 2) = Btn_gm0932
        Btn_gm09(2, 3) = Btn_gm0933
        Btn_gm09(2, 4) = Btn_gm0934
        Btn_gm09(2, 5) = Btn_gm0935
        Btn_gm09(2, 6) = Btn_gm0936
        Btn_gm09(2, 7) = Btn_gm0937

        Btn_gm09(3, 0) = Btn_gm0940
        Btn_gm09(3, 1) = Btn_gm0941
        Btn_gm09(3, 2) = Btn_gm0942
        Btn_gm09(3, 3) = Btn_gm0943
        Btn_gm09(3, 4) = Btn_gm0944
        Btn_gm09(3, 5) = Btn_gm0945
        Btn_gm09(3, 6) = Btn_gm0946
        Btn_gm09(3, 7) = Btn_gm0947

        For iKSKS As Integer = 0 To 3
            For iCMBS As Integer = 0 To 3
                ' The style is set before filling. With DropDownList, assigning Text a matching
                ' item selects that item.
                Cmb_gm09(iKSKS, iCMBS).DropDownStyle = ComboBoxStyle.DropDownList
            Next
            Call Set_Cmb_TK_Ptn(Cmb_gm09(iKSKS, 0))
            Call Set_Cmb_EK_Ptn(Cmb_gm09(iKSKS, 1))
            Call Set_Cmb_EK_Cal(Cmb_gm09(iKSKS, 2))
            Call Set_Cmb_TK_Crn(Cmb_gm09(iKSKS, 3))
        Next

    End Sub

    Private Sub Set_Cmb_TK_Ptn(ByVal Cmb As ComboBox)
        '******************************************

        Cmb.Items.Clear()

        Cmb.Items.Add("パターン１")
        Cmb.Items.Add("パターン２")
        ' Selecting the first item gives each list a starting SelectedIndex of 0 instead of -1.
        Cmb.Text = Cmb.Items(0)

    End Sub

    Private Sub Set_Cmb_EK_Ptn(ByVal Cmb As ComboBox)
        '******************************************

        Cmb.Items.Clear()

        Cmb.Items.Add("パターン１")
        Cmb.Items.Add("パターン２")
        Cmb.Items.Add("パターン３")
        Cmb.Items.Add("パターン４")

        Cmb.Text = Cmb.Items(0)

    End Sub

    Private Sub Set_Cmb_EK_Cal(ByVal Cmb As ComboBox)
        '******************************************

        Cmb.Items.Clear()

        Cmb.Items.Add("沈下を考慮しない")
        Cmb.Items.Add("沈下を考慮する")
        Cmb.Text = Cmb.Items(0)

    End Sub

    Private Sub Set_Cmb_TK_Crn(ByVal Cmb As ComboBox)
        '******************************************

        Cmb.Items.Clear()

        ' Index 0 here means settlement is considered, the reverse order of Set_Cmb_EK_Cal, so
        ' stored indexes for these two columns read opposite ways.
        Cmb.Items.Add("沈下を考慮する")
        Cmb.Items.Add("沈下を考慮しない")
        Cmb.Text = Cmb.Items(0)

    End Sub

    Private Sub Cmb_gm0910_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm0910.SelectedIndexChanged, Cmb_gm0910.Enter, Cmb_gm0920.SelectedIndexChanged, Cmb_gm0920.Enter, Cmb_gm0930.SelectedIndexChanged, Cmb_gm0930.Enter, Cmb_gm0940.SelectedIndexChanged, Cmb_gm0940.Enter
        Dim Cmb As ComboBox = sender
        ' The row comes from the ninth name character: Cmb_gm0930 gives 3 - 1 = 2. Because Enter
        ' is handled too, the preview redraws when the list gains focus, even without a change.
        Dim iKSKS As Integer = Val(Mid(Cmb.Name, 9, 1)) - 1

        Call Draw_EK.Draw_ETK_Ptn(Pic_bm, Pic_gm, iKSKS, Cmb.SelectedIndex)
    End Sub
    Private Sub Cmb_gm0911_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm0911.SelectedIndexChanged, Cmb_gm0911.Enter, Cmb_gm0921.SelectedIndexChanged, Cmb_gm0921.Enter, Cmb_gm0931.SelectedIndexChanged, Cmb_gm0931.Enter, Cmb_gm0941.SelectedIndexChanged, Cmb_gm0941.Enter
        Dim Cmb As ComboBox = sender
        ' Row parsing matches the first-column handler; this handler draws with the second-column
        ' list's index instead.
        Dim iKSKS As Integer = Val(Mid(Cmb.Name, 9, 1)) - 1

        Call Draw_EK.Draw_EK_SPtn(Pic_bm, Pic_gm, iKSKS, Cmb.SelectedIndex)
    End Sub

    Private Sub Btn_gm0910_Click(sender As Object, e As EventArgs) Handles Btn_gm0910.Click, Btn_gm0911.Click, Btn_gm0912.Click, Btn_gm0913.Click, Btn_gm0914.Click, Btn_gm0915.Click, Btn_gm0916.Click, Btn_gm0917.Click, Btn_gm0920.Click, Btn_gm0921.Click, Btn_gm0922.Click, Btn_gm0923.Click, Btn_gm0924.Click, Btn_gm0925.Click, Btn_gm0926.Click, Btn_gm0927.Click, Btn_gm0930.Click, Btn_gm0931.Click, Btn_gm0932.Click, Btn_gm0933.Click, Btn_gm0934.Click, Btn_gm0935.Click, Btn_gm0936.Click, Btn_gm0937.Click, Btn_gm0940.Click, Btn_gm0941.Click, Btn_gm0942.Click, Btn_gm0943.Click, Btn_gm0944.Click, Btn_gm0945.Click, Btn_gm0946.Click, Btn_gm0947.Click
        Dim Btn As Button = sender
        Dim iKSKS As Integer = Val(Mid(Btn.Name, 9, 1)) - 1
        ' The tenth character picks the list and the direction: Btn_gm0925 gives row 1, list Int(5
        ' / 2) = 2 and direction 5 Mod 2 = 1, so it steps list 2 up.
        Dim iBtnCode As Integer = Int(Val(Mid(Btn.Name, 10, 1)) / 2)
        Dim iBtnUpDwn As Integer = Val(Mid(Btn.Name, 10, 1)) Mod 2
        Dim iCmbSelIndex As Integer = Cmb_gm09(iKSKS, iBtnCode).SelectedIndex
        Select Case iBtnUpDwn
            Case 0
                iCmbSelIndex -= 1
                ' Clamps at the first item; a list with no selection (-1) goes to -2 and is
                ' clamped to 0.
                If iCmbSelIndex <= 0 Then
                    iCmbSelIndex = 0
                End If
            Case 1
                iCmbSelIndex += 1
                ' Clamps at the last item, so stepping up on the last entry leaves it there.
                If iCmbSelIndex >= Cmb_gm09(iKSKS, iBtnCode).Items.Count Then
                    iCmbSelIndex = Cmb_gm09(iKSKS, iBtnCode).Items.Count - 1
                End If
        End Select
        ' When the index actually changes, SelectedIndexChanged fires, so for list columns 0 and 1
        ' the preview redraws as well.
        Cmb_gm09(iKSKS, iBtnCode).SelectedIndex = iCmbSelIndex

    End Sub

    Public Sub GetTabData_Ekn()
        For iKSKS As Integer = 0 To 3
            ' Copies the on-screen selections into Blgdata row by row; this needs the arrays built
            ' by Set_Control_Ekn.
            Blgdata.Ekn.sw_TK_Ptn(iKSKS) = Cmb_gm09(iKSKS, 0).SelectedIndex
            Blgdata.Ekn.sw_EK_Ptn(iKSKS) = Cmb_gm09(iKSKS, 1).SelectedIndex
            Blgdata.Ekn.sw_EK_Cal(iKSKS) = Cmb_gm09(iKSKS, 2).SelectedIndex
            Blgdata.Ekn.sw_TK_Crn(iKSKS) = Cmb_gm09(iKSKS, 3).SelectedIndex
        Next

    End Sub

    Public Sub SetTabData_Ekn()
        For iKSKS As Integer = 0 To 3
            ' Assigning an index outside -1 to Count - 1 throws, so stored values must fit each
            ' list's item count: 2, 4, 2 and 2 for columns 0 to 3.
            Cmb_gm09(iKSKS, 0).SelectedIndex = Blgdata.Ekn.sw_TK_Ptn(iKSKS)
            Cmb_gm09(iKSKS, 1).SelectedIndex = Blgdata.Ekn.sw_EK_Ptn(iKSKS)
            Cmb_gm09(iKSKS, 2).SelectedIndex = Blgdata.Ekn.sw_EK_Cal(iKSKS)
            Cmb_gm09(iKSKS, 3).SelectedIndex = Blgdata.Ekn.sw_TK_Crn(iKSKS)

            ' The label, the four combos and the eight step buttons follow sw_Hr_Cal.
            Lbl_gm09(iKSKS).Enabled = Blgdata.Kihon.sw_Hr_Cal(iKSKS)
            For iCMBS As Integer = 0 To 3
                Cmb_gm09(iKSKS, iCMBS).Enabled = Blgdata.Kihon.sw_Hr_Cal(iKSKS)
            Next
            For iBTNS As Integer = 0 To 7
                Btn_gm09(iKSKS, iBTNS).Enabled = Blgdata.Kihon.sw_Hr_Cal(iKSKS)
            Next
        Next

    End Sub

    Public Function ChkTabData_Ekn() As Integer
        '****************************************
        Dim KK As Integer
        ' The result stays 0 only when all 16 stored values match Chk_Blg; any difference sets -1.
        ' The check reads Blgdata, not the lists, so GetTabData_Ekn must run first for on-screen
        ' edits to count.
        KK = 0

        For iKSKS As Integer = 0 To 3
            If Blgdata.Ekn.sw_TK_Ptn(iKSKS) <> Chk_Blg.Ekn.sw_TK_Ptn(iKSKS) Then KK = -1
            If Blgdata.Ekn.sw_EK_Ptn(iKSKS) <> Chk_Blg.Ekn.sw_EK_Ptn(iKSKS) Then KK = -1
            If Blgdata.Ekn.sw_EK_Cal(iKSKS) <> Chk_Blg.Ekn.sw_EK_Cal(iKSKS) Then KK = -1
            If Blgdata.Ekn.sw_TK_Crn(iKSKS) <> Chk_Blg.Ekn.sw_TK_Crn(iKSKS) Then KK = -1
        Next

        ChkTabData_Ekn = KK
    End Function

    Private Sub Bt_Help_Click(sender As Object, e As EventArgs) Handles Bt_Help100.Click

        Dim Btn As Button = CType(sender, Button)
        ' For Bt_Help100, characters 8 and 9 give 10 and character 10 gives 0. Both go to
        ' Msg_Lst.HlpNm to pick the argument passed to the program named by Msg_Lst.HlpEXE.
        Dim gmNm As Integer = Val(Mid(Btn.Name, 8, 2))
        Dim Lst As Integer = Val(Mid(Btn.Name, 10, 1))
        Process.Start(Msg_Lst.HlpEXE, Msg_Lst.HlpNm(gmNm, Lst))
    End Sub

End Class
