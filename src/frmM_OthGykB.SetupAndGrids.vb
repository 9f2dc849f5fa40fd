' Builds the load-input screen of this form for one of four cases chosen by an index, then moves
' numbers between the building data in Blgdata and the grids on it. Set_Control relabels captions,
' picks the panel to show, creates the drawing bitmap, gathers the designer controls into the
' arrays used elsewhere, and lays out every grid. Each Set_Grid_* method builds a grid's shape.
' Each Set_Grid_*_Data method fills it from Blgdata, and the matching Get method reads it back
' with Val. A Get call needs the same Index and p as its Set call, because both derive the row
' count the same way.
Imports System.Math
Partial Public Class frmM_OthGykB
    Inherits System.Windows.Forms.Form

#Region "フォーム操作"
    '================================================================================
    '   機能：柱添字が変更された時のコントロール設定
    '   返値：なし
    '   備考：
    '================================================================================
    Public Sub Set_Control(ByVal Index As Integer)
        ' i serves twice: as the running slot number while each control array is filled, then as a
        ' plain loop counter.
        Dim i As Integer

        ' Only 0, 1 and 2 have their own captions; 3 and any other value share the last one.
        Select Case Index
            Case 0
                Me.Tab_P060.Text = "作用力－法平１"
            Case 1
                Me.Tab_P060.Text = "作用力－法平２"
            Case 2
                Me.Tab_P060.Text = "作用力－法直１"
            Case Else
                Me.Tab_P060.Text = "作用力－法直２"
        End Select

        '----------------------------------------------------------------------
        '   コントロールの設定
        '----------------------------------------------------------------------
        Me.Pnl_gm0611.Left = 4 : Me.Pnl_gm0611.Top = 17
        ' Both panels sit at the same spot, and the next Select shows exactly one of them, so they
        ' overlay each other.
        Me.Pnl_gm0612.Left = 4 : Me.Pnl_gm0612.Top = 17

        ' Index 0 and 1 get left/right wording and hide the two extra labels and text boxes. Any
        ' other index gets sea/land wording, shows those controls and swaps the visible panel.
        Select Case Index
            Case 0, 1
                Me.Gpb_gm0620.Text = "風荷重(左→右)"
                Me.Gpb_gm0621.Text = "風荷重(右→左)"
                Me.Lbl_nm0600.Text = "(左→右)"
                Me.Lbl_nm0601.Text = "(右→左)"
                Me.Lbl_nm0602.Text = "(左→右)"
                Me.Lbl_nm0603.Text = "(右→左)"
                Me.Lbl_nm0604.Text = "(左→右)"
                Me.Lbl_nm0605.Text = "(右→左)"
                Me.Lbl_nm0606.Text = "(左→右)"
                Me.Lbl_nm0607.Text = "(右→左)"
                Me.Lbl_nm0608.Text = "(左→右)"
                Me.Lbl_nm0609.Text = "(右→左)"
                Me.Lbl_nm0610.Text = "(左→右)"
                Me.Lbl_nm0611.Text = "(右→左)"
                Me.Lbl_nm0612.Text = "(左→右)"
                Me.Lbl_nm0613.Text = "(右→左)"
                Me.Lbl_nm0614.Text = "(左→右)"
                Me.Lbl_nm0615.Text = "(右→左)"
                Me.Lbl_nm0616.Text = "左側"
                Me.Lbl_nm0617.Text = "右側"
                Me.Lbl_nm0618.Text = "左側"
                Me.Lbl_nm0619.Text = "右側"
                Me.Lbl_nm0620.Text = "左側"
                Me.Lbl_nm0621.Text = "右側"
                Me.Lbl_nm0622.Text = "左側"
                Me.Lbl_nm0623.Text = "右側"
                Me.Lbl_nm0624.Visible = False
                Me.Lbl_nm0625.Visible = False
                Me.Txt_gm0608.Visible = False
                Me.Txt_gm0609.Visible = False
                Me.Pnl_gm0611.Visible = True
                Me.Pnl_gm0612.Visible = False
                ' 31 + 5 * 27 = 166 pixels. The other branch uses 31 + 7 * 27 = 220, which makes
                ' room for the two extra rows of inputs it shows.
                Me.Gpb_gm0619.Height = 31 + 5 * 27
            Case Else
                Me.Gpb_gm0620.Text = "風荷重(海→陸)"
                Me.Gpb_gm0621.Text = "風荷重(陸→海)"
                Me.Lbl_nm0600.Text = "(海→陸)"
                Me.Lbl_nm0601.Text = "(陸→海)"
                Me.Lbl_nm0602.Text = "(海→陸)"
                Me.Lbl_nm0603.Text = "(陸→海)"
                Me.Lbl_nm0604.Text = "(海→陸)"
                Me.Lbl_nm0605.Text = "(陸→海)"
                Me.Lbl_nm0606.Text = "(海→陸)"
                Me.Lbl_nm0607.Text = "(陸→海)"
                Me.Lbl_nm0608.Text = "(海→陸)"
                Me.Lbl_nm0609.Text = "(陸→海)"
                Me.Lbl_nm0610.Text = "(海→陸)"
                Me.Lbl_nm0611.Text = "(陸→海)"
                Me.Lbl_nm0612.Text = "(海→陸)"
                Me.Lbl_nm0613.Text = "(陸→海)"
                Me.Lbl_nm0614.Text = "(海→陸)"
                Me.Lbl_nm0615.Text = "(陸→海)"
                Me.Lbl_nm0616.Text = "海側"
                Me.Lbl_nm0617.Text = "陸側"
                Me.Lbl_nm0618.Text = "海側"
                Me.Lbl_nm0619.Text = "陸側"
                Me.Lbl_nm0620.Text = "海側"
                Me.Lbl_nm0621.Text = "陸側"
                Me.Lbl_nm0622.Text = "海側"
                Me.Lbl_nm0623.Text = "陸側"
                Me.Lbl_nm0624.Visible = True
                Me.Lbl_nm0625.Visible = True
                Me.Txt_gm0608.Visible = True
                Me.Txt_gm0609.Visible = True
                Me.Pnl_gm0611.Visible = False
                Me.Pnl_gm0612.Visible = True
                Me.Gpb_gm0619.Height = 31 + 7 * 27
        End Select

        '============================
        '   bitmap
        '============================
        Pic_gm = Pic_gm0600
        ' The bitmap matches the picture box's client area at the time of each call, and Pic_bm
        ' draws onto that new image.
        Pic_gm.Image = New Bitmap(Pic_gm.ClientRectangle.Width, Pic_gm.ClientRectangle.Height)
        Pic_bm = Graphics.FromImage(Pic_gm.Image)
        DDK = New Draw_DKJ                  ' 基礎伏図クラス

        '============================
        '   格子の設定
        '============================
        ReDim GridofDMN(1)
        ' ReDim GridofDMN(1) makes two slots, 0 and 1, which the initialisation loops below rely
        ' on.
        i = 0 : GridofDMN(i) = GridofDMN00
        i += 1 : GridofDMN(i) = GridofDMN01
        ReDim GridofDKJ(1)
        i = 0 : GridofDKJ(i) = GridofDKJ00
        i += 1 : GridofDKJ(i) = GridofDKJ01

        '============================
        '   テキストボックスの設定
        '============================
        ReDim Txt_gp06(5)
        ' Slots 0 to 5 hold Txt_gm0604 to Txt_gm0609 in order, so slots 4 and 5 are the boxes
        ' hidden for Index 0 and 1.
        i = 0 : Txt_gp06(i) = Txt_gm0604
        i += 1 : Txt_gp06(i) = Txt_gm0605
        i += 1 : Txt_gp06(i) = Txt_gm0606
        i += 1 : Txt_gp06(i) = Txt_gm0607
        i += 1 : Txt_gp06(i) = Txt_gm0608
        i += 1 : Txt_gp06(i) = Txt_gm0609
        ' The font is applied only after all six slots are filled, so every slot holds a control.
        For i = 0 To Txt_gp06.Length - 1
            Txt_gp06(i).Font = moFnt
        Next
        ReDim Txt_KN06(3)
        i = 0 : Txt_KN06(i) = Txt_gm0600
        i += 1 : Txt_KN06(i) = Txt_gm0601
        i += 1 : Txt_KN06(i) = Txt_gm0602
        i += 1 : Txt_KN06(i) = Txt_gm0603
        ReDim Chk_Gyk(3)
        i = 0 : Chk_Gyk(i) = Chk_gm0610
        i += 1 : Chk_Gyk(i) = Chk_gm0611
        i += 1 : Chk_Gyk(i) = Chk_gm0612
        i += 1 : Chk_Gyk(i) = Chk_gm0613
        ReDim Opt_Gyk(2)
        i = 0 : Opt_Gyk(i) = Opt_gm0610
        i += 1 : Opt_Gyk(i) = Opt_gm0611
        i += 1 : Opt_Gyk(i) = Opt_gm0612
        ReDim Gpb_Gyk(2)
        i = 0 : Gpb_Gyk(i) = Gpb_gm0611
        ' Slot 1 holds Gpb_gm0615 and slot 2 holds Gpb_gm0614, so code that picks a group box by
        ' slot depends on this order, not on the numeric names.
        i += 1 : Gpb_Gyk(i) = Gpb_gm0615
        i += 1 : Gpb_Gyk(i) = Gpb_gm0614

        '============================
        '   格子の初期設定
        '============================
        Set_Grid_MGK(GridofMGK00, Index)
        For i = 0 To 1
            Set_Grid_DMN(GridofDMN(i))
        Next
        For i = 0 To 1
            Set_Grid_DKJ(GridofDKJ(i), i)
        Next
        For i = 0 To 2
            ' All three group boxes are moved into the tab at the same position, so they overlap.
            ' Which one shows is not decided here.
            Me.Tab_P060.Controls.Add(Gpb_Gyk(i))
            Gpb_Gyk(i).Left = 190 : Gpb_Gyk(i).Top = 25
        Next
    End Sub

    Private Sub frmM_OthGykB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    '================================================================================
    '   機能：面外剪断時の設定用、ラジオボタンの設定
    '   返値：なし
    '   備考：
    '================================================================================
    Public Sub Set_Contrl_Opt_Gyk()
        ' Opt_Gyk is filled only in Set_Control, so Set_Control must run first. Checking the first
        ' option raises CheckedChanged when it was not already checked.
        Opt_Gyk(0).Checked = True
    End Sub


