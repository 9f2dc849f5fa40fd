' Event handlers for a results form that shows slab data from FILE_IO_FB.Bn(iCmb_FB) in two input
' grids (index 0 and 1, read from the control name) and in the detail grids that each one drives.
' Clicking a cell redraws the detail grids for that cell. A double-click, or a digit or space key,
' places a combo box or text box over the cell. When that editor loses focus, its value is written
' into the slab arrays, the stresses are recalculated and the grids are redrawn.
' Set_Cmb_And_Txt_EdF must run before either Leave handler, because they share FBj, FBk, FBm and
' FBt through form fields. The toolbar and tab handlers keep the tab of frmRTList in step with
' this form.
Option Explicit On

Imports System.Windows.Forms
Imports AS_MSGBOX
Imports System.IO.Compression

Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' With k nonzero, fills the first two columns of every row with the dash placeholder in the
    ''' result colours. With k = 0, writes Sdeg, Taul and Khn.Tuca into rows 0 to 2 for pair column
    ''' j and block m, so the grid needs at least three rows. Row 2 is coloured OK when Taul &lt;=
    ''' Tuca, for example 0.350 against 0.390, and NG otherwise.
    ''' </summary>
    Private Sub Set_Grid_Ky_FB_Data_s(ByVal Grid As AEC_GRID, ByVal k As Integer, ByVal m As Integer)
        Dim i As Integer
        Dim j As Integer

        If k <> 0 Then
            For i = 0 To Grid.Rows.Count - 1
                For j = 0 To 1
                    Grid.Rows(i).Cells(j).Value = "───"
                    ' 色
                    Grid.Rows(i).Cells(j).Style.ForeColor = Mj_Color
                    Grid.Rows(i).Cells(j).Style.BackColor = Rs_Color
                Next
            Next
        Else
            For j = 0 To 1
                Grid.Rows(0).Cells(j).Value = Format(FILE_IO_FB.Bn(iCmb_FB).Sdeg(j, m), "##0.000")
                Grid.Rows(1).Cells(j).Value = Format(FILE_IO_FB.Bn(iCmb_FB).Taul(j, m), "##0.000")
                Grid.Rows(2).Cells(j).Value = Format(Khn.Tuca, "##0.000")

                If FILE_IO_FB.Bn(iCmb_FB).Taul(j, m) <= Khn.Tuca Then
                    Grid.Rows(2).Cells(j).Style.ForeColor = Mj_Color
                    Grid.Rows(2).Cells(j).Style.BackColor = OK_Color
                Else
                    Grid.Rows(2).Cells(j).Style.ForeColor = Mj_Color
                    Grid.Rows(2).Cells(j).Style.BackColor = NG_Color
                End If
            Next
        End If

    End Sub

    Private Sub Tool_Bt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tool_Bt00.CheckedChanged, Tool_Bt01.CheckedChanged, Tool_Bt02.CheckedChanged, Tool_Bt03.CheckedChanged
        Dim i As Integer
        Dim Tbtn As ToolStripButton

        Tbtn = sender
        ' "Tool_Bt" has seven characters, so Mid from position 8 leaves "00" to "03", and Val
        ' turns that into the button number 0 to 3.
        i = Val(Mid(sender.name, 8))

        ' Button 1 enables Pnl_gm001 only when Khn.S_Sekkei is nonzero, and button 3 only when it
        ' is zero, so only one of the two buttons controls the panel.
        Select Case i
            Case 1
                If Khn.S_Sekkei <> 0 Then
                    Pnl_gm001.Enabled = Tbtn.Checked
                End If
            Case 3
                If Khn.S_Sekkei = 0 Then
                    Pnl_gm001.Enabled = Tbtn.Checked
                End If
        End Select

        Set_Tool_Bt_Click(i)

    End Sub

    Private Sub Tool_Bt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tool_Bt00.Click, Tool_Bt01.Click, Tool_Bt02.Click, Tool_Bt03.Click
        Dim i As Integer
        Dim j As Integer
        Dim sw_EDT As Integer
        Dim Tbtn As ToolStripButton

        Tbtn = sender
        i = Val(Mid(sender.name, 8))

        ' Acts only when the button is checked and Dlg_RT_Flg is nonzero.
        If Tbtn.Checked = False Then Exit Sub
        If Dlg_RT_Flg = 0 Then Exit Sub

        ' Buttons 0 and 2 always show tab 0 of frmRTList. Buttons 1 and 3 go on to map their own
        ' Tab_gm page, and any other number returns.
        Select Case i
            Case 0, 2
                frmRTList.Tab_C000.SelectedIndex = 0
                Exit Sub
            Case 1, 3
            Case Else
                Exit Sub
        End Select

        sw_EDT = Tab_gm(i).SelectedIndex
        ' The target tab moves up by one when Khn.KPtn(0) is nonzero. For example, page 2 of
        ' Tab_gm(1) with KPtn(0) = 1 selects tab 3 of frmRTList.
        If Khn.KPtn(0) <> 0 Then
            sw_EDT += 1
        End If

        frmRTList.Tab_C000.SelectedIndex = sw_EDT

    End Sub

    ''' <summary>
    ''' Item positions match TKK positions, which lets Cmb_EdF_Leave read TKK and KTK through
    ''' SelectedIndex. An optional "なし" item is added last; Cmb_EdF_Leave checks for it by its text
    ''' and stores zeros.
    ''' </summary>
    Private Sub Set_Cmb_TK(ByVal Cmb As ComboBox, ByVal sw As Integer)
        Dim i As Integer

        Cmb.Items.Clear()
        For i = 0 To TKK.Length - 1
            Cmb.Items.Add(ValToStr(TKK(i), "##0", 4))
        Next
        If sw <> 0 Then
            Cmb.Items.Add("なし")
        End If

    End Sub

    Private Sub Set_Cmb_FB(ByVal Cmb As ComboBox)
        Dim i As Integer

        Cmb.Items.Clear()
        ' Labels run from "S1"; when there are 10 or more slabs, the number is formatted by
        ' ValToStr with "#0" and width 2.
        For i = 1 To FILE_IO_FB.BnNum
            If FILE_IO_FB.BnNum < 10 Then
                Cmb.Items.Add("S" & i & " 床版")
            Else
                Cmb.Items.Add("S" & ValToStr(i, "#0", 2) & " 床版")
            End If
        Next
        ' Needs BnNum of at least 1, because setting index 0 on an empty item list throws
        ' ArgumentOutOfRangeException.
        Cmb.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Prints the FB results when KPtn(0) is set, and when KPtn(1) is set prints the HR results for
    ''' each of the four Hek entries whose CAL_FLG is nonzero. Print_EDT_HR and Run_RCFileCreate(0)
    ''' run in every case before the form closes.
    ''' </summary>
    Private Sub Bt_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_OK.Click
        Dim k As Integer

        If Khn.KPtn(0) <> 0 Then
            Call FILE_IO_FB.Print_Rslt_FB()
        End If
        If Khn.KPtn(1) <> 0 Then
            For k = 0 To 3
                If FILE_IO_HR.Hek(k).CAL_FLG <> 0 Then
                    Call FILE_IO_HR.Print_Rslt_HR(k)
                End If
            Next
        End If
        Call Print_EDT_HR()

        Call Run_RCFileCreate(0)

        Me.Close()
    End Sub

    Private Sub Bt_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Cancel.Click

        ' Cancel skips all printing but still calls Run_RCFileCreate(0) before closing.
        Call Run_RCFileCreate(0)
        Me.Close()
    End Sub
    Private Sub GridofTK_FB_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofTK_FB000.CellClick, GridofTK_FB100.CellClick
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim m As Integer
        Dim Grid As AEC_GRID

        Grid = sender
        ' "GridofTK_FB" has eleven characters, so character 12 is the grid index: 0 for
        ' GridofTK_FB000 and 1 for GridofTK_FB100.
        i = Val(Mid(Grid.Name, 12, 1))
        FGyo = Grid.CurrentCell.RowIndex
        FRet = Grid.CurrentCell.ColumnIndex

        ' Columns come in pairs and rows in blocks of three. Column 5, row 4 gives j = Int(2.5) =
        ' 2, k = 1 and m = Int(1.33) = 1.
        j = Int(FRet / 2)
        k = FRet - j * 2
        m = Int(FGyo / 3)

        ' Grid 0 drives every GridofGnk_FB grid and grid 1 every GridofKyy_FB grid; i is reused as
        ' the loop index.
        If i = 0 Then
            For i = 0 To GridofGnk_FB.Length - 1
                Call Set_Grid_Gk_FB_Data(GridofGnk_FB(i), i, j, k, m)
            Next
        Else
            For i = 0 To GridofKyy_FB.Length - 1
                Call Set_Grid_Ky_FB_Data(GridofKyy_FB(i), i, j, k, m)
            Next
        End If
    End Sub

    Private Sub GridofTK_FB_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofTK_FB000.CellDoubleClick, GridofTK_FB100.CellDoubleClick
        Call Set_Cmb_And_Txt_EdF(sender)
    End Sub
    Private Sub GridofTK_FB000_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GridofTK_FB000.KeyPress, GridofTK_FB100.KeyPress

        ' Only the digits 0 to 9 (character codes 48 to 57) and space open the cell editor; other
        ' keys pass through.
        If Not (e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) Or e.KeyChar = Chr(32) Then
            Call Set_Cmb_And_Txt_EdF(sender)
        End If

    End Sub
    Private Sub Set_Cmb_And_Txt_EdF(ByVal sender As Object)
        Dim i As Integer    ' iGrid
        Dim j As Integer
        Dim k As Integer
        Dim m As Integer
        Dim t As Integer    ' FRet
        Dim x As Single     ' 座標
        Dim y As Single     ' 座標

        Dim z As Single
        Dim Str As String
        Dim Grid As AEC_GRID

        Grid = sender
        i = Val(Mid(Grid.Name, 12, 1))
        FGyo = Grid.CurrentCell.RowIndex
        FRet = Grid.CurrentCell.ColumnIndex
        Str = Grid.CurrentCell.Value

        j = Int(FRet / 2)
        k = FRet - j * 2
        m = Int(FGyo / 3)

        FBj = j
        FBk = k
        FBm = m
        ' FBt is the row within the three-row block (0, 1 or 2). The Leave handlers use it,
        ' together with FBj, FBk and FBm, after focus has moved away from the grid.
        FBt = FGyo - m * 3


        ' The editor's position is the grid's Left and Top plus the widths of all earlier columns
        ' and the heights of all earlier rows.
        x = Grid.Left
        y = Grid.Top

        For t = 0 To FRet - 1
            x += Grid.Columns(t).Width
        Next
        For t = 0 To FGyo - 1
            y += Grid.Rows(t).Height
        Next

        ' The first and second rows of each block (rows 0, 1, 3, 4) use combo t = 0 or 1. The
        ' third rows (2, 5) use the text box. Rows after 5 open no editor.
        Select Case FGyo
            Case 0, 1, 3, 4
                If FGyo = 0 Or FGyo = 3 Then
                    t = 0
                Else
                    t = 1
                End If

                ' Looks for the item whose numeric value equals the cell's. With no match, j runs
                ' past the end and is pulled back to the last item, which is "なし" when that item
                ' was added.
                For j = 0 To Cmb_EdF(i, t).Items.Count - 1
                    If Val(Str) = Val(Cmb_EdF(i, t).Items(j)) Then Exit For
                Next
                If j >= Cmb_EdF(i, t).Items.Count Then
                    j = Cmb_EdF(i, t).Items.Count - 1
                End If

                Cmb_EdF(i, t).Text = Cmb_EdF(i, t).Items(j)
                Cmb_EdF(i, t).Left = x
                Cmb_EdF(i, t).Top = y
                Cmb_EdF(i, t).Width = Grid.Columns(FRet).Width
                Cmb_EdF(i, t).Visible = True
                Cmb_EdF(i, t).Focus()
            Case 2, 5
                Txt_EdF(i).Left = x
                Txt_EdF(i).Top = y
                Txt_EdF(i).Width = Grid.Columns(FRet).Width
                Txt_EdF(i).Text = Str
                Txt_EdF(i).Visible = True
                Txt_EdF(i).Focus()
        End Select

    End Sub

    Private Sub Cmb_FB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_FB000.SelectedIndexChanged, Cmb_FB100.SelectedIndexChanged
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim m As Integer
        Dim Grid As AEC_GRID
        Dim Cmb As ComboBox

        Cmb = sender
        ' "Cmb_FB" has six characters, so character 7 gives the grid index 0 or 1.
        i = Val(Mid(Cmb.Name, 7, 1))

        ' Returns while the list is empty, for example while Set_Cmb_FB is refilling it.
        If Cmb.Items.Count = 0 Then Exit Sub

        Grid = GridofTK_FB(i)

        ' iCmb_FB selects the slab used by every later Bn access, so it is set before any grid is
        ' redrawn.
        iCmb_FB = Cmb.SelectedIndex

        FGyo = Grid.CurrentCell.RowIndex
        FRet = Grid.CurrentCell.ColumnIndex

        ' Same column-pair and row-block split as in the cell click, taken from the grid's current
        ' cell.
        j = Int(FRet / 2)
        k = FRet - j * 2
        m = Int(FGyo / 3)

        Call Set_Grid_TK_Data_FB(Grid)

        If i = 0 Then
            For i = 0 To GridofGnk_FB.Length - 1
                Call Set_Grid_Gk_FB_Data(GridofGnk_FB(i), i, j, k, m)
            Next
        Else
            For i = 0 To GridofKyy_FB.Length - 1
                Call Set_Grid_Ky_FB_Data(GridofKyy_FB(i), i, j, k, m)
            Next
        End If


    End Sub

    Private Sub Btn_FB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_FB000.Click, Btn_FB001.Click, Btn_FB002.Click, Btn_FB003.Click, Btn_FB100.Click, Btn_FB101.Click, Btn_FB102.Click, Btn_FB103.Click
        Dim i As Integer
        Dim j As Integer
        Dim sw As Integer
        Dim btn As Button

        btn = sender
        ' In "Btn_FBij", character 7 is the grid and character 9 the action: 0 first, 1 previous,
        ' 2 next, 3 last. For example, Btn_FB102 moves grid 1's combo to the next slab, held at
        ' the last one.
        i = Val(Mid(btn.Name, 7, 1))
        j = Val(Mid(btn.Name, 9, 1))

        sw = Cmb_FB_gm(i).SelectedIndex

        Select Case j
            Case 0
                sw = 0
            Case 1
                sw -= 1
                If sw < 0 Then sw = 0
            Case 2
                sw += 1
                If sw > Cmb_FB_gm(i).Items.Count - 1 Then sw = Cmb_FB_gm(i).Items.Count - 1
            Case 3
                sw = Cmb_FB_gm(i).Items.Count - 1
        End Select

        Cmb_FB_gm(i).SelectedIndex = sw

    End Sub

    Private Sub Cmb_EdF_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb_EdF00.KeyPress, Cmb_EdF10.KeyPress, Cmb_EdF01.KeyPress, Cmb_EdF11.KeyPress
        Dim i As Integer
        Dim Cmb As AEC_ComboBox

        Cmb = sender
        ' Character 8 of the name chooses which input grid gets focus back. Giving the grid focus
        ' is also what fires the Leave handler that saves the value.
        i = Val(Mid(Cmb.Name, 8, 1))
        If e.KeyChar = Chr(13) Then
            Cmb.Visible = False
            GridofTK_FB(i).Focus()

        End If

    End Sub

    Private Sub Cmb_EdF_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_EdF00.Leave, Cmb_EdF10.Leave, Cmb_EdF01.Leave, Cmb_EdF11.Leave
        Dim i As Integer
        Dim tt(1) As Double
        Dim Cmb As AEC_ComboBox

        Cmb = sender
        i = Val(Mid(Cmb.Name, 8, 1))

        Cmb.Visible = False

        ' "なし" stores zeros in both arrays. Any other item stores the TKK and KTK values at the
        ' same index.
        If Cmb.Text = "なし" Then
            tt(0) = 0
            tt(1) = 0
        Else
            tt(0) = TKK(Cmb.SelectedIndex)
            tt(1) = KTK(Cmb.SelectedIndex)
        End If

        ' Row 0 of a block writes the tkKK/tKKd pair, and row 1 writes the tkK2/tK2d pair.
        If FBt = 0 Then
            FILE_IO_FB.Bn(iCmb_FB).tkKK(FBj, FBk, FBm) = tt(0)
            FILE_IO_FB.Bn(iCmb_FB).tKKd(FBj, FBk, FBm) = tt(1)
        Else
            FILE_IO_FB.Bn(iCmb_FB).tkK2(FBj, FBk, FBm) = tt(0)
            FILE_IO_FB.Bn(iCmb_FB).tK2d(FBj, FBk, FBm) = tt(1)
        End If

        If i = 0 Then
            Call Set_Cal_Genk_FB()
        Else
            Call Set_Cal_Kyoy_FB()
        End If

        ' frmRTList is refreshed only when Dlg_RT_Flg is nonzero.
        If Dlg_RT_Flg <> 0 Then
            Call frmRTList.Set_Rslt_Data_FB()
        End If
    End Sub

    Private Sub Txt_EdF_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_EdF00.KeyPress, Txt_EdF10.KeyPress
        Dim i As Integer
        Dim Txt As TextBox

        Txt = sender
        i = Val(Mid(Txt.Name, 8, 1))
        If e.KeyChar = Chr(13) Then
            Txt.Visible = False
            GridofTK_FB(i).Focus()

        End If

    End Sub

    Private Sub Txt_EdF_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_EdF00.Leave, Txt_EdF10.Leave
        Dim i As Integer
        Dim z As Double
        Dim Txt As TextBox

        Txt = sender
        i = Val(Mid(Txt.Name, 8, 1))

        ' Val returns 0 for non-numeric text, so such text is rejected together with zero and
        ' negative values.
        z = Val(Txt.Text)

        ' On rejection nothing is stored and nothing is recalculated.
        If z <= 0 Then
            Call AS_MSG_BOX.AS_MSG("適切な値を入力して下さい", MsgBoxStyle.OkOnly, "メッセージ", Nothing)
            Exit Sub
        End If

        ' Pich has no FBt dimension, so both text rows of a block write the same entry.
        FILE_IO_FB.Bn(iCmb_FB).Pich(FBj, FBk, FBm) = z

        If i = 0 Then
            Call Set_Cal_Genk_FB()
        Else
            Call Set_Cal_Kyoy_FB()
        End If

        If Dlg_RT_Flg <> 0 Then
            Call frmRTList.Set_Rslt_Data_FB()
        End If

    End Sub

    ''' <summary>
    ''' Recalculates the data for the cell FBj, FBk, FBm of slab iCmb_FB, then the eg, sg and hg
    ''' steps. It then redraws input grid 0 and each GridofGnk_FB grid for the same cell.
    ''' </summary>
    Private Sub Set_Cal_Genk_FB()
        '   応力度計算
        Call FILE_IO_FB.Bn(iCmb_FB).Cal_Bn_Shgn_Data(FBj, FBk, FBm)
        Call Cal_FB.Cal_Genk_FB_eg(iCmb_FB, FBj, FBk, FBm)
        Call Cal_FB.Cal_Genk_FB_sg(iCmb_FB, FBj, FBk, FBm)
        Call Cal_FB.Cal_Genk_FB_hg(iCmb_FB, FBj, FBk, 0)  ' 0 = コンクリート応力度
        Call Cal_FB.Cal_Genk_FB_hg(iCmb_FB, FBj, FBk, 1)  ' 1 = 鉄筋応力度

        Call Set_Grid_TK_Data_FB(GridofTK_FB(0))

        Dim i As Integer
        For i = 0 To GridofGnk_FB.Length - 1
            Call Set_Grid_Gk_FB_Data(GridofGnk_FB(i), i, FBj, FBk, FBm)
        Next

    End Sub

    ''' <summary>
    ''' Same pattern for grid 1, except that Cal_Kyoy_FB_Bn is a single calculation step and the
    ''' GridofKyy_FB grids are redrawn.
    ''' </summary>
    Private Sub Set_Cal_Kyoy_FB()
        Dim i As Integer
        '   応力度計算
        Call FILE_IO_FB.Bn(iCmb_FB).Cal_Bn_Shgn_Data(FBj, FBk, FBm)
        Call Cal_FB.Cal_Kyoy_FB_Bn(iCmb_FB, FBj, FBk, FBm)

        Call Set_Grid_TK_Data_FB(GridofTK_FB(1))

        For i = 0 To GridofKyy_FB.Length - 1

            Call Set_Grid_Ky_FB_Data(GridofKyy_FB(i), i, FBj, FBk, FBm)

        Next

    End Sub

    Private Sub Cmb_gm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_gm000.SelectedIndexChanged
        Dim Cmb As ComboBox
        Cmb = sender
        ' Only records the selected index in Khn.sw_EDT_HR; nothing is redrawn here.
        Khn.sw_EDT_HR = Cmb.SelectedIndex
    End Sub

    Private Sub Btn_gm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm000.Click, Btn_gm001.Click
        Dim i As Integer
        Dim sw As Integer
        Dim btn As Button

        btn = sender
        ' "Btn_gm00" has eight characters, so character 9 picks 0 for previous or 1 for next. The
        ' new index is held between 0 and the last item.
        i = Val(Mid(btn.Name, 9, 1))
        sw = Cmb_gm000.SelectedIndex

        Select Case i
            Case 0
                sw -= 1
                If sw < 0 Then sw = 0
            Case 1
                sw += 1
                If sw > Cmb_gm000.Items.Count - 1 Then sw = Cmb_gm000.Items.Count - 1
        End Select

        Cmb_gm000.SelectedIndex = sw
    End Sub

    Private Sub Tab_C001_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tab_C001.SelectedIndexChanged, Tab_C003.SelectedIndexChanged
        Dim tab As TabControl
        Dim sw As Integer

        tab = sender
        sw = tab.SelectedIndex

        ' Uses the same one-tab shift as Tool_Bt_Click when KPtn(0) is nonzero, and applies it
        ' only when Dlg_RT_Flg is set.
        If Khn.KPtn(0) <> 0 Then sw += 1

        If Dlg_RT_Flg <> 0 Then
            frmRTList.Tab_C000.SelectedIndex = sw
        End If

    End Sub

    Private Sub Btn_ShowLst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ShowLst.Click
        frmRTList.Show()
    End Sub

    Private Sub Cmb_EdF01_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_EdF01.SelectedIndexChanged

    End Sub

    Private Sub GridofTK_Hr100_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub
End Class
