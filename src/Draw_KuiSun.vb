Imports System.Math
''' <summary>
''' 杭寸法・杭補強の図（frmKuiSun の Pic_gm）。左に上部工と杭の立面、右上に杭の断面円、その下に諸元を描く。
''' 立面は標高で縦に縮尺し、杭の幅は一定で描く。
''' </summary>
Module Draw_KuiSun
    ''' <summary>
    ''' Read only by Kui_Top. A value of 0 puts the drawn pile top at the mid-depth of the
    ''' superstructure, and any other value puts it at the underside.
    ''' </summary>
    Public Sel_Number As Integer    '杭長の基準　0:上部工厚の1/2の高さ　1:上部工下端
    ''' <summary>
    ''' Draw_Kui_Frame tests only for 0. With 0, the part of the pile inside the superstructure is
    ''' drawn dashed.
    ''' </summary>
    Public Tob_Number As Integer    '杭頭位置　0:上部工厚の1/2の高さ　1:上部工下端
    Public KUm_Number As Integer    '杭長の設定　0:上部工厚の1/2の高さ～杭先端　1:上部工下端～杭先端
    ''' <summary>
    ''' DrawKuiSun passes this straight to Draw_Kui_Mj as the highlighted row, so 0 to 5 match Mj(0)
    ''' to Mj(5). Both 1 and 3 also turn the section-change line yellow.
    ''' </summary>
    Public Dsp_Number As Integer    '杭寸法図で強調する項目　0:杭長 1:杭径・杭厚さ 2:杭ヤング係数 3:継手ヤング係数 4:杭単位体積重量 5:充填材単位体積重量
    ''' <summary>
    ''' DrawKuiHky maps 1 and 2 to highlighted rows 3 and 4 (the two thickness lines), and 0 to row
    ''' 0.
    ''' </summary>
    Public Dsp_Hky_Nm As Integer    '杭補強図　0:補強なし 1:コンクリート被覆 2:鋼板

    Private Fnt As New Font("ＭＳ ゴシック", 9)
    Private Const Px0 As Single = 60    '杭の中心 X
    Private Const Kw As Single = 24     '杭の幅
    ''' <summary>
    ''' Set by Draw_Kui_Frame. Draw_Kui_Dan reads Pw for the circle position, so the frame must be
    ''' drawn first.
    ''' </summary>
    Private Pw As Single, Ph As Single  '描画領域
    ''' <summary>
    ''' Both are set in Draw_Kui_Frame, and every Zy call depends on them.
    ''' </summary>
    Private Zu As Double, Sc As Double  '図の上端標高, 縮尺(px/m)

    '標高 → Y座標
    Private Function Zy(ByVal z As Double) As Single
        ' Higher elevations map to smaller Y, with a 20 px top margin. For example, Zu = 3.0, Sc =
        ' 50 and z = 1.0 give 20 + 2 × 50 = 120.
        Return CSng(20 + (Zu - z) * Sc)
    End Function

    '杭長の基準の標高（杭の上端として描く）
    Private Function Kui_Top() As Double
        ' Mid-depth example: Jobu_Up 3.5 and Jobu_Dw 1.5 give 2.5.
        If Sel_Number = 0 Then Return (Blgdata.Kihon.Jobu_Up + Blgdata.Kihon.Jobu_Dw) / 2.0
        Return Blgdata.Kihon.Jobu_Dw
    End Function

    ''' <summary>
    ''' 上部工と杭（Zt～Zb）の立面を描き、縮尺を決める。杭頭が上部工厚の1/2の高さなら上部工内の杭を破線で描く。
    ''' </summary>
    Private Sub Draw_Kui_Frame(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox, ByVal Zt As Double, ByVal Zb As Double)
        Dim Zm As Double = (Blgdata.Kihon.Jobu_Up + Blgdata.Kihon.Jobu_Dw) / 2.0
        Dim y1, y2 As Single

        Pw = Pic_gm.ClientRectangle.Width
        Ph = Pic_gm.ClientRectangle.Height
        Pic_bm.Clear(Color.Black)
        ' The figure starts at whichever is higher, the superstructure top or the pile top.
        Zu = Max(Blgdata.Kihon.Jobu_Up, Zt)
        ' Zu down to Zb fills the height less 20 px at top and bottom. For example, Ph = 440 over
        ' 20 m gives 20 px/m. The 0.001 floor avoids dividing by zero when Zu equals Zb.
        Sc = (Ph - 40) / Max(Zu - Zb, 0.001)

        '上部工
        y1 = Zy(Blgdata.Kihon.Jobu_Up) : y2 = Zy(Blgdata.Kihon.Jobu_Dw)
        Pic_bm.DrawRectangle(Pens.Gray, 10, y1, 110, Max(y2 - y1, 1.0F))

        '杭
        y1 = Zy(Zt) : y2 = Zy(Zb)
        Pic_bm.DrawRectangle(Pens.White, Px0 - Kw / 2, y1, Kw, Max(y2 - y1, 1.0F))
        ' Zt < Zm means the pile top lies below mid-depth. Zy(Zm) is then above y1, so the dashed
        ' height y1 - Zy(Zm) is positive.
        If Tob_Number = 0 And Zt < Zm Then
            Using Pn As New Pen(Color.White)
                Pn.DashStyle = Drawing2D.DashStyle.Dash
                Pic_bm.DrawRectangle(Pn, Px0 - Kw / 2, Zy(Zm), Kw, y1 - Zy(Zm))
            End Using
        End If

        '杭の上端・先端の標高
        Pic_bm.DrawString(Format(Zt, "##0.000"), Fnt, Brushes.White, 10, y1 + 2)
        Pic_bm.DrawString(Format(Zb, "##0.000"), Fnt, Brushes.White, 10, y2 - 14)
    End Sub

    ''' <summary>
    ''' 杭の断面円（右上）。tc > 0 のとき補強（厚さ tc）を外周に Bh で塗る。
    ''' </summary>
    Private Sub Draw_Kui_Dan(ByVal Pic_bm As Graphics, ByVal D As Double, ByVal t As Double, ByVal tc As Double, ByVal Pn As Pen, ByVal Bh As Brush)
        ' The circle's outer radius is fixed at 40 px, centred 60 px in from the right edge and 60
        ' px down from the top.
        Dim R As Single = 40, Cx As Single = Pw - 60, Cy As Single = 60
        Dim r1, r2 As Single, k As Double

        If D <= 0 Then Exit Sub
        ' Scales the outer diameter D + 2·tc to 80 px. For example, D = 800, t = 12 and tc = 100
        ' give k = 0.08, so r1 = 32 and r2 = 31.04.
        k = 2 * R / (D + 2 * tc)
        ' Max keeps the bore radius at 0 or more when the wall is thicker than the radius.
        r1 = CSng(k * D / 2) : r2 = CSng(k * Max(D - 2 * t, 0) / 2)
        ' The paint order matters: reinforcement ring, then pile wall, then the black bore over
        ' it, and the outline last.
        If tc > 0 Then Pic_bm.FillEllipse(Bh, Cx - R, Cy - R, 2 * R, 2 * R)
        Pic_bm.FillEllipse(Brushes.DimGray, Cx - r1, Cy - r1, 2 * r1, 2 * r1)
        Pic_bm.FillEllipse(Brushes.Black, Cx - r2, Cy - r2, 2 * r2, 2 * r2)
        Pic_bm.DrawEllipse(Pn, Cx - r1, Cy - r1, 2 * r1, 2 * r1)
    End Sub

    '諸元の一覧（断面円の下）。Sel の行を黄色で描く
    Private Sub Draw_Kui_Mj(ByVal Pic_bm As Graphics, ByVal Mj() As String, ByVal Sel As Integer)
        ' Rows are 18 px apart, starting at y = 120 below the circle.
        For i As Integer = 0 To Mj.Length - 1
            Pic_bm.DrawString(Mj(i), Fnt, If(i = Sel, Brushes.Yellow, Brushes.White), 140, 120 + 18 * i)
        Next
    End Sub

    ''' <summary>
    ''' 杭寸法図：杭長、断面変化位置（上杭長さ）、断面円と諸元。Dsp_Number の項目を強調する。
    ''' </summary>
    Public Sub DrawKuiSun(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox)
        Dim Mj(5) As String
        Dim Zt As Double = Kui_Top(), Zb, Zh, Ct As Double
        Dim x As Single = Px0 + Kw + 16

        With Pile(KuHNum(0)).KRow(Pil_Ret).Kui
            ' The drawn length is vertical, so an inclined pile is shortened by cos(Keisya). For
            ' example, 20 m at 10° drops about 19.70 m.
            Ct = Cos(.Keisya * PI / 180.0)
            Zb = Zt - .length * Ct
            Call Draw_Kui_Frame(Pic_bm, Pic_gm, Zt, Zb)

            '断面変化位置（上杭と下杭の境）
            Zh = Zt - .HenkaPos * Ct
            ' The line is drawn only for a positive change position that lies above the tip.
            If .HenkaPos > 0 And Zh > Zb Then
                Pic_bm.DrawLine(If(Dsp_Number = 1 Or Dsp_Number = 3, Pens.Yellow, Pens.Cyan), Px0 - Kw, Zy(Zh), Px0 + Kw, Zy(Zh))
            End If

            '杭長の寸法線
            Dim Pn As Pen = If(Dsp_Number = 0, Pens.Yellow, Pens.White)
            ' The dimension line sits at x = Px0 + Kw + 16 = 100, with ticks at both ends.
            Pic_bm.DrawLine(Pn, x, Zy(Zt), x, Zy(Zb))
            Pic_bm.DrawLine(Pn, x - 4, Zy(Zt), x + 4, Zy(Zt))
            Pic_bm.DrawLine(Pn, x - 4, Zy(Zb), x + 4, Zy(Zb))

            ' With tc = 0 the circle is scaled to D alone, and the brush is never used.
            Call Draw_Kui_Dan(Pic_bm, .Kuikei, .Atsusa(0), 0, If(Dsp_Number = 1, Pens.Yellow, Pens.White), Brushes.Black)

            Mj(0) = "杭長　" & Format(.length, "##0.000") & " m"
            Mj(1) = "杭径　" & Format(.Kuikei, "###0.0") & "×" & Format(.Atsusa(0), "#0.0") & "/" & Format(.Atsusa(1), "#0.0")
            Mj(2) = "杭ヤング係数　" & Format(.m_dEss, "##0.000")
            Mj(3) = "継手ヤング係数　" & Format(.m_dEjt, "##0.000")
            Mj(4) = "杭単位体積重量　" & Format(.W_Jiju, "##0.000")
            Mj(5) = "充填材単位体積重量　" & Format(.J_Jiju, "##0.000")
        End With
        Call Draw_Kui_Mj(Pic_bm, Mj, Dsp_Number)
        ' Invalidate makes the picture box repaint so the finished drawing appears.
        Pic_gm.Invalidate()
    End Sub

    ''' <summary>
    ''' 杭補強図：補強位置の上限～下限に補強を描き、断面円に補強の厚さを重ねる。Dsp_Hky_Nm が補強の種類。
    ''' </summary>
    Public Sub DrawKuiHky(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox)
        Dim Mj(4) As String
        Dim Zt As Double = Kui_Top(), tc As Double = 0
        ' The brush is gray for concrete and SteelBlue otherwise. With type 0 it is used for
        ' nothing.
        Dim Bh As Brush = If(Dsp_Hky_Nm = 1, Brushes.Gray, Brushes.SteelBlue)
        Dim y1, y2 As Single

        With Pile(KuHNum(1)).KRow(Pil_Ret)
            ' Same vertical-drop calculation as DrawKuiSun, but for the pile picked by KuHNum(1).
            Call Draw_Kui_Frame(Pic_bm, Pic_gm, Zt, Zt - .Kui.length * Cos(.Kui.Keisya * PI / 180.0))

            ' The reinforcement thickness depends on the type. Type 0 leaves tc at 0, so no ring
            ' is drawn.
            If Dsp_Hky_Nm = 1 Then tc = .Hky.Atsu_C
            If Dsp_Hky_Nm = 2 Then tc = .Hky.Atsu_S
            If Dsp_Hky_Nm <> 0 Then
                y1 = Zy(.Hky.Hyoko(0)) : y2 = Zy(.Hky.Hyoko(1))
                ' Two 6 px strips flank the pile between the elevations Hyoko(0) and Hyoko(1).
                Pic_bm.FillRectangle(Bh, Px0 - Kw / 2 - 6, y1, 6, Max(y2 - y1, 1.0F))
                Pic_bm.FillRectangle(Bh, Px0 + Kw / 2 + 1, y1, 6, Max(y2 - y1, 1.0F))
            End If
            Call Draw_Kui_Dan(Pic_bm, .Kui.Kuikei, .Kui.Atsusa(0), tc, Pens.White, Bh)

            Mj(0) = "補強方法　" & Choose(Dsp_Hky_Nm + 1, "補強なし", "コンクリート被覆", "鋼板")
            Mj(1) = "補強位置上限　" & Format(.Hky.Hyoko(0), "##0.000") & " m"
            Mj(2) = "補強位置下限　" & Format(.Hky.Hyoko(1), "##0.000") & " m"
            Mj(3) = "コンクリート厚　" & Format(.Hky.Atsu_C, "##0") & " mm"
            Mj(4) = "鋼板厚　" & Format(.Hky.Atsu_S, "##0") & " mm"
        End With
        Call Draw_Kui_Mj(Pic_bm, Mj, If(Dsp_Hky_Nm = 0, 0, Dsp_Hky_Nm + 2))
        Pic_gm.Invalidate()
    End Sub

    ''' <summary>
    ''' 充填材の図：Grid の行（上限位置(m), 充填の有無）を上から順に、次の行の上限位置（最後は杭先端）まで描く。
    ''' Ll は杭上端から先端までの鉛直長さ。選択中の行の上限位置を黄色で描く。
    ''' </summary>
    Public Sub Draw_Kui_Juten(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox, ByVal Grid As AEC_GRID, ByVal Ll As Double)
        Dim Zt As Double = Kui_Top(), Zb As Double = Zt - Ll, z1, z2 As Double
        Dim i, n, cr As Integer

        Call Draw_Kui_Frame(Pic_bm, Pic_gm, Zt, Zb)
        ' -1 matches no row, so nothing is highlighted when there is no current cell.
        cr = If(Grid.CurrentCell Is Nothing, -1, Grid.CurrentCell.RowIndex)

        '入力のある行数（途中の空行まで）
        For n = 0 To Grid.Rows.Count - 1
            ' If no row is blank, n ends at Rows.Count and every row is drawn.
            If Grid.Rows(n).Cells(0).Value = "" Or Grid.Rows(n).Cells(1).Value = "" Then Exit For
        Next n

        For i = 0 To n - 1
            ' Each band runs from this row's position, capped at the pile top, down to the next
            ' row's position or the tip. For example, Zt 2.5, Zb -17.5 and rows 3.0 and -5.0 give
            ' bands 2.5 to -5.0 and -5.0 to -17.5.
            z1 = Min(Val(Grid.Rows(i).Cells(0).Value), Zt)
            If i + 1 < n Then z2 = Val(Grid.Rows(i + 1).Cells(0).Value) Else z2 = Zb
            z2 = Max(z2, Zb)
            ' Only rows marked 充填有 whose band has positive height are filled.
            If Grid.Rows(i).Cells(1).Value = "充填有" And z2 < z1 Then
                Pic_bm.FillRectangle(Brushes.Sienna, Px0 - Kw / 2 + 3, Zy(z1), Kw - 5, Zy(z2) - Zy(z1))
            End If
            ' Every counted row gets a boundary line and label, filled or not.
            Pic_bm.DrawLine(If(i = cr, Pens.Yellow, Pens.Cyan), Px0 - Kw, Zy(z1), Px0 + Kw, Zy(z1))
            Pic_bm.DrawString(Format(z1, "##0.000"), Fnt, If(i = cr, Brushes.Yellow, Brushes.Cyan), Px0 + Kw + 4, Zy(z1) - 7)
        Next i
        Pic_gm.Invalidate()
    End Sub

    ''' <summary>
    ''' 杭継手位置の図：Grid の行（継手位置(m), 杭径, 杭厚さ）の位置に継手線と継手以降の杭径×厚さを描く。
    ''' 表示中の列（直接入力 1,3／カタログ 2,4）を読む。Ll は杭上端から先端までの鉛直長さ。選択中の行を黄色で描く。
    ''' </summary>
    Public Sub Draw_Kui_Tgt(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox, ByVal Grid As AEC_GRID, ByVal Ll As Double)
        Dim Zt As Double = Kui_Top(), z As Double
        Dim i, c, cr As Integer

        Call Draw_Kui_Frame(Pic_bm, Pic_gm, Zt, Zt - Ll)
        cr = If(Grid.CurrentCell Is Nothing, -1, Grid.CurrentCell.RowIndex)
        ' If column 2 is visible, the diameter and thickness come from columns 2 and 4. Otherwise
        ' they come from 1 and 3.
        c = If(Grid.Columns(2).Visible, 2, 1)

        For i = 0 To Grid.Rows.Count - 1
            ' Rows are read until the first blank position cell.
            If Grid.Rows(i).Cells(0).Value = "" Then Exit For
            z = Val(Grid.Rows(i).Cells(0).Value)
            Pic_bm.DrawLine(If(i = cr, Pens.Yellow, Pens.Cyan), Px0 - Kw, Zy(z), Px0 + Kw, Zy(z))
            Pic_bm.DrawString(Format(z, "##0.000") & "  " & Grid.Rows(i).Cells(c).Value & "×" & Grid.Rows(i).Cells(c + 2).Value,
                              Fnt, If(i = cr, Brushes.Yellow, Brushes.Cyan), Px0 + Kw + 4, Zy(z) - 7)
        Next i
        Pic_gm.Invalidate()
    End Sub

End Module
