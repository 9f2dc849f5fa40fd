''' <summary>
''' Draws explanatory pictures of how moving loads are placed on a beam onto a Graphics surface the
''' caller supplies. It then invalidates the PictureBox so the result is shown. Each public routine
''' clears the surface to black and writes a white title chosen from Index (and, in the overloads,
''' from sw). It then draws a 383-pixel white beam centred in the PictureBox's client area and cyan
''' load glyphs at fixed offsets from the beam's left end. The Ptn routines draw three glyphs and
''' vary the middle glyph's slant; the SPtn routines draw two glyphs joined by a red double-headed
''' range arrow. The three module fonts are the only shared state, so the routines need no call
''' order.
''' </summary>
Module Draw_EK
    ''' <summary>
    ''' Three sizes of one fixed font face, shared by every routine. The 14-point obFnt0 is used for
    ''' titles and the red range label, the 11-point obFnt1 for the footer sentence, and the 9-point
    ''' obFnt2 for the label inside each load glyph.
    ''' </summary>
    Private obFnt0 = New System.Drawing.Font("ＭＳ Ｐゴシック", 14)
    Private obFnt1 = New System.Drawing.Font("ＭＳ Ｐゴシック", 11)
    Private obFnt2 = New System.Drawing.Font("ＭＳ Ｐゴシック", 9)
    ''' <summary>
    ''' Draws the three-glyph placement picture under a single centre post. Index 0 draws every
    ''' glyph slanting the same way; any other value mirrors the middle glyph and switches both the
    ''' title and the footer text to the second pattern.
    ''' </summary>
    Public Sub Draw_ETK_Ptn(ByVal Pic_bm As System.Drawing.Graphics, ByVal Pic_gm As PictureBox, ByVal Index As Integer)
        Dim xx1, yy1, xx2, yy2, xx00, yy00 As Single
        Dim ss As String
        Dim pp(2) As Point
        Dim wx1 As Single ''作図原点
        ' The beam is 383 pixels long, so starting it 191.5 left of the centre centres it
        ' horizontally. For example, a width of 500 gives wx1 = 58.5 and a beam from 58.5 to
        ' 441.5.
        wx1 = Pic_gm.ClientRectangle.Width / 2 - 191.5
        ' Baseline for the beam, 10 pixels above the vertical centre; a height of 300 gives yy00 =
        ' 140. Every glyph and text position below is measured from wx1 and yy00.
        yy00 = Pic_gm.ClientRectangle.Height / 2 - 10


        ' The whole surface is repainted on each call, so nothing from a previously shown pattern
        ' survives.
        Pic_bm.Clear(Color.Black)

        xx1 = 4
        yy1 = 4
        ' Only 0 selects the first title; every other value, including negatives or values above
        ' 1, gets the second.
        If Index = 0 Then
            ss = "移動荷重の設置方法－パターン１"
        Else
            ss = "移動荷重の設置方法－パターン２"
        End If
        Pic_bm.DrawString(ss, obFnt0, Brushes.White, xx1, yy1)
        ''移動荷重図

        xx1 = wx1
        yy1 = yy00
        xx2 = wx1 + 383
        yy2 = yy00

        ' The white beam runs horizontally from wx1 to wx1 + 383 at the baseline.
        Pic_bm.DrawLine(Pens.White, xx1, yy1, xx2, yy2)

        ' Reuses xx1 as the beam midpoint and draws a 76-pixel post straight down from it. With
        ' the example numbers the post runs from (250, 140) to (250, 216).
        xx1 = (xx1 + xx2) / 2 : xx2 = xx1
        yy2 = yy1 + 76
        Pic_bm.DrawLine(Pens.White, xx1, yy1, xx2, yy2)

        xx00 = wx1
        yy00 = yy00

        ' The first glyph starts 25 left of the beam, so its left leg at xx1 + 25 lands exactly on
        ' the beam's left end.
        xx1 = xx00 - 25
        ' The glyph's top bar sits 40 pixels above the beam, and its legs stop 1 pixel above it,
        ' so the arrowheads touch the beam without overwriting it.
        yy1 = yy00 - 40
        yy2 = yy00 - 1

        ' One glyph is a 119-pixel top bar with two legs at offsets 25 and 96. The left leg starts
        ' at the bar while the right leg starts 13 higher. The diagonal from 13 below the bar on
        ' the left to 13 above it on the right sets the glyph's slant.
        Pic_bm.DrawLine(Pens.Cyan, xx1, yy1, xx1 + 119, yy1)
        Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1, xx1 + 25, yy2)
        Pic_bm.DrawLine(Pens.Cyan, xx1 + 96, yy1 - 13, xx1 + 96, yy2)
        Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1 + 13, xx1 + 96, yy1 - 13)

        ' Arrowheads are built from integer Points, so fractional coordinates such as 58.5 are
        ' rounded by the implicit conversion and may sit half a pixel off the lines. The tip is
        ' the leg's foot; the other corners are 7 up and 3 to the side, and 4 straight up.
        pp(0).X = xx1 + 25 : pp(0).Y = yy2
        pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
        pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
        Pic_bm.FillPolygon(Brushes.Cyan, pp)
        ' Only the side corner is moved to the other side. The second fill reuses the tip and the
        ' notch corner, so the two triangles together form a notched arrowhead pointing down.
        pp(1).X = pp(0).X - 3
        Pic_bm.FillPolygon(Brushes.Cyan, pp)

        ' The same two-triangle arrowhead is drawn at the right leg's foot.
        pp(0).X = xx1 + 96 : pp(0).Y = yy2
        pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
        pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
        Pic_bm.FillPolygon(Brushes.Cyan, pp)
        pp(1).X = pp(0).X - 3
        Pic_bm.FillPolygon(Brushes.Cyan, pp)
        ' The label is placed between the legs, 38 in from the glyph's left edge and 12 below the
        ' bar.
        Pic_bm.DrawString("移動荷重", obFnt2, Brushes.Cyan, xx1 + 38, yy1 + 12)
        ' The middle glyph starts at wx1 + 103, which puts its legs at wx1 + 128 and wx1 + 199.
        ' That straddles the beam midpoint at wx1 + 191.5, and the glyph's bar overlaps the centre
        ' post.
        xx1 = xx00 + 128
        Pic_bm.DrawLine(Pens.Cyan, xx1, yy1, xx1 + 119, yy1)
        ' Index 0 repeats the slant of the outer glyphs.
        If Index = 0 Then
            Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1, xx1 + 25, yy2)
            Pic_bm.DrawLine(Pens.Cyan, xx1 + 96, yy1 - 13, xx1 + 96, yy2)
            Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1 + 13, xx1 + 96, yy1 - 13)
        Else
            ' The mirrored form moves the taller leg to the left and runs the diagonal from upper
            ' left to lower right, reversing the glyph's direction.
            Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1 - 13, xx1 + 25, yy2)
            Pic_bm.DrawLine(Pens.Cyan, xx1 + 96, yy1, xx1 + 96, yy2)
            Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1 - 13, xx1 + 96, yy1 + 13)
        End If

        ' The arrowheads do not depend on Index, because both leg feet stay at yy2 in either
        ' orientation.
        pp(0).X = xx1 + 25 : pp(0).Y = yy2
        pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
        pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
        Pic_bm.FillPolygon(Brushes.Cyan, pp)
        pp(1).X = pp(0).X - 3
        Pic_bm.FillPolygon(Brushes.Cyan, pp)

        pp(0).X = xx1 + 96 : pp(0).Y = yy2
        pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
        pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
        Pic_bm.FillPolygon(Brushes.Cyan, pp)
        pp(1).X = pp(0).X - 3
        Pic_bm.FillPolygon(Brushes.Cyan, pp)
        Pic_bm.DrawString("移動荷重", obFnt2, Brushes.Cyan, xx1 + 38, yy1 + 12)

        ' The third glyph starts at wx1 + 262, so its right leg at xx1 + 96 lands on the beam's
        ' right end at wx1 + 358.
        xx1 = xx00 + 287
        Pic_bm.DrawLine(Pens.Cyan, xx1, yy1, xx1 + 119, yy1)
        Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1, xx1 + 25, yy2)
        Pic_bm.DrawLine(Pens.Cyan, xx1 + 96, yy1 - 13, xx1 + 96, yy2)
        Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1 + 13, xx1 + 96, yy1 - 13)

        pp(0).X = xx1 + 25 : pp(0).Y = yy2
        pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
        pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
        Pic_bm.FillPolygon(Brushes.Cyan, pp)
        pp(1).X = pp(0).X - 3
        Pic_bm.FillPolygon(Brushes.Cyan, pp)

        pp(0).X = xx1 + 96 : pp(0).Y = yy2
        pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
        pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
        Pic_bm.FillPolygon(Brushes.Cyan, pp)
        pp(1).X = pp(0).X - 3
        Pic_bm.FillPolygon(Brushes.Cyan, pp)
        Pic_bm.DrawString("移動荷重", obFnt2, Brushes.Cyan, xx1 + 38, yy1 + 12)

        ' The footer sentence goes 90 below the beam, below the 76-pixel centre post, and starts
        ' 10 left of the beam's left end.
        xx1 = xx00 - 10
        yy1 = yy00 + 90
        If Index = 0 Then
            ss = "荷重を常に一定の向きに載荷させる"
        Else
            ss = "荷重を向きに限らず載荷させる"
        End If
        Pic_bm.DrawString(ss, obFnt1, Brushes.White, xx1, yy1)

        ' Drawing went to Pic_bm, so the PictureBox is invalidated to repaint and show the new
        ' picture.
        Pic_gm.Invalidate()

    End Sub
    '-------------------------------------------
    '-------------------------------------------
    Public Sub Draw_EK_SPtn(ByVal Pic_bm As System.Drawing.Graphics, ByVal Pic_gm As PictureBox, ByVal Index As Integer)
        ' Draws two glyphs, one near each beam end, and a red arrow marking the span between them.
        ' Index 0 to 3 chooses whether each glyph sits on the beam or hangs past its end; any
        ' other value draws the pattern-four title and the beam but no glyphs.
        Dim xx1, yy1, xx2, yy2, xx3, xx00, yy00, LL As Single
        Dim ss As String
        Dim pp(2) As Point
        Dim wx1 As Single ''作図原点
        LL = 160
        ' Same centring as the three-glyph routine: a beam of 383 pixels starts 191.5 left of the
        ' client area's centre.
        wx1 = Pic_gm.ClientRectangle.Width / 2 - 191.5
        yy00 = Pic_gm.ClientRectangle.Height / 2 - 10


        Pic_bm.Clear(Color.Black)

        xx1 = 4
        yy1 = 4
        ' Index values outside 0 to 2 all fall through to the fourth title.
        If Index = 0 Then
            ss = "影響線の使用方法－パターン１"
        ElseIf Index = 1 Then
            ss = "影響線の使用方法－パターン２"
        ElseIf Index = 2 Then
            ss = "影響線の使用方法－パターン３"
        Else
            ss = "影響線の使用方法－パターン４"
        End If
        Pic_bm.DrawString(ss, obFnt0, Brushes.White, xx1, yy1)
        ''移動荷重図

        xx1 = wx1
        yy1 = yy00
        xx2 = wx1 + 383
        yy2 = yy00
        ' The beam midpoint is kept in xx3 because xx1 and xx2 are reused for the post and the
        ' glyphs. The range label is positioned from it.
        xx3 = (xx1 + xx2) / 2


        Pic_bm.DrawLine(Pens.White, xx1, yy1, xx2, yy2)
        xx1 = (xx1 + xx2) / 2 : xx2 = xx1
        yy2 = yy1 + 76
        Pic_bm.DrawLine(Pens.White, xx1, yy1, xx2, yy2)

        ' Each case differs only in the two glyph start positions. Values outside 0 to 3 match no
        ' case, so nothing further is drawn.
        Select Case Index
            Case 0
                ' Case 0 keeps both glyphs on the beam: the left glyph's left leg is at the left
                ' end (wx1), and the right glyph's right leg is at the right end (wx1 + 383).
                xx1 = wx1 - 25 : yy1 = yy00 - 40
                yy2 = yy00 - 1
                Pic_bm.DrawLine(Pens.Cyan, xx1, yy1, xx1 + 119, yy1)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1, xx1 + 25, yy2)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 96, yy1 - 13, xx1 + 96, yy2)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1 + 13, xx1 + 96, yy1 - 13)
                pp(0).X = xx1 + 25 : pp(0).Y = yy2
                pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
                pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(1).X = pp(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(0).X = xx1 + 96 : pp(0).Y = yy2
                pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
                pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(1).X = pp(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                Pic_bm.DrawString("移動荷重", obFnt2, Brushes.Cyan, xx1 + 38, yy1 + 12)

                ' xx00 is repurposed here as the right end of the left glyph's bar, wx1 + 94 in
                ' this case. The red arrow uses it as its left limit.
                xx00 = xx1 + 119
                ' The right glyph starts at wx1 + 287, putting its legs at wx1 + 312 and wx1 +
                ' 383.
                xx1 = wx1 + 287 : yy1 = yy00 - 40
                yy2 = yy00 - 1
                Pic_bm.DrawLine(Pens.Cyan, xx1, yy1, xx1 + 119, yy1)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1, xx1 + 25, yy2)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 96, yy1 - 13, xx1 + 96, yy2)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1 + 13, xx1 + 96, yy1 - 13)
                pp(0).X = xx1 + 25 : pp(0).Y = yy2
                pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
                pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(1).X = pp(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(0).X = xx1 + 96 : pp(0).Y = yy2
                pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
                pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(1).X = pp(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                Pic_bm.DrawString("移動荷重", obFnt2, Brushes.Cyan, xx1 + 38, yy1 + 12)

                ' The range arrow runs 20 above the beam, halfway between the beam and the glyph
                ' bars. It stops 10 short of each glyph's bar end, here from wx1 + 104 to wx1 +
                ' 277.
                yy1 = yy00 - 20
                Pic_bm.DrawLine(Pens.Red, xx1 - 10, yy1, xx00 + 10, yy1)
                ' Tip at the arrow's left end with the base 7 to the right and 4 up and down, so
                ' this head points left toward the left glyph.
                pp(0).X = xx00 + 10 : pp(0).Y = yy1
                pp(1).X = pp(0).X + 7 : pp(1).Y = pp(0).Y + 4
                pp(2).X = pp(1).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Red, pp)
                ' Tip at the right end with the base 7 further left, so this head points right
                ' toward the right glyph.
                pp(0).X = xx1 - 10 : pp(0).Y = yy1
                pp(1).X = pp(0).X - 7 : pp(1).Y = pp(0).Y + 4
                pp(2).X = pp(1).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Red, pp)
                ' The label is shifted 10 pixels per character left of the midpoint. The text has
                ' 4 characters, so it starts at xx3 - 40, 20 above the arrow.
                Pic_bm.DrawString("移動範囲", obFnt0, Brushes.Red, xx3 - Len("移動範囲") * 10, yy1 - 20)

            Case 1
                ' Case 1 hangs both glyphs outside the beam. Starting at wx1 - 96 puts the left
                ' glyph's right leg on the beam's left end, with its left leg at wx1 - 71.
                xx1 = wx1 - 96 : yy1 = yy00 - 40
                yy2 = yy00 - 1
                Pic_bm.DrawLine(Pens.Cyan, xx1, yy1, xx1 + 119, yy1)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1, xx1 + 25, yy2)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 96, yy1 - 13, xx1 + 96, yy2)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1 + 13, xx1 + 96, yy1 - 13)
                pp(0).X = xx1 + 25 : pp(0).Y = yy2
                pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
                pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(1).X = pp(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(0).X = xx1 + 96 : pp(0).Y = yy2
                pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
                pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(1).X = pp(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                Pic_bm.DrawString("移動荷重", obFnt2, Brushes.Cyan, xx1 + 38, yy1 + 12)

                ' The left bar ends at wx1 + 23, so the red arrow here starts at wx1 + 33.
                xx00 = xx1 + 119
                ' Starting at wx1 + 358 puts the right glyph's left leg on the beam's right end,
                ' with its right leg 71 further out.
                xx1 = wx1 + 358 : yy1 = yy00 - 40
                yy2 = yy00 - 1
                Pic_bm.DrawLine(Pens.Cyan, xx1, yy1, xx1 + 119, yy1)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1, xx1 + 25, yy2)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 96, yy1 - 13, xx1 + 96, yy2)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1 + 13, xx1 + 96, yy1 - 13)
                pp(0).X = xx1 + 25 : pp(0).Y = yy2
                pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
                pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(1).X = pp(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(0).X = xx1 + 96 : pp(0).Y = yy2
                pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
                pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(1).X = pp(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                Pic_bm.DrawString("移動荷重", obFnt2, Brushes.Cyan, xx1 + 38, yy1 + 12)

                yy1 = yy00 - 20
                Pic_bm.DrawLine(Pens.Red, xx1 - 10, yy1, xx00 + 10, yy1)
                pp(0).X = xx00 + 10 : pp(0).Y = yy1
                pp(1).X = pp(0).X + 7 : pp(1).Y = pp(0).Y + 4
                pp(2).X = pp(1).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Red, pp)
                pp(0).X = xx1 - 10 : pp(0).Y = yy1
                pp(1).X = pp(0).X - 7 : pp(1).Y = pp(0).Y + 4
                pp(2).X = pp(1).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Red, pp)
                Pic_bm.DrawString("移動範囲", obFnt0, Brushes.Red, xx3 - Len("移動範囲") * 10, yy1 - 20)

            Case 2
                ' Case 2 mixes the two: the left glyph sits on the beam as in case 0, and the
                ' right glyph hangs past the right end as in case 1.
                xx1 = wx1 - 25 : yy1 = yy00 - 40
                yy2 = yy00 - 1
                Pic_bm.DrawLine(Pens.Cyan, xx1, yy1, xx1 + 119, yy1)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1, xx1 + 25, yy2)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 96, yy1 - 13, xx1 + 96, yy2)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1 + 13, xx1 + 96, yy1 - 13)
                pp(0).X = xx1 + 25 : pp(0).Y = yy2
                pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
                pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(1).X = pp(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(0).X = xx1 + 96 : pp(0).Y = yy2
                pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
                pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(1).X = pp(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                Pic_bm.DrawString("移動荷重", obFnt2, Brushes.Cyan, xx1 + 38, yy1 + 12)

                xx00 = xx1 + 119
                ' Same outside position for the right glyph as in case 1.
                xx1 = wx1 + 358 : yy1 = yy00 - 40
                yy2 = yy00 - 1
                Pic_bm.DrawLine(Pens.Cyan, xx1, yy1, xx1 + 119, yy1)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1, xx1 + 25, yy2)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 96, yy1 - 13, xx1 + 96, yy2)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1 + 13, xx1 + 96, yy1 - 13)
                pp(0).X = xx1 + 25 : pp(0).Y = yy2
                pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
                pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(1).X = pp(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(0).X = xx1 + 96 : pp(0).Y = yy2
                pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
                pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(1).X = pp(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                Pic_bm.DrawString("移動荷重", obFnt2, Brushes.Cyan, xx1 + 38, yy1 + 12)

                yy1 = yy00 - 20
                Pic_bm.DrawLine(Pens.Red, xx1 - 10, yy1, xx00 + 10, yy1)
                pp(0).X = xx00 + 10 : pp(0).Y = yy1
                pp(1).X = pp(0).X + 7 : pp(1).Y = pp(0).Y + 4
                pp(2).X = pp(1).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Red, pp)
                pp(0).X = xx1 - 10 : pp(0).Y = yy1
                pp(1).X = pp(0).X - 7 : pp(1).Y = pp(0).Y + 4
                pp(2).X = pp(1).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Red, pp)
                Pic_bm.DrawString("移動範囲", obFnt0, Brushes.Red, xx3 - Len("移動範囲") * 10, yy1 - 20)

            Case 3
                ' Case 3 is the mirror of case 2: the left glyph hangs past the left end, and the
                ' right glyph sits on the beam.
                xx1 = wx1 - 96 : yy1 = yy00 - 40
                yy2 = yy00 - 1
                Pic_bm.DrawLine(Pens.Cyan, xx1, yy1, xx1 + 119, yy1)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1, xx1 + 25, yy2)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 96, yy1 - 13, xx1 + 96, yy2)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1 + 13, xx1 + 96, yy1 - 13)
                pp(0).X = xx1 + 25 : pp(0).Y = yy2
                pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
                pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(1).X = pp(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(0).X = xx1 + 96 : pp(0).Y = yy2
                pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
                pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(1).X = pp(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                Pic_bm.DrawString("移動荷重", obFnt2, Brushes.Cyan, xx1 + 38, yy1 + 12)

                xx00 = xx1 + 119
                ' Same inside position for the right glyph as in case 0.
                xx1 = wx1 + 287 : yy1 = yy00 - 40
                yy2 = yy00 - 1
                Pic_bm.DrawLine(Pens.Cyan, xx1, yy1, xx1 + 119, yy1)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1, xx1 + 25, yy2)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 96, yy1 - 13, xx1 + 96, yy2)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1 + 13, xx1 + 96, yy1 - 13)
                pp(0).X = xx1 + 25 : pp(0).Y = yy2
                pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
                pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(1).X = pp(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(0).X = xx1 + 96 : pp(0).Y = yy2
                pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
                pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(1).X = pp(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                Pic_bm.DrawString("移動荷重", obFnt2, Brushes.Cyan, xx1 + 38, yy1 + 12)

                yy1 = yy00 - 20
                Pic_bm.DrawLine(Pens.Red, xx1 - 10, yy1, xx00 + 10, yy1)
                pp(0).X = xx00 + 10 : pp(0).Y = yy1
                pp(1).X = pp(0).X + 7 : pp(1).Y = pp(0).Y + 4
                pp(2).X = pp(1).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Red, pp)
                pp(0).X = xx1 - 10 : pp(0).Y = yy1
                pp(1).X = pp(0).X - 7 : pp(1).Y = pp(0).Y + 4
                pp(2).X = pp(1).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Red, pp)
                Pic_bm.DrawString("移動範囲", obFnt0, Brushes.Red, xx3 - Len("移動範囲") * 10, yy1 - 20)

        End Select

        ' Invalidated so the PictureBox repaints with the new drawing.
        Pic_gm.Invalidate()

    End Sub

    '-------------------------
    Public Sub Draw_ETK_Ptn(ByVal Pic_bm As System.Drawing.Graphics, ByVal Pic_gm As PictureBox, ByVal Index As Integer, ByVal sw As Integer)
        ' Variant of the three-glyph picture. Index chooses a title prefix and sw chooses the
        ' pattern, with 0 for the uniform slant and anything else for the mirrored middle glyph.
        ' The beam sits lower and stands on four short posts instead of one long centre post.
        Dim xx1, yy1, xx2, yy2, xx00, yy00 As Single
        Dim ss As String
        Dim pp(2) As Point
        Dim wx1 As Single ''作図原点
        ' The offset is 191 here rather than 191.5, so for an even width wx1 is a whole number; a
        ' width of 500 gives 59 and a beam from 59 to 442.
        wx1 = Pic_gm.ClientRectangle.Width / 2 - 191
        ' The baseline is 13 below the vertical centre, 23 lower than in the single-post routines;
        ' a height of 300 gives 163.
        yy00 = Pic_gm.ClientRectangle.Height / 2 + 13

        Pic_bm.Clear(Color.Black)

        xx1 = 4
        yy1 = 4
        ' Starts empty, so an Index outside 0 to 3 leaves the title with no prefix and only the
        ' pattern text.
        ss = ""
        Select Case Index
            Case 0
                ss = "法線平行方向１　"
            Case 1
                ss = "法線平行方向２　"
            Case 2
                ss = "法線直角方向１　"
            Case 3
                ss = "法線直角方向２　"
        End Select

        ' sw 0 selects the first pattern; every other value selects the second.
        If sw = 0 Then
            ss = ss & "移動荷重の設置方法－パターン１"
        Else
            ss = ss & "移動荷重の設置方法－パターン２"
        End If
        Pic_bm.DrawString(ss, obFnt0, Brushes.White, xx1, yy1)
        ''移動荷重図

        xx1 = wx1
        yy1 = yy00
        xx2 = wx1 + 383
        yy2 = yy00

        Pic_bm.DrawLine(Pens.White, xx1, yy1, xx2, yy2)

        ' Four 30-pixel posts at offsets 25, 136, 247 and 358 from wx1, spaced 111 apart. With wx1
        ' = 59 they stand at 84, 195, 306 and 417.
        xx1 = wx1 + 25 : xx2 = xx1
        yy2 = yy1 + 30
        Pic_bm.DrawLine(Pens.White, xx1, yy1, xx2, yy2)
        xx1 = wx1 + 136 : xx2 = xx1
        Pic_bm.DrawLine(Pens.White, xx1, yy1, xx2, yy2)
        xx1 = wx1 + 247 : xx2 = xx1
        Pic_bm.DrawLine(Pens.White, xx1, yy1, xx2, yy2)
        xx1 = wx1 + 358 : xx2 = xx1
        Pic_bm.DrawLine(Pens.White, xx1, yy1, xx2, yy2)

        xx00 = wx1
        yy00 = yy00

        ' Glyph geometry and positions match the three-glyph routine: legs at wx1, wx1 + 71, wx1 +
        ' 128, wx1 + 199, wx1 + 287 and wx1 + 358.
        xx1 = xx00 - 25
        yy1 = yy00 - 40
        yy2 = yy00 - 1

        Pic_bm.DrawLine(Pens.Cyan, xx1, yy1, xx1 + 119, yy1)
        Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1, xx1 + 25, yy2)
        Pic_bm.DrawLine(Pens.Cyan, xx1 + 96, yy1 - 13, xx1 + 96, yy2)
        Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1 + 13, xx1 + 96, yy1 - 13)

        pp(0).X = xx1 + 25 : pp(0).Y = yy2
        pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
        pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
        Pic_bm.FillPolygon(Brushes.Cyan, pp)
        pp(1).X = pp(0).X - 3
        Pic_bm.FillPolygon(Brushes.Cyan, pp)

        pp(0).X = xx1 + 96 : pp(0).Y = yy2
        pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
        pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
        Pic_bm.FillPolygon(Brushes.Cyan, pp)
        pp(1).X = pp(0).X - 3
        Pic_bm.FillPolygon(Brushes.Cyan, pp)
        Pic_bm.DrawString("移動荷重", obFnt2, Brushes.Cyan, xx1 + 38, yy1 + 12)
        xx1 = xx00 + 128
        Pic_bm.DrawLine(Pens.Cyan, xx1, yy1, xx1 + 119, yy1)
        ' The middle glyph's slant is chosen by sw here, while Index affects only the title.
        If sw = 0 Then
            Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1, xx1 + 25, yy2)
            Pic_bm.DrawLine(Pens.Cyan, xx1 + 96, yy1 - 13, xx1 + 96, yy2)
            Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1 + 13, xx1 + 96, yy1 - 13)
        Else
            Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1 - 13, xx1 + 25, yy2)
            Pic_bm.DrawLine(Pens.Cyan, xx1 + 96, yy1, xx1 + 96, yy2)
            Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1 - 13, xx1 + 96, yy1 + 13)
        End If

        pp(0).X = xx1 + 25 : pp(0).Y = yy2
        pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
        pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
        Pic_bm.FillPolygon(Brushes.Cyan, pp)
        pp(1).X = pp(0).X - 3
        Pic_bm.FillPolygon(Brushes.Cyan, pp)

        pp(0).X = xx1 + 96 : pp(0).Y = yy2
        pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
        pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
        Pic_bm.FillPolygon(Brushes.Cyan, pp)
        pp(1).X = pp(0).X - 3
        Pic_bm.FillPolygon(Brushes.Cyan, pp)
        Pic_bm.DrawString("移動荷重", obFnt2, Brushes.Cyan, xx1 + 38, yy1 + 12)

        xx1 = xx00 + 287
        Pic_bm.DrawLine(Pens.Cyan, xx1, yy1, xx1 + 119, yy1)
        Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1, xx1 + 25, yy2)
        Pic_bm.DrawLine(Pens.Cyan, xx1 + 96, yy1 - 13, xx1 + 96, yy2)
        Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1 + 13, xx1 + 96, yy1 - 13)

        pp(0).X = xx1 + 25 : pp(0).Y = yy2
        pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
        pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
        Pic_bm.FillPolygon(Brushes.Cyan, pp)
        pp(1).X = pp(0).X - 3
        Pic_bm.FillPolygon(Brushes.Cyan, pp)

        pp(0).X = xx1 + 96 : pp(0).Y = yy2
        pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
        pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
        Pic_bm.FillPolygon(Brushes.Cyan, pp)
        pp(1).X = pp(0).X - 3
        Pic_bm.FillPolygon(Brushes.Cyan, pp)
        Pic_bm.DrawString("移動荷重", obFnt2, Brushes.Cyan, xx1 + 38, yy1 + 12)

        ' The footer goes only 35 below the beam, because the posts reach just 30 below it.
        xx1 = xx00 - 10
        yy1 = yy00 + 35
        If sw = 0 Then
            ss = "荷重を常に一定の向きに載荷させる"
        Else
            ss = "荷重を向きに限らず載荷させる"
        End If
        Pic_bm.DrawString(ss, obFnt1, Brushes.White, xx1, yy1)

        ' Invalidated so the PictureBox shows the new drawing.
        Pic_gm.Invalidate()

    End Sub
    '-------------------------------------------
    Public Sub Draw_EK_SPtn(ByVal Pic_bm As System.Drawing.Graphics, ByVal Pic_gm As PictureBox, ByVal Index As Integer, ByVal sw As Integer)
        ' Variant of the two-glyph range picture. It has the same four-post beam and Index title
        ' prefix as the overloaded Ptn routine, with sw taking over the role Index has in the
        ' three-argument version.
        Dim xx1, yy1, xx2, yy2, xx3, xx00, yy00, LL As Single
        Dim ss As String
        Dim pp(2) As Point
        Dim wx1 As Single ''作図原点
        ' The offset is 191 and the baseline is 13 below centre, matching the other four-argument
        ' routine so the two pictures line up.
        wx1 = Pic_gm.ClientRectangle.Width / 2 - 191
        yy00 = Pic_gm.ClientRectangle.Height / 2 + 13

        Pic_bm.Clear(Color.Black)

        xx1 = 4
        yy1 = 4
        ' An Index outside 0 to 3 leaves the prefix empty.
        ss = ""
        Select Case Index
            Case 0
                ss = "法線平行方向１　"
            Case 1
                ss = "法線平行方向２　"
            Case 2
                ss = "法線直角方向１　"
            Case 3
                ss = "法線直角方向２　"
        End Select
        ' sw values other than 0, 1 and 2 all give the fourth title.
        If sw = 0 Then
            ss = ss & "影響線の使用方法－パターン１"
        ElseIf sw = 1 Then
            ss = ss & "影響線の使用方法－パターン２"
        ElseIf sw = 2 Then
            ss = ss & "影響線の使用方法－パターン３"
        Else
            ss = ss & "影響線の使用方法－パターン４"
        End If
        Pic_bm.DrawString(ss, obFnt0, Brushes.White, xx1, yy1)
        ''移動荷重図

        xx1 = wx1
        yy1 = yy00
        xx2 = wx1 + 383
        yy2 = yy00
        xx3 = (xx1 + xx2) / 2


        Pic_bm.DrawLine(Pens.White, xx1, yy1, xx2, yy2)
        ' The same four posts as the overloaded Ptn routine, 30 pixels tall and spaced 111 apart.
        xx1 = wx1 + 25 : xx2 = xx1
        yy2 = yy1 + 30
        Pic_bm.DrawLine(Pens.White, xx1, yy1, xx2, yy2)
        xx1 = wx1 + 136 : xx2 = xx1
        Pic_bm.DrawLine(Pens.White, xx1, yy1, xx2, yy2)
        xx1 = wx1 + 247 : xx2 = xx1
        Pic_bm.DrawLine(Pens.White, xx1, yy1, xx2, yy2)
        xx1 = wx1 + 358 : xx2 = xx1
        Pic_bm.DrawLine(Pens.White, xx1, yy1, xx2, yy2)

        ' Cases mirror the three-argument routine. Values 0 to 3 give both glyphs inside, both
        ' outside, left inside with right outside, and left outside with right inside; any other
        ' value draws no glyphs or range.
        Select Case sw

            Case 0
                xx1 = wx1 - 25 : yy1 = yy00 - 40
                yy2 = yy00 - 1
                Pic_bm.DrawLine(Pens.Cyan, xx1, yy1, xx1 + 119, yy1)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1, xx1 + 25, yy2)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 96, yy1 - 13, xx1 + 96, yy2)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1 + 13, xx1 + 96, yy1 - 13)
                pp(0).X = xx1 + 25 : pp(0).Y = yy2
                pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
                pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(1).X = pp(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(0).X = xx1 + 96 : pp(0).Y = yy2
                pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
                pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(1).X = pp(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                Pic_bm.DrawString("移動荷重", obFnt2, Brushes.Cyan, xx1 + 38, yy1 + 12)

                ' xx00 becomes the right end of the left glyph's bar, wx1 + 94 here, and bounds
                ' the red arrow on the left.
                xx00 = xx1 + 119
                xx1 = wx1 + 287 : yy1 = yy00 - 40
                yy2 = yy00 - 1
                Pic_bm.DrawLine(Pens.Cyan, xx1, yy1, xx1 + 119, yy1)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1, xx1 + 25, yy2)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 96, yy1 - 13, xx1 + 96, yy2)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1 + 13, xx1 + 96, yy1 - 13)
                pp(0).X = xx1 + 25 : pp(0).Y = yy2
                pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
                pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(1).X = pp(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(0).X = xx1 + 96 : pp(0).Y = yy2
                pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
                pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(1).X = pp(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                Pic_bm.DrawString("移動荷重", obFnt2, Brushes.Cyan, xx1 + 38, yy1 + 12)

                yy1 = yy00 - 20
                ' The red arrow spans from 10 past the left bar's end to 10 before the right
                ' glyph's start, 20 above the beam, with heads pointing outward at both ends.
                Pic_bm.DrawLine(Pens.Red, xx1 - 10, yy1, xx00 + 10, yy1)
                pp(0).X = xx00 + 10 : pp(0).Y = yy1
                pp(1).X = pp(0).X + 7 : pp(1).Y = pp(0).Y + 4
                pp(2).X = pp(1).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Red, pp)
                pp(0).X = xx1 - 10 : pp(0).Y = yy1
                pp(1).X = pp(0).X - 7 : pp(1).Y = pp(0).Y + 4
                pp(2).X = pp(1).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Red, pp)
                Pic_bm.DrawString("移動範囲", obFnt0, Brushes.Red, xx3 - Len("移動範囲") * 10, yy1 - 20)

            Case 1
                xx1 = wx1 - 96 : yy1 = yy00 - 40
                yy2 = yy00 - 1
                Pic_bm.DrawLine(Pens.Cyan, xx1, yy1, xx1 + 119, yy1)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1, xx1 + 25, yy2)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 96, yy1 - 13, xx1 + 96, yy2)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1 + 13, xx1 + 96, yy1 - 13)
                pp(0).X = xx1 + 25 : pp(0).Y = yy2
                pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
                pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(1).X = pp(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(0).X = xx1 + 96 : pp(0).Y = yy2
                pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
                pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(1).X = pp(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                Pic_bm.DrawString("移動荷重", obFnt2, Brushes.Cyan, xx1 + 38, yy1 + 12)

                ' The left glyph hangs outside the beam, so its bar ends at wx1 + 23.
                xx00 = xx1 + 119
                xx1 = wx1 + 358 : yy1 = yy00 - 40
                yy2 = yy00 - 1
                Pic_bm.DrawLine(Pens.Cyan, xx1, yy1, xx1 + 119, yy1)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1, xx1 + 25, yy2)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 96, yy1 - 13, xx1 + 96, yy2)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1 + 13, xx1 + 96, yy1 - 13)
                pp(0).X = xx1 + 25 : pp(0).Y = yy2
                pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
                pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(1).X = pp(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(0).X = xx1 + 96 : pp(0).Y = yy2
                pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
                pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(1).X = pp(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                Pic_bm.DrawString("移動荷重", obFnt2, Brushes.Cyan, xx1 + 38, yy1 + 12)

                yy1 = yy00 - 20
                Pic_bm.DrawLine(Pens.Red, xx1 - 10, yy1, xx00 + 10, yy1)
                pp(0).X = xx00 + 10 : pp(0).Y = yy1
                pp(1).X = pp(0).X + 7 : pp(1).Y = pp(0).Y + 4
                pp(2).X = pp(1).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Red, pp)
                pp(0).X = xx1 - 10 : pp(0).Y = yy1
                pp(1).X = pp(0).X - 7 : pp(1).Y = pp(0).Y + 4
                pp(2).X = pp(1).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Red, pp)
                Pic_bm.DrawString("移動範囲", obFnt0, Brushes.Red, xx3 - Len("移動範囲") * 10, yy1 - 20)

            Case 2
                xx1 = wx1 - 25 : yy1 = yy00 - 40
                yy2 = yy00 - 1
                Pic_bm.DrawLine(Pens.Cyan, xx1, yy1, xx1 + 119, yy1)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1, xx1 + 25, yy2)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 96, yy1 - 13, xx1 + 96, yy2)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1 + 13, xx1 + 96, yy1 - 13)
                pp(0).X = xx1 + 25 : pp(0).Y = yy2
                pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
                pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(1).X = pp(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(0).X = xx1 + 96 : pp(0).Y = yy2
                pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
                pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(1).X = pp(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                Pic_bm.DrawString("移動荷重", obFnt2, Brushes.Cyan, xx1 + 38, yy1 + 12)

                ' The left glyph sits on the beam and the right glyph at wx1 + 358 hangs past the
                ' right end.
                xx00 = xx1 + 119
                xx1 = wx1 + 358 : yy1 = yy00 - 40
                yy2 = yy00 - 1
                Pic_bm.DrawLine(Pens.Cyan, xx1, yy1, xx1 + 119, yy1)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1, xx1 + 25, yy2)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 96, yy1 - 13, xx1 + 96, yy2)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1 + 13, xx1 + 96, yy1 - 13)
                pp(0).X = xx1 + 25 : pp(0).Y = yy2
                pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
                pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(1).X = pp(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(0).X = xx1 + 96 : pp(0).Y = yy2
                pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
                pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(1).X = pp(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                Pic_bm.DrawString("移動荷重", obFnt2, Brushes.Cyan, xx1 + 38, yy1 + 12)

                yy1 = yy00 - 20
                Pic_bm.DrawLine(Pens.Red, xx1 - 10, yy1, xx00 + 10, yy1)
                pp(0).X = xx00 + 10 : pp(0).Y = yy1
                pp(1).X = pp(0).X + 7 : pp(1).Y = pp(0).Y + 4
                pp(2).X = pp(1).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Red, pp)
                pp(0).X = xx1 - 10 : pp(0).Y = yy1
                pp(1).X = pp(0).X - 7 : pp(1).Y = pp(0).Y + 4
                pp(2).X = pp(1).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Red, pp)
                Pic_bm.DrawString("移動範囲", obFnt0, Brushes.Red, xx3 - Len("移動範囲") * 10, yy1 - 20)

            Case 3
                xx1 = wx1 - 96 : yy1 = yy00 - 40
                yy2 = yy00 - 1
                Pic_bm.DrawLine(Pens.Cyan, xx1, yy1, xx1 + 119, yy1)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1, xx1 + 25, yy2)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 96, yy1 - 13, xx1 + 96, yy2)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1 + 13, xx1 + 96, yy1 - 13)
                pp(0).X = xx1 + 25 : pp(0).Y = yy2
                pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
                pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(1).X = pp(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(0).X = xx1 + 96 : pp(0).Y = yy2
                pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
                pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(1).X = pp(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                Pic_bm.DrawString("移動荷重", obFnt2, Brushes.Cyan, xx1 + 38, yy1 + 12)

                ' The left glyph hangs outside the beam and the right glyph at wx1 + 287 sits on
                ' it.
                xx00 = xx1 + 119
                xx1 = wx1 + 287 : yy1 = yy00 - 40
                yy2 = yy00 - 1
                Pic_bm.DrawLine(Pens.Cyan, xx1, yy1, xx1 + 119, yy1)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1, xx1 + 25, yy2)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 96, yy1 - 13, xx1 + 96, yy2)
                Pic_bm.DrawLine(Pens.Cyan, xx1 + 25, yy1 + 13, xx1 + 96, yy1 - 13)
                pp(0).X = xx1 + 25 : pp(0).Y = yy2
                pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
                pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(1).X = pp(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(0).X = xx1 + 96 : pp(0).Y = yy2
                pp(1).X = pp(0).X + 3 : pp(1).Y = pp(0).Y - 7
                pp(2).X = pp(0).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                pp(1).X = pp(0).X - 3
                Pic_bm.FillPolygon(Brushes.Cyan, pp)
                Pic_bm.DrawString("移動荷重", obFnt2, Brushes.Cyan, xx1 + 38, yy1 + 12)

                yy1 = yy00 - 20
                Pic_bm.DrawLine(Pens.Red, xx1 - 10, yy1, xx00 + 10, yy1)
                pp(0).X = xx00 + 10 : pp(0).Y = yy1
                pp(1).X = pp(0).X + 7 : pp(1).Y = pp(0).Y + 4
                pp(2).X = pp(1).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Red, pp)
                pp(0).X = xx1 - 10 : pp(0).Y = yy1
                pp(1).X = pp(0).X - 7 : pp(1).Y = pp(0).Y + 4
                pp(2).X = pp(1).X : pp(2).Y = pp(0).Y - 4
                Pic_bm.FillPolygon(Brushes.Red, pp)
                ' The label starts 40 left of the beam midpoint, 10 pixels for each of its 4
                ' characters.
                Pic_bm.DrawString("移動範囲", obFnt0, Brushes.Red, xx3 - Len("移動範囲") * 10, yy1 - 20)

        End Select
        ' Invalidated so the PictureBox repaints with the new drawing.
        Pic_gm.Invalidate()

    End Sub

End Module
