''' <summary>
''' Shows a pile layout drawing in a top-most window and can mark a selected part of it. Load
''' creates the bitmap and the Graphics Pic_bm and sets frmBKDsp_Flg to 1; closing resets the flag
''' and unchecks the main menu item. Get_KuiPos_Data turns a screen index, tab and copy flags into
''' sw_HT, Sel_HH and Sel_HT, then draws the layout and the selection. Pic_bm exists only after
''' Load, so drawing calls need the form loaded first.
''' </summary>
Public Class frmBKDsp
    Public Pic_bm As System.Drawing.Graphics
    Public Sel_HH As Integer
    Public Sel_HT As Integer
    Public sw_HT As Integer
    Public sw_Dsp As Integer

    Private Sub frmBKDsp_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        frmBKDsp_Flg = 0
        frmMain.MenuItem_Dsp_KuiPos.Checked = False

    End Sub


    Private Sub frmBKDsp_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        TopMost = True

        ' Drawing goes to this bitmap; Invalidate makes the picture box repaint it.
        Pic_gm.Image = New System.Drawing.Bitmap(Pic_gm.ClientRectangle.Width, Pic_gm.ClientRectangle.Height)
        Pic_bm = System.Drawing.Graphics.FromImage(Pic_gm.Image)

        frmBKDsp_Flg = 1

    End Sub

    Public Sub Get_KuiPos_Data(Index As Integer, S_Tab As Integer)

        sw_Dsp = Index
        ' Only indexes 1, 5 and 8 set a selection; others set sw_Dsp to 0 so just the layout is
        ' drawn. Sel_HT keeps its earlier value where a branch doesn't set it.
        Select Case Index
            Case 1  'フーチング
                If S_Tab = 0 Then
                    sw_HT = 0
                    Sel_HH = KuHNum(0)

                    ' sw_HT is 0 by default and becomes 2 when the copy flag is 0.
                    If Blgdata.sw_cpy_Kui(0) = 0 Then sw_HT = 2
                ElseIf S_Tab = 1 Then
                    sw_HT = 0
                    Sel_HH = KuHNum(1)

                    If Blgdata.sw_cpy_Kui(1) = 0 Then sw_HT = 2
                ElseIf S_Tab = 2 Then
                    sw_HT = 3
                    Sel_HH = KuHNum(2)
                    Sel_HT = kuiNum(2)

                    ' Two flags map to sw_HT: both 0 gives 2, only the first 0 gives 1, only the
                    ' second 0 gives 0, and both nonzero keeps 3.
                    If Blgdata.sw_cpy_Fsk(0) = 0 And Blgdata.sw_cpy_Fsk(1) = 0 Then
                        sw_HT = 2
                    ElseIf Blgdata.sw_cpy_Fsk(0) = 0 And Blgdata.sw_cpy_Fsk(1) <> 0 Then
                        sw_HT = 1
                    ElseIf Blgdata.sw_cpy_Fsk(0) <> 0 And Blgdata.sw_cpy_Fsk(1) = 0 Then
                        sw_HT = 0
                    End If
                End If
            Case 5  '土圧
                sw_HT = 3
                Sel_HH = KuHNum(3)
                Sel_HT = kuiNum(3)
                If Blgdata.sw_cpy_Dos(0) = 0 And Blgdata.sw_cpy_Dos(1) = 0 Then
                    sw_HT = 2
                ElseIf Blgdata.sw_cpy_Dos(0) = 0 And Blgdata.sw_cpy_Dos(1) <> 0 Then
                    sw_HT = 1
                ElseIf Blgdata.sw_cpy_Dos(0) <> 0 And Blgdata.sw_cpy_Dos(1) = 0 Then
                    sw_HT = 0
                End If
            Case 8  '計算書
                sw_HT = 0
                Sel_HH = KuHNum(4)
                If Blgdata.sw_cpy_Cal(0) = 0 Then sw_HT = 2
            Case Else
                sw_Dsp = 0
        End Select

        If sw_Dsp < 0 Then Exit Sub

        '杭配置表示-----------------
        Call DrawBlock_Knt_Pos(Pic_bm, Pic_gm, frmM_JbkHri.Cmb_gm030, frmM_JbkHri.Chk_gm030, 1, 0, 45.0F, 40.0F)

        If sw_Dsp > 0 Then
            ' The selection is drawn after the layout so it appears on top.
            Call DrawSel_KuiPos(Pic_bm, sw_HT, Sel_HH, Sel_HT)
        End If
        '----------------------------

        Pic_gm.Invalidate()
    End Sub

    Public Sub Dsp_Clear()

        ' Fills the bitmap with black and repaints, leaving the window empty until the next draw.
        Pic_bm.Clear(Color.Black)
        Pic_gm.Invalidate()

    End Sub
End Class
