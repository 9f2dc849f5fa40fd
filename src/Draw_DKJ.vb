' Draws a beam diagram into a Graphics surface sized to a PictureBox: the beam line, distributed
' loads from one grid as filled trapezoids, point loads from a second grid as arrows, and
' dimension lines for the beam length and for spans read from Blgdata.Kihon. Draw_DKJ_Scl must run
' first to set the horizontal pixels-per-metre scale z_scl and the world window. RCJ_GPow_MIN_MAX
' sets the vertical load scale p_scl from the largest load magnitude. Both store their results in
' class fields that Draw_DKJ_Data reads, and until they run both scales are zero, so every shape
' collapses onto the margins.
Option Strict Off
Option Explicit On
Imports AeCLicence_JBK
Public Class Draw_DKJ
    '*** グローバル（モジュール内）変数の宣言 ***
    Dim x_min As Double, x_max As Double, y_min As Double, y_max As Double 'ワールド座標の各軸の最大，最小値
    Dim cx As Single, cy As Single           'ワールド座標の中心（決まるが使いやすいから入れる）
    Dim zx_min As Single, zx_max As Single   'ｼﾞｬﾝﾌﾟ（空白）も含めた各軸の最小，最大値
    Dim zy_min As Single, zy_max As Single   '〃
    ''' <summary>
    ''' Pixels per metre along the beam, set by Draw_DKJ_Scl and used for both x and the y of the
    ''' beam line.
    ''' </summary>
    Dim z_scl As Single                      '尺度の比（説明２を参照）
    ''' <summary>
    ''' Pixels per load unit, set by RCJ_GPow_MIN_MAX, so that load heights and lengths are scaled
    ''' independently of the beam geometry.
    ''' </summary>
    Dim p_scl As Single                      '尺度の比（説明２を参照）
    ''' <summary>
    ''' Pixel margins added to every computed coordinate, so world x_min and y_max land at (idX,
    ''' idY) rather than at the corner.
    ''' </summary>
    Dim idX As Single, idY As Single 'ｼﾞｬﾝﾌﾟ（空白部分）の大きさ
    ''' <summary>
    ''' Half-width and length in pixels of the head on the reference arrow beside the beam label.
    ''' </summary>
    Dim ax As Single
    Dim ay As Single
    ''' <summary>
    ''' Declared without a type, so this is an Object, and members such as .size are resolved by
    ''' late binding under Option Strict Off.
    ''' </summary>
    Dim ob_Fnt = New Font("ＭＳ Ｐゴシック", 11)
    Dim BPen As New Pen(Color.Salmon, 3)
    ''' <summary>
    ''' Its DashStyle is set to dotted on every Draw_DKJ_Data call; the pen is shared and kept
    ''' between calls.
    ''' </summary>
    Dim GreenPen As New Pen(Color.GreenYellow)

    ''' <summary>
    ''' Fixes the pixel frame from the client area and derives z_scl from the horizontal fit of the
    ''' beam, padded 2 m on each side.
    ''' </summary>
    Public Sub Draw_DKJ_Scl(ByVal Pic_gm As PictureBox, ByVal Leng As Double)

        '**************************
        '***** ｸﾞﾗﾌの尺度を決める
        '**************************
        ax = 2
        ay = 5
        '----------- モニタに表示のとき ------------
        idX = 50 : idY = 20

        '-----------枠の大きさ----------------
        zx_min = Pic_gm.ClientRectangle.Left + idX
        zx_max = Pic_gm.ClientRectangle.Width - idX
        zy_min = Pic_gm.ClientRectangle.Top + idY
        zy_max = Pic_gm.ClientRectangle.Height - idY

        ' Only cy is read later, as the vertical position of the reference arrow.
        cx = Pic_gm.ClientRectangle.Width / 2
        cy = Pic_gm.ClientRectangle.Height / 2
        '-------------------------------------
        '******** ワールド座標の大きさ ([m]で) min<=y<=max 
        x_min = -2
        x_max = Leng + 2
        y_min = -1.2
        y_max = 1
        '******** 比(scl), z_scl を求める
        Dim xz As Integer = zx_max - zx_min
        Dim yz As Integer = zy_max - zy_min
        Dim rx As Integer = x_max - x_min
        Dim ry As Integer = y_max - y_min
        ' The y extent does not affect the scale; the vertical window is fitted afterwards using
        ' the same z_scl.
        z_scl = xz / rx
        '******** 絵を画面に中央に移動 mcYm
        Dim zzx As Double = x_max + x_min
        Dim zzy As Double = y_max + y_min
        zzx = zzx / 2
        zzy = zzy / 2
        ' Re-centres the world window on its middle and widens it to fill the whole frame.
        ' Continuing the example with height 300: yz = 260 and zzy = -0.1, so y_max = -0.1 + 2.6 =
        ' 2.5 and y_min = -2.7, while x stays -2..8.
        x_max = zzx + xz / z_scl / 2
        x_min = zzx - xz / z_scl / 2
        y_max = zzy + yz / z_scl / 2
        y_min = zzy - yz / z_scl / 2
    End Sub

    '*******************************************************************
    '*描画スケールの解析
    '*******************************************************************
    Public Sub RCJ_GPow_MIN_MAX(ByVal Index As Integer, ByVal p As Integer, ByVal Grid1 As AEC_GRID, ByVal Grid2 As AEC_GRID)
        ' Largest absolute load value found. It starts at 0, so with no data p_scl falls to the
        ' fixed 2.
        Dim gpm3 As Double = 0
        ' Scans the eight GKJ entries of this DKJ except number p, reading np pairs of Qi/Qj and
        ' ns pairs of Vs/Hs.
        For j = 0 To 7
            If j <> p Then
                For i = 0 To Blgdata.DKJ(Index).GKJ(j).np - 1
                    If gpm3 < Math.Abs(Blgdata.DKJ(Index).GKJ(j).Qi(i)) Then gpm3 = Math.Abs(Blgdata.DKJ(Index).GKJ(j).Qi(i))
                    If gpm3 < Math.Abs(Blgdata.DKJ(Index).GKJ(j).Qj(i)) Then gpm3 = Math.Abs(Blgdata.DKJ(Index).GKJ(j).Qj(i))
                Next i
                For i = 0 To Blgdata.DKJ(Index).GKJ(j).ns - 1
                    If gpm3 < Math.Abs(Blgdata.DKJ(Index).GKJ(j).Vs(i)) Then gpm3 = Math.Abs(Blgdata.DKJ(Index).GKJ(j).Vs(i))
                    If gpm3 < Math.Abs(Blgdata.DKJ(Index).GKJ(j).Hs(i)) Then gpm3 = Math.Abs(Blgdata.DKJ(Index).GKJ(j).Hs(i))
                Next i
            End If
        Next j
        For i = 0 To Grid1.Rows.Count - 1
            ' Stops at the first row where either of cells 0 and 1 is empty; the Grid2 loop below
            ' stops only when cell 0 is empty.
            If Grid1.Rows(i).Cells(0).Value = "" Or Grid1.Rows(i).Cells(1).Value = "" Then Exit For
            If gpm3 < Math.Abs(Val(Grid1.Rows(i).Cells(0).Value)) Then gpm3 = Math.Abs(Val(Grid1.Rows(i).Cells(0).Value))
            If gpm3 < Math.Abs(Val(Grid1.Rows(i).Cells(1).Value)) Then gpm3 = Math.Abs(Val(Grid1.Rows(i).Cells(1).Value))
        Next i
        For i = 0 To Grid2.Rows.Count - 1
            If Grid2.Rows(i).Cells(0).Value = "" Then Exit For
            If gpm3 < Math.Abs(Val(Grid2.Rows(i).Cells(0).Value)) Then gpm3 = Math.Abs(Val(Grid2.Rows(i).Cells(0).Value))
            If gpm3 < Math.Abs(Val(Grid2.Rows(i).Cells(1).Value)) Then gpm3 = Math.Abs(Val(Grid2.Rows(i).Cells(1).Value))

        Next i

        ' Large loads are scaled so that the largest draws 100 px; for example, 200 gives p_scl =
        ' 0.5. Smaller ones use 2 px per unit, which stays within 100 px.
        If gpm3 > 50 Then
            p_scl = 100 / gpm3
        Else
            p_scl = 2
        End If

    End Sub

    ''' <summary>
    ''' Renders the full diagram into Pic_bm using the window and scales already stored by the two
    ''' methods above.
    ''' </summary>
    Public Sub Draw_DKJ_Data(ByVal Pic_gm As PictureBox, ByVal Pic_bm As Graphics, ByVal Leng As Double, ByVal Index As Integer, ByVal Grid1 As AEC_GRID, ByVal Grid2 As AEC_GRID, ByVal Cmb As ComboBox, ByVal RHsw As Integer)

        Dim i As Integer, j As Integer
        Dim x1 As Double, y1 As Double, x2 As Double, y2 As Double
        Dim ii_x1 As Single, ii_y1 As Single, ii_x2 As Single, ii_y2 As Single
        Dim pts(3) As Point
        '----------- 背景画面をクリア ----------
        Pic_bm.Clear(Color.Black)
        '------------------------------

        If Leng = 0 Then
            ' A zero length draws nothing but the black background, and this is the only path that
            ' invalidates Pic_gm.
            Pic_gm.Invalidate() : Exit Sub
        End If

        ' ***** 基準線を描く（モーメント表示の左側）*****
        Moji = "梁" : Pic_bm.DrawString(Moji, ob_Fnt, Brushes.White, 20, cy - 18)
        Pic_bm.DrawLine(Pens.White, 20, cy, 40, cy)
        Pic_bm.DrawLine(Pens.White, 40, cy, (40 - ay), (cy - ax))
        Pic_bm.DrawLine(Pens.White, 40, cy, (40 - ay), (cy + ax))
        '*****************************************

        ' ***** 梁断面**********************
        For i = 0 To Grid1.Rows.Count - 1
            ' Each row is one distributed load: start x in cell 0, end x in cell 1, and the values
            ' at the start and end in cells 2 and 3. Reading stops at the first fully empty row.
            If Grid1.Rows(i).Cells(0).Value = "" And Grid1.Rows(i).Cells(1).Value = "" And Grid1.Rows(i).Cells(2).Value = "" And Grid1.Rows(i).Cells(3).Value = "" Then Exit For
            '外周上端
            x1 = Val(Grid1.Rows(i).Cells(0).Value) : y1 = 0 : x2 = Val(Grid1.Rows(i).Cells(0).Value) : y2 = Val(Grid1.Rows(i).Cells(2).Value) * (-1)
            ' A world point with y = 0 maps to the beam-line row Int(y_max*z_scl)+idY, which is
            ' the baseline for load heights on the next line.
            ii_x1 = Int((x1 - x_min) * z_scl) + idX : ii_y1 = Int((y_max - y1) * z_scl) + idY
            ' The value is negated before scaling because screen y grows downward, so a positive
            ' value is drawn above the beam.
            ii_x2 = Int((x2 - x_min) * z_scl) + idX : ii_y2 = (y2 * (p_scl)) + (Int(y_max * z_scl)) + idY
            ' pts collects the trapezoid corners in the order start-on-beam, start-top, end-top,
            ' end-on-beam so FillPolygon gets a non-crossing outline. Point coordinates are
            ' rounded from Single implicitly.
            pts(0).X = ii_x1 : pts(0).Y = ii_y1 : pts(1).X = ii_x2 : pts(1).Y = ii_y2
            Pic_bm.DrawLine(Pens.Orange, ii_x1, ii_y1, ii_x2, ii_y2)

            '外周終端下端
            ii_x1 = ii_x2 : ii_y1 = ii_y2 : x2 = Val(Grid1.Rows(i).Cells(1).Value) : y2 = Val(Grid1.Rows(i).Cells(3).Value) * (-1)
            ii_x2 = Int((x2 - x_min) * z_scl) + idX
            ii_y2 = (y2 * (p_scl)) + (Int(y_max * z_scl)) + idY
            Pic_bm.DrawLine(Pens.Orange, ii_x1, ii_y1, ii_x2, ii_y2)
            '外周終端上端
            x1 = Val(Grid1.Rows(i).Cells(1).Value) : y1 = 0 : x2 = Val(Grid1.Rows(i).Cells(1).Value) : y2 = Val(Grid1.Rows(i).Cells(3).Value) * (-1)
            ii_x1 = Int((x1 - x_min) * z_scl) + idX : ii_y1 = Int((y_max - y1) * z_scl) + idY
            ii_x2 = Int((x2 - x_min) * z_scl) + idX : ii_y2 = (y2 * (p_scl)) + (Int(y_max * z_scl)) + idY
            pts(2).X = ii_x2 : pts(2).Y = ii_y2 : pts(3).X = ii_x1 : pts(3).Y = ii_y1
            Pic_bm.DrawLine(Pens.Orange, ii_x1, ii_y1, ii_x2, ii_y2)
            'フィルパターン
            Pic_bm.FillPolygon(Brushes.Gold, pts)
            '外周ライン
            Pic_bm.DrawLine(Pens.Orange, pts(0).X, pts(0).Y, pts(1).X, pts(1).Y)
            Pic_bm.DrawLine(Pens.Orange, pts(1).X, pts(1).Y, pts(2).X, pts(2).Y)
            Pic_bm.DrawLine(Pens.Orange, pts(2).X, pts(2).Y, pts(3).X, pts(3).Y)
        Next i
        '*******************************
        '***********************************
        '--------------- 集中荷重(or反力]を描く----------------
        j = 0
        For i = 0 To Grid2.Rows.Count - 1
            If Grid2.Rows(i).Cells(0).Value = "" And Grid2.Rows(i).Cells(1).Value = "" And Grid2.Rows(i).Cells(2).Value = "" Then Exit For
            ' Grid2 rows hold the x position in cell 0, the vertical value in cell 1 and the
            ' horizontal value in cell 2.
            x1 = Val(Grid2.Rows(i).Cells(0).Value) : y1 = 0 : x2 = Val(Grid2.Rows(i).Cells(0).Value) : y2 = Val(Grid2.Rows(i).Cells(1).Value) * (-1)
            ii_x1 = Int((x1 - x_min) * z_scl) + idX : ii_y1 = Int((y_max - y1) * z_scl) + idY
            ii_x2 = Int((x2 - x_min) * z_scl) + idX : ii_y2 = (y2 * (p_scl)) + (Int(y_max * z_scl)) + idY
            If y2 <> 0 Then
                Pic_bm.DrawLine(BPen, ii_x1, ii_y1, ii_x2, ii_y2)
                ' The head is always at the beam point. A negative value draws the line below with
                ' the head pointing up, and a positive value draws it above with the head pointing
                ' down onto the beam.
                If y2 > 0 Then
                    Pic_bm.DrawLine(BPen, ii_x1, ii_y1, ii_x1 + 3, ii_y1 + 8)
                    Pic_bm.DrawLine(BPen, ii_x1, ii_y1, ii_x1 - 3, ii_y1 + 8)
                ElseIf y2 < 0 Then
                    Pic_bm.DrawLine(BPen, ii_x1, ii_y1, ii_x1 + 3, ii_y1 - 8)
                    Pic_bm.DrawLine(BPen, ii_x1, ii_y1, ii_x1 - 3, ii_y1 - 8)
                End If
            End If
            ' Horizontal components are drawn only when RHsw is 0, 3 px below the beam, with
            ' length value*p_scl and the head at the far end pointing in the sign's direction.
            If RHsw = 0 Then
                x2 = Val(Grid2.Rows(i).Cells(2).Value)
                ii_x2 = (x2 * (p_scl)) + (Int((x1 - x_min) * z_scl)) + idX
                If x2 <> 0 Then
                    j = 3
                    Pic_bm.DrawLine(BPen, ii_x1, ii_y1 + j, ii_x2, ii_y1 + j)
                    If x2 > 0 Then
                        Pic_bm.DrawLine(BPen, ii_x2, ii_y1 + j, ii_x2 - 8, ii_y1 + j + 3)
                        Pic_bm.DrawLine(BPen, ii_x2, ii_y1 + j, ii_x2 - 8, ii_y1 + j - 3)
                    ElseIf x2 < 0 Then
                        Pic_bm.DrawLine(BPen, ii_x2, ii_y1 + j, ii_x2 + 8, ii_y1 + j + 3)
                        Pic_bm.DrawLine(BPen, ii_x2, ii_y1 + j, ii_x2 + 8, ii_y1 + j - 3)
                    End If
                End If
            End If
        Next i
        '********************************************************

        '-------- 梁長の表示 -----------                            
        GreenPen.DashStyle = Drawing2D.DashStyle.Dot
        ' Both ends lie on the beam row, so ii_y1 equals ii_y2 here, and ii_x1 is kept as the
        ' beam's start for the span loop below.
        x1 = 0 : y1 = 0 : x2 = Leng : y2 = 0
        ii_x1 = Int((x1 - x_min) * z_scl) + idX : ii_y1 = Int((y_max - y1) * z_scl) + idY
        ii_x2 = Int((x2 - x_min) * z_scl) + idX : ii_y2 = Int((y_max - y2) * z_scl) + idY
        Pic_bm.DrawLine(Pens.White, ii_x1, ii_y1, ii_x2, ii_y2)
        Pic_bm.DrawLine(GreenPen, ii_x1, ii_y1 + 5, ii_x1, ii_y1 + 95)
        Pic_bm.DrawLine(GreenPen, ii_x2, ii_y2 + 5, ii_x2, ii_y2 + 95)
        Pic_bm.DrawLine(GreenPen, ii_x1, ii_y1 + 90, ii_x2, ii_y2 + 90)
        Pic_bm.DrawLine(GreenPen, ii_x2, ii_y2 + 90, ii_x2 - 8, ii_y2 + 90 + 3)
        Pic_bm.DrawLine(GreenPen, ii_x2, ii_y2 + 90, ii_x2 - 8, ii_y2 + 90 - 3)
        Moji = Format(Leng, "#0.000")
        ' Centres the label roughly by shifting left by a character-count estimate of half its
        ' width, and raises it one font height above the dimension line.
        Pic_bm.DrawString(Moji, ob_Fnt, Brushes.GreenYellow, ((ii_x1 + ii_x2) / 2) - Len(Moji) / 2 / 2 * 9, ii_y1 + 90 - ob_Fnt.size * 1.3)
        '-------- 梁杭の表示 -----------                            
        Select Case Index
            Case 0, 1 ' 柱間隔
                ' Walks KuiCount(0)+1 spans. Each draws a tick at the new point and a
                ' double-headed dimension line from the previous pixel ii_x1, and the first span
                ' starts at the beam's x = 0.
                For i = 1 To Blgdata.Kihon.KuiCount(0) + 1
                    x2 = Blgdata.Kihon.T_Kui(i)
                    ii_x2 = Int((x2 - x_min) * z_scl) + idX
                    Pic_bm.DrawLine(GreenPen, ii_x2, ii_y2 + 25, ii_x2, ii_y2 + 75)
                    Pic_bm.DrawLine(GreenPen, ii_x1, ii_y1 + 60, ii_x2, ii_y2 + 60)
                    Pic_bm.DrawLine(GreenPen, ii_x1, ii_y1 + 60, ii_x1 + 8, ii_y1 + 60 + 3)
                    Pic_bm.DrawLine(GreenPen, ii_x1, ii_y1 + 60, ii_x1 + 8, ii_y1 + 60 - 3)
                    Pic_bm.DrawLine(GreenPen, ii_x2, ii_y2 + 60, ii_x2 - 8, ii_y2 + 60 + 3)
                    Pic_bm.DrawLine(GreenPen, ii_x2, ii_y2 + 60, ii_x2 - 8, ii_y2 + 60 - 3)
                    ' Zero-length spans get no label; the Y_Kui branch below labels only positive
                    ' differences.
                    If Blgdata.Kihon.T_Kui(i) - Blgdata.Kihon.T_Kui(i - 1) <> 0 Then
                        Moji = Format(Blgdata.Kihon.T_Kui(i) - Blgdata.Kihon.T_Kui(i - 1), "#0.000")
                        Pic_bm.DrawString(Moji, ob_Fnt, Brushes.GreenYellow, ((ii_x1 + ii_x2) / 2) - Len(Moji) / 2 / 2 * ob_Fnt.size * 1.3, ii_y1 + 60 - ob_Fnt.size * 1.3)
                    End If
                    ' Carries the current end forward as the next span's start.
                    ii_x1 = ii_x2
                Next i

                ' Short yellow marks only at the interior positions 1..KuiCount(0), not at the
                ' final one.
                For i = 1 To Blgdata.Kihon.KuiCount(0)
                    x1 = Blgdata.Kihon.T_Kui(i)
                    ii_x1 = Int((x1 - x_min) * z_scl) + idX
                    Pic_bm.DrawLine(Pens.Yellow, ii_x1, ii_y1, ii_x1, ii_y1 + 20)
                Next i
            Case 2, 3 ' 高さ
                For i = 1 To Blgdata.Kihon.KuiCount(1) + 1
                    x2 = Blgdata.Kihon.Y_Kui(i)
                    ii_x2 = Int((x2 - x_min) * z_scl) + idX
                    Pic_bm.DrawLine(GreenPen, ii_x2, ii_y2 + 25, ii_x2, ii_y2 + 75)
                    Pic_bm.DrawLine(GreenPen, ii_x1, ii_y1 + 60, ii_x2, ii_y2 + 60)
                    Pic_bm.DrawLine(GreenPen, ii_x1, ii_y1 + 60, ii_x1 + 8, ii_y1 + 60 + 3)
                    Pic_bm.DrawLine(GreenPen, ii_x1, ii_y1 + 60, ii_x1 + 8, ii_y1 + 60 - 3)
                    Pic_bm.DrawLine(GreenPen, ii_x2, ii_y2 + 60, ii_x2 - 8, ii_y2 + 60 + 3)
                    Pic_bm.DrawLine(GreenPen, ii_x2, ii_y2 + 60, ii_x2 - 8, ii_y2 + 60 - 3)
                    If Blgdata.Kihon.Y_Kui(i) - Blgdata.Kihon.Y_Kui(i - 1) > 0 Then
                        Moji = Format(Blgdata.Kihon.Y_Kui(i) - Blgdata.Kihon.Y_Kui(i - 1), "#0.000")
                        Pic_bm.DrawString(Moji, ob_Fnt, Brushes.GreenYellow, ((ii_x1 + ii_x2) / 2) - Len(Moji) / 2 / 2 * ob_Fnt.size * 1.3, ii_y1 + 60 - ob_Fnt.size * 1.3)
                    End If
                    ii_x1 = ii_x2
                Next i

                For i = 1 To Blgdata.Kihon.KuiCount(1)
                    x1 = Blgdata.Kihon.Y_Kui(i)
                    ii_x1 = Int((x1 - x_min) * z_scl) + idX
                    Pic_bm.DrawLine(Pens.Yellow, ii_x1, ii_y1, ii_x1, ii_y1 + 20)
                Next i
        End Select
    End Sub

End Class
