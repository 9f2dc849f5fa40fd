' Builds and runs a results window for beam rebar checks. The constructor sets up control arrays
' and grids, Load decides which pair of toolbar buttons and tab controls apply, and button clicks
' switch which tab control is visible. Four frmR_Hr_Page instances supply pages hosted in Tab_C001
' and Tab_C003, and each one is filled again on Load. Khn.S_Sekkei chooses the branch throughout:
' zero uses buttons and tab controls 2 and 3, Cmb_FB_gm(1) and GridofTK_FB(1), while any other
' value uses 0 and 1 with the index-0 combo and grid. The arrays built in Set_Control are read by
' every later method, so it has to run before Load.
Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form

#Region "変数"
#Region "共通変数"
    Dim obFnt As New Font("ＭＳ Ｐゴシック", 9)
    Dim obFnt2 As New Font("ＭＳ Ｐゴシック", 8)
    '--------------------------------------------------------------------------------------------
    '   フォーム恒久変数
    '--------------------------------------------------------------------------------------------
    '縦鉄筋・Hoop筋・腹部補強筋、支間補強筋、耐久性能照査用荷重用コントロール配列

    '関連線トラス用

#End Region

#Region "画面表示用変数"
#End Region
#End Region

#Region "画面初期設定"
    Public Sub New()

        InitializeComponent()

        ' Set_Control runs straight after InitializeComponent, so every control array exists
        ' before the Load handler reads it.
        Call Set_Control()
    End Sub

    ''' <summary>
    ''' frmRTList is closed together with this form only when FILE_IO_CK.Dlg_RT_Flg is nonzero;
    ''' otherwise it is left open.
    ''' </summary>
    Private Sub frmRslt_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If FILE_IO_CK.Dlg_RT_Flg <> 0 Then
            frmRTList.Close()
        End If

    End Sub
    ''' <summary>
    ''' Chk_Btn_Data checks the first usable toolbar button before Set_Frm_Data rebuilds the tab
    ''' pages and titles, and frmRTList is shown only after both have run.
    ''' </summary>
    Private Sub frmRslt_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Call Chk_Btn_Data()
        Call Set_Frm_Data()

        frmRTList.Show()
    End Sub
