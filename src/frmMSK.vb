''' <summary>
''' 検討模式図（モードレス）。桟橋の平面・杭配置・検討断面を描き、表示中のタブとページが対象とする
''' 杭列を強調する。Pic_bm は Load 後に使える。
''' </summary>
Public Class frmMSK
    ''' <summary>
    ''' Graphics over the bitmap that frmMSK_Load puts in Pic_gm. Draw_Msk draws through it, so it
    ''' is Nothing until the form has loaded.
    ''' </summary>
    Public Pic_bm As System.Drawing.Graphics

    Private Sub frmMSK_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' frmMSK_Flg is 1 from Load until this point, which marks the window as open. The menu
        ' check is cleared to match.
        frmMSK_Flg = 0
        frmMain.MenuItem_Dsp_Moshiki.Checked = False

    End Sub

    Private Sub frmMSK_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        TopMost = True

        ' The bitmap is sized once, to the client area at load time. Every drawing goes into this
        ' bitmap, not onto the screen.
        Pic_gm.Image = New System.Drawing.Bitmap(Pic_gm.ClientRectangle.Width, Pic_gm.ClientRectangle.Height)
        Pic_bm = System.Drawing.Graphics.FromImage(Pic_gm.Image)

        frmMSK_Flg = 1

    End Sub

    '****************************************************************************************************
    '*機能………表示杭列の選択欄を設定する（0:全体  1～:法線平行方向の杭列）                              *
    '****************************************************************************************************
    Public Sub Set_Cmb_Msk_Data()
        Dim i, ix As Integer

        ' The old index is read before Clear, because Clear drops the selection.
        ix = Cmb_Msk.SelectedIndex
        Cmb_Msk.Items.Clear()
        Cmb_Msk.Items.Add("全体")
        ' Item i is pile row i, so a selected index is the row number HH itself. A count of zero
        ' or less leaves only 全体.
        For i = 1 To Kui_P(0)
            Cmb_Msk.Items.Add("法線平行方向 杭" & StrTool.ValToStr(i, "#0", 4) & "列目")
        Next
        ' The choice is kept while the pile count still holds it.
        If ix < 0 Or ix >= Cmb_Msk.Items.Count Then ix = 0
        ' For example, index 5 with Kui_P(0) = 3 gives Count 4, so the index falls back to 0. An
        ' index of -1 (nothing selected) also gives 0.
        Cmb_Msk.SelectedIndex = ix

    End Sub

    '****************************************************************************************************
    '*機能………タブ・ページが対象とする杭列の模式図を描く                                               *
    '*入力値……TabC : タブ  TabP : ページ                                                               *
    '*          Kui_Col : 一覧でクリックされた法線直角方向の杭列（-1:なし）                              *
    '*          CmbP : 複写元の選択（-1:全杭列共通）                                                     *
    '****************************************************************************************************
    Public Sub Get_Sanbashi_Data(ByVal TabC As Integer, ByVal TabP As Integer, ByVal Kui_Col As Integer, ByVal CmbP As Integer)
        Dim hsw, HH, HT As Integer

        ' hsw (DrawSel_KuiPos): 0 法線平行方向の列 HH, 1 法線直角方向の列 HT, 2 全杭, 3 杭1本
        hsw = 2
        ' Any tab not listed below keeps mode 2 with both numbers 0.
        HH = 0
        HT = 0
        Select Case TabC
            Case 1  '杭（0:杭寸法 1:杭補強 2:腐食）
                If TabP = 0 Or TabP = 1 Then
                    ' On pages 0 and 1 only the parallel-row copy flag counts. When it is set, the
                    ' row KuHNum(TabP) is highlighted; otherwise all piles are.
                    If Blgdata.sw_cpy_Kui(TabP) <> 0 Then hsw = 0
                    HH = KuHNum(TabP)
                ElseIf TabP = 2 Then
                    hsw = Get_Sel_Hsw(Blgdata.sw_cpy_Fsk(0), Blgdata.sw_cpy_Fsk(1))
                    HH = KuHNum(2)
                    HT = kuiNum(2)
                End If
            Case 5  '土質条件
                hsw = Get_Sel_Hsw(Blgdata.sw_cpy_Dos(0), Blgdata.sw_cpy_Dos(1))
                HH = KuHNum(3)
                HT = kuiNum(3)
            Case 8  '計算条件
                If Blgdata.sw_cpy_Cal(0) <> 0 Then hsw = 0
                HH = KuHNum(4)
        End Select
        ' Only the numbers the chosen mode uses are kept; DrawSel_KuiPos draws nothing for a
        ' negative one.
        Select Case hsw
            Case 0 : HT = 0
            Case 1 : HH = 0
            Case 2 : HH = 0 : HT = 0
        End Select

        ' 一覧でクリックされた杭列：杭列ごとのデータならその1本、共通なら法線直角方向の1列
        If Kui_Col > 0 Then
            ' Example: per-row data gives hsw 0 and HH 2; with CmbP 1 and Kui_Col 4 this becomes
            ' hsw 3, the one pile at row 2, column 4. With CmbP -1 it becomes hsw 1, the whole
            ' column 4, with HH 0. A Kui_Col of 0 is treated like -1.
            HT = Kui_Col
            If CmbP >= 0 And hsw = 0 Then
                hsw = 3
            Else
                hsw = 1
                HH = 0
            End If
        End If

        '選択欄（法線平行方向の杭列を対象とする時はその杭列、ほかは全体）
        If hsw = 0 Or hsw = 3 Then
            ' An HH past the end of the list leaves the selector as it was.
            If HH < Cmb_Msk.Items.Count Then Cmb_Msk.SelectedIndex = HH
        ElseIf Cmb_Msk.Items.Count > 0 Then
            Cmb_Msk.SelectedIndex = 0
        End If

        Call Draw_Msk(hsw, HH, HT)

    End Sub

    ''' <summary>
    ''' Copy flags (0: 法線平行方向, 1: 法線直角方向) to the DrawSel_KuiPos mode, as the pile
    ''' position window reads them.
    ''' </summary>
    Private Function Get_Sel_Hsw(ByVal sw0 As Integer, ByVal sw1 As Integer) As Integer
        ' Example: sw0 = 1 and sw1 = 0 give mode 0 (one parallel row). sw0 = 0 and sw1 = 1 give 1.
        ' Both non-zero give 3, one pile.
        If sw0 = 0 And sw1 = 0 Then
            Return 2
        ElseIf sw0 = 0 And sw1 <> 0 Then
            Return 1
        ElseIf sw0 <> 0 And sw1 = 0 Then
            Return 0
        End If
        Return 3
    End Function

    Private Sub Draw_Msk(ByVal hsw As Integer, ByVal HH As Integer, ByVal HT As Integer)

        '桟橋平面・杭配置・検討断面
        Call DrawBlock_Knt_Pos(Pic_bm, Pic_gm, frmM_JbkHri.Cmb_gm030, frmM_JbkHri.Chk_gm030, 1, 1, 33.0F, 7.0F)
        '対象の杭列
        Call DrawSel_KuiPos(Pic_bm, hsw, HH, HT)

        ' Drawing into the bitmap does not repaint the picture box by itself.
        Pic_gm.Invalidate()
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted is raised only by the user's choice. A SelectedIndex set in code by
    ''' Set_Cmb_Msk_Data or Get_Sanbashi_Data does not redraw here.
    ''' </summary>
    Private Sub Cmb_Msk_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles Cmb_Msk.SelectionChangeCommitted

        If Cmb_Msk.SelectedIndex > 0 Then
            Call Draw_Msk(0, Cmb_Msk.SelectedIndex, 0)
        Else
            Call Draw_Msk(2, 0, 0)
        End If

    End Sub
End Class