#End Region

#Region "データグリッドビュー（柱）"

    '================================================================================
    '   機能：グリッドを初期設定（柱）
    '   返値：
    '   備考：
    '================================================================================
    Private Sub Set_Grid_DMN(ByVal Grid As AEC_GRID)
        Dim i As Integer
        Dim wWidth, wHeight As Single

        Grid.AEC_LineMenuFlag = True
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersHeight = 36
        Grid.RowHeadersWidth = 68
        Grid.ColumnHeadersVisible = False
        Grid.BorderStyle = BorderStyle.None

        ''-----サイズの初期化（ヘッダーなしバージョン）
        wWidth = Grid.RowHeadersWidth + 0 : wHeight = 1
        Grid.StandardTab = True
        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect

        '   設定する情報の数を設定
        Call Grid.Set_GridofRowCount_TxtAll(8)
        ' 80 rows hold 40 two-row blocks. Set_Grid_DMN_Data touches rows up to 2 * iNum - 1, so
        ' iNum must stay at or below 40.
        Grid.RowCount = 80
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 21
        Next
        ' Only eight 21-pixel rows are visible: 1 + 8 * 21 = 169. The rest scroll.
        wHeight += Grid.Rows(0).Height * 8

        For i = 0 To Grid.Columns.Count - 1
            Grid.Columns(i).DefaultCellStyle.Font = moFnt
            Grid.Columns(i).Width = 80
            Call Grid.Set_KetaMoji(i, "##0.000", True)
            wWidth += Grid.Columns(i).Width
            Call Grid.set_AEC_HelpMsgTxt(i, 0, "梁に作用する断面力を入力します")
        Next

        '----サイズの設定
        Grid.Width = CInt(wWidth + 17)
        Grid.Height = CInt(wHeight)

        ' Any exception from making the top-left cell current is swallowed. The grid then simply
        ' keeps whatever selection it had.
        Try
            Grid.CurrentCell = Grid(0, 0)

            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception

        End Try
    End Sub
    '================================================================================
    '   機能：グリッドへデータを設定（柱）
    '   返値：
    '   備考：
    '================================================================================
    Private Sub Set_Grid_DMN_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal p As Integer)
        Dim i, j, k, iNum, m As Integer
        Const strFmt As String = "##0.000"
        Dim sw_Stn_St As Integer = 0

        ' For p = 0 the block count is twice Num (subtracting p adds nothing). Otherwise it is Num
        ' minus p, so Num 5 with p 1 gives 4 blocks.
        If p = 0 Then
            iNum = Blgdata.Num(Index) * 2 - p
            If Blgdata.JBK.RC(Index).sw_Stn_St <> 0 Then
                sw_Stn_St = 1
            End If
        Else
            iNum = Blgdata.Num(Index) - p
        End If
        ' Each block i uses rows 2i and 2i+1. With the flag off, odd blocks are hidden. For
        ' example, Num 3 gives iNum 6, and rows 2-3, 6-7 and 10-11 are hidden. With the flag on,
        ' those rows are shown again.
        If p = 0 Then
            For i = 0 To iNum - 1
                If sw_Stn_St = 0 Then
                    If i Mod 2 <> 0 Then
                        Grid.Rows(2 * i + 0).Visible = False
                        Grid.Rows(2 * i + 1).Visible = False
                    End If
                Else
                    If i Mod 2 <> 0 Then
                        Grid.Rows(2 * i + 0).Visible = True
                        Grid.Rows(2 * i + 1).Visible = True
                    End If
                End If
            Next
        End If
        For i = 0 To iNum - 1
            If p = 0 Then
                If sw_Stn_St = 0 Then
                    ' Int(i / 2) + 1 gives the same number to blocks 2n and 2n+1 (i = 2 and 3 both
                    ' give 2). With odd blocks hidden, each number is seen once.
                    Grid.Rows(2 * i + 0).HeaderCell.Value = StrTool.ValToStr(Int(i / 2) + 1, "#0", 1) & "+"
                    Grid.Rows(2 * i + 1).HeaderCell.Value = StrTool.ValToStr(Int(i / 2) + 1, "#0", 1) & "-"
                Else
                    ' With the flag on, the even block of each pair is labelled L and the odd one
                    ' R. For example, i = 3 gives "2R+" and "2R-".
                    If i Mod 2 = 0 Then
                        Grid.Rows(2 * i + 0).HeaderCell.Value = StrTool.ValToStr(Int(i / 2) + 1, "#0", 1) & "L+"
                        Grid.Rows(2 * i + 1).HeaderCell.Value = StrTool.ValToStr(Int(i / 2) + 1, "#0", 1) & "L-"
                    Else
                        Grid.Rows(2 * i + 0).HeaderCell.Value = StrTool.ValToStr(Int(i / 2) + 1, "#0", 1) & "R+"
                        Grid.Rows(2 * i + 1).HeaderCell.Value = StrTool.ValToStr(Int(i / 2) + 1, "#0", 1) & "R-"
                    End If
                End If
            Else
                ' For p other than 0, each block is numbered i + 1 and nothing is hidden.
                Grid.Rows(2 * i + 0).HeaderCell.Value = StrTool.ValToStr(i + 1, "#0", 1) & "+"

                Grid.Rows(2 * i + 1).HeaderCell.Value = StrTool.ValToStr(i + 1, "#0", 1) & "-"

            End If

            ' j picks a column pair (moment in 2j, shear in 2j+1) and k picks the + or - row. For
            ' example, i = 1, j = 2, k = 1 writes row 3, columns 4 and 5.
            For j = 0 To 4 - 1
                For k = 0 To 2 - 1
                    ' Index 0 and 1 read DHH(Index) and Index 2 and 3 read DHT(Index - 2). Any
                    ' other index leaves the cells unchanged but still sets the headers.
                    Select Case Index
                        Case 0, 1
                            '----上下断面
                            m = Index
                            Grid.Rows(2 * i + k).Cells(2 * j + 0).Value = Format(Blgdata.DHH(m).KP(p).Dmn(i).M(j, k), strFmt)
                            Grid.Rows(2 * i + k).Cells(2 * j + 1).Value = Format(Blgdata.DHH(m).KP(p).Dmn(i).S(j, k), strFmt)
                        Case 2, 3
                            '----上下断面
                            m = Index - 2
                            Grid.Rows(2 * i + k).Cells(2 * j + 0).Value = Format(Blgdata.DHT(m).KP(p).Dmn(i).M(j, k), strFmt)
                            Grid.Rows(2 * i + k).Cells(2 * j + 1).Value = Format(Blgdata.DHT(m).KP(p).Dmn(i).S(j, k), strFmt)
                    End Select
                Next
            Next
        Next

        ' Rows past the used blocks are blanked, and AEC_RowCount records only the used rows.
        For i = 2 * iNum To Grid.Rows.Count - 1
            Grid.Rows(i).HeaderCell.Value = ""
            For j = 0 To Grid.Columns.Count - 1
                Grid.Rows(i).Cells(j).Value = ""
            Next
        Next
        Grid.AEC_RowCount = 2 * iNum
    End Sub
    '================================================================================
    '   機能：グリッドからデータを取得（柱）
    '   返値：
    '   備考：
    '================================================================================
    Private Sub Get_Grid_DMN_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal p As Integer)
        ' The block count is derived exactly as in Set_Grid_DMN_Data. Rows hidden there are still
        ' read back here.
        Dim i, j, k, iNum, m As Integer
        If p = 0 Then
            iNum = Blgdata.Num(Index) * 2 - p
        Else
            iNum = Blgdata.Num(Index) - p
        End If
        For i = 0 To iNum - 1
            For j = 0 To 4 - 1
                For k = 0 To 2 - 1
                    Select Case Index
                        Case 0, 1
                            '----上下断面
                            m = Index
                            ' Val turns a blank or non-numeric cell into 0 and stops at the first
                            ' non-numeric character, so "12abc" stores 12.
                            Blgdata.DHH(m).KP(p).Dmn(i).M(j, k) = Val(Grid.Rows(2 * i + k).Cells(2 * j + 0).Value)
                            Blgdata.DHH(m).KP(p).Dmn(i).S(j, k) = Val(Grid.Rows(2 * i + k).Cells(2 * j + 1).Value)
                        Case 2, 3
                            '----上下断面
                            m = Index - 2
                            Blgdata.DHT(m).KP(p).Dmn(i).M(j, k) = Val(Grid.Rows(2 * i + k).Cells(2 * j + 0).Value)
                            Blgdata.DHT(m).KP(p).Dmn(i).S(j, k) = Val(Grid.Rows(2 * i + k).Cells(2 * j + 1).Value)
                    End Select
                Next
            Next
        Next
    End Sub