#Region "コントロール設定"
    ''' <summary>
    ''' Builds every control array used later (tab controls, tool buttons, grids, combos, group
    ''' boxes), formats the grids, and leaves all four tab controls hidden and disabled in one
    ''' shared spot so Set_Tool_Bt_Click can show just one.
    ''' </summary>
    Sub Set_Control()
        Dim ii As Integer

        Dim Fsize As New Size(960, 720)
        ' All four tab controls get this same location directly under the toolbar, so they overlap
        ' and only the visible one is seen.
        Dim loc As New Point(3, ToolStrip1.Bottom)         'ループのLocationプロパティを代入するためのデータ領域

        ' Indices 0 to 3 line up with the Tab_pg columns, FILE_IO_HR.Hek(ii) and the Gpb_Fb
        ' titles; each page puts Tab_P010 into Tab_C001 and Tab_P030 into Tab_C003, and m_Index
        ' tells the page its own position.
        ReDim frmRH(3)              ' ページ数の設定
        For ii = 0 To 3
            frmRH(ii) = New frmR_Hr_Page()
            frmRH(ii).Tab_P010.BackColor = Base_BackColor
            frmRH(ii).Tab_P030.BackColor = Base_BackColor
            frmRH(ii).m_Index = ii            ' 耐荷力か使用性状かの識別
            Tab_C001.Controls.Add(frmRH(ii).Tab_P010)               ' 耐荷力結果
            Tab_C003.Controls.Add(frmRH(ii).Tab_P030)               ' 使用性状結果
            Call frmRH(ii).Set_Control(ii)
        Next ii

        Me.Size = Fsize                             '標準のフォームサイズ
        Me.Left = Screen.GetBounds(Me).Width / 2 - 400                      ' フォームを中央に配置する
        Me.Top = Screen.GetBounds(Me).Height / 2 - 300                      ' フォームを中央に配置する

        OK_Color = Color.LightCyan
        NG_Color = Color.MistyRose
        Rs_Color = Color.White
        Mj_Color = Color.Black

        '結果をトレースしているかのチェック用
        FGyo = 0                        ' 行
        FRet = 0                        ' 列

        '【鉄筋量】
        Cmb_gm000.DropDownStyle = ComboBoxStyle.DropDownList

        '-------------------------------------------------------------------------
        '   フォーム内制御用コントロール配列の設定
        '-------------------------------------------------------------------------
        '配筋要領図描画用の設定
        '----------------------------------------------------------------------------------
        Pic_FB000.Image = New Bitmap(Pic_FB000.ClientRectangle.Width, Pic_FB000.ClientRectangle.Height)
        ' Pic_bmFB draws into a bitmap that has the size of Pic_FB000's client area at
        ' construction time, not onto the screen directly.
        Pic_bmFB = Graphics.FromImage(Pic_FB000.Image)


        ' A 2 by 2 combo array, whose second index is the slot passed to Set_Cmb_TK, and two text
        ' boxes, all hidden at start.
        ReDim Cmb_EdF(1, 1)                 ' "縦筋・Hoop筋・腹部補強筋タイトルコンボボックス"
        ReDim Txt_EdF(1)                        ' "縦筋・Hoop筋・腹部補強筋テキスト"
        Cmb_EdF(0, 0) = Cmb_EdF00            ' "上段コントロール設定(配列[0,0])"
        Cmb_EdF(0, 1) = Cmb_EdF01            ' "上段コントロール設定(配列[0,1])"
        Cmb_EdF(1, 0) = Cmb_EdF10            ' "上段コントロール設定(配列[1,0])"
        Cmb_EdF(1, 1) = Cmb_EdF11            ' "上段コントロール設定(配列[1,1])"
        Txt_EdF(0) = Txt_EdF00               ' "上段コントロール設定(配列[1,0])"
        Txt_EdF(1) = Txt_EdF10               ' "上段コントロール設定(配列[1,1])"

        ' コントロールの書式、位置等の設定
        For ii = 0 To 1
            For jj = 0 To 1
                Call Set_Cmb_TK(Cmb_EdF(ii, jj), jj)                                   ' 縦鉄筋、Hoop筋、腹部補強筋、支間補強筋コンボボックス各段の内容設定   
                Cmb_EdF(ii, jj).DropDownStyle = ComboBoxStyle.DropDownList          ' コンボボックスを固定化
                Cmb_EdF(ii, jj).Font = moFnt                                        ' フォントの設定
                Cmb_EdF(ii, jj).Visible = False                                     ' コンボボックスを不可視化
            Next jj

            Txt_EdF(ii).Font = moFnt                                             ' テキストボックスの書式設定
            Txt_EdF(ii).Visible = False                                         ' テキストボックスを不可視化
        Next ii

        ' 【配筋情報(主鉄筋・補強筋)】
        'タブグリッド情報（主鉄筋）の設定初期化
        ReDim Tab_gm(3)                                     ' タブコントロール配列指定
        ReDim ToolBt(3)
        ReDim ToolBL(3)
        ' Tab_pg keeps the first four pages of Tab_C001 (row 0) and Tab_C003 (row 1); Set_Frm_Data
        ' clears those tab controls and re-adds only some pages, so the references must be taken
        ' here, before any clearing.
        ReDim Tab_pg(1, 3)                                    ' TabPage配列指定
        Tab_gm(0) = Tab_C000
        Tab_gm(1) = Tab_C001
        Tab_gm(2) = Tab_C002
        Tab_gm(3) = Tab_C003
        ToolBt(0) = Tool_Bt00
        ToolBt(1) = Tool_Bt01
        ToolBt(2) = Tool_Bt02
        ToolBt(3) = Tool_Bt03

        For ii = 0 To Tab_gm.Length - 1
            Tab_gm(ii).Enabled = True
            Tab_gm(ii).Visible = True
        Next ii
        For ii = 0 To 3
            Tab_pg(0, ii) = Tab_gm(1).TabPages(ii)
            Tab_pg(1, ii) = Tab_gm(3).TabPages(ii)
        Next

        ' 【曲げモーメント図】
        ReDim Cmb_FB_gm(1)                      '鉄筋量/モーメント図コンボボックス配列設定
        Cmb_FB_gm(0) = Cmb_FB000
        Cmb_FB_gm(1) = Cmb_FB100


        '鉄筋量（全体）用配列の設定
        ReDim GridofTK_FB(1)                'グリッドコントロール配列指定
        ReDim GridofGnk_FB(9)
        ReDim GridofKyy_FB(1)
        GridofTK_FB(0) = GridofTK_FB000     '配筋状態の照査(断面2次モーメントの算定)設定用グリッド
        GridofTK_FB(1) = GridofTK_FB100     '設計配筋データ設定用グリッド
        GridofGnk_FB(0) = GridofGnk_FB000   '曲げモーメント図設定用グリッド()
        GridofGnk_FB(1) = GridofGnk_FB001   '配筋要領図(主鉄筋用)基データ設定用グリッド
        GridofGnk_FB(2) = GridofGnk_FB002   '配筋要領図(あばら筋用)基データ設定用グリッド
        GridofGnk_FB(3) = GridofGnk_FB003
        GridofGnk_FB(4) = GridofGnk_FB004
        GridofGnk_FB(5) = GridofGnk_FB005
        GridofGnk_FB(6) = GridofGnk_FB006
        GridofGnk_FB(7) = GridofGnk_FB007
        GridofGnk_FB(8) = GridofGnk_FB008   '面積量図設定用グリッド
        GridofGnk_FB(9) = GridofGnk_FB009   '配筋要領図(主鉄筋用)基データ設定用グリッド

        GridofKyy_FB(0) = GridofKyy_FB000   '配筋要領図(主鉄筋用)基データ設定用グリッド
        GridofKyy_FB(1) = GridofKyy_FB001   '配筋要領図(せん断補強筋用)基データ設定用グリッド


        ' Set_Grid_Gk_FB and Set_Grid_Ky_FB below also receive the array index, so their layout
        ' can depend on position.
        For ii = 0 To GridofTK_FB.Length - 1
            '必要鉄筋量図用TabPageの書式、位置等の設定
            Call Set_Grid_TK_FB(GridofTK_FB(ii))
        Next ii

        For ii = 0 To GridofGnk_FB.Length - 1
            '曲げモーメント図用TabPageの書式、位置等の設定
            Call Set_Grid_Gk_FB(GridofGnk_FB(ii), ii)
        Next ii

        For ii = 0 To GridofKyy_FB.Length - 1
            '曲げモーメント図用TabPageの書式、位置等の設定
            Call Set_Grid_Ky_FB(GridofKyy_FB(ii), ii)
        Next ii

        Lbl_FB000.Visible = False
        Lbl_FB001.Visible = False
        Pnl_FB007.Visible = False

        ' 設定ページのタイトルをセット
        ReDim Gpb_Fb(3)

        ' Gpb_Fb(0) to Gpb_Fb(3) hold the four group boxes whose titles Set_Frm_Data sets
        ' according to Khn.S_Sekkei.
        ii = 0
        Gpb_Fb(ii) = Gpb_Fb000
        ii = ii + 1
        Gpb_Fb(ii) = Gpb_Fb001
        ii = ii + 1
        Gpb_Fb(ii) = Gpb_Fb002
        ii = ii + 1
        Gpb_Fb(ii) = Gpb_Fb003
        ii = ii + 1


        ' Each tab control ends hidden and disabled with its ToolBL flag false; which one is shown
        ' is decided later by Set_Tool_Bt_Click.
        For ii = 0 To Tab_gm.Length - 1
            Tab_gm(ii).Location = loc                    ' タブコントロールの配置設定
            ' タブの設定
            Tab_gm(ii).Enabled = False
            Tab_gm(ii).Visible = False
            ToolBt(ii).CheckOnClick = True
            ToolBL(ii) = False

            For jj = 0 To Tab_gm(ii).TabCount - 1
                ' A TabPage uses its BackColor only when UseVisualStyleBackColor is False.
                Tab_gm(ii).TabPages(jj).UseVisualStyleBackColor = False
                Tab_gm(ii).TabPages(jj).BackColor = Me.BackColor
            Next jj
        Next ii
        Pnl_gm000.Left = 1
        Pnl_gm000.Top = Tab_C000.Bottom
        ' 部品が画面の文字に合わせて拡大されている(Mono など)ときも、OK・キャンセルのある下のパネルまで見せる
        Me.ClientSize = New Size(Math.Max(ClientSize.Width, Tab_C000.Right + 3), Math.Max(ClientSize.Height, Pnl_gm000.Bottom))
        Pnl_gm001.Enabled = False

        Call Set_Cmb_HR_EDT()
    End Sub

    ''' <summary>
    ''' Item order matters: Set_Frm_Data sets SelectedIndex from Khn.sw_EDT_HR, so that value picks
    ''' one of these three entries by position 0 to 2.
    ''' </summary>
    Private Sub Set_Cmb_HR_EDT()
        Cmb_gm000.Items.Clear()
        Cmb_gm000.Items.Add("梁全体")
        Cmb_gm000.Items.Add("支点部・支間部")
        Cmb_gm000.Items.Add("支点部・支間部毎")

    End Sub
#End Region

#End Region

#Region "画面固有処理"
    ''' <summary>
    ''' Shows two of the four buttons, 2 and 3 when Khn.S_Sekkei is 0 and 0 and 1 otherwise, and
    ''' enables each only when its Khn.KPtn entry is nonzero. Example: S_Sekkei = 1 and KPtn = (0,
    ''' 5) show buttons 0 and 1, but only button 1 is enabled and checked.
    ''' </summary>
    Private Sub Chk_Btn_Data()
        Dim ii As Integer

        For ii = 0 To 3
            ToolBt(ii).Visible = False
            ToolBt(ii).Enabled = False
        Next

        Dim mintIndex As Integer
        If Khn.S_Sekkei = 0 Then
            mintIndex = 2
        Else
            mintIndex = 0
        End If
        For ii = 0 To 1
            ToolBt(ii + mintIndex).Visible = True
        Next
        For ii = 0 To 1
            If Khn.KPtn(ii) <> 0 Then
                ToolBt(ii + mintIndex).Enabled = True
            End If
        Next
        ' mintCK ends at the first button whose KPtn entry is nonzero, so KPtn(0) wins over
        ' KPtn(1).
        Dim mintCK As Integer = -1
        For ii = 0 To 1
            If Khn.KPtn(ii) <> 0 Then
                mintCK = ii + mintIndex
                Exit For
            End If
        Next
        ToolBt(mintCK).Checked = True

    End Sub
    ''' <summary>
    ''' Rebuilds result pages, combos and titles from the loaded data; tab control 3 serves S_Sekkei
    ''' = 0 and tab control 1 serves any other value, matching the buttons Chk_Btn_Data shows.
    ''' </summary>
    Private Sub Set_Frm_Data()

        Dim ii As Integer

        ' 主な限界状態のタイトルを設定する
        If Khn.S_Sekkei <> 0 Then
            Call Chk_Genk_sg_Ion_max()
        End If

        If Khn.S_Sekkei = 0 Then
            Tab_gm(3).TabPages.Clear()
        Else
            Tab_gm(1).TabPages.Clear()
        End If

        ' Only pages whose FILE_IO_HR.Hek(ii).CAL_FLG is set come back, in index order; with only
        ' flags 0 and 2 set, two pages remain, for indices 0 and 2.
        For ii = 0 To 3
            If FILE_IO_HR.Hek(ii).CAL_FLG Then
                If Khn.S_Sekkei = 0 Then
                    Tab_gm(3).TabPages.Add(Tab_pg(1, ii))
                Else
                    Tab_gm(1).TabPages.Add(Tab_pg(0, ii))
                End If
            End If
        Next ii
        ' 最大・最小鉄筋量取得用コンボボックス
        If Khn.KPtn(0) Then
            If Khn.S_Sekkei = 0 Then
                Call Set_Cmb_FB(Cmb_FB_gm(1))                          ' 単鉄筋・複鉄筋コンボボックスの設定
            Else
                Call Set_Cmb_FB(Cmb_FB_gm(0))                          ' 単鉄筋・複鉄筋コンボボックスの設定
            End If
        End If

        ' 終局限界状態のタイトル設定
        If Khn.S_Sekkei > 1 Then
            Gpb_Fb(0).Text = "安全性(断面破壊)の検討"
            Gpb_Fb(1).Text = "使用性の検討"
            Gpb_Fb(2).Text = "耐久性の検討"
            Gpb_Fb(3).Text = "安全性(疲労破壊)の検討"
        Else
            Gpb_Fb(0).Text = "終局限界状態の検討"
            Gpb_Fb(1).Text = "使用限界状態の検討"
            Gpb_Fb(2).Text = "性能の経時変化の検討"
            Gpb_Fb(3).Text = "疲労限界状態の検討"
        End If
        ' 終局限界状態関連データの設定
        For ii = 0 To 3
            frmRH(ii).Set_Frm_Data()
        Next ii

        Cmb_gm000.SelectedIndex = Khn.sw_EDT_HR          ' トレース時用
    End Sub

    ''' <summary>
    ''' Makes the tool buttons act like radio buttons, with ToolBL holding which one is active. A
    ''' newly checked, inactive button hides all tab controls, unchecks the others, shows its own
    ''' tab control and loads its data. Unchecking the active button is undone by checking it again,
    ''' so a click on it cannot leave no button active.
    ''' </summary>
    Private Sub Set_Tool_Bt_Click(ByVal Index As Integer)
        Dim ii As Integer


        ' True only when the button is checked and ToolBL(Index) is False, meaning a fresh
        ' activation.
        If ToolBt(Index).Checked And ToolBt(Index).Checked = Not ToolBL(Index) Then

            ToolBL(Index) = True

            ' 【主鉄筋】
            For ii = 0 To Tab_gm.Length - 1
                Tab_gm(ii).Enabled = False
                Tab_gm(ii).Visible = False
                ' ToolBL(ii) is cleared before ToolBt(ii) is unchecked, so if unchecking calls
                ' back into this method for ii, the ElseIf finds ToolBL false and does not check
                ' it again.
                If Index <> ii Then ToolBL(ii) = False
                If Index <> ii Then ToolBt(ii).Checked = False
            Next

            Tab_gm(Index).Enabled = True                ' 該当するタブコントロールを可視化
            Tab_gm(Index).Visible = True                ' 該当するタブコントロールを可視化
            Tab_gm(Index).Focus()
            Call SetTabData(Index)

            Tab_gm(Index).Enabled = True                ' 該当するタブコントロールを可視化
            Tab_gm(Index).Visible = True                ' 該当するタブコントロールを可視化
        ElseIf Not ToolBt(Index).Checked And ToolBL(Index) Then
            ToolBt(Index).Checked = True
        End If

    End Sub

#Region "局面別制御"

    ''' <summary>
    ''' Index / 2 sends 0 to GridofTK_FB(0) and 2 to GridofTK_FB(1); indexes 1 and 3 load nothing
    ''' here.
    ''' </summary>
    Private Sub SetTabData(ByVal Index As Integer)
        Select Case Index
            Case 0, 2                                                               ' 【必要鉄筋量】
                Call Set_Grid_TK_Data_FB(GridofTK_FB(CInt(Index / 2)))

            Case 1, 3

        End Select
    End Sub

#End Region

#End Region

#Region "必要鉄筋量図関連"

    ''' <summary>
    ''' 配筋状態の照査(断面2次モーメントの算定)用Gridの設定
    ''' </summary>
    ''' <param name="Grid">配筋状態の照査(断面2次モーメントの算定)用Grid</param>
    Private Sub Set_Grid_TK_FB(ByVal Grid As AEC_GRID)
        Dim row As Integer

        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter            ' 中央揃え
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter         ' 中央揃え

        Grid.ColumnHeadersHeight = 20
        Grid.RowHeadersWidth = 180       '縦の幅を設定
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersVisible = False
        Grid.BorderStyle = BorderStyle.None
        ' iGw and iGh start at 1 and add each column width and row height, so the grid is sized to
        ' its cells; six rows of 22 give a height of 1 + 6 × 22 = 133.
        Dim iGw As Single = 1
        Dim iGh As Single = 1
        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect           ' セルの選択
        Grid.Set_GridofRowCount_TxtAll(4)                      ' グリッディングの行数
        ' Three rows (count, main rebar amount, pitch) for each of the two values of row used by
        ' Set_Grid_TK_Data_FB.
        Grid.RowCount = 6               ' 行数の設定（単鉄筋・複鉄筋合わせて6行）

        '行の設定
        For row = 0 To Grid.RowCount - 1
            Grid.Rows(row).Height = 22
            iGh = iGh + Grid.Rows(row).Height
        Next row

        '列の設定
        For ii = 0 To Grid.Columns.Count - 1
            Grid.Columns(ii).Width = 70
            Grid.Columns(ii).DefaultCellStyle.Font = moFnt    ' フォントの設定を行う
            iGw = iGw + Grid.Columns(ii).Width
        Next ii

        Grid.Width = iGw
        Grid.Height = iGh

        ' Setting and then deselecting the current cell leaves no cell highlighted; any exception,
        ' such as when cell (0, 0) does not exist, is ignored.
        Try
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' 配筋情報の照査用のデータを設定する
    ''' </summary>
    ''' <param name="Grid">断面性状の検討用Grid</param>
    ''' <remarks></remarks>
    Private Sub Set_Grid_TK_Data_FB(ByVal Grid As AEC_GRID)
        ' Column is half × 2 + col (0 to 3), and each value of row owns three grid rows starting
        ' at row × 3. Example: half = 1, col = 0, row = 1 writes column 2, rows 3, 4 and 5, with
        ' data from Bn(iCmb_FB).
        Dim half As Integer
        Dim row As Integer
        Dim col As Integer
        Dim tFlg As Integer

        For half = 0 To 1
            For col = 0 To 1
                For row = 0 To 1
                    ' Both "#0" and "##0" print whole numbers, so a zero count or pitch still
                    ' prints 0.
                    Grid.Rows(row * 3 + 0).Cells(half * 2 + col).Value = Format(Bn(iCmb_FB).tkKK(half, col, row), "#0")                ' 個数
                    Grid.Rows(row * 3 + 1).Cells(half * 2 + col).Value = Format(Bn(iCmb_FB).tkK2(half, col, row), "#0")                 ' 主鉄筋量
                    ' A zero rebar amount is shown blank instead of 0.
                    If Bn(iCmb_FB).tkK2(half, col, row) = 0 Then
                        Grid.Rows(row * 3 + 1).Cells(half * 2 + col).Value = ""
                    End If
                    Grid.Rows(row * 3 + 2).Cells(half * 2 + col).Value = Format(Bn(iCmb_FB).Pich(half, col, row), "##0")                 ' 主鉄筋間隔

                    ' Chk_KY_FB_Data is used when S_Sekkei is 0 and Chk_GK_FB_Data otherwise; a
                    ' result of 0 colours all three cells of the position with OK_Color, and any
                    ' other value with NG_Color.
                    If Khn.S_Sekkei = 0 Then
                        tFlg = Chk_KY_FB_Data(iCmb_FB, half, col, row)
                    Else
                        tFlg = Chk_GK_FB_Data(iCmb_FB, half, col, row)
                    End If
                    For ii = 0 To 2
                        Grid.Rows(row * 3 + ii).Cells(half * 2 + col).Style.ForeColor = Mj_Color
                        If tFlg = 0 Then                        ' チェックOK
                            Grid.Rows(row * 3 + ii).Cells(half * 2 + col).Style.BackColor = OK_Color
                        Else
                            Grid.Rows(row * 3 + ii).Cells(half * 2 + col).Style.BackColor = NG_Color
                        End If
                    Next ii
                Next row
            Next col
        Next half
        ' Every cell ends read-only, so the grid only displays results.
        For row = 0 To Grid.Rows.Count - 1
            For col = 0 To Grid.Columns.Count - 1
                Grid.Rows(row).Cells(col).ReadOnly = True
            Next
        Next

    End Sub

#End Region


End Class
