' Binds one tab of beam settings to the shared Blgdata model, with four beams at indexes 0 to 3
' that each own a child frmM_JbkHriB form and tab page. Set_Control_Hri must run first, because it
' builds the control arrays and child forms that every other method indexes. Set_Knt_Pos then
' derives the distinct pile rows, fills the four combo boxes and resizes the per-beam tables in
' Blgdata. SetTabData_Hri copies the model into the controls, and GetTabData_Hri copies them back.
' ChkTabData_Hri reports any difference from Chk_Blg, and the event handlers recover a beam index
' from the digits of the sender's control name.
Option Explicit On

Public Class frmM_JbkHri

    ''' <summary>
    ''' Drawing surface over the bitmap that Set_Control_Hri attaches to Pic_gm.Image; both are
    ''' passed to DrawBlock_Knt_Pos whenever a beam is switched on or off or repositioned.
    ''' </summary>
    Private Pic_bm As System.Drawing.Graphics

    Private Pic_gm As System.Windows.Forms.PictureBox

    '梁用ボタン、ラベル、テキストボックス、コンボボックス、ボタン配列の定義
    Public FrmHrB() As frmM_JbkHriB
    Private Txt_gm030() As System.Windows.Forms.TextBox
    Public Chk_gm030() As System.Windows.Forms.CheckBox
    Private Chk_gm031() As System.Windows.Forms.CheckBox
    Private Chk_gm032() As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Eight boxes: entries 0 to 3 map to JBK.sw_JBK_PIN(0..3) and entries 4 to 7 to
    ''' JBK.sw_PIN_JKN(0..3).
    ''' </summary>
    Private Chk_gmJKP() As System.Windows.Forms.CheckBox
    Public Cmb_gm030() As System.Windows.Forms.ComboBox
    Private Lbl_gm030() As System.Windows.Forms.Label
    Private Tab_Pg030() As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Three radio buttons chosen by Blgdata.JBK.sw_JBKD in SetTabData_Hri, so that value must lie
    ''' in 0 to 2.
    ''' </summary>
    Private Opt_gm03() As System.Windows.Forms.RadioButton

    Private TGyo As Integer '' 25.03.29
    Private TRet As Integer '' 25.03.29

    ''' <summary>
    ''' Must be assigned before Set_Control_Hri, which copies the current reference into each child
    ''' form; text boxes and the tab page write status messages through it.
    ''' </summary>
    Public ToolStripStatusLabel1 As ToolStripStatusLabel

    Private Sub frmM_JbkHri_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Public Sub Set_Control_Hri()

        ''ブロック配置Picture        
        Pic_gm = Pic_gm0300
        ' The bitmap takes the picture box's client size at the moment of this call; a later
        ' resize does not enlarge it, and a zero width or height makes the Bitmap constructor
        ' throw.
        Pic_gm.Image = New Bitmap(Pic_gm.ClientRectangle.Width, Pic_gm.ClientRectangle.Height)
        Pic_bm = Graphics.FromImage(Pic_gm.Image)

        ''梁コントロール配列の定義(地覆開始)
        ''   配置ブロック名テキストボックス
        ReDim Txt_gm030(3)
        Txt_gm030(0) = Txt_gm0300 : Txt_gm030(1) = Txt_gm0301
        Txt_gm030(2) = Txt_gm0302 : Txt_gm030(3) = Txt_gm0303

        ''   計算対象梁 チェックボックス
        ReDim Chk_gm030(3)
        Chk_gm030(0) = Chk_gm0300 : Chk_gm030(1) = Chk_gm0301
        Chk_gm030(2) = Chk_gm0302 : Chk_gm030(3) = Chk_gm0303

        ReDim Chk_gm031(3)
        Chk_gm031(0) = Chk_gm0350 : Chk_gm031(1) = Chk_gm0351 : Chk_gm031(2) = Chk_gm0352 : Chk_gm031(3) = Chk_gm0353
        ReDim Chk_gm032(3)
        Chk_gm032(0) = Chk_gm0360 : Chk_gm032(1) = Chk_gm0361 : Chk_gm032(2) = Chk_gm0362 : Chk_gm032(3) = Chk_gm0363
        ''   梁名称 コンボボックス 
        ReDim Cmb_gm030(3)
        Cmb_gm030(0) = Cmb_gm0300 : Cmb_gm030(1) = Cmb_gm0301
        Cmb_gm030(2) = Cmb_gm0302 : Cmb_gm030(3) = Cmb_gm0303

        Dim xi As Integer
        For xi = 0 To Txt_gm030.Length - 1
            Txt_gm030(xi).Font = moFnt
        Next xi

        ReDim Lbl_gm030(3)
        Lbl_gm030(0) = Lbl_gm0300 : Lbl_gm030(1) = Lbl_gm0301
        Lbl_gm030(2) = Lbl_gm0302 : Lbl_gm030(3) = Lbl_gm0303

        ReDim FrmHrB(3)
        ReDim Tab_Pg030(3)
        ' For each beam, the child form gets its index, tab caption and status label before its
        ' own Set_Control_Hri runs, so that call can already rely on them. Its Tab_P041 page is
        ' added to Tab_C004, which moves the page out of the child form into this form's tab
        ' control.
        For xi = 0 To 3
            FrmHrB(xi) = New frmM_JbkHriB
            FrmHrB(xi).Tab_P041.BackColor = Base_BackColor
            FrmHrB(xi).P_Index = xi

            Select Case xi
                Case 0
                    FrmHrB(xi).Tab_P041.Text = "法線平行方向１"
                Case 1
                    FrmHrB(xi).Tab_P041.Text = "法線平行方向２"
                Case 2
                    FrmHrB(xi).Tab_P041.Text = "法線直角方向１"
                Case 3
                    FrmHrB(xi).Tab_P041.Text = "法線直角方向２"
            End Select

            FrmHrB(xi).ToolStripStatusLabel1 = ToolStripStatusLabel1

            Tab_Pg030(xi) = FrmHrB(xi).Tab_P041
            Tab_C004.Controls.Add(Tab_Pg030(xi))
            FrmHrB(xi).Set_Control_Hri()
        Next
        ReDim Opt_gm03(2)
        Opt_gm03(0) = Opt_gm0300 : Opt_gm03(1) = Opt_gm0301 : Opt_gm03(2) = Opt_gm0302

        ' DropDownList forbids typed text, so Text is always an item's caption or empty, and that
        ' caption is what GetTabData_Hri stores in HoH_Moji and HoT_Moji.
        For xi = 0 To 3
            Cmb_gm030(xi).DropDownStyle = ComboBoxStyle.DropDownList
        Next

        ReDim Chk_gmJKP(7)
        Chk_gmJKP(0) = Chk_gm0304 : Chk_gmJKP(1) = Chk_gm0305 : Chk_gmJKP(2) = Chk_gm0306 : Chk_gmJKP(3) = Chk_gm0307
        Chk_gmJKP(4) = Chk_gm0370 : Chk_gmJKP(5) = Chk_gm0371 : Chk_gmJKP(6) = Chk_gm0372 : Chk_gmJKP(7) = Chk_gm0373

        ''連続梁の荷重分担率（地震時） ---- 21/04/20 
        Gpb_gm0302.Enabled = False : Gpb_gm0302.Visible = False

    End Sub

    ''' <summary>
    ''' Pushes one beam's caption into three places at index i: the child form and the label arrays
    ''' of frmM_OthGyk and frmM_KMSkju, so those arrays must already have an element i.
    ''' </summary>
    Private Sub Set_Hr_Knt_Name(ByVal Name As String, ByVal i As Integer)

        FrmHrB(i).Lbl_gm0310.Text = Name
        frmM_OthGyk.Lbl_gmHr1(i).Text = Name        'その他の決定諸元＜脚柱配筋＞
        frmM_KMSkju.Lbl_gmHr2(i).Text = Name        '配筋状況図画面

    End Sub

    ''' <summary>
    ''' 梁の検討位置（杭の列）を設定する。HoTP は法線平行方向の梁を置ける杭の列（Y_Pos、コンボ 0,1）、
    ''' HoHP は法線直角方向の梁を置ける杭の列（T_Pos、コンボ 2,3）。同じ位置の杭の列はひとつにまとめ、
    ''' Num にその最初の杭番号、Jufuku に重複の有無を入れる（要素 1 から、コンボの Index + 1）。
    ''' </summary>
    Public Sub Set_Knt_Pos()
        ' Worked example for xi = 0 with Kui_P(1) = 4 and Y_Pos(1..4) = 0, 5, 5, 10. The result is
        ' KPs(1..3) with Num 1, 2, 4 and Jufuku 0, 1, 0. Pos is read from index 1, and only
        ' neighbouring equal values are merged. Element 0 of KPs is never filled, and with no
        ' piles n stays 0 so only that element remains.
        Dim xi, k, n, sel As Integer
        Dim Pos() As Double
        Dim KPs() As KentoPos

        For xi = 0 To 1
            If xi = 0 Then Pos = Y_Pos Else Pos = T_Pos
            ReDim KPs(Kui_P(1 - xi))
            n = 0
            For k = 1 To Kui_P(1 - xi)
                If k > 1 AndAlso Pos(k) = Pos(k - 1) Then
                    KPs(n).Jufuku = 1       '前の列と同じ位置
                Else
                    n = n + 1
                    KPs(n).Num = k
                    KPs(n).Jufuku = 0
                End If
            Next
            ReDim Preserve KPs(n)
            If xi = 0 Then HoTP = KPs Else HoHP = KPs

            ' コンボ 0,1: 法線平行方向の梁（法線直角方向 n 列目の杭の上）
            ' コンボ 2,3: 法線直角方向の梁（法線平行方向 n 列目の杭の上）
            For i As Integer = xi * 2 To xi * 2 + 1
                ' The old selection is saved before Clear empties the list, so it can be restored
                ' afterwards if it is still valid.
                sel = Cmb_gm030(i).SelectedIndex
                Cmb_gm030(i).Items.Clear()
                For k = 1 To n
                    If xi = 0 Then
                        Cmb_gm030(i).Items.Add("法線直角方向" & StrTool.ValToStr(KPs(k).Num, "#0", 2) & "列目")
                    Else
                        Cmb_gm030(i).Items.Add("法線平行方向" & StrTool.ValToStr(KPs(k).Num, "#0", 2) & "列目")
                    End If
                Next
                ' Keeps the previous choice when it still fits, otherwise falls back to the first
                ' row; e.g. old index 3 with n = 3 gives 0. With n = 0 the combo is left empty and
                ' unselected.
                If n > 0 Then Cmb_gm030(i).SelectedIndex = If(sel >= 0 And sel < n, sel, 0)
            Next
        Next

        ' 梁の支点数 Num（0,1: 法線平行方向の梁 = HoHP の列数、2,3: 法線直角方向の梁 = HoTP の列数）が
        ' 変わったら、ファイルの読込み（OpenFileAs）と同じく梁・床版・揚圧力（スパンごと）の表を合わせる。
        ' ReDim Preserve により、残る支点・スパンの入力値はそのまま。
        If Blgdata.Num(0) <> UBound(HoHP) Or Blgdata.Num(2) <> UBound(HoTP) Then
            For k = 0 To 3
                If k < 2 Then Blgdata.Num(k) = UBound(HoHP) Else Blgdata.Num(k) = UBound(HoTP)
                If Blgdata.Num(k) > 0 Then Blgdata.JBK.RC(k).Init_Hr(Blgdata.Num(k), Blgdata.Num(k) * 3 - 1)
            Next
            Blgdata.GPw.yHH = Math.Max(Blgdata.Num(0) - 1, 0)
            Blgdata.GPw.yHT = Math.Max(Blgdata.Num(2) - 1, 0)
            If Blgdata.Num(0) > 0 And Blgdata.Num(2) > 0 Then Set_Shoban_Data_Blg()
        End If
        ' 梁の断面の並び（HRNm）は OpenFileAs だけが作るので、ほかの読込み（取込み）の後もここで作る
        For k = 0 To 3
            ' Runs on every call, not only when the support count changed, using each beam's
            ' current sw_Stn_St.
            If Blgdata.Num(k) > 0 Then Call HRNm(k).Set_p_Num(Blgdata.Num(k), Blgdata.JBK.RC(k).sw_Stn_St)
        Next

        ' 杭本数の設定（frmKuiNum）の表は杭の本数分（OpenFileAs_KuiPos と同じ）
        Blgdata.Cal.KNHH(0) = Kui_P(0) : Blgdata.Cal.KNHH(1) = Kui_P(0)
        Blgdata.Cal.KNHT(0) = Kui_P(1) : Blgdata.Cal.KNHT(1) = Kui_P(1)
        ' ReDim Preserve may only change the last dimension, so the first dimension stays 0 to 1
        ' and only the pile count is resized.
        ReDim Preserve Blgdata.Cal.KSHH(1, Kui_P(0))
        ReDim Preserve Blgdata.Cal.KSHT(1, Kui_P(1))

        '杭の検討位置あり
        If Kui_P(0) > 0 And Kui_P(1) > 0 Then sw_KntPos = 1 Else sw_KntPos = 0
    End Sub

    ''' <summary>
    ''' Reverse of SetTabData_Hri: per-direction settings first, then shared switches, then each
    ''' beam's flags, and last each child form's own data.
    ''' </summary>
    Public Sub GetTabData_Hri()

        Dim xi As Integer
        For xi = 0 To 1
            ' Combos 0 and 1 feed the HoH pair and combos 2 and 3 the HoT pair. No selection (-1)
            ' is stored as 0, and Val turns non-numeric text into 0.
            Blgdata.Kihon.HoH_Moji(xi) = Cmb_gm030(xi + 0).Text
            Blgdata.Kihon.HoH(xi) = Cmb_gm030(xi + 0).SelectedIndex
            If Blgdata.Kihon.HoH(xi) < 0 Then Blgdata.Kihon.HoH(xi) = 0

            Blgdata.Kihon.Jishin_HH(xi) = Val(Txt_gm030(xi + 0).Text)

            Blgdata.Kihon.HoT_Moji(xi) = Cmb_gm030(xi + 2).Text
            Blgdata.Kihon.HoT(xi) = Cmb_gm030(xi + 2).SelectedIndex
            If Blgdata.Kihon.HoT(xi) < 0 Then Blgdata.Kihon.HoT(xi) = 0

            Blgdata.Kihon.Jishin_HT(xi) = Val(Txt_gm030(xi + 2).Text)
        Next

        ' Encodes the radio pair as 0 or 1; SetTabData_Hri decodes the same value back onto
        ' Opt_gm0303 or Opt_gm0304.
        If Opt_gm0303.Checked = True Then
            Blgdata.JBK.sw_ShoSB = 0
        Else
            Blgdata.JBK.sw_ShoSB = 1
        End If

        For xi = 0 To 3
            If Chk_gmJKP(xi + 0).Checked = False Then
                Blgdata.JBK.sw_JBK_PIN(xi) = 0
            Else
                Blgdata.JBK.sw_JBK_PIN(xi) = 1
            End If
            If Chk_gmJKP(xi + 4).Checked = False Then
                Blgdata.JBK.sw_PIN_JKN(xi) = 0
            Else
                Blgdata.JBK.sw_PIN_JKN(xi) = 1
            End If
        Next

        If Opt_gm0307.Checked = True Then
            Blgdata.JBK.sw_BTN_Jsn = 0
        Else
            Blgdata.JBK.sw_BTN_Jsn = 1
        End If

        If Chk_gm0308.Checked = False Then
            Blgdata.JBK.sw_ShrTb_TbHH = 0
        Else
            Blgdata.JBK.sw_ShrTb_TbHH = 1

        End If

        If Chk_gm0309.Checked = False Then
            Blgdata.JBK.sw_ShrTb_JsnW = 0
        Else
            Blgdata.JBK.sw_ShrTb_JsnW = 1
        End If


        For xi = 0 To 3
            If Chk_gm030(xi).Checked = False Then
                Blgdata.Kihon.sw_Hr_Cal(xi) = 0
            Else
                Blgdata.Kihon.sw_Hr_Cal(xi) = 1

            End If

            If Chk_gm031(xi).Checked = True Then
                Blgdata.JBK.RC(xi).sw_HKs_sg = 1

            Else
                Blgdata.JBK.RC(xi).sw_HKs_sg = 0

            End If

            If Chk_gm032(xi).Checked = True Then
                Blgdata.JBK.RC(xi).sw_HKs_hg = 1

            Else
                Blgdata.JBK.RC(xi).sw_HKs_hg = 0

            End If

            ' Called inside the loop after this beam's flags are stored, so each child form writes
            ' into the same Blgdata after its parent settings.
            FrmHrB(xi).GetTabData_Hri()
        Next
    End Sub

    ''' <summary>
    ''' Expects Set_Knt_Pos to have filled the combos already. A stored index beyond the current
    ''' item count is reset to 0 in Blgdata itself, not only on screen; e.g. HoH = 4 with 3 items
    ''' becomes 0.
    ''' </summary>
    Public Sub SetTabData_Hri()

        Dim xi As Integer
        For xi = 0 To 1
            If Blgdata.Kihon.HoH(xi) >= Cmb_gm030(xi + 0).Items.Count Then Blgdata.Kihon.HoH(xi) = 0
            Cmb_gm030(xi + 0).SelectedIndex = Blgdata.Kihon.HoH(xi)
            ' "#0.000" shows three decimals with at least one integer digit, e.g. 1.5 becomes
            ' "1.500".
            Txt_gm030(xi + 0).Text = Format(Blgdata.Kihon.Jishin_HH(xi), "#0.000")

            If Blgdata.Kihon.HoT(xi) >= Cmb_gm030(xi + 2).Items.Count Then Blgdata.Kihon.HoT(xi) = 0
            Cmb_gm030(xi + 2).SelectedIndex = Blgdata.Kihon.HoT(xi)
            Txt_gm030(xi + 2).Text = Format(Blgdata.Kihon.Jishin_HT(xi), "#0.000")
        Next

        ' Gpb_gm0307 is stacked on Gpb_gm0308's position and hidden, so the two never show at
        ' once.
        Gpb_gm0307.Location = Gpb_gm0308.Location : Gpb_gm0307.Visible = False

        If Blgdata.Kihon.S_Sekkei = 3 Then
            Gpb_gm0304.Text = "使用性" : Gpb_gm0305.Text = "安全性(疲労破壊)"
        Else
            Gpb_gm0304.Text = "使用限界状態" : Gpb_gm0305.Text = "疲労限界状態"
        End If


        If sw_RCJ_HR = 0 Then
            Gpb_gm0309.Visible = False
        Else
            Gpb_gm0309.Visible = True
        End If

        '          中間横桁間に連続塗版が設定されている場合：掲載する
        If sw_RCJuPn = 0 Then
            Pnl_gm0300.Visible = False
        Else
            Pnl_gm0300.Visible = True
        End If

        'ーーーーー:Chk_gm0308【小梁に渡版荷重を作用】チェックボックスについて
        'ーー現在の桁基準から見て主鋼桁より山側へ渡版がある場合のChk_gm0308.Enabled = Trueとする。
        Dim swPnl1 As Integer = 0
        ' Enables Chk_gm0308 only if some HoHP entry at index Kui_P(0) or higher has Num equal to
        ' Kui_P(0) + 1; otherwise swPnl1 stays 0.
        For xi = 0 To HoHP.Length - 1
            If xi >= Kui_P(0) AndAlso HoHP(xi).Num = Kui_P(0) + 1 Then swPnl1 = 1

        Next xi

        ' The Integer values convert to Boolean, 0 giving False and any other value True.
        Chk_gm0308.Enabled = swPnl1 : Chk_gm0308.Checked = Blgdata.JBK.sw_ShrTb_TbHH
        Chk_gm0309.Checked = Blgdata.JBK.sw_ShrTb_JsnW

        If sw_JSN_HR = 0 Then
            Gpb_gm0308.Visible = False
        Else
            Gpb_gm0308.Visible = True
        End If

        If Blgdata.Kihon.S_Sekkei = 0 Then
            Gpb_gm0303.Enabled = False
        Else
            Gpb_gm0303.Enabled = True
        End If


        ' Opt_gm03 takes the whole sw_JBKD value as an index, while sw_ShoSB picks between two
        ' separate buttons.
        Opt_gm03(Blgdata.JBK.sw_JBKD).Checked = True : If Blgdata.JBK.sw_ShoSB = 0 Then Opt_gm0303.Checked = True Else Opt_gm0304.Checked = True

        For xi = 0 To 3
            If Blgdata.JBK.sw_JBK_PIN(xi) = 0 Then
                Chk_gmJKP(xi + 0).Checked = False
            Else
                Chk_gmJKP(xi + 0).Checked = True
            End If

            If Blgdata.JBK.sw_PIN_JKN(xi) = 0 Then
                Chk_gmJKP(xi + 4).Checked = False
            Else
                Chk_gmJKP(xi + 4).Checked = True
            End If
        Next

        If Blgdata.JBK.sw_BTN_Jsn = 0 Then
            Opt_gm0307.Checked = True
        Else
            Opt_gm0308.Checked = True
        End If

        ' Beam captions come from the combos as they stand now, so Set_Knt_Pos and the index
        ' restore above must come first.
        For xi = 0 To 3
            Set_Hr_Knt_Name(Cmb_gm030(xi).Text, xi)

            If Blgdata.Kihon.sw_Hr_Cal(xi) = 0 Then
                Chk_gm030(xi).Checked = False
            Else
                Chk_gm030(xi).Checked = True
            End If
            ' Called explicitly because CheckedChanged fires only when the value actually changes;
            ' without this call an unchanged box would leave the dependent controls in a stale
            ' enabled state.
            Call Set_Chk_gm03_Enabled(xi)

            If Blgdata.JBK.RC(xi).sw_HKs_sg = 0 Then
                Chk_gm031(xi).Checked = False
            Else
                Chk_gm031(xi).Checked = True
            End If

            If Blgdata.JBK.RC(xi).sw_HKs_hg = 0 Then
                Chk_gm032(xi).Checked = False
            Else
                Chk_gm032(xi).Checked = True
            End If

            FrmHrB(xi).SetTabData_Hri()
        Next
    End Sub

    ''' <summary>
    ''' Returns 0 when every compared field of Blgdata matches Chk_Blg, otherwise -1. It does not
    ''' stop at the first difference and always walks all four beams.
    ''' </summary>
    Public Function ChkTabData_Hri() As Integer

        Dim xi, xj, TGyo, Danj As Integer
        ChkTabData_Hri = 0
        For xi = 0 To 1
            If Blgdata.Kihon.HoH(xi) <> Chk_Blg.Kihon.HoH(xi) Then ChkTabData_Hri = -1
            If Blgdata.Kihon.Jishin_HH(xi) <> Chk_Blg.Kihon.Jishin_HH(xi) Then ChkTabData_Hri = -1

            If Blgdata.Kihon.HoT(xi) <> Chk_Blg.Kihon.HoT(xi) Then ChkTabData_Hri = -1
            If Blgdata.Kihon.Jishin_HT(xi) <> Chk_Blg.Kihon.Jishin_HT(xi) Then ChkTabData_Hri = -1

        Next


        If Blgdata.JBK.sw_JBKD <> Chk_Blg.JBK.sw_JBKD Then ChkTabData_Hri = -1


        If Blgdata.JBK.sw_ShoSB <> Chk_Blg.JBK.sw_ShoSB Then ChkTabData_Hri = -1


        For xi = 0 To 3
            If Blgdata.JBK.sw_JBK_PIN(xi) <> Chk_Blg.JBK.sw_JBK_PIN(xi) Then ChkTabData_Hri = -1
            If Blgdata.JBK.sw_PIN_JKN(xi) <> Chk_Blg.JBK.sw_PIN_JKN(xi) Then ChkTabData_Hri = -1

        Next

        If Blgdata.JBK.sw_BTN_Jsn <> Chk_Blg.JBK.sw_BTN_Jsn Then ChkTabData_Hri = -1

        ''連続梁の荷重分担率（地震時） ---- 21/04/20 
        If Blgdata.JBK.sw_ShrTb_TbHH <> Chk_Blg.JBK.sw_ShrTb_TbHH Then ChkTabData_Hri = -1

        If Blgdata.JBK.sw_ShrTb_JsnW <> Chk_Blg.JBK.sw_ShrTb_JsnW Then ChkTabData_Hri = -1

        For TGyo = 0 To 3
            If Blgdata.Kihon.sw_Hr_Cal(TGyo) <> Chk_Blg.Kihon.sw_Hr_Cal(TGyo) Then ChkTabData_Hri = -1

            If Blgdata.JBK.RC(TGyo).sw_HKs_sg <> Chk_Blg.JBK.RC(TGyo).sw_HKs_sg Then ChkTabData_Hri = -1
            If Blgdata.JBK.RC(TGyo).sw_HKs_hg <> Chk_Blg.JBK.RC(TGyo).sw_HKs_hg Then ChkTabData_Hri = -1
            If Blgdata.JBK.RC(TGyo).sw_Stn_St <> Chk_Blg.JBK.RC(TGyo).sw_Stn_St Then ChkTabData_Hri = -1
            If Blgdata.JBK.RC(TGyo).sw_Stn_ds <> Chk_Blg.JBK.RC(TGyo).sw_Stn_ds Then ChkTabData_Hri = -1
            If Blgdata.JBK.RC(TGyo).ShBAtsu <> Chk_Blg.JBK.RC(TGyo).ShBAtsu Then ChkTabData_Hri = -1
            If Blgdata.JBK.RC(TGyo).ykk_Tgn <> Chk_Blg.JBK.RC(TGyo).ykk_Tgn Then ChkTabData_Hri = -1
            If Blgdata.JBK.RC(TGyo).sw_TKK <> Chk_Blg.JBK.RC(TGyo).sw_TKK Then ChkTabData_Hri = -1

            If Blgdata.JBK.RC(TGyo).sw_J_Cal <> Chk_Blg.JBK.RC(TGyo).sw_J_Cal Then ChkTabData_Hri = -1

            For xi = 0 To 1
                If Blgdata.JBK.RC(TGyo).TBKj(xi) <> Chk_Blg.JBK.RC(TGyo).TBKj(xi) Then ChkTabData_Hri = -1
                If Blgdata.JBK.RC(TGyo).SWKj(xi) <> Chk_Blg.JBK.RC(TGyo).SWKj(xi) Then ChkTabData_Hri = -1
            Next

            ' Array counts are compared before elements, so the element loops only run when both
            ' sides have the same length and no index can pass the shorter array.
            If Blgdata.JBK.RC(TGyo).np <> Chk_Blg.JBK.RC(TGyo).np Then
                ChkTabData_Hri = -1
            Else
                For xi = 0 To Blgdata.JBK.RC(TGyo).np - 1
                    If Blgdata.JBK.RC(TGyo).L(xi) <> Chk_Blg.JBK.RC(TGyo).L(xi) Then ChkTabData_Hri = -1
                    If Blgdata.JBK.RC(TGyo).B(xi) <> Chk_Blg.JBK.RC(TGyo).B(xi) Then ChkTabData_Hri = -1
                    If Blgdata.JBK.RC(TGyo).H(xi) <> Chk_Blg.JBK.RC(TGyo).H(xi) Then ChkTabData_Hri = -1
                Next
            End If

            If Blgdata.JBK.RC(TGyo).ns <> Chk_Blg.JBK.RC(TGyo).ns Then
                ChkTabData_Hri = -1
            Else
                For xi = 0 To Blgdata.JBK.RC(TGyo).ns - 1
                    If Blgdata.JBK.RC(TGyo).Pos(xi) <> Chk_Blg.JBK.RC(TGyo).Pos(xi) Then ChkTabData_Hri = -1
                    If Blgdata.JBK.RC(TGyo).Sgj(xi) <> Chk_Blg.JBK.RC(TGyo).Sgj(xi) Then ChkTabData_Hri = -1
                Next
            End If

            ' Per-support arrays are compared only when the support counts match. For Num = 3 that
            ' is KTKj 0 to 2, SBswL and SBswR 0 to 3, and Hr 0 to 7.
            If Blgdata.Num(TGyo) = Chk_Blg.Num(TGyo) Then
                For xi = 0 To Blgdata.Num(TGyo) - 1
                    If Blgdata.JBK.RC(TGyo).KTKj(xi) <> Chk_Blg.JBK.RC(TGyo).KTKj(xi) Then ChkTabData_Hri = -1
                Next

                For xi = 0 To Blgdata.Num(TGyo)
                    If Blgdata.JBK.RC(TGyo).SBswL(xi) <> Chk_Blg.JBK.RC(TGyo).SBswL(xi) Then ChkTabData_Hri = -1
                    If Blgdata.JBK.RC(TGyo).SBswR(xi) <> Chk_Blg.JBK.RC(TGyo).SBswR(xi) Then ChkTabData_Hri = -1
                Next
                For xj = 0 To Blgdata.Num(TGyo) * 3 - 2
                    For xi = 0 To 1

                        ' Each side's count of layers is compared first; TKDN entries are then
                        ' checked up to that count.
                        If Blgdata.JBK.RC(TGyo).Hr(xj).TKDan(xi) <> Chk_Blg.JBK.RC(TGyo).Hr(xj).TKDan(xi) Then
                            ChkTabData_Hri = -1
                        Else
                            For Danj = 0 To Blgdata.JBK.RC(TGyo).Hr(xj).TKDan(xi) - 1
                                If Blgdata.JBK.RC(TGyo).Hr(xj).TKDN(xi, Danj) <> Chk_Blg.JBK.RC(TGyo).Hr(xj).TKDN(xi, Danj) Then ChkTabData_Hri = -1
                                ' TKKN is compared only when both sides have the same non-zero
                                ' sw_TKK; with sw_TKK = 0 those values are ignored.
                                If Blgdata.JBK.RC(TGyo).sw_TKK = Chk_Blg.JBK.RC(TGyo).sw_TKK And Blgdata.JBK.RC(TGyo).sw_TKK <> 0 Then
                                    If Blgdata.JBK.RC(TGyo).Hr(xj).TKKN(xi, Danj) <> Chk_Blg.JBK.RC(TGyo).Hr(xj).TKKN(xi, Danj) Then ChkTabData_Hri = -1
                                End If

                            Next Danj
                        End If

                        If Blgdata.JBK.RC(TGyo).Hr(xj).ykBh(xi) <> Chk_Blg.JBK.RC(TGyo).Hr(xj).ykBh(xi) Then ChkTabData_Hri = -1
                        If Blgdata.JBK.RC(TGyo).Hr(xj).jkTK(xi) <> Chk_Blg.JBK.RC(TGyo).Hr(xj).jkTK(xi) Then ChkTabData_Hri = -1
                        If Blgdata.JBK.RC(TGyo).Hr(xj).jkBh(xi) <> Chk_Blg.JBK.RC(TGyo).Hr(xj).jkBh(xi) Then ChkTabData_Hri = -1

                        If Blgdata.JBK.RC(TGyo).Hr(xj).HKsm(xi) <> Chk_Blg.JBK.RC(TGyo).Hr(xj).HKsm(xi) Then ChkTabData_Hri = -1
                        If Blgdata.JBK.RC(TGyo).Hr(xj).HKss(xi) <> Chk_Blg.JBK.RC(TGyo).Hr(xj).HKss(xi) Then ChkTabData_Hri = -1
                        If Blgdata.JBK.RC(TGyo).Hr(xj).Stn_Pos <> Chk_Blg.JBK.RC(TGyo).Hr(xj).Stn_Pos Then ChkTabData_Hri = -1
                        If Blgdata.JBK.RC(TGyo).Hr(xj).TGKs_bz <> Chk_Blg.JBK.RC(TGyo).Hr(xj).TGKs_bz Then ChkTabData_Hri = -1

                    Next
                    If Blgdata.JBK.RC(TGyo).Hr(xj).HTK.TKei <> Chk_Blg.JBK.RC(TGyo).Hr(xj).HTK.TKei Then ChkTabData_Hri = -1
                    If Blgdata.JBK.RC(TGyo).Hr(xj).HTK.Angl <> Chk_Blg.JBK.RC(TGyo).Hr(xj).HTK.Angl Then ChkTabData_Hri = -1
                    If Blgdata.JBK.RC(TGyo).Hr(xj).HTK.Pich <> Chk_Blg.JBK.RC(TGyo).Hr(xj).HTK.Pich Then ChkTabData_Hri = -1
                    If Blgdata.JBK.RC(TGyo).Hr(xj).HTK.Cple <> Chk_Blg.JBK.RC(TGyo).Hr(xj).HTK.Cple Then ChkTabData_Hri = -1

                Next
            End If
        Next
    End Function

    ''' <summary>
    ''' Index from the name: "Chk_gm0302" gives Mid from character 7 = "0302", Val 302, minus 300 =
    ''' 2.
    ''' </summary>
    Private Sub Chk_gm0300_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_gm0300.CheckedChanged, Chk_gm0301.CheckedChanged, Chk_gm0302.CheckedChanged, Chk_gm0303.CheckedChanged
        Dim i1 As Integer
        i1 = Val(Mid(CType(sender, System.Windows.Forms.CheckBox).Name, 7)) - 300
        Call Set_Chk_gm03_Enabled(i1)
    End Sub

    ''' <summary>
    ''' Every control of beam Index follows its check box, including the child tab page but only the
    ''' first-row JKP box (sw_JBK_PIN). The block picture is then redrawn with all four combos and
    ''' check boxes.
    ''' </summary>
    Private Sub Set_Chk_gm03_Enabled(ByVal Index As Integer)
        Cmb_gm030(Index).Enabled = Chk_gm030(Index).Checked
        Chk_gm031(Index).Enabled = Chk_gm030(Index).Checked
        Chk_gm032(Index).Enabled = Chk_gm030(Index).Checked
        Lbl_gm030(Index).Enabled = Chk_gm030(Index).Checked
        Txt_gm030(Index).Enabled = Chk_gm030(Index).Checked
        Tab_Pg030(Index).Enabled = Chk_gm030(Index).Checked
        Chk_gmJKP(Index).Enabled = Chk_gm030(Index).Checked
        Call DrawBlock_Knt_Pos(Pic_bm, Pic_gm, Cmb_gm030, Chk_gm030, 1, 1, 33, 7)
    End Sub

    Private Sub Cmb_gm0300_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_gm0300.SelectedIndexChanged, Cmb_gm0301.SelectedIndexChanged, Cmb_gm0302.SelectedIndexChanged, Cmb_gm0303.SelectedIndexChanged
        Dim Cmb As System.Windows.Forms.ComboBox
        Dim i1, i2 As Integer
        Cmb = CType(sender, System.Windows.Forms.ComboBox)
        ' Same naming rule as the check boxes: "Cmb_gm0301" gives 301 − 300 = 1.
        i1 = Val(Mid(Cmb.Name, 7)) - 300
        i2 = Cmb.SelectedIndex
        Call Set_Hr_Knt_Name(Cmb.Text, i1)
        Call DrawBlock_Knt_Pos(Pic_bm, Pic_gm, Cmb_gm030, Chk_gm030, 1, 1, 33, 7)
    End Sub

    ''' <summary>
    ''' Clicks alternate between selecting all text and not. Enter fires before MouseDown when the
    ''' box gains focus by mouse, and it resets the flag, so the first click into the box selects
    ''' all and the next click only places the caret.
    ''' </summary>
    Private Sub Txt_gm0300_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Txt_gm0300.MouseDown, Txt_gm0301.MouseDown, Txt_gm0302.MouseDown, Txt_gm0303.MouseDown
        Dim Txt As System.Windows.Forms.TextBox
        Txt = CType(sender, System.Windows.Forms.TextBox)
        If MD_TXT_SEL_FLG = False Then
            MD_TXT_SEL_FLG = True
        Else
            MD_TXT_SEL_FLG = False
        End If
        If MD_TXT_SEL_FLG = True Then Call Txt.SelectAll()
    End Sub

    Private Sub Txt_gm0300_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_gm0300.Enter, Txt_gm0301.Enter, Txt_gm0302.Enter, Txt_gm0303.Enter
        Dim Txt As System.Windows.Forms.TextBox
        Dim i1, i2 As Integer
        Txt = CType(sender, System.Windows.Forms.TextBox)
        ' For "Txt_gm0302", characters 9–10 give i2 = 2 and characters 7–8 give i1 = 3, so the
        ' status bar shows Disp_Msg(3, 0, 2).
        i2 = Val(Mid(Txt.Name, 9, 2))
        i1 = Val(Mid(Txt.Name, 7, 2))
        MD_TXT_SEL_FLG = False
        ToolStripStatusLabel1.Text = Disp_Msg(i1, 0, i2)
    End Sub

    Private Sub Txt_gm0300_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_gm0300.Leave, Txt_gm0301.Leave, Txt_gm0302.Leave, Txt_gm0303.Leave
        Dim Txt As System.Windows.Forms.TextBox
        Dim i1, i2 As Integer
        Txt = CType(sender, System.Windows.Forms.TextBox)

        ' "Txt_gm0302" gives 302, so i2 = 3 and i1 = 2. For the four boxes handled here i1 is 0 to
        ' 3, so Leave_Txt_gm04 always uses its three-decimal branch.
        i1 = CType(Mid(Txt.Name, 7), Integer)
        i2 = Int(i1 / 100)
        i1 = i1 - (i2 * 100)
        MD_TXT_SEL_FLG = False
        Call Leave_Txt_gm04(Txt, i1)
    End Sub

    ''' <summary>
    ''' Reformats the box in place after Val parsing, so non-numeric input becomes 0 formatted:
    ''' "##0" for indexes 15, 25, 35 and 45, otherwise "0.000".
    ''' </summary>
    Private Sub Leave_Txt_gm04(ByVal Txt As System.Windows.Forms.TextBox, ByVal Index As Integer)
        Select Case Index
            Case 15, 25, 35, 45 'フランジ幅, 腹板高さ
                Txt.Text = Format(Val(Txt.Text), "##0")
            Case Else
                Txt.Text = Format(Val(Txt.Text), "0.000")
        End Select
    End Sub

    Private Sub Tab_C_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tab_C004.SelectedIndexChanged
        Dim Tab_C As System.Windows.Forms.TabControl
        Tab_C = CType(sender, System.Windows.Forms.TabControl)
        If Tab_C.TabPages.Count > 0 Then
            ' Sel_TabC_Index and Sel_TabP_Index are read after this call; the pile view is
            ' refreshed only when its menu item is checked and the index is not negative.
            Call Get_Tab_Index_Data(Tab_C.Name, Tab_C.SelectedTab.Name)

            If frmMain.MenuItem_Dsp_KuiPos.Checked = True And Sel_TabC_Index >= 0 Then
                Call frmMain.frmDsp_Show(True, True)
                If sw_KntPos <> 0 Then
                    Call frmBKDsp.Get_KuiPos_Data(Sel_TabC_Index, Sel_TabP_Index)
                Else
                    Call frmBKDsp.Dsp_Clear()
                End If
            End If
        End If
    End Sub

    Private Sub Btn_gm0317_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Btn As System.Windows.Forms.Button
        Btn = CType(sender, System.Windows.Forms.Button)
        ' Mid(Name, 7, 3) minus 31 picks the target index: a name "Btn_gm0317" yields "031", so
        ' TKJ_Index = 0, before the dialog opens modally.
        TKJ_Index = Val(Mid(Btn.Name, 7, 3)) - 31
        frmKTKj.ShowDialog()
    End Sub

    Private Sub Btn_gm0318_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Btn As System.Windows.Forms.Button
        Btn = CType(sender, System.Windows.Forms.Button)
        ' Same index rule as Btn_gm0317_Click, but for the frmSbnExt dialog.
        TKJ_Index = Val(Mid(Btn.Name, 7, 3)) - 31
        frmSbnExt.ShowDialog()
    End Sub

    Private Sub Tab_P_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab_P040.MouseEnter
        ToolStripStatusLabel1.Text = ""
    End Sub

    Private Sub Bt_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Help030.Click

        Dim Bt As System.Windows.Forms.Button
        Bt = CType(sender, System.Windows.Forms.Button)
        Dim i1 As Integer
        Dim i2 As Integer

        ' For "Bt_Help030", characters 8–9 give i1 = 3 and character 10 gives i2 = 0, so HlpEXE is
        ' started with HlpNm(3, 0) as its argument.
        i1 = Val(Mid(Bt.Name, 8, 2))
        i2 = Val(Mid(Bt.Name, 10, 1))
        System.Diagnostics.Process.Start(HlpEXE, HlpNm(i1, i2))

    End Sub

End Class