#End Region

#Region "データグリッドビュー（支点－主筋-曲げモーメント）"
    '================================================================================
    '   機能：グリッドを初期設定（支点-曲げモーメント）
    '   返値：
    '   備考：
    '================================================================================
    Private Sub Set_Grid_MGK(ByVal Grid As AEC_GRID, ByVal Index As Integer)
        Dim i As Integer
        Dim wWidth, wHeight As Single

        Grid.AEC_LineMenuFlag = True
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersHeight = 36
        Grid.RowHeadersWidth = 68
        Grid.ColumnHeadersVisible = False
        Grid.BorderStyle = BorderStyle.None
        ''-----サイズの初期化（ヘッダーなしバージョン）
        wWidth = Grid.RowHeadersWidth + 0 : wHeight = 1
        Grid.StandardTab = True
        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect

        '   設定する情報の数を設定
        Call Grid.Set_GridofRowCount_TxtAll(6)
        '----行数を設定
        Grid.RowCount = 10 * 2
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 21
        Next
        wHeight += Grid.Rows(0).Height * 8
        ' For Index 0 and 1 the two wide leading columns are hidden and left out of the width sum.
        ' That gives 68 + 320 + 17 = 405 instead of 68 + 320 + 320 + 17 = 725.
        If Index = 0 Or Index = 1 Then
            Grid.Columns(0).Visible = False : Grid.Columns(1).Visible = False
        Else
            Grid.Columns(0).Visible = True : Grid.Columns(1).Visible = True
        End If

        For i = 0 To Grid.Columns.Count - 1
            Grid.Columns(i).DefaultCellStyle.Font = moFnt
            ' Columns 0 and 1 are twice the normal 80-pixel width.
            If i = 0 Or i = 1 Then
                Grid.Columns(i).Width = 80 * 2
            Else
                Grid.Columns(i).Width = 80
            End If
            Call Grid.Set_KetaMoji(i, "##0.000", True)
            If Grid.Columns(i).Visible = True Then
                wWidth += Grid.Columns(i).Width
            End If
            Call Grid.set_AEC_HelpMsgTxt(i, 0, "梁－支点部に作用する外力モーメントを入力します")
        Next

        '----サイズの設定
        Grid.Width = CInt(wWidth + 17)
        Grid.Height = CInt(wHeight)

        Try
            Grid.CurrentCell = Grid(0, 0)

            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception

        End Try
    End Sub
    '================================================================================
    '   機能：グリッドへデータを設定（支点-曲げモーメント）
    '   返値：
    '   備考：
    '================================================================================
    Private Sub Set_Grid_MGK_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer)
        Dim i, j, iNum As Integer
        ' This format allows one more integer digit than the "##0.000" column format set in
        ' Set_Grid_MGK.
        Const strFmt As String = "###0.000"

        ' One row per item with no +/- pairing, unlike the section-force grid.
        iNum = Blgdata.Num(Index)
        For i = 0 To iNum - 1
            Grid.Rows(i).HeaderCell.Value = StrTool.ValToStr(i + 1, "#0", 1)
            For j = 0 To 6 - 1
                '----曲げモーメント(上下,左側,右側)
                Grid.Rows(i).Cells(j).Value = Format(Blgdata.GHK(Index).GYK(i).M(j), strFmt)
            Next
        Next
        ' Leftover rows are blanked and AEC_RowCount is set to the number of filled rows.
        For i = iNum To Grid.Rows.Count - 1
            Grid.Rows(i).HeaderCell.Value = ""
            For j = 0 To 6 - 1
                Grid.Rows(i).Cells(j).Value = ""
            Next
        Next
        Grid.AEC_RowCount = iNum
    End Sub
    '================================================================================
    '   機能：グリッドからデータを取得（支点-曲げモーメント）
    '   返値：
    '   備考：
    '================================================================================
    Private Sub Get_Grid_MGK_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer)
        Dim i, j, iNum As Integer

        iNum = Blgdata.Num(Index)
        For i = 0 To iNum - 1
            For j = 0 To 6 - 1
                ' The hidden columns 0 and 1 are read back too, so their stored values go through
                ' Val as well.
                Blgdata.GHK(Index).GYK(i).M(j) = Val(Grid.Rows(i).Cells(j).Value)
            Next
        Next
    End Sub


