''' <summary>
''' Draws a schematic of two side positions on a black canvas: a top rule, a pair of vertical lines
''' at each side labelled Txt1 and Txt2, optional boxes, and a capped horizontal band between them.
''' DrawKuiPST stores the client size in Lnx/Lny, which the helpers read, so it must run first. It
''' calls the helpers in order lines, boxes, band, so each later shape paints over the earlier ones.
''' Switch values of 0 fill black; any other value fills cyan.
''' </summary>
Module Draw_KuiPST
    Private Lnx As Single
    Private Lny As Single

    Public Sub DrawKuiPST(Pic_bm As Graphics, Pic_gm As PictureBox, _
                                      ByVal Txt1 As String, ByVal Txt2 As String, _
                                      ByVal ps1 As Boolean, ByVal ps2 As Boolean, _
                                      ByVal sw_ps1 As Integer, ByVal sw_ps2 As Integer, _
                                      ByVal sw_st As Integer)


        Lnx = Pic_gm.ClientRectangle.Width
        Lny = Pic_gm.ClientRectangle.Height

        Pic_bm.Clear(Color.Black)

        ' Equal texts leave only the cleared canvas and skip Invalidate.
        If Txt1 <> Txt2 Then
            Call Draw_Kui_Pos(Pic_bm, Txt1, Txt2)

            If ps1 Then Call Draw_Sayakan(Pic_bm, 0, sw_ps1)
            If ps2 Then Call Draw_Sayakan(Pic_bm, 1, sw_ps2)

            Call Draw_Strut(Pic_bm, ps1, ps2, sw_st)
            Pic_gm.Invalidate()
        End If

    End Sub

    Private Sub Draw_Kui_Pos(Pic_bm As Graphics, _
                                         ByVal Txt1 As String, ByVal Txt2 As String)
        Dim x1 As Single
        Dim y1 As Single
        Dim x2 As Single
        Dim y2 As Single

        x1 = 0
        y1 = 35
        x2 = Lnx
        y2 = y1
        Pic_bm.DrawLine(Pens.White, x1, y1, x2, y2)

        ' (-1)^i mirrors the offsets: with Lnx = 400, lines fall at 40 and 77 for i = 0 and at 360
        ' and 323 for i = 1.
        For i As Integer = 0 To 1
            x1 = Lnx * i + 40 * (-1) ^ i
            y1 = 35
            x2 = x1
            y2 = Lny
            Pic_bm.DrawLine(Pens.White, x1, y1, x2, y2)
            x1 = Lnx * i + 77 * (-1) ^ i
            y1 = 35
            x2 = x1
            y2 = Lny
            Pic_bm.DrawLine(Pens.White, x1, y1, x2, y2)

            If i = 0 Then
                x1 = Lnx * i + 40 * (-1) ^ i
                x1 = x1 - 8
                y1 = 12
                Pic_bm.DrawString(Txt1, moFnt, Brushes.White, x1, y1)
            Else
                ' x2 still holds Lnx - 77 here, so Txt2 starts at Lnx - 85, 8 px left of the inner
                ' right line.
                x1 = x2 - 8
                y1 = 12
                Pic_bm.DrawString(Txt2, moFnt, Brushes.White, x1, y1)
            End If
        Next i
    End Sub


    Private Sub Draw_Sayakan(Pic_bm As Graphics, _
                                 ByVal pos As Integer, ByVal sw As Integer)
        Dim x1 As Single
        Dim y1 As Single

        ' Boxes are 54 by 70 at y 85..155: the left spans 32..86 and the right Lnx-85..Lnx-31,
        ' each covering both lines on its side, so a black fill hides them.
        If pos = 0 Then
            x1 = 32
            y1 = 85
        Else
            x1 = Lnx * pos + 77 * (-1) ^ pos - 8
            y1 = 85
        End If

        If sw = 0 Then
            Pic_bm.FillRectangle(Brushes.Black, x1, y1, 54, 70)
        Else
            Pic_bm.FillRectangle(Brushes.Cyan, x1, y1, 54, 70)
        End If
        Pic_bm.DrawRectangle(Pens.White, x1, y1, 54, 70)

    End Sub

    Private Sub Draw_Strut(Pic_bm As Graphics, _
                               ByVal ps1 As Boolean, ByVal ps2 As Boolean, ByVal sw As Integer)
        Dim x1 As Single
        Dim y1 As Single
        Dim x2 As Single
        Dim y2 As Single

        y1 = 110
        y2 = 130

        ' Band ends sit on the inner line at 77, or at 85 just inside a box's edge, mirrored on
        ' the right.
        If Not ps1 Then
            x1 = 77
        Else
            x1 = 85
        End If

        If Not ps2 Then
            x2 = Lnx - 77
        Else
            x2 = Lnx - 77 - 8
        End If

        If sw = 0 Then
            ' Start 90, sweep 180 gives a left-facing half disc of radius 10 centred on x1; start
            ' -90 gives the right-facing one at x2.
            Pic_bm.FillPie(Brushes.Black, x1 - 10, y1, 20, 20, 90, 180)
        Else
            Pic_bm.FillPie(Brushes.Cyan, x1 - 10, y1, 20, 20, 90, 180)
        End If
        Pic_bm.DrawPie(Pens.White, x1 - 10, y1, 20, 20, 90, 180)

        If sw = 0 Then
            Pic_bm.FillPie(Brushes.Black, x2 - 10, y1, 20, 20, -90, 180)
        Else
            Pic_bm.FillPie(Brushes.Cyan, x2 - 10, y1, 20, 20, -90, 180)
        End If
        Pic_bm.DrawPie(Pens.White, x2 - 10, y1, 20, 20, -90, 180)

        ' The rectangle is filled after the caps so it covers their straight edges; the +1 reaches
        ' x2 inclusive, and only top and bottom are outlined, leaving one rounded outline.
        If sw = 0 Then
            Pic_bm.FillRectangle(Brushes.Black, x1, y1, x2 - x1 + 1, y2 - y1)
        Else
            Pic_bm.FillRectangle(Brushes.Cyan, x1, y1, x2 - x1 + 1, y2 - y1)
        End If
        Pic_bm.DrawLine(Pens.White, x1, y1, x2, y1)
        Pic_bm.DrawLine(Pens.White, x1, y2, x2, y2)

    End Sub

End Module
