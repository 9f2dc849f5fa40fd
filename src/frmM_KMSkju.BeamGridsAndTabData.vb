' Builds and drives the load-combination check grids on this form's combination tab: two
' floor-slab grids (one per p) and four beam grids per p, where p 0 maps to the Kke matrices and p
' 1 to the Kss matrices in Include.Blgdata. SetTabData_KMS relabels the tab for the design mode in
' Kihon.S_Sekkei, pushes the stored matrices into the grids and enables tab pages. GetTabData_KMS
' copies the grid checks back as 0/1, and ChkTabData_KMS compares Blgdata with Include.Chk_Blg to
' report a difference. Set_Grid_Combi_Hr fixes a beam grid's visible columns and row count, which
' the Get and Set data routines then follow. The row-clear buttons and help buttons find their
' grid or help page by parsing digits out of their own control names.
Partial Public Class frmM_KMSkju
    Inherits System.Windows.Forms.Form

    '*******************************************************************************
    '　　梁・柱　コンボボックスグリッド作成
    '　　　引数    Grid            : コンボボックスグリッド名
    '*******************************************************************************
    Private Sub Set_Grid_Combi_Hr(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal p As Integer)
        Dim i As Integer
        ' Width and height start at 1 rather than 0, so the control ends one pixel larger than the
        ' summed cells; with p = 0 the height is 1 + 7 × 21 = 148.
        Dim wwidth As Single = 1
        Dim wHeight As Single = 1

        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersVisible = False
        Grid.BorderStyle = BorderStyle.None
        Grid.StandardTab = True
        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect
        Grid.Set_GridofRowCount_ImgAll(16, ILst.Images(0))
        ' Index selects the beam grid: 0 and 1 hide columns 5 and 6, while 2 and 3 show them. The
        ' same Index also decides the help text below.
        Select Case Index
            Case 0, 1
                Grid.Columns(5).Visible = False
                Grid.Columns(6).Visible = False
            Case 2, 3
                Grid.Columns(5).Visible = True
                Grid.Columns(6).Visible = True
        End Select
        ' p picks the combination set: p 0 gets 7 rows and shows column 4, p 1 gets only 6 rows
        ' with column 4 hidden. Get_Grid_Combi_Hr_Data stores exactly these rows and writes 0 for
        ' the hidden columns.
        Select Case p
            Case 0
                Grid.RowCount = 7
                Grid.Columns(4).Visible = True
            Case 1
                Grid.RowCount = 6
                Grid.Columns(4).Visible = False
        End Select

        For i = 0 To Grid.ColumnCount - 1
            Grid.Img_Val_False(i) = ILst.Images(0)
            Grid.Img_Val_True(i) = (ILst.Images(1))
            Grid.Img_Enb_False(i) = (ILst.Images(0))
        Next

        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 21
            Grid.Rows(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            wHeight += Grid.Rows(i).Height
        Next
        ' Every column gets width 49 but only visible ones add to the grid width, so the control
        ' narrows when Index or p hid any of columns 4 to 6.
        For i = 0 To Grid.Columns.Count - 1
            Grid.Columns(i).Width = 49
            If Grid.Columns(i).Visible = True Then wwidth += Grid.Columns(i).Width
            Select Case Index
                Case 0, 1
                    ' For Index 0 and 1 the text numbers the direction Index + 1, and for Index 2
                    ' and 3 it uses Index - 1, so each pair shows 1 and 2.
                    Grid.AEC_HelpMsgTxt(i, 0) = "梁－法線平行方向" & (Index + 1) & "に作用する荷重の組合せを指定します"
                Case 2, 3
                    Grid.AEC_HelpMsgTxt(i, 0) = "梁－法線直角方向" & (Index - 1) & "に作用する荷重の組合せを指定します"
            End Select
        Next
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True

        Grid.Width = wwidth
        Grid.Height = wHeight
        ' Each listed pair of numbers is written twice, first with "True" and then with "1".
        Grid.Set_CellTVal(3, 2, "True") '2013/03/13 Ver3.00.00.D
        Grid.Set_CellTVal(3, 2, "1")
        Grid.Set_CellTVal(2, 3, "True") '2013/03/13 Ver3.00.00.D
        Grid.Set_CellTVal(2, 3, "1")
        Grid.Set_CellTVal(8, 2, "True") '2013/03/13 Ver3.00.00.D
        Grid.Set_CellTVal(8, 2, "1")
        Grid.Set_CellTVal(5, 6, "True") '2013/03/13 Ver3.00.00.D
        Grid.Set_CellTVal(5, 6, "1")
        Grid.Set_CellTVal(6, 5, "True") '2013/03/13 Ver3.00.00.D
        Grid.Set_CellTVal(6, 5, "1")
        Grid.Set_CellTVal(10, 11, "True") '2013/03/13 Ver3.00.00.D
        Grid.Set_CellTVal(10, 11, "1")
        Grid.Set_CellTVal(11, 10, "True") '2013/03/13 Ver3.00.00.D
        Grid.Set_CellTVal(11, 10, "1")

        Grid.AEC_Gyo_CFlg = True
        Grid.AEC_Gyo_Nmax = 6
        Grid.AEC_SelectCellColor_Flg = True

        ' Setting and then deselecting the current cell leaves the cursor on (0,0) with no
        ' highlighted cell or row.
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False

    End Sub
    '*******************************************************************************
    '　　梁・柱　コンボボックスグリッド取り込み
    '　　引数        Grid            : コンボボックスグリッド名
    '*******************************************************************************
    '2012/12/02 引数 p を追加
    Private Sub Get_Grid_Combi_Hr_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal p As Integer)
        Dim i, j As Integer

        ' Loops over the grid's actual rows, so p 0 writes rows 0 to 6 of Kke and p 1 rows 0 to 5
        ' of Kss; any further matrix rows are left untouched. Grid(j, i) is column j, row i, while
        ' the matrix is indexed (row, column).
        For i = 0 To Grid.Rows.Count - 1
            For j = 0 To Grid.Columns.Count - 1
                ' Hidden columns are stored as 0 whatever their cell holds, so a check left in a
                ' hidden column never reaches Blgdata.
                If Grid.Columns(j).Visible = True Then
                    '地震短期を追加
                    If p = 0 Then
                        If Grid(j, i).Value = False Then
                            Include.Blgdata.CbHr(Index).Kke(i, j) = 0
                        Else
                            Include.Blgdata.CbHr(Index).Kke(i, j) = 1
                        End If
                    Else
                        If Grid(j, i).Value = False Then
                            Include.Blgdata.CbHr(Index).Kss(i, j) = 0
                        Else
                            Include.Blgdata.CbHr(Index).Kss(i, j) = 1
                        End If
                    End If
                Else
                    If p = 0 Then
                        Include.Blgdata.CbHr(Index).Kke(i, j) = 0
                    Else
                        Include.Blgdata.CbHr(Index).Kss(i, j) = 0
                    End If
                End If
            Next
        Next


    End Sub
    '*******************************************************************************
    '　　梁・柱　コンボボックスグリッド表示（Get_Grid_Combi_Hr_Data の逆）
    '　　引数        Grid            : コンボボックスグリッド名
    '*******************************************************************************
    Private Sub Set_Grid_Combi_Hr_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal p As Integer)
        ' p selects Kke (0) or Kss (1) the same way Get_Grid_Combi_Hr_Data does, so a load and a
        ' save for the same p use the same matrix.
        Grid.Set_CheckData(If(p = 0, Include.Blgdata.CbHr(Index).Kke, Include.Blgdata.CbHr(Index).Kss), 0)
    End Sub
    '*******************************************************************************
    '　　削除▼ボタン：横にある組合せの行（Case）のチェックをすべて外す
    '　　Btn_gmF0pr : 床版グリッド GridofCombi_FB(p) の r 行目
    '　　Btn_gmHipr : 梁グリッド GridofCombi_Hr(i, p) の r 行目
    '*******************************************************************************
    Private Sub Btn_gm_Del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            Btn_gmF000.Click, Btn_gmF001.Click, Btn_gmF002.Click, Btn_gmF003.Click, Btn_gmF010.Click, Btn_gmF011.Click, _
            Btn_gmF012.Click, Btn_gmH000.Click, Btn_gmH001.Click, Btn_gmH002.Click, Btn_gmH003.Click, Btn_gmH004.Click, _
            Btn_gmH005.Click, Btn_gmH006.Click, Btn_gmH010.Click, Btn_gmH011.Click, Btn_gmH012.Click, Btn_gmH013.Click, _
            Btn_gmH014.Click, Btn_gmH015.Click, Btn_gmH100.Click, Btn_gmH101.Click, Btn_gmH102.Click, Btn_gmH103.Click, _
            Btn_gmH104.Click, Btn_gmH105.Click, Btn_gmH106.Click, Btn_gmH110.Click, Btn_gmH111.Click, Btn_gmH112.Click, _
            Btn_gmH113.Click, Btn_gmH114.Click, Btn_gmH115.Click, Btn_gmH200.Click, Btn_gmH201.Click, Btn_gmH202.Click, _
            Btn_gmH203.Click, Btn_gmH204.Click, Btn_gmH205.Click, Btn_gmH206.Click, Btn_gmH210.Click, Btn_gmH211.Click, _
            Btn_gmH212.Click, Btn_gmH213.Click, Btn_gmH214.Click, Btn_gmH215.Click, Btn_gmH300.Click, Btn_gmH301.Click, _
            Btn_gmH302.Click, Btn_gmH303.Click, Btn_gmH304.Click, Btn_gmH305.Click, Btn_gmH306.Click, Btn_gmH310.Click, _
            Btn_gmH311.Click, Btn_gmH312.Click, Btn_gmH313.Click, Btn_gmH314.Click, Btn_gmH315.Click
        ' Button names encode the target: character 7 is F (floor slab) or H (beam), character 8
        ' is the beam grid index, character 9 is p and character 10 is the row. For example,
        ' Btn_gmH215 clears row 5 of GridofCombi_Hr(2, 1), and Btn_gmF012 clears row 2 of
        ' GridofCombi_FB(1).
        Dim Btn As Button = CType(sender, Button)
        Dim Grid As AEC_GRID
        Dim r As Integer = Val(Mid(Btn.Name, 10, 1))

        If Mid(Btn.Name, 7, 1) = "F" Then
            Grid = GridofCombi_FB(Val(Mid(Btn.Name, 9, 1)))
        Else
            Grid = GridofCombi_Hr(Val(Mid(Btn.Name, 8, 1)), Val(Mid(Btn.Name, 9, 1)))
        End If

        ' Clears every column of the row, hidden ones included. Nothing reaches Blgdata until
        ' GetTabData_KMS reads the grids.
        For j As Integer = 0 To Grid.Columns.Count - 1
            Grid(j, r).Value = False
        Next
    End Sub
    Public Sub GetTabData_KMS()
        Dim i As Integer

        ' Reads the two floor-slab grids, then the 4 × 2 beam grids with their Index and p,
        ' mirroring the loops in SetTabData_KMS.
        For i = 0 To 1
            Get_Grid_Combi_Fb_Data(GridofCombi_FB(i), i)
        Next

        For i = 0 To 3
            For j As Integer = 0 To 1
                Get_Grid_Combi_Hr_Data(GridofCombi_Hr(i, j), i, j)
            Next
        Next


    End Sub
    Public Sub SetTabData_KMS()
        Dim i As Integer, j As Integer

        If Include.Blgdata.Kihon.S_Sekkei = 0 Then
            For i = 0 To 1
                For j = 0 To 4
                    Lbl_gm09A(i, j).Text = "上載荷重"
                Next

            Next
            For i = 0 To 1
                For j = 0 To 7
                    Lbl_gm09B(i, j, 0).Text = "常時"
                    Lbl_gm09B(i, j, 1).Text = "地震"
                Next
            Next
        Else
            For i = 0 To 1
                For j = 0 To 4
                    Lbl_gm09A(i, j).Text = "　載荷重"
                Next

            Next
            For i = 0 To 1
                For j = 0 To 7
                    Lbl_gm09B(i, j, 0).Text = "永続"
                    Lbl_gm09B(i, j, 1).Text = "変動"
                Next
            Next
        End If


        For i = 0 To 1
            Set_Grid_Combi_Fb_Data(GridofCombi_FB(i), i)
        Next

        '引数に地震(短期)を追加
        For i = 0 To 3
            ' Each beam Index loads both of its p grids plus its four KT_Name texts, which are
            ' shown read-only.
            For j = 0 To 1
                Set_Grid_Combi_Hr_Data(GridofCombi_Hr(i, j), i, j)
            Next
            For j = 0 To 3
                Txt_gm09(i, j).Text = Include.Blgdata.GPw.KT_Name(i, j)
                Txt_gm09(i, j).Enabled = False
            Next
        Next

        ' With S_Sekkei 0 the second group box of each of the five pairs is disabled and hidden,
        ' and the first loses its caption.
        For i = 0 To 4
            If Include.Blgdata.Kihon.S_Sekkei = 0 Then
                Gpb_gm09(i, 0).Text = ""
                Gpb_gm09(i, 1).Enabled = False
                Gpb_gm09(i, 1).Visible = False
            ElseIf Include.Blgdata.Kihon.S_Sekkei = 1 Then
                Gpb_gm09(i, 0).Text = "終局限界状態"
                Gpb_gm09(i, 1).Text = "使用限界状態"
                Gpb_gm09(i, 1).Enabled = True
                Gpb_gm09(i, 1).Visible = True
            Else
                Gpb_gm09(i, 0).Text = "安全性(断面破壊)"
                Gpb_gm09(i, 1).Text = "使用性"
                Gpb_gm09(i, 1).Enabled = True
                Gpb_gm09(i, 1).Visible = True
            End If
        Next

        ' Page 0 depends only on KPtn(0). Pages 1 to 4 need KPtn(1) to be nonzero and then the
        ' matching sw_Hr_Cal(i) to be nonzero; for example, KPtn(1) = 1 with sw_Hr_Cal(2) = 0
        ' disables page 3 only.
        If Include.Blgdata.Kihon.KPtn(0) = 0 Then
            Tab_C009.TabPages(0).Enabled = False
        Else
            Tab_C009.TabPages(0).Enabled = True
        End If

        If Include.Blgdata.Kihon.KPtn(1) = 0 Then
            For i = 0 To 3
                Tab_C009.TabPages(i + 1).Enabled = False
            Next
        Else
            For i = 0 To 3
                Tab_C009.TabPages(i + 1).Enabled = Not (Include.Blgdata.Kihon.sw_Hr_Cal(i) = 0)
            Next
        End If


    End Sub
    Public Function ChkTabData_KMS() As Integer
        Dim i, j, h As Integer

        ' Returns 0 when every Kke and Kss entry of CbFB and of each CbHr equals its counterpart
        ' in Include.Chk_Blg, and -1 otherwise. The scan goes on after a mismatch without changing
        ' the result. The bounds come from Blgdata, so Chk_Blg needs arrays at least as large.
        ChkTabData_KMS = 0

        For i = 0 To Include.Blgdata.CbFB.Kke.GetUpperBound(0)
            For j = 0 To Include.Blgdata.CbFB.Kke.GetUpperBound(1)
                If Include.Blgdata.CbFB.Kke(i, j) <> Include.Chk_Blg.CbFB.Kke(i, j) Then
                    ChkTabData_KMS = -1
                End If
            Next
        Next

        For i = 0 To Include.Blgdata.CbFB.Kss.GetUpperBound(0)
            For j = 0 To Include.Blgdata.CbFB.Kss.GetUpperBound(1)
                If Include.Blgdata.CbFB.Kss(i, j) <> Include.Chk_Blg.CbFB.Kss(i, j) Then
                    ChkTabData_KMS = -1
                End If
            Next
        Next

        For h = 0 To Include.Blgdata.CbHr.GetUpperBound(0)
            For i = 0 To Include.Blgdata.CbHr(h).Kke.GetUpperBound(0)
                For j = 0 To Include.Blgdata.CbHr(h).Kke.GetUpperBound(1)
                    If Include.Blgdata.CbHr(h).Kke(i, j) <> Include.Chk_Blg.CbHr(h).Kke(i, j) Then
                        ChkTabData_KMS = -1
                    End If
                Next
            Next

            For i = 0 To Include.Blgdata.CbHr(h).Kss.GetUpperBound(0)
                For j = 0 To Include.Blgdata.CbHr(h).Kss.GetUpperBound(1)
                    If Include.Blgdata.CbHr(h).Kss(i, j) <> Include.Chk_Blg.CbHr(h).Kss(i, j) Then
                        ChkTabData_KMS = -1
                    End If
                Next
            Next
        Next

    End Function

    Private Sub Bt_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Help090.Click, Bt_Help091.Click, Bt_Help092.Click, Bt_Help093.Click, Bt_Help094.Click
        Dim tbn As Button
        Dim DId As Integer, Page As Integer

        tbn = CType(sender, Button)
        ' Names run from Bt_Help090 to Bt_Help094: characters 8 and 9 ("09") give DId 9, and
        ' character 10 gives Page 0 to 4, so Bt_Help093 opens HlpNm(9, 3).
        DId = Val(Mid(tbn.Name, 8, 2))
        Page = Val(Mid(tbn.Name, 10, 1))

        ' Launches HlpEXE as a separate process with the page name as its argument; the click
        ' handler returns without waiting for it.
        Process.Start(HlpEXE, HlpNm(DId, Page))
    End Sub
End Class
