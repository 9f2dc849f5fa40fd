''' <summary>
''' Renders plan and section sketches of a plate and its member rectangles onto a caller-supplied
''' Graphics, reading geometry from a grid and two text boxes, then invalidates the PictureBox so
''' the result is repainted. Each public Draw_TK_* entry point first runs its matching *_Scal
''' routine, which fills the shared module fields (pixel bounds, centre, world window and the
''' pixel-per-unit factor zscl), and then its *_Data routine, which maps world points to pixels
''' through those fields. The Data routine must run after its own Scal routine, since the fields
''' hold whatever the last Scal call left. qGyo and qRet, set from outside, pick the grid row and
''' the kind of green marker drawn when n is non-zero. The two Pattern routines draw fixed diagrams
''' centred on the PictureBox and use none of the shared scale.
''' </summary>
Module Draw_TK
    ''' <summary>
    ''' Horizontal and vertical pixel centre of the PictureBox client area, refreshed by every Scal
    ''' routine; the section views hang their fixed pixel offsets from Cty.
    ''' </summary>
    Private Ctx As Single
    Private Cty As Single
    ''' <summary>
    ''' World window mapped onto the PictureBox, in grid units. After a Scal routine it is widened
    ''' on one axis so its aspect ratio matches the client area, giving screen x = (x - xmin) * zscl
    ''' and screen y = (ymax - y) * zscl, with y flipped so larger values sit higher.
    ''' </summary>
    Private xmin As Double
    Private xmax As Double
    Private ymin As Double
    Private ymax As Double
    ''' <summary>
    ''' Pixels per world unit, shared by all Data routines.
    ''' </summary>
    Private zscl As Double
    ''' <summary>
    ''' Client rectangle bounds in pixels; only the differences zxmax - zxmin and zymax - zymin are
    ''' used, as the drawable width and height.
    ''' </summary>
    Private zxmin As Integer
    Private zxmax As Integer
    Private zymin As Integer
    Private zymax As Integer

    Private Dxmin(1) As Double
    Private Dxmax(1) As Double
    Private Dymin(1) As Double
    Private Dymax(1) As Double
    Private Dzscl(1) As Double
    Private Dzxmin(1) As Integer
    Private Dzxmax(1) As Integer
    Private Dzymin(1) As Integer
    Private Dzymax(1) As Integer


    ''' <summary>
    ''' Character count of the current label, used to shift text left by a fixed per-character width
    ''' so it sits roughly centred.
    ''' </summary>
    Private Longes As Integer
    ''' <summary>
    ''' Grid row index whose values are read for the green marker; it must be a valid row whenever a
    ''' Data routine runs with n non-zero.
    ''' </summary>
    Public qGyo As Integer
    ''' <summary>
    ''' Selects the marker drawn for row qGyo in the Select Case blocks; values with no matching
    ''' Case draw nothing extra.
    ''' </summary>
    Public qRet As Integer

    ''' <summary>
    ''' Shared fonts used by Draw_TK_S_Data and the Pattern routines; the H and P Data routines
    ''' declare same-named Using locals that hide these inside their bodies.
    ''' </summary>
    Private obFnt0 = New System.Drawing.Font("ＭＳ Ｐゴシック", 14)
    Private obFnt1 = New System.Drawing.Font("ＭＳ Ｐゴシック", 11)
    Private obFnt2 = New System.Drawing.Font("ＭＳ Ｐゴシック", 9)

    ''' <summary>
    ''' Plan view: fits the window to the plate and every grid member, redraws the bitmap, then
    ''' invalidates so the control repaints.
    ''' </summary>
    Public Sub Draw_TK_S(n As Integer, Pic_bm As Graphics, Pic_gm As PictureBox, Grid As AEC_GRID, Txt1 As TextBox, Txt2 As TextBox)
        '初期設定
        Draw_TK_S_Scal(Pic_gm, Grid, Txt1, Txt2)

        'データ画面描画
        Draw_TK_S_Data(n, Pic_bm, Grid, Txt1, Txt2)

        Pic_gm.Invalidate()
    End Sub

    ''' <summary>
    ''' Finds the world extent of the plate (x from 0 to Txt2, y from -Txt1/2 to +Txt1/2) plus every
    ''' grid member, pads it, and picks zscl as the smaller of the two axis scales so everything
    ''' fits.
    ''' </summary>
    Public Sub Draw_TK_S_Scal(ByVal Pic_gm As PictureBox, Grid As AEC_GRID, Txt1 As TextBox, Txt2 As TextBox)
        'PictureBox座標
        zxmin = Pic_gm.ClientRectangle.Left
        zxmax = Pic_gm.ClientRectangle.Width
        zymin = Pic_gm.ClientRectangle.Top
        zymax = Pic_gm.ClientRectangle.Height

        '中心
        Ctx = Pic_gm.ClientRectangle.Width / 2.0
        Cty = Pic_gm.ClientRectangle.Height / 2.0

        Dim i As Integer
        Dim ixmin As Integer
        Dim ixmax As Integer
        Dim iymin As Integer
        Dim iymax As Integer
        Dim sclX As Double
        Dim sclY As Double
        Dim xc As Double

        Dim Haba As Double
        ' Val reads the leading number of the text and yields 0 for empty or non-numeric input, so
        ' a blank box collapses that plate dimension to zero.
        Haba = Val(Txt1.Text)
        Dim Nagasa As Double
        Nagasa = Val(Txt2.Text)

        'データ数値
        Dim Num As Integer
        ' Rows are counted until the first one whose column 0 is empty; data after a blank row is
        ' ignored. Arrays are then declared with upper bound Num, so they hold Num + 1 slots and
        ' the last is unused.
        Num = 0
        For i = 0 To Grid.Rows.Count - 1
            If Grid.Rows.Item(i).Cells(0).Value = "" Then Exit For
            Num = Num + 1
        Next i
        Dim arrXo(Num) As Double
        Dim arrSo(Num) As Double
        Dim arrXw(Num) As Double
        Dim arrYw(Num) As Double

        For i = 0 To Num - 1
            arrXo(i) = Val(Grid.Rows.Item(i).Cells(0).Value)
            arrSo(i) = Val(Grid.Rows.Item(i).Cells(1).Value)
            arrXw(i) = Val(Grid.Rows.Item(i).Cells(2).Value)
            arrYw(i) = Val(Grid.Rows.Item(i).Cells(3).Value)
        Next

        'レイアウト最大・最小
        xmin = 999.0
        xmax = -999.0
        ymin = 999.0
        ymax = -999.0
        For i = 0 To Num - 1
            If xmin > arrXo(i) Then xmin = arrXo(i)
            ' x extends from the member's column 0 value on the left to that value plus half its
            ' width on the right.
            If xmax < arrXo(i) + arrXw(i) / 2 Then xmax = arrXo(i) + arrXw(i) / 2
            ' The y extent depends on which side of the axis the member lies: for a positive
            ' column 1 value it runs from that value up by half the height, otherwise from that
            ' value down by half the height.
            If arrSo(i) > 0 Then
                If ymin > arrSo(i) Then ymin = arrSo(i)
                If ymax < arrSo(i) + arrYw(i) / 2 Then ymax = arrSo(i) + arrYw(i) / 2
            Else
                If ymax < arrSo(i) Then ymax = arrSo(i)
                If ymin > arrSo(i) - arrYw(i) / 2 Then ymin = arrSo(i) - arrYw(i) / 2
            End If
        Next i

        ' Forces the plate outline into the window whatever the members span.
        If xmin > 0 Then xmin = 0
        If xmax < Nagasa Then xmax = Nagasa
        If ymin > -Haba / 2 Then ymin = -Haba / 2
        If ymax < Haba / 2 Then ymax = Haba / 2

        ' One unit of margin on every side so edge lines are not clipped.
        xmax = xmax + 1
        xmin = xmin - 1
        ymax = ymax + 1
        ymin = ymin - 1

        '縮尺計算
        ixmin = zxmax - zxmin
        iymin = zymax - zymin
        ' Stored as Integer, so the world spans are rounded before dividing. Example: a 400x300
        ' client area with x from -1 to 11 and y from -3 to 3 gives sclX = 400/12 = 33.3 and sclY
        ' = 300/6 = 50, so zscl = 33.3.
        ixmax = xmax - xmin
        iymax = ymax - ymin
        sclX = ixmin / ixmax
        sclY = iymin / iymax
        ' Using the smaller scale guarantees both axes fit; the other axis gets spare room.
        If sclX < sclY Then
            zscl = sclX
        Else
            zscl = sclY
        End If
        xc = (xmin + xmax) / 2.0
        Dim yc As Double
        yc = (ymin + ymax) / 2.0
        ' Re-centres the window on the data and stretches it to the full client size. In the
        ' example above, y becomes -4.5 to 4.5 so the 300 pixel height is filled at 33.3 pixels
        ' per unit.
        xmin = xc - ixmin / zscl / 2
        ymin = yc - iymin / zscl / 2
        xmax = xc + ixmin / zscl / 2
        ymax = yc + iymin / zscl / 2
    End Sub

    ''' <summary>
    ''' Draws the plan view on a black background: a dashed y = 0 line, the plate outline, each grid
    ''' member as a cyan block and, when n is non-zero, a green dimension or highlight for row qGyo
    ''' chosen by qRet.
    ''' </summary>
    Public Sub Draw_TK_S_Data(n As Integer, Pic_bm As Graphics, Grid As AEC_GRID, Txt1 As TextBox, Txt2 As TextBox)
        Pic_bm.Clear(Color.Black)

        Dim i As Integer
        '基準線の作成
        Dim ymain As Single
        Dim yc As Double
        ' Screen y of world y = 0.
        ymain = (ymax - 0.0) * zscl
        ' Odd i only, so 63 dashes 4 pixels long with 4 pixel gaps, spanning from 246 pixels left
        ' of the centre to 254 right of it, independent of zscl.
        For i = 1 To 125
            If i Mod 2 Then
                Pic_bm.DrawLine(Pens.White, Ctx - 250 + i * 4, ymain, Ctx - 250 + 4 + i * 4, ymain)
            End If
        Next

        '板の作成
        Dim Haba As Double
        Haba = Val(Txt1.Text)
        Dim Nagasa As Double
        Nagasa = Val(Txt2.Text)
        ' Nothing beyond the axis is drawn unless both plate dimensions are positive.
        If Haba > 0 And Nagasa > 0 Then

            Dim xx As Double
            xx = 0.0
            Dim y0 As Double
            y0 = -Haba / 2
            Dim x2 As Double
            x2 = Nagasa
            Dim y2 As Double
            y2 = Haba / 2

            Dim ix0 As Single
            Dim iy0 As Single
            Dim ix2 As Single
            Dim iy2 As Single
            ix0 = (xx - xmin) * zscl
            iy0 = (ymax - y0) * zscl
            ix2 = (x2 - xmin) * zscl
            iy2 = (ymax - y2) * zscl
            ' The rectangle's top-left is (ix0, iy2) because the larger world y maps to the
            ' smaller screen y; Abs keeps width and height positive.
            Pic_bm.DrawRectangle(Pens.White, ix0, iy2, Math.Abs(ix0 - ix2), Math.Abs(iy0 - iy2))

            'データ数値
            Dim Num As Integer
            '数値取得
            Num = 0
            For i = 0 To Grid.Rows.Count - 1
                If Grid.Rows.Item(i).Cells(0).Value = "" Then Exit For
                Num = Num + 1
            Next i
            Dim arrXs(Num) As Double
            Dim arrYs(Num) As Double
            Dim arrXw(Num) As Double
            Dim arrYw(Num) As Double
            For i = 0 To Num - 1
                arrXs(i) = Val(Grid.Rows.Item(i).Cells(0).Value)
                arrYs(i) = Val(Grid.Rows.Item(i).Cells(1).Value)
                arrXw(i) = Val(Grid.Rows.Item(i).Cells(2).Value)
                arrYw(i) = Val(Grid.Rows.Item(i).Cells(3).Value)
            Next
            For i = 0 To Num - 1
                ' Here column 0 and column 1 are treated as the member centre, with columns 2 and
                ' 3 as full width and height.
                xx = arrXs(i) - arrXw(i) / 2.0
                y0 = arrYs(i) - arrYw(i) / 2.0
                x2 = arrXs(i) + arrXw(i) / 2.0
                y2 = arrYs(i) + arrYw(i) / 2.0
                ix0 = (xx - xmin) * zscl
                iy0 = (ymax - y0) * zscl
                ix2 = (x2 - xmin) * zscl
                iy2 = (ymax - y2) * zscl
                ' FillRectangle takes the same top-left and size convention as the plate outline
                ' above.
                Pic_bm.FillRectangle(Brushes.Cyan, ix0, iy2, Math.Abs(ix0 - ix2), Math.Abs(iy0 - iy2))
            Next

            '作用荷重矩形の作画
            If n = 0 Then
            Else
                Dim xg As Double
                Dim yg As Double
                Dim ww1 As Double
                Dim ww2 As Double
                ' Row qGyo is read directly, without the blank-row check, so its cells must hold
                ' the member's centre and sizes.
                xg = Val(Grid.Rows.Item(qGyo).Cells(0).Value)
                yg = Val(Grid.Rows.Item(qGyo).Cells(1).Value)
                ww1 = Val(Grid.Rows.Item(qGyo).Cells(2).Value)
                ww2 = Val(Grid.Rows.Item(qGyo).Cells(3).Value)
                Select Case qRet
                    Case 0
                        xx = 0.0
                        x2 = xg
                        ' The dimension line runs along the member edge nearest y = 0, pushed 7
                        ' pixels further toward the axis: for yg >= 0 the lower edge plus 7 pixels
                        ' down, otherwise the upper edge plus 7 pixels up. yc holds that pixel
                        ' offset here.
                        If yg >= 0 Then
                            y0 = (yg - ww2 / 2.0)
                            y2 = y0
                            yc = 7
                        Else
                            y0 = (yg + ww2 / 2.0)
                            y2 = y0
                            yc = -7
                        End If
                        ix0 = (xx - xmin) * zscl
                        iy0 = (ymax - y0) * zscl + yc
                        ix2 = (x2 - xmin) * zscl
                        iy2 = (ymax - y2) * zscl + yc
                        Pic_bm.DrawLine(Pens.LightGreen, ix0, iy0, ix2, iy2)
                        ' Short vertical ticks 7 pixels each side mark both ends of the dimension.
                        Pic_bm.DrawLine(Pens.LightGreen, ix0, iy0 - 7, ix0, iy0 + 7)
                        Pic_bm.DrawLine(Pens.LightGreen, ix2, iy2 - 7, ix2, iy2 + 7)

                        Pic_bm.DrawLine(Pens.LightGreen, ix0, iy0, ix0 + ay, iy0 + ax)
                        Pic_bm.DrawLine(Pens.LightGreen, ix0, iy0, ix0 + ay, iy0 - ax)
                        Pic_bm.DrawLine(Pens.LightGreen, ix2, iy2, ix2 - ay, iy2 + ax)
                        Pic_bm.DrawLine(Pens.LightGreen, ix2, iy2, ix2 - ay, iy2 - ax)
                        Moji = "ｘ方向位置"
                        Longes = Len(Moji)
                        ' Centring assumes about 15 pixels per character, so a 5-character label
                        ' shifts 37.5 pixels left.
                        ix0 = (ix0 + ix2) / 2 - Longes * 15 / 2
                        ' The label moves 20 pixels down for an edge at or above y = 0 and 20 up
                        ' otherwise, keeping it off the member.
                        If y0 >= 0 Then
                            iy0 = iy0 + 20
                        Else
                            iy0 = iy0 - 20
                        End If
                        Pic_bm.DrawString(Moji, obFnt0, Brushes.LightGreen, ix0, iy0)
                    Case 1
                        ' Vertical dimension from y = 0 to yg along the member's left edge. yc is
                        ' still zero here because only Cases 0 and 2 set it, so the x pixels get
                        ' no shift.
                        xx = (xg - ww1 / 2.0)
                        x2 = (xg - ww1 / 2.0)
                        y0 = 0.0
                        y2 = yg
                        ix0 = (xx - xmin) * zscl + yc
                        iy0 = (ymax - y0) * zscl
                        ix2 = (x2 - xmin) * zscl + yc
                        iy2 = (ymax - y2) * zscl
                        Pic_bm.DrawLine(Pens.LightGreen, ix0, iy0, ix2, iy2)
                        Pic_bm.DrawLine(Pens.LightGreen, ix0 - 7, iy0, ix0 + 7, iy0)
                        Pic_bm.DrawLine(Pens.LightGreen, ix2 - 7, iy2, ix2 + 7, iy2)
                        ' Arrowhead strokes flip with the sign of yg so both heads point outward
                        ' along the dimension.
                        If yg >= 0 Then
                            Pic_bm.DrawLine(Pens.LightGreen, ix0, iy0, ix0 + ax, iy0 - ay)
                            Pic_bm.DrawLine(Pens.LightGreen, ix0, iy0, ix0 - ax, iy0 - ay)

                            Pic_bm.DrawLine(Pens.LightGreen, ix2, iy2, ix2 + ax, iy2 + ay)
                            Pic_bm.DrawLine(Pens.LightGreen, ix2, iy2, ix2 - ax, iy2 + ay)
                        Else
                            Pic_bm.DrawLine(Pens.LightGreen, ix0, iy0, ix0 + ax, iy0 + ay)
                            Pic_bm.DrawLine(Pens.LightGreen, ix0, iy0, ix0 - ax, iy0 + ay)

                            Pic_bm.DrawLine(Pens.LightGreen, ix2, iy2, ix2 + ax, iy2 - ay)
                            Pic_bm.DrawLine(Pens.LightGreen, ix2, iy2, ix2 - ax, iy2 - ay)
                        End If
                        Moji = "ｙ方向位置"
                        Longes = Len(Moji)
                        ' The label sits left of the line by its estimated width plus 5 pixels,
                        ' vertically 15 pixels above the midpoint; a 5-character label moves 80
                        ' pixels left.
                        ix0 = ix0 - Longes * 15 - 5
                        iy0 = (iy0 + iy2) / 2 - 15
                        Pic_bm.DrawString(Moji, obFnt0, Brushes.LightGreen, ix0, iy0)
                    Case 2
                        ' Same layout as Case 0 but spanning the member's own width from left edge
                        ' to right edge rather than from x = 0.
                        xx = (xg - ww1 / 2.0)
                        x2 = (xg + ww1 / 2.0)
                        If yg >= 0 Then
                            y0 = (yg - ww2 / 2.0)
                            y2 = y0
                            yc = 7
                        Else
                            y0 = (yg + ww2 / 2.0)
                            y2 = y0
                            yc = -7
                        End If
                        ix0 = (xx - xmin) * zscl
                        iy0 = (ymax - y0) * zscl + yc
                        ix2 = (x2 - xmin) * zscl
                        iy2 = (ymax - y2) * zscl + yc
                        Pic_bm.DrawLine(Pens.LightGreen, ix0, iy0, ix2, iy2)
                        Pic_bm.DrawLine(Pens.LightGreen, ix0, iy0 - 7, ix0, iy0 + 7)
                        Pic_bm.DrawLine(Pens.LightGreen, ix2, iy2 - 7, ix2, iy2 + 7)
                        Pic_bm.DrawLine(Pens.LightGreen, ix0, iy0, ix0 + ay, iy0 + ax)
                        Pic_bm.DrawLine(Pens.LightGreen, ix0, iy0, ix0 + ay, iy0 - ax)
                        Pic_bm.DrawLine(Pens.LightGreen, ix2, iy2, ix2 - ay, iy2 + ax)
                        Pic_bm.DrawLine(Pens.LightGreen, ix2, iy2, ix2 - ay, iy2 - ax)
                        Moji = "ｘ方向幅"
                        Longes = Len(Moji)
                        ix0 = (ix0 + ix2) / 2 - Longes * 15 / 2
                        If y0 >= 0 Then
                            iy0 = iy0 + 15
                        Else
                            iy0 = iy0 - 15
                        End If
                        Pic_bm.DrawString(Moji, obFnt0, Brushes.LightGreen, ix0, iy0)
                    Case 3
                        xx = (xg - ww1 / 2.0)
                        x2 = (xg - ww1 / 2.0)
                        ' Spans the member's full height at its left edge; the arrowheads are
                        ' fixed since the span always runs lower edge to upper edge.
                        y0 = (yg - ww2 / 2.0)
                        y2 = (yg + ww2 / 2.0)
                        ix0 = (xx - xmin) * zscl + yc
                        iy0 = (ymax - y0) * zscl
                        ix2 = (x2 - xmin) * zscl + yc
                        iy2 = (ymax - y2) * zscl
                        Pic_bm.DrawLine(Pens.LightGreen, ix0, iy0, ix2, iy2)
                        Pic_bm.DrawLine(Pens.LightGreen, ix0 - 7, iy0, ix0 + 7, iy0)
                        Pic_bm.DrawLine(Pens.LightGreen, ix2 - 7, iy2, ix2 + 7, iy2)
                        Pic_bm.DrawLine(Pens.LightGreen, ix0, iy0, ix0 + ax, iy0 - ay)
                        Pic_bm.DrawLine(Pens.LightGreen, ix0, iy0, ix0 - ax, iy0 - ay)

                        Pic_bm.DrawLine(Pens.LightGreen, ix2, iy2, ix2 + ax, iy2 + ay)
                        Pic_bm.DrawLine(Pens.LightGreen, ix2, iy2, ix2 - ax, iy2 + ay)
                        Moji = "ｙ方向幅"
                        Longes = Len(Moji)
                        ix0 = ix0 - Longes * 15 - 5
                        iy0 = (iy0 + iy2) / 2 - 15
                        Pic_bm.DrawString(Moji, obFnt0, Brushes.LightGreen, ix0, iy0)
                    Case 4
                        ' Highlights the whole member in light green over its cyan block, labelled
                        ' to its left.
                        xx = (xg - ww1 / 2.0)
                        y0 = (yg - ww2 / 2.0)
                        x2 = (xg + ww1 / 2.0)
                        y2 = (yg + ww2 / 2.0)
                        ix0 = (xx - xmin) * zscl
                        iy0 = (ymax - y0) * zscl
                        ix2 = (x2 - xmin) * zscl
                        iy2 = (ymax - y2) * zscl
                        Pic_bm.FillRectangle(Brushes.LightGreen, ix0, iy2, Math.Abs(ix0 - ix2), Math.Abs(iy0 - iy2))
                        Moji = "作用荷重"
                        Longes = Len(Moji)
                        ix0 = ix0 - Longes * 15 - 5
                        iy0 = (iy0 + iy2) / 2 - 15
                        Pic_bm.DrawString(Moji, obFnt0, Brushes.LightGreen, ix0, iy0)
                End Select
            End If
        End If
    End Sub


    ''' <summary>
    ''' Section view for the ComboBox selection: fits only x to the larger text box value, redraws
    ''' and invalidates.
    ''' </summary>
    Public Sub Draw_TK_H(n As Integer, Pic_bm As Graphics, Pic_gm As PictureBox, Grid As AEC_GRID, Txt1 As TextBox, Txt2 As TextBox, Cmb As ComboBox)
        '初期設定
        Draw_TK_H_Scal(Pic_gm, Txt1, Txt2)

        'データ画面描画
        Draw_TK_H_Data(n, Pic_bm, Grid, Txt1, Txt2, Cmb)

        Pic_gm.Invalidate()
    End Sub

    ''' <summary>
    ''' Only the x range is fitted: from -2 to the larger of Txt1 and Txt2 plus 2, scaled to the
    ''' full width. Vertical placement in the Data routine uses fixed pixel offsets from Cty.
    ''' </summary>
    Private Sub Draw_TK_H_Scal(ByVal Pic_gm As PictureBox, Txt1 As TextBox, Txt2 As TextBox)
        'PictureBox座標
        zxmin = Pic_gm.ClientRectangle.Left
        zxmax = Pic_gm.ClientRectangle.Width
        zymin = Pic_gm.ClientRectangle.Top
        zymax = Pic_gm.ClientRectangle.Height

        '中心
        Ctx = Pic_gm.ClientRectangle.Width / 2.0
        Cty = Pic_gm.ClientRectangle.Height / 2.0

        Dim ixmin As Integer
        Dim ixmax As Integer
        Dim xc As Double
        Dim xmain As Double
        Dim A As Double
        Dim B As Double
        A = Val(Txt1.Text)
        B = Val(Txt2.Text)
        If A > B Then
            xmain = A
        Else
            xmain = B
        End If
        xmin = -2.0
        xmax = xmain + 2.0
        ixmin = zxmax - zxmin
        ' Rounded to Integer before dividing. Example: width 600 with A = 10, B = 8 gives span 14,
        ' zscl = 42.86, and the window stays -2 to 12; with A = 10.3 the span 14.3 rounds to 14
        ' and re-centring yields -1.85 to 12.15.
        ixmax = xmax - xmin
        zscl = ixmin / ixmax
        xc = (xmin + xmax) / 2.0
        Dim yc As Double
        yc = (ymin + ymax) / 2.0
        xmin = xc - ixmin / zscl / 2
        xmax = xc + ixmin / zscl / 2
    End Sub

    ''' <summary>
    ''' Draws the section: a title, a white dimension for the selected extent, one cyan downward
    ''' arrow per grid row, and when n is non-zero a green marker for row qGyo chosen by qRet.
    ''' </summary>
    Private Sub Draw_TK_H_Data(n As Integer, Pic_bm As Graphics, Grid As AEC_GRID, Txt1 As TextBox, Txt2 As TextBox, Cmb As ComboBox)
        Dim i As Integer
        Dim ISEL As Integer
        ' The Using locals hide the module fonts in this body and are disposed on every exit path,
        ' including the early Exit Sub lines.
        Using obFnt0 As New System.Drawing.Font("ＭＳ Ｐゴシック", 14),
              obFnt1 As New System.Drawing.Font("ＭＳ Ｐゴシック", 12),
              obFnt2 As New System.Drawing.Font("ＭＳ Ｐゴシック", 9)
        Pic_bm.Clear(Color.Black)
        Dim BB As Double
        Dim A As Double
        Dim B As Double
        A = Val(Txt1.Text)
        B = Val(Txt2.Text)
        If A = 0 And B = 0 Then Exit Sub
        If A > B Then
            BB = A
        Else
            BB = B
        End If
        ' Both dimensions must be positive to draw anything beyond the cleared background.
        If A <= 0 Or B <= 0 Then Exit Sub

        Dim Lfd As Double
        ' ComboBox index 0 shows the Txt1 extent; any other index, including -1 for no selection,
        ' shows Txt2.
        ISEL = Cmb.SelectedIndex
        If ISEL = 0 Then
            Moji = "移動荷重－前面"
            Longes = Len(Moji)
            Pic_bm.DrawString(Moji, obFnt0, Brushes.White, 10.0, 10.0)
            Moji = "全幅"
            Lfd = A
        Else
            Moji = "移動荷重－側面"
            Longes = Len(Moji)
            Pic_bm.DrawString(Moji, obFnt0, Brushes.White, 10.0, 10.0)
            Moji = "全長"
            Lfd = B
        End If
        Dim CNT As Double
        ' FTC shifts the shown extent so it sits centred within a frame sized for the larger
        ' value. Example: A = 10, B = 6 and index 1 give CNT = 3 and FTC = 2, so the extent is
        ' drawn from 2 to 8.
        CNT = Lfd / 2.0
        Dim FTC As Double
        FTC = BB / 2.0 - CNT

        'データ数値
        Dim Num As Integer
        '数値取得
        Num = 0
        ' Same blank-row stop as elsewhere, but values are stored from index 1, leaving slot 0
        ' unused so the draw loop runs 1 to Num.
        For i = 0 To Grid.RowCount - 1
            If Grid.Rows.Item(i).Cells(0).Value = "" Then Exit For
            Num = Num + 1
        Next i
        Dim arrXs(Num) As Double
        Dim arrYs(Num) As Double
        For i = 0 To Num - 1
            arrXs(i + 1) = Val(Grid.Rows.Item(i).Cells(0).Value)
            arrYs(i + 1) = Val(Grid.Rows.Item(i).Cells(1).Value)
        Next

        Dim MKx1 As Double
        MKx1 = 0.0 + FTC
        Dim MKx2 As Double
        MKx2 = Lfd + FTC

        Dim ix0 As Single
        Dim iy0 As Single
        Dim ix2 As Single
        Dim iy2 As Single
        ix0 = (MKx1 - xmin) * zscl
        ix2 = (MKx2 - xmin) * zscl
        Pic_bm.DrawLine(Pens.White, ix0, Cty - 63, ix2, Cty - 63)
        iy0 = Cty - 63
        iy2 = iy0
        Pic_bm.DrawLine(Pens.White, ix0, iy0 - 10, ix0, iy0 - 30)
        Pic_bm.DrawLine(Pens.White, ix2, iy2 - 10, ix2, iy2 - 30)
        Pic_bm.DrawLine(Pens.White, ix0, iy0 - 25, ix2, iy2 - 25)
        Pic_bm.DrawLine(Pens.White, ix0, iy0 - 25, ix0 + ay, iy0 - 25 + ax)
        Pic_bm.DrawLine(Pens.White, ix0, iy0 - 25, ix0 + ay, iy0 - 25 - ax)
        Pic_bm.DrawLine(Pens.White, ix2, iy2 - 25, ix2 - ay, iy2 - 25 + ax)
        Pic_bm.DrawLine(Pens.White, ix2, iy2 - 25, ix2 - ay, iy2 - 25 - ax)

        ' Moji still holds the dimension label chosen in the ComboBox branch, since the title text
        ' was drawn before it was replaced.
        Longes = Len(Moji)
        Pic_bm.DrawString(Moji, obFnt1, Brushes.White, (ix0 + ix2) / 2 - Longes * 9, iy0 - 25 - 18)
        For i = 1 To Num
            ' Each grid position, shifted by FTC, becomes a cyan arrow from the base line down to
            ' 117 pixels below centre, with its head at the lower end.
            ix0 = (arrXs(i) + FTC - xmin) * zscl
            iy0 = Cty - 63
            ix2 = ix0
            iy2 = Cty + 117
            Pic_bm.DrawLine(Pens.Cyan, ix0, iy0, ix2, iy2)
            Pic_bm.DrawLine(Pens.Cyan, ix2, iy2, ix2 + ax, iy2 - ay)
            Pic_bm.DrawLine(Pens.Cyan, ix2, iy2, ix2 - ax, iy2 - ay)
        Next

        '作用荷重矩形の作画　ＸＹ座標系なので位置が逆
        If n = 0 Then
        Else
            Select Case qRet
                Case 0
                    MKx1 = FTC
                    ' Cell index qRet is 0 in this branch, so the green dimension runs from the
                    ' extent start to row qGyo's column 0 position, 63 pixels below centre.
                    MKx2 = Val(Grid.Rows.Item(qGyo).Cells(qRet).Value) + FTC
                    ix0 = (MKx1 - xmin) * zscl
                    ix2 = (MKx2 - xmin) * zscl
                    iy0 = Cty + 63
                    iy2 = iy0
                    Pic_bm.DrawLine(Pens.LightGreen, ix0, iy0 + 3, ix0, iy0 - 3)
                    Pic_bm.DrawLine(Pens.LightGreen, ix0, iy0, ix2, iy2)
                    Pic_bm.DrawLine(Pens.LightGreen, ix0, iy0, ix0 + ay, iy0 + ax)
                    Pic_bm.DrawLine(Pens.LightGreen, ix0, iy0, ix0 + ay, iy0 - ax)
                    Pic_bm.DrawLine(Pens.LightGreen, ix2, iy2, ix2 - ay, iy2 + ax)
                    Pic_bm.DrawLine(Pens.LightGreen, ix2, iy2, ix2 - ay, iy2 - ax)
                    Moji = "作用位置"
                    Longes = Len(Moji)
                    Pic_bm.DrawString(Moji, obFnt2, Brushes.LightGreen, (ix0 + ix2) / 2 - Longes * 9, iy0 - 3 - 12)
                Case 1
                    ' Redraws row qGyo's load arrow in green over the cyan one, labelled 3 pixels
                    ' to its right at mid height.
                    ix0 = (Val(Grid.Rows.Item(qGyo).Cells(0).Value) + FTC - xmin) * zscl
                    iy0 = Cty - 63
                    ix2 = ix0
                    iy2 = Cty + 117
                    Pic_bm.DrawLine(Pens.LightGreen, ix0, iy0, ix2, iy2)
                    Pic_bm.DrawLine(Pens.LightGreen, ix2, iy2, ix2 + ax, iy2 - ay)
                    Pic_bm.DrawLine(Pens.LightGreen, ix2, iy2, ix2 - ax, iy2 - ay)
                    Moji = "作用荷重"
                    Pic_bm.DrawString(Moji, obFnt2, Brushes.LightGreen, ix0 + 3, (iy0 + iy2) / 2 - 6)
            End Select
        End If
        End Using
    End Sub

    ''' <summary>
    ''' Section view chosen by Index rather than a ComboBox: fits the window, redraws and
    ''' invalidates.
    ''' </summary>
    Public Sub Draw_TK_P(n As Integer, Index As Integer, Pic_bm As Graphics, Pic_gm As PictureBox, Grid As AEC_GRID, Txt1 As TextBox, Txt2 As TextBox)
        '初期設定
        Draw_TK_P_Scal(Pic_gm, Txt1, Txt2, Index)

        'データ画面描画
        Draw_TK_P_Data(Pic_bm, Grid, Txt1, Txt2, n, Index)

        Pic_gm.Invalidate()
    End Sub

    ''' <summary>
    ''' Fits x from -2 to the selected text box value plus 2 and y from -1 to 1, then uses the
    ''' smaller axis scale. Since the y range is centred on zero, world y = 0 always lands at the
    ''' vertical middle.
    ''' </summary>
    Private Sub Draw_TK_P_Scal(ByVal Pic_gm As PictureBox, Txt1 As TextBox, Txt2 As TextBox, Index As Integer)
        'PictureBox座標
        zxmin = Pic_gm.ClientRectangle.Left
        zxmax = Pic_gm.ClientRectangle.Width
        zymin = Pic_gm.ClientRectangle.Top
        zymax = Pic_gm.ClientRectangle.Height

        '中心
        Ctx = Pic_gm.ClientRectangle.Width / 2.0
        Cty = Pic_gm.ClientRectangle.Height / 2.0

        Dim ixmin As Integer
        Dim ixmax As Integer
        Dim iymin As Integer
        Dim iymax As Integer
        Dim sclX As Double
        Dim sclY As Double
        Dim xc As Double

        Dim ix1 As Double

        If Index = 0 Then
            ix1 = Val(Txt1.Text)
        Else
            ix1 = Val(Txt2.Text)
        End If
        'レイアウト最大・最小
        xmin = -2.0
        xmax = ix1 + 2.0

        ymin = -1.0
        ymax = 1.0
        '縮尺計算
        ixmin = zxmax - zxmin
        ixmax = xmax - xmin
        iymin = zymax - zymin
        iymax = ymax - ymin
        sclX = ixmin / ixmax
        ' Example: a 500x300 client with a value of 10 gives sclX = 500/14 = 35.7 and sclY = 300/2
        ' = 150, so zscl = 35.7 and y widens to about -4.2 to 4.2.
        sclY = iymin / iymax
        If sclX < sclY Then
            zscl = sclX
        Else
            zscl = sclY
        End If
        xc = (xmin + xmax) / 2.0
        Dim yc As Double
        yc = (ymin + ymax) / 2.0
        xmin = xc - ixmin / zscl / 2
        xmax = xc + ixmin / zscl / 2
        ymin = yc - iymin / zscl / 2
        ymax = yc + iymin / zscl / 2
    End Sub

    ''' <summary>
    ''' Draws the Index-selected section: a white base line from 0 to the extent with a dimension
    ''' above, one 100 pixel line per grid row below it, and for non-zero n a green marker picked by
    ''' Index and qRet.
    ''' </summary>
    Private Sub Draw_TK_P_Data(ByVal Pic_bm As Graphics, Grid As AEC_GRID, Txt1 As TextBox, Txt2 As TextBox, n As Integer, Index As Integer)
        Dim i As Integer
        Using obFnt0 As New System.Drawing.Font("ＭＳ Ｐゴシック", 14),
              obFnt1 As New System.Drawing.Font("ＭＳ Ｐゴシック", 12),
              obFnt2 As New System.Drawing.Font("ＭＳ Ｐゴシック", 9)

        Pic_bm.Clear(Color.Black)

        Dim XB As Double
        If Index = 0 Then
            Moji = "全幅"
            XB = Val(Txt1.Text)
        Else
            Moji = "全長"
            XB = Val(Txt2.Text)
        End If
        ' A zero, negative or non-numeric extent leaves only the cleared background.
        If XB <= 0 Then Exit Sub

        Dim XS As Double
        XS = 0.0
        Dim YS As Double
        YS = 0.0
        Dim XSE As Double
        XSE = XB
        Dim YSE As Double
        YSE = 0.0

        Dim ix0 As Single
        Dim iy0 As Single
        Dim ix2 As Single
        Dim iy2 As Single
        ' Base line along world y = 0, which the scale routine placed at mid height.
        ix0 = (XS - xmin) * zscl
        iy0 = (ymax - YS) * zscl
        ix2 = (XSE - xmin) * zscl
        iy2 = (ymax - YSE) * zscl
        Pic_bm.DrawLine(Pens.White, ix0, iy0, ix2, iy2)
        Pic_bm.DrawLine(Pens.White, ix0, iy0 - 10, ix0, iy0 - 30)
        Pic_bm.DrawLine(Pens.White, ix2, iy2 - 10, ix2, iy2 - 30)
        Pic_bm.DrawLine(Pens.White, ix0, iy0 - 25, ix2, iy2 - 25)
        Pic_bm.DrawLine(Pens.White, ix0, iy0 - 25, ix0 + ay, iy0 - 25 + ax)
        Pic_bm.DrawLine(Pens.White, ix0, iy0 - 25, ix0 + ay, iy0 - 25 - ax)
        Pic_bm.DrawLine(Pens.White, ix2, iy2 - 25, ix2 - ay, iy2 - 25 + ax)
        Pic_bm.DrawLine(Pens.White, ix2, iy2 - 25, ix2 - ay, iy2 - 25 - ax)
        Longes = Len(Moji)
        Pic_bm.DrawString(Moji, obFnt1, Brushes.White, (ix0 + ix2) / 2 - Longes * 9, iy0 - 25 - 18)

        Select Case Index
            Case 0
                Moji = "移動荷重－前面"
                Longes = Len(Moji)
                Pic_bm.DrawString(Moji, obFnt0, Brushes.White, 10.0, 10.0)
                XB = Val(Txt1.Text)
                Dim Num As Integer
                '数値取得
                Num = 0
                For i = 0 To Grid.RowCount - 1
                    If Grid.Rows.Item(i).Cells(0).Value = "" Then Exit For
                    Num = Num + 1
                Next i
                ' Filled from index 1, matching the 1 to Num draw loop; slot 0 is unused.
                Dim arrXo(Num) As Double
                Dim arrXw(Num) As Double
                For i = 0 To Num - 1
                    arrXo(i + 1) = Val(Grid.Rows.Item(i).Cells(0).Value)
                Next
                For i = 1 To Num
                    ix0 = (arrXo(i) - xmin) * zscl
                    ' Lines run straight down 100 pixels from the base line; iy2 keeps this value
                    ' after the loop and positions the marker below.
                    iy2 = iy0 + 100
                    Pic_bm.DrawLine(Pens.White, ix0, iy0, ix0, iy2)
                    Pic_bm.DrawLine(Pens.White, ix0, iy0, ix0, iy2)
                Next
            Case 1
                Moji = "移動荷重－側面"
                Longes = Len(Moji)
                Pic_bm.DrawString(Moji, obFnt0, Brushes.White, 10.0, 10.0)

                XB = Val(Txt2.Text)
                'データ数値
                Dim Num As Integer
                Num = 0
                For i = 0 To Grid.RowCount - 1
                    If Grid.Rows.Item(i).Cells(0).Value = "" Then Exit For
                    Num = Num + 1
                Next i
                Dim arrYo(Num) As Double
                Dim arrYw(Num) As Double
                For i = 0 To Num - 1
                    arrYo(i + 1) = Val(Grid.Rows.Item(i).Cells(0).Value)
                    arrYw(i + 1) = Val(Grid.Rows.Item(i).Cells(1).Value)
                Next
                YS = 0.0
                YSE = 0.0
                XS = 0.0
                XSE = XB
                ix0 = (XS - xmin) * zscl
                iy0 = (ymax - YS) * zscl
                ix2 = (XSE - xmin) * zscl
                iy2 = (ymax - YSE) * zscl
                ' All arrows in this view share the same bottom, 100 pixels under the base line.
                iy2 = iy2 + 100
                For i = 1 To Num
                    ix0 = (arrYo(i) - xmin) * zscl

                    Pic_bm.DrawLine(Pens.Cyan, ix0, iy0, ix0, iy2)
                    Pic_bm.DrawLine(Pens.Cyan, ix0, iy2, ix0 + ax, iy2 - ay)
                    Pic_bm.DrawLine(Pens.Cyan, ix0, iy2, ix0 - ax, iy2 - ay)
                Next
        End Select
        ' The rest only draws when n is non-zero; the Using block still disposes the fonts on this
        ' exit.
        If n = 0 Then Exit Sub
        Select Case Index
            Case 0
                Select Case qRet
                    Case 0
                        XS = 0.0
                        XSE = Val(Grid.Rows.Item(qGyo).Cells(0).Value)
                        ix0 = (XS - xmin) * zscl
                        ix2 = (XSE - xmin) * zscl
                        ' The dimension sits midway between the base line and iy2, so 50 pixels
                        ' below when any row exists; with an empty grid iy2 still equals the base
                        ' line and the dimension lies on it.
                        iy0 = (iy0 + iy2) / 2
                        iy2 = iy0
                        Pic_bm.DrawLine(Pens.LightGreen, ix0, iy0 + 3, ix0, iy0 - 3)
                        Pic_bm.DrawLine(Pens.LightGreen, ix0, iy0, ix2, iy2)
                        Pic_bm.DrawLine(Pens.LightGreen, ix0, iy0, ix0 + ay, iy0 + ax)
                        Pic_bm.DrawLine(Pens.LightGreen, ix0, iy0, ix0 + ay, iy0 - ax)
                        Pic_bm.DrawLine(Pens.LightGreen, ix2, iy2, ix2 - ay, iy2 + ax)
                        Pic_bm.DrawLine(Pens.LightGreen, ix2, iy2, ix2 - ay, iy2 - ax)
                        Moji = "作用位置"
                        Longes = Len(Moji)
                        Pic_bm.DrawString(Moji, obFnt2, Brushes.LightGreen, (ix0 + ix2) / 2 - Longes * 9, iy0 - 3 - 12)
                End Select
            Case 1
                Select Case qRet
                    Case 0
                        XS = 0.0
                        ' Cell index qRet is 0 here, so this reads column 0 of row qGyo, the same
                        ' cell as the Index 0 branch.
                        XSE = Val(Grid.Rows.Item(qGyo).Cells(qRet).Value)
                        ix0 = (XS - xmin) * zscl
                        ix2 = (XSE - xmin) * zscl
                        iy0 = (iy0 + iy2) / 2
                        iy2 = iy0
                        Pic_bm.DrawLine(Pens.LightGreen, ix0, iy0 + 3, ix0, iy0 - 3)
                        Pic_bm.DrawLine(Pens.LightGreen, ix0, iy0, ix2, iy2)
                        Pic_bm.DrawLine(Pens.LightGreen, ix0, iy0, ix0 + ay, iy0 + ax)
                        Pic_bm.DrawLine(Pens.LightGreen, ix0, iy0, ix0 + ay, iy0 - ax)
                        Pic_bm.DrawLine(Pens.LightGreen, ix2, iy2, ix2 - ay, iy2 + ax)
                        Pic_bm.DrawLine(Pens.LightGreen, ix2, iy2, ix2 - ay, iy2 - ax)
                        Moji = "作用位置"
                        Longes = Len(Moji)
                        Pic_bm.DrawString(Moji, obFnt2, Brushes.LightGreen, (ix0 + ix2) / 2 - Longes * 9, iy0 - 3 - 12)
                    Case 1
                        ' Redraws row qGyo's arrow in green between the base line and the shared
                        ' arrow bottom, labelled 3 pixels to its right.
                        ix0 = (Val(Grid.Rows.Item(qGyo).Cells(0).Value) - xmin) * zscl
                        ix2 = ix0
                        Pic_bm.DrawLine(Pens.LightGreen, ix0, iy0, ix2, iy2)
                        Pic_bm.DrawLine(Pens.LightGreen, ix2, iy2, ix2 + ax, iy2 - ay)
                        Pic_bm.DrawLine(Pens.LightGreen, ix2, iy2, ix2 - ax, iy2 - ay)
                        Moji = "作用荷重"
                        Pic_bm.DrawString(Moji, obFnt2, Brushes.LightGreen, ix0 + 3, (iy0 + iy2) / 2 - 6)
                End Select
        End Select
        End Using
    End Sub

    ''' <summary>
    ''' Static diagram for two loading patterns: sw = 0 fills the full 275x175 box centred in the
    ''' client area, any other value fills a 137 pixel wide strip centred in it; the white outline
    ''' of the full box is drawn last so it stays visible over the fill.
    ''' </summary>
    Public Sub Draw_Shbn_TK_Pattern1(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox, ByVal sw As Integer)
        Dim ix0 As Single
        Dim iy0 As Single
        Dim zc As Single
        Dim bc As Single
        Dim Moji As String
        Dim zsc As Double = 1.2

        zc = Pic_gm.ClientRectangle.Width / 2.0
        bc = Pic_gm.ClientRectangle.Height / 2.0

        Pic_bm.Clear(Color.Black)
        ' The fixed caption origin is scaled by 1.2, putting it at (276, 300) pixels regardless of
        ' control size.
        ix0 = 230 * zsc
        iy0 = 250 * zsc
        If sw = 0 Then
            Moji = "床版全体の面積で載荷する移動荷重を用いる"
            Pic_bm.DrawString(Moji, obFnt0, Brushes.White, ix0, iy0)
            Moji = "床版　移動荷重の設置方法－パターン１"
            Pic_bm.FillRectangle(Brushes.MediumSpringGreen, zc - 137, bc - 87, 275, 175)
        Else
            Moji = "床版の１／２の面積で載荷する移動荷重を用いる"
            Pic_bm.DrawString(Moji, obFnt0, Brushes.White, ix0, iy0)
            Moji = "床版　移動荷重の設置方法－パターン２"
            Pic_bm.FillRectangle(Brushes.MediumSpringGreen, zc - 69, bc - 87, 137, 175)
        End If
        ' The title goes in the top-left corner; Moji was reassigned after the caption so this
        ' draws the second string.
        ix0 = 4
        iy0 = 4
        Pic_bm.DrawString(Moji, obFnt0, Brushes.White, ix0, iy0)
        Pic_bm.DrawRectangle(Pens.White, zc - 137, bc - 87, 275, 175)

        Pic_gm.Invalidate()
    End Sub

    ''' <summary>
    ''' Static diagram of small 14x34 boxes inside 210 pixel wide frames, all placed relative to the
    ''' client centre, with the same white reference outline drawn on top as in Pattern1.
    ''' </summary>
    Public Sub Draw_Shbn_TK_Pattern2(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox, ByVal sw As Integer)
        Dim ix0 As Single
        Dim iy0 As Single
        Dim zc As Single
        Dim bc As Single
        Dim Moji As String
        Dim zsc As Double = 1.2
        zc = Pic_gm.ClientRectangle.Width / 2.0
        bc = Pic_gm.ClientRectangle.Height / 2.0

        Pic_bm.Clear(Color.Black)
        ix0 = 230 * zsc
        iy0 = 250 * zsc
        If sw = 0 Then
            Moji = "床版　移動荷重の設置方法(等分布荷重)－パターン１"
            ' sw = 0 draws one group shifted 26 pixels up and a second group 87 pixels down whose
            ' frame has a top edge and two sides reaching bc + 87.
            Pic_bm.DrawRectangle(Pens.MediumSpringGreen, zc - 7, bc - 48 - 26, 14, 34)
            Pic_bm.DrawRectangle(Pens.MediumSpringGreen, zc - 7, bc + 7 - 26, 14, 34)
            Pic_bm.DrawRectangle(Pens.MediumSpringGreen, zc - 168, bc - 48 - 26, 14, 34)
            Pic_bm.DrawRectangle(Pens.MediumSpringGreen, zc - 168, bc + 7 - 26, 14, 34)

            Pic_bm.DrawLine(Pens.MediumSpringGreen, zc - 185, bc - 52 - 26, zc + 25, bc - 52 - 26)
            Pic_bm.DrawLine(Pens.MediumSpringGreen, zc - 185, bc + 52 - 26, zc + 25, bc + 52 - 26)
            Pic_bm.DrawLine(Pens.MediumSpringGreen, zc - 185, bc - 52 - 26, zc - 185, bc + 52 - 26)
            Pic_bm.DrawLine(Pens.MediumSpringGreen, zc + 25, bc - 52 - 26, zc + 25, bc + 52 - 26)

            Pic_bm.DrawRectangle(Pens.MediumSpringGreen, zc - 7, bc - 48 + 87, 14, 34)
            Pic_bm.DrawRectangle(Pens.MediumSpringGreen, zc - 168, bc - 48 + 87, 14, 34)
            Pic_bm.DrawLine(Pens.MediumSpringGreen, zc - 185, bc - 52 + 87, zc + 25, bc - 52 + 87)
            Pic_bm.DrawLine(Pens.MediumSpringGreen, zc - 185, bc - 52 + 87, zc - 185, bc + 87)
            Pic_bm.DrawLine(Pens.MediumSpringGreen, zc + 25, bc - 52 + 87, zc + 25, bc + 87)
        Else
            Moji = "床版　移動荷重の設置方法(等分布荷重)－パターン２"
            ' Any non-zero sw draws a single group of four boxes and its closed frame, vertically
            ' centred.
            Pic_bm.DrawRectangle(Pens.MediumSpringGreen, zc - 7, bc - 48, 14, 34)
            Pic_bm.DrawRectangle(Pens.MediumSpringGreen, zc - 7, bc + 7, 14, 34)
            Pic_bm.DrawRectangle(Pens.MediumSpringGreen, zc - 168, bc - 48, 14, 34)
            Pic_bm.DrawRectangle(Pens.MediumSpringGreen, zc - 168, bc + 7, 14, 34)

            Pic_bm.DrawLine(Pens.MediumSpringGreen, zc - 185, bc - 52, zc + 25, bc - 52)
            Pic_bm.DrawLine(Pens.MediumSpringGreen, zc - 185, bc + 52, zc + 25, bc + 52)
            Pic_bm.DrawLine(Pens.MediumSpringGreen, zc - 185, bc - 52, zc - 185, bc + 52)
            Pic_bm.DrawLine(Pens.MediumSpringGreen, zc + 25, bc - 52, zc + 25, bc + 52)
        End If
        ix0 = 4
        iy0 = 4
        Pic_bm.DrawString(Moji, obFnt0, Brushes.White, ix0, iy0)
        ' Same 275x175 reference box as Pattern1, so both diagrams share the outline position.
        Pic_bm.DrawRectangle(Pens.White, zc - 137, bc - 87, 275, 175)
        Pic_gm.Invalidate()
    End Sub
End Module