#End Region

#Region "データグリッドビュー（支点－主筋-剪断力、軸力）"

    '================================================================================
    '   機能：グリッドを初期設定（支点-剪断力、軸力）
    '   返値：
    '   備考：
    '================================================================================
    Private Sub Set_Grid_DKJ(ByVal Grid As AEC_GRID, ByVal Index As Integer)
        Dim i As Integer
        Dim wWidth, wHeight As Single

        Grid.AEC_LineMenuFlag = True
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersHeight = 36
        Grid.RowHeadersWidth = 68
        Grid.ColumnHeadersVisible = False
        Grid.StandardTab = True
        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect
        ' Slot 0 binds four columns and slot 1 binds three. Any other index sets no column layout,
        ' and the loops below size whatever columns exist.
        Select Case Index
            Case 0
                Call Grid.Set_GridofRowCount_TxtAll(4)
                '  データバインドの定義を行う
                Grid.Columns(0).DataPropertyName = "作用位置i"
                Grid.Columns(1).DataPropertyName = "作用位置j"
                Grid.Columns(2).DataPropertyName = "作用荷重i"
                Grid.Columns(3).DataPropertyName = "作用荷重j"
            Case 1
                Call Grid.Set_GridofRowCount_TxtAll(3)
                Grid.Columns(0).DataPropertyName = "作用位置"
                Grid.Columns(1).DataPropertyName = "鉛直力"
                Grid.Columns(2).DataPropertyName = "水平力"
        End Select

        For i = 0 To Grid.Columns.Count - 1
            Grid.Set_KetaMoji(i, "##0.000", True)
        Next
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.BorderStyle = BorderStyle.None
        '----サイズの初期化
        Grid.RowHeadersWidth = 68
        ' This header height does not enter the size calculation, because column headers stay
        ' hidden and wHeight starts at 1.
        Grid.ColumnHeadersHeight = 68
        wWidth = Grid.RowHeadersWidth + 0 : wHeight = 1

        ' 40 rows, of which seven are visible: 1 + 7 * 21 = 148 pixels.
        Grid.RowCount = 40

        For i = 0 To Grid.Columns.Count - 1
            Grid.Columns(i).Width = 80
            Grid.Columns(i).DefaultCellStyle.Font = moFnt
            wWidth += Grid.Columns(i).Width
        Next
        For i = 0 To Grid.Rows.Count - 1
            Grid.Rows(i).Height = 21
        Next
        For i = 0 To 7 - 1
            wHeight += Grid.Rows(i).Height
        Next

        '----サイズの設定
        Grid.Width = CInt(wWidth + 17)
        Grid.Height = CInt(wHeight)
        ' Unlike the other two grids, this one also enables AEC_LineNoFlag and AEC_EnterFlg.
        Grid.AEC_LineMenuFlag = True
        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True
    End Sub

#End Region

End Class
