''' <summary>
''' Draws the diagrams for a set of input screens onto a Graphics supplied by the caller, then
''' invalidates or refreshes the given PictureBox so the new image is shown. The diagrams include a
''' scaled plan with grid markers and dimension lines, slab panel layouts, support-condition
''' sketches, cross-section sketches, and profiles built from grid rows. DrawBlock computes the
''' shared layout fields (Scl, Csx, Csy, P1, Q1, P2, Q2, Pw2, Qw2) from the globals length, BWidth
''' and W_Wide. The marker, dimension, highlight and outline routines read those fields, so
''' DrawBlock has to run earlier in the same redraw, as DrawBlock_Knt_Pos arranges. The slab,
''' position and profile routines declare locals that shadow those fields, so they neither need nor
''' change the DrawBlock layout. Other shared state is the string Moji, the width counter Longes and
''' GreenPen, whose dotted style is set by two routines and then persists.
''' </summary>
Module Draw_BK
    ''' <summary>
    ''' Shared across calls. DrawShoBan_Span and DrawHari_KeijoData switch its DashStyle to Dot, and
    ''' nothing here switches it back. DrawBJKj_Data therefore draws with whatever style the pen
    ''' last received.
    ''' </summary>
    Private GreenPen As New Pen(Drawing.Color.GreenYellow)
    ''' <summary>
    ''' Two orientation switches read by the title code. Element 0 chooses the wording of the
    ''' top-left and top-right labels, and element 1 chooses the wording of the labels at the top
    ''' and bottom of the left edge. A value of 0 picks the first wording and any other value picks
    ''' the swapped one.
    ''' </summary>
    Public HJ_Hoko(1) As Integer
    ''' <summary>
    ''' Layout state written by DrawBlock. Csx/Csy is the control's centre plus the cx/cy offsets,
    ''' and Scl is pixels per model unit. The marker, dimension and highlight routines reuse these
    ''' values, so they always reflect the most recent DrawBlock call that passed its size check.
    ''' </summary>
    Private Scl, Csx, Csy As Single
    ''' <summary>
    ''' Corner coordinates set by DrawBlock. (P1,Q1) is the top left, P2 the right edge of the
    ''' BWidth part and Q2 the bottom. (Pw2,Qw2) is the bottom right including the W_Wide strip; Qw2
    ''' and Q2 describe the same bottom edge, computed two ways.
    ''' </summary>
    Private P1, Q1, P2, Q2, Pw2, Qw2 As Single
    ''' <summary>
    ''' Character count of the label just formatted. Callers multiply it by a per-character pixel
    ''' estimate to centre or right-align text, and that factor varies from 3 to 16 px between call
    ''' sites.
    ''' </summary>
    Private Longes As Integer
    ''' <summary>
    ''' Offsets used by every arrowhead stroke in this module: ay pixels along the dimension line
    ''' and ±ax across it. They are not assigned anywhere in this module, so with both at 0 every
    ''' arrowhead stroke has zero length.
    ''' </summary>
    Public ax, ay As Integer
    ''' <summary>
    ''' The first two are filled by Get_Tab_Index_Data; Sel_CmbP_Index is only declared in this
    ''' module.
    ''' </summary>
    Public Sel_TabC_Index, Sel_TabP_Index, Sel_CmbP_Index As Integer

    ''' <summary>
    ''' One rectangle of a slab panel. The drawing routines pass Ssx, Ssy, Width and Height straight
    ''' to FillRectangle and DrawRectangle without applying Scl. To line up with the scaled outline
    ''' and grid lines drawn next to them, they have to be in the picture box's pixel coordinates
    ''' already.
    ''' </summary>
    Structure ShoBan_Draw_Kejo
        Dim Ssx, Ssy, Eex, Eey As Single
        Dim Sdx, Sdy, Edx, Edy As Single
        Dim Width, Height As Single
    End Structure
    ''' <summary>
    ''' One panel group. Sbn holds Np rectangles that share one colour and number label; llx and lly
    ''' are the spans printed as lx, ly and their ratio; Atu is the printed thickness; Dsw and sww
    ''' choose the support wording. Copy_ShoBan_Draw_Data transfers sww and the counters NtNum
    ''' through GkNum, but not Dsw, pt1, pt2 or any Single field.
    ''' </summary>
    Structure ShoBan_Type
        Dim Sbn() As ShoBan_Draw_Kejo
        Dim Np As Integer
        Dim llx, lly, ldx, ldy, lbx, lby As Single
        Dim mdR As Single
        Dim sww, Dsw As Integer
        Dim Atu As Double
        Dim hn3 As Double
        Dim hnF As Double
        Dim pt1, pt2 As Integer
        Dim NtNum, NyNum As Integer
        Dim ThNum, Th_Hk As Integer
        Dim TtNum, Tt_Hk As Integer
        Dim GkNum As Integer
    End Structure
    ''' <summary>
    ''' List of panel groups. Np is the number in use, and the drawing loops run 0 to Np-1, so STp
    ''' must hold at least Np elements.
    ''' </summary>
    Structure ShoBan_Draw_Data
        Dim STp() As ShoBan_Type
        Dim Np As Integer
        ''' <summary>
        ''' Resets to no groups but leaves STp as a one-element array. Code that reads STp(0)
        ''' therefore gets a default element instead of Nothing.
        ''' </summary>
        Public Sub Init()
            Np = 0 : ReDim STp(0)
        End Sub
    End Structure
    ''' <summary>
    ''' Module-wide panel sets. No routine in this module fills them; the drawing routines receive a
    ''' set as a parameter instead.
    ''' </summary>
    Public FBD As ShoBan_Draw_Data
    Public FBE As ShoBan_Draw_Data
    Public Chk_FBD As ShoBan_Draw_Data
    ''' <summary>
    ''' Copies the group count and the integer settings of each group from mSBD into sSBD. sSBD is
    ''' ByRef, so the resized array and the new Np reach the caller. ReDim Preserve keeps sSBD's
    ''' existing elements up to the new size, so their Sbn geometry, spans, thickness and Dsw stay
    ''' as they were, and added elements start with default values. With mSBD.Np = 0 the destination
    ''' array becomes empty. mSBD.STp must hold at least Np elements.
    ''' </summary>
    Public Sub Copy_ShoBan_Draw_Data(mSBD As ShoBan_Draw_Data, ByRef sSBD As ShoBan_Draw_Data)
        Dim i As Integer
        sSBD.Np = mSBD.Np : ReDim Preserve sSBD.STp(sSBD.Np - 1)
        For i = 0 To sSBD.Np - 1
            sSBD.STp(i).sww = mSBD.STp(i).sww
            sSBD.STp(i).NtNum = mSBD.STp(i).NtNum : sSBD.STp(i).NyNum = mSBD.STp(i).NyNum
            sSBD.STp(i).Th_Hk = mSBD.STp(i).Th_Hk : sSBD.STp(i).ThNum = mSBD.STp(i).ThNum
            sSBD.STp(i).Tt_Hk = mSBD.STp(i).Tt_Hk : sSBD.STp(i).TtNum = mSBD.STp(i).TtNum
            sSBD.STp(i).GkNum = mSBD.STp(i).GkNum
        Next
    End Sub
    ''' <summary>
    ''' Maps a main tab name (Mj1) and a sub tab name (Mj2) to numeric indices by exact string
    ''' comparison. Sel_TabP_Index is reset to -1 first, so it stays -1 when the sub tab does not
    ''' match, and also for any main tab other than Tab_C001 or Tab_C003. An unrecognised main tab
    ''' name selects index 0.
    ''' </summary>
    Public Sub Get_Tab_Index_Data(Mj1 As String, Mj2 As String)
        Sel_TabP_Index = -1
        If Mj1 = "Tab_C001" Then ' 上部工
            Sel_TabC_Index = 1
            If Mj2 = "Tab_P010" Then Sel_TabP_Index = 0  '「形状」
            If Mj2 = "Tab_P011" Then Sel_TabP_Index = 1  '「形状データ」
            If Mj2 = "Tab_P012" Then Sel_TabP_Index = 2  '「床版ブロック別部材厚」
        ElseIf Mj1 = "Tab_C003" Then ' 主桁
            Sel_TabC_Index = 3
            If Mj2 = "Tab_P300" Then Sel_TabP_Index = 0  '「断面」
            If Mj2 = "Tab_P301" Then Sel_TabP_Index = 1  '「断面データ」
        ElseIf Mj1 = "Tab_C005" Then ' 対傾構
            Sel_TabC_Index = 5
        ElseIf Mj1 = "Tab_C008" Then ' 検討条件・地盤
            Sel_TabC_Index = 8
        Else ' 下部工と渡版の条件ほか（断面形状と主桁配置）
            Sel_TabC_Index = 0
        End If
    End Sub
    ''' <summary>
    ''' Clears the surface and draws the plan: a dark grey body BWidth wide and length tall, plus an
    ''' outline that also spans the W_Wide strip on the right. Scl maps the larger of length and
    ''' BWidth+W_Wide to 1.25 × 233 = 291.25 px. Example: length 20, BWidth 10, W_Wide 2 gives Scl
    ''' 14.5625, so the plan is 291.25 px tall and 174.75 px wide, centred on (Csx, Csy).
    ''' </summary>
    Public Sub DrawBlock(Pic_bm As Graphics, Pic_gm As PictureBox, tsw As Integer, ssw As Integer, Optional cx As Single = 33, Optional cy As Single = 9)
        Dim BaseC As Double = 1.25
        ' The optional cx and cy move the plan's centre right and down from the control's middle,
        ' by 33 and 9 px by default.
        Csx = Pic_gm.ClientRectangle.Width / 2 + cx : Csy = Pic_gm.ClientRectangle.Height / 2 + cy ' 表示中心位置
        Pic_bm.Clear(Color.Black) ' 図面をクリア
        ' Both values must be positive for anything beyond the clear to be drawn. When the test
        ' fails, the layout fields keep the values from the previous successful call, and any
        ' routine that reads them afterwards uses that older layout.
        If (length > 0 And BWidth > 0) Then
            If length > BWidth + W_Wide Then
                Scl = CSng(BaseC * 233 / length)
            Else
                Scl = CSng(BaseC * 233 / (BWidth + W_Wide))
            End If ' 画面のスケール決定
            ' Centring: P1 is half the total width to the left of Csx, and Q1 is half the length
            ' above Csy.
            P1 = CSng(Csx - Scl * (BWidth + W_Wide) / 2) : Q1 = CSng(Csy - Scl * length / 2) ' 左上の座標
            P2 = CSng(P1 + Scl * BWidth) : Q2 = CSng(Q1 + Scl * length)
            Pw2 = CSng(Csx + Scl * (BWidth + W_Wide) / 2) : Qw2 = CSng(Csy + Scl * length / 2) ' 右下の座標
            ' The grey fill and the first outline cover only the BWidth part. The second outline
            ' runs to Pw2, so when W_Wide > 0 the strip appears as an empty box on the right.
            Pic_bm.FillRectangle(Brushes.DarkGray, P1, Q1, Math.Abs(P1 - P2), Math.Abs(Q1 - Q2))
            Pic_bm.DrawRectangle(Pens.White, P1, Q1, Math.Abs(P1 - P2), Math.Abs(Q1 - Q2))
            Pic_bm.DrawRectangle(Pens.White, P1, Q1, Math.Abs(P1 - Pw2), Math.Abs(Q1 - Qw2))
            ' Text and dimension lines are drawn after the body so they sit on top of it; both
            ' helpers read the corner fields just computed.
            If tsw <> 0 Then Call DrawBlockTitle(Pic_bm, Pic_gm) '　寸法等の文字を描く
            If ssw <> 0 Then Call DrawBlockSunpo(Pic_bm, Pic_gm) '　断面の寸法線を描く
        End If
    End Sub
    ''' <summary>
    ''' Draws the four edge direction labels and, when W_Wide &gt; 0, a three-character vertical
    ''' caption inside the side strip. The top pair swaps wording with HJ_Hoko(0) and the side pair
    ''' with HJ_Hoko(1). The top-right label is right-aligned at an assumed 16 px per character; a
    ''' two-character label starts at width - 5 - 32.
    ''' </summary>
    Private Sub DrawBlockTitle(Pic_bm As Graphics, Pic_gm As PictureBox)
        Dim cl As Single
        Dim Fnt14, Fnt12, Fnt11, Fnt10 As Font
        Fnt14 = New Font("ＭＳ Ｐゴシック", 14)
        Fnt12 = New Font("ＭＳ Ｐゴシック", 12)
        Fnt11 = New Font("ＭＳ Ｐゴシック", 11)
        Fnt10 = New Font("ＭＳ Ｐゴシック", 10)
        If HJ_Hoko(0) = 0 Then
            Moji = "海←"
        Else
            Moji = "陸←"
        End If
        Pic_bm.DrawString(Moji, Fnt12, Brushes.White, 19, 3)
        If HJ_Hoko(0) = 0 Then
            Moji = "→陸"
        Else
            Moji = "→海"
        End If
        Longes = Len(Moji)
        Pic_bm.DrawString(Moji, Fnt12, Brushes.White, Pic_gm.ClientRectangle.Width - 5 - Longes * 16, 3)
        If HJ_Hoko(1) = 0 Then
            Moji = "左"
        Else
            Moji = "右"
        End If
        Pic_bm.DrawString(Moji, Fnt12, Brushes.White, 3, 23)
        Moji = "↑"
        Pic_bm.DrawString(Moji, Fnt12, Brushes.White, 3, 40)
        Moji = "↓"
        Pic_bm.DrawString(Moji, Fnt12, Brushes.White, 3, Pic_gm.ClientRectangle.Height - 37)
        If HJ_Hoko(1) = 0 Then
            Moji = "右"
        Else
            Moji = "左"
        End If
        Pic_bm.DrawString(Moji, Fnt12, Brushes.White, 3, Pic_gm.ClientRectangle.Height - 19)
        If W_Wide > 0 Then
            Moji = "連" : Longes = Len(Moji)
            ' Longes is 1 here. The caption is centred in the strip (midpoint minus 7 px) whenever
            ' the strip is wider than 1 px, and otherwise placed just right of Pw2. The three
            ' characters are then stacked 14 px apart, centred on Csy.
            If Longes < Pw2 - P2 Then cl = CSng((Pw2 + P2) / 2 - Longes * 14 / 2) Else cl = Pw2 + 1
            Pic_bm.DrawString(Moji, Fnt11, Brushes.White, cl, Csy - 14)
            Moji = "接"
            Pic_bm.DrawString(Moji, Fnt11, Brushes.White, cl, Csy - 0)
            Moji = "版"
            Pic_bm.DrawString(Moji, Fnt11, Brushes.White, cl, Csy + 14)
        End If
        Fnt14.Dispose() : Fnt12.Dispose() : Fnt11.Dispose() : Fnt10.Dispose()
    End Sub

    ''' <summary>
    ''' Draws dimension lines at fixed pixel offsets from the plan corners. Above the plan are two
    ''' lines, one at Q1-51 carrying the caption and one at Q1-37 carrying the total BWidth+W_Wide.
    ''' To the right is a vertical line at Pw2+18 with a stacked caption, and to the left a vertical
    ''' line at P1-63 carrying length. When W_Wide &gt; 0, a split line at Q1-22 shows BWidth and
    ''' W_Wide separately. All values are formatted to three decimals.
    ''' </summary>
    Private Sub DrawBlockSunpo(Pic_bm As Graphics, Pic_gm As PictureBox)
        Dim Fnt14, Fnt12, Fnt11, Fnt10 As Font
        Fnt14 = New Font("ＭＳ Ｐゴシック", 14)
        Fnt12 = New Font("ＭＳ Ｐゴシック", 12)
        Fnt11 = New Font("ＭＳ Ｐゴシック", 11)
        Fnt10 = New Font("ＭＳ Ｐゴシック", 10)
        '断面寸法
        Pic_bm.DrawLine(Pens.White, P1, Q1 - 43, P1, Q1 - 7)
        ' Extension lines run from 7 px to 43 px above the plan. A gap is left up to 48 px, and
        ' short ticks from 48 to 55 px cross the upper line at Q1-51.
        Pic_bm.DrawLine(Pens.White, Pw2, Q1 - 43, Pw2, Q1 - 7)
        Pic_bm.DrawLine(Pens.White, P1, Q1 - 48, P1, Q1 - 55)
        Pic_bm.DrawLine(Pens.White, Pw2, Q1 - 48, Pw2, Q1 - 55)
        Pic_bm.DrawLine(Pens.White, P1, Q1 - 37, Pw2, Q1 - 37)
        Pic_bm.DrawLine(Pens.White, P1, Q1 - 51, Pw2, Q1 - 51)
        Moji = "法線直角方向"
        Longes = Len(Moji)
        ' The caption is centred at about 7 px per character, so a six-character caption starts 42
        ' px left of the midpoint and 13 px above its line.
        Pic_bm.DrawString(Moji, Fnt11, Brushes.White, CSng((P1 + Pw2) / 2 - Longes * 7), Q1 - 51 - 13)
        Moji = Format(BWidth + W_Wide, "0.000")
        Longes = Len(Moji)
        ' The total width is centred at 3 px per character; for example, "12.000" (6 characters)
        ' starts 18 px left of the midpoint.
        Pic_bm.DrawString(Moji, Fnt11, Brushes.Magenta, CSng((P1 + Pw2) / 2 - Longes * 3), Q1 - 37 - 13)
        ' At the left end the arrow strokes point right (P1 + ay) and spread ±ax vertically; at
        ' the right end they point left from Pw2.
        Pic_bm.DrawLine(Pens.White, P1, Q1 - 37, P1 + ay, Q1 - 37 + ax)
        Pic_bm.DrawLine(Pens.White, P1, Q1 - 37, P1 + ay, Q1 - 37 - ax)
        Pic_bm.DrawLine(Pens.White, Pw2, Q1 - 37, Pw2 - ay, Q1 - 37 + ax)
        Pic_bm.DrawLine(Pens.White, Pw2, Q1 - 37, Pw2 - ay, Q1 - 37 - ax)
        Pic_bm.DrawLine(Pens.White, P1, Q1 - 51, P1 + ay, Q1 - 51 + ax)
        Pic_bm.DrawLine(Pens.White, P1, Q1 - 51, P1 + ay, Q1 - 51 - ax)
        Pic_bm.DrawLine(Pens.White, Pw2, Q1 - 51, Pw2 - ay, Q1 - 51 + ax)
        Pic_bm.DrawLine(Pens.White, Pw2, Q1 - 51, Pw2 - ay, Q1 - 51 - ax)
        Pic_bm.DrawLine(Pens.White, P1, Q1 - 51, P1 + ay, Q1 - 51 + ax)
        Pic_bm.DrawLine(Pens.White, P1, Q1 - 51, P1 + ay, Q1 - 51 - ax)
        Pic_bm.DrawLine(Pens.White, Pw2, Q1 - 51, Pw2 - ay, Q1 - 51 + ax)
        Pic_bm.DrawLine(Pens.White, Pw2, Q1 - 51, Pw2 - ay, Q1 - 51 - ax)
        ' Right-side length dimension: 6 px ticks at Q1 and Q2 around x = Pw2+18, joined by a
        ' vertical line.
        Pic_bm.DrawLine(Pens.White, Pw2 + 15, Q1, Pw2 + 21, Q1)
        Pic_bm.DrawLine(Pens.White, Pw2 + 15, Q2, Pw2 + 21, Q2)
        Pic_bm.DrawLine(Pens.White, Pw2 + 18, Q1, Pw2 + 18, Q2)
        Moji = "法"
        ' The four caption characters are stacked 14 px apart starting at Csy-28, 15 px left of
        ' the dimension line so they sit over the plan's right margin.
        Pic_bm.DrawString(Moji, Fnt11, Brushes.White, CSng(Pw2 + 18 - 15), Csy - 28)
        Moji = "線"
        Pic_bm.DrawString(Moji, Fnt11, Brushes.White, CSng(Pw2 + 18 - 15), Csy - 14)
        Moji = "方"
        Pic_bm.DrawString(Moji, Fnt11, Brushes.White, CSng(Pw2 + 18 - 15), Csy - 0)
        Moji = "向"
        Pic_bm.DrawString(Moji, Fnt11, Brushes.White, CSng(Pw2 + 18 - 15), Csy + 14)
        ' On vertical lines the roles swap: ay runs along the line (downward from Q1, upward from
        ' Q2) and ±ax runs across it.
        Pic_bm.DrawLine(Pens.White, Pw2 + 18, Q1, Pw2 + 18 + ax, Q1 + ay)
        Pic_bm.DrawLine(Pens.White, Pw2 + 18, Q1, Pw2 + 18 - ax, Q1 + ay)
        Pic_bm.DrawLine(Pens.White, Pw2 + 18, Q2, Pw2 + 18 + ax, Q2 - ay)
        Pic_bm.DrawLine(Pens.White, Pw2 + 18, Q2, Pw2 + 18 - ax, Q2 - ay)
        ' Left-side length dimension: extension lines from P1-73 to P1-7 at the top and bottom
        ' edges, with the main line at P1-63.
        Pic_bm.DrawLine(Pens.White, P1 - 73, Q1, P1 - 7, Q1)
        Pic_bm.DrawLine(Pens.White, P1 - 73, Q2, P1 - 7, Q2)
        Pic_bm.DrawLine(Pens.White, P1 - 63, Q1, P1 - 63, Q2)
        Moji = Format(length, "0.000")
        Longes = Len(Moji)
        ' The value is centred horizontally on the line at 4 px per character and vertically at
        ' the segment midpoint minus 7 px.
        Pic_bm.DrawString(Moji, Fnt11, Brushes.Magenta, CSng(P1 - 63 - Longes * 4), CSng((Q1 + Q2) / 2 - 7))
        Pic_bm.DrawLine(Pens.White, P1 - 63, Q1, P1 - 63 + ax, Q1 + ay)
        Pic_bm.DrawLine(Pens.White, P1 - 63, Q1, P1 - 63 - ax, Q1 + ay)
        Pic_bm.DrawLine(Pens.White, P1 - 63, Q2, P1 - 63 + ax, Q2 - ay)
        Pic_bm.DrawLine(Pens.White, P1 - 63, Q2, P1 - 63 - ax, Q2 - ay)
        ' Drawn only when a side strip exists. A tick at P2 splits the line at Q1-22 into the
        ' BWidth and W_Wide segments, each with arrowheads at both ends and its own value centred
        ' above it.
        If W_Wide > 0 Then
            Pic_bm.DrawLine(Pens.White, P2, Q1 - 30, P2, Q1 - 7)
            Pic_bm.DrawLine(Pens.White, P1, Q1 - 22, Pw2, Q1 - 22)
            Moji = Format(BWidth, "0.000")
            Longes = Len(Moji)
            Pic_bm.DrawString(Moji, Fnt11, Brushes.Magenta, CSng((P1 + P2) / 2 - Longes * 4), Q1 - 22 - 14)
            Moji = Format(W_Wide, "0.000")
            Longes = Len(Moji)
            Pic_bm.DrawString(Moji, Fnt11, Brushes.Magenta, CSng((P2 + Pw2) / 2 - Longes * 4), Q1 - 22 - 14)
            Pic_bm.DrawLine(Pens.White, P1, Q1 - 22, P1 + ay, Q1 - 22 + ax)
            Pic_bm.DrawLine(Pens.White, P1, Q1 - 22, P1 + ay, Q1 - 22 - ax)
            Pic_bm.DrawLine(Pens.White, P2, Q1 - 22, P2 - ay, Q1 - 22 + ax)
            Pic_bm.DrawLine(Pens.White, P2, Q1 - 22, P2 - ay, Q1 - 22 - ax)
            Pic_bm.DrawLine(Pens.White, P2, Q1 - 22, P2 + ay, Q1 - 22 + ax)
            Pic_bm.DrawLine(Pens.White, P2, Q1 - 22, P2 + ay, Q1 - 22 - ax)
            Pic_bm.DrawLine(Pens.White, Pw2, Q1 - 22, Pw2 - ay, Q1 - 22 + ax)
            Pic_bm.DrawLine(Pens.White, Pw2, Q1 - 22, Pw2 - ay, Q1 - 22 - ax)
        End If
        Fnt14.Dispose() : Fnt12.Dispose() : Fnt11.Dispose() : Fnt10.Dispose()
    End Sub

    ''' <summary>
    ''' Marks every grid intersection. For each of the Kui_P(1) Y_Pos entries and the Kui_P(0) T_Pos
    ''' entries, it draws a white marker at (Y_Pos(j), T_Pos(i)) using the layout from DrawBlock.
    ''' Both arrays are read from index 1; index 0 is only used for comparison. Refresh repaints the
    ''' control at once, unlike the Invalidate calls elsewhere in this module, which only queue a
    ''' repaint.
    ''' </summary>
    Public Sub DrawGR_KuiPos(Pic_bm As Graphics, Pic_gm As PictureBox, ssw As Integer)
        Dim i, j As Integer
        ' 杭の配置図
        For j = 1 To Kui_P(1)
            For i = 1 To Kui_P(0)
                Call DrawKuiPos(0, Y_Pos(j), T_Pos(i), Pic_bm)
                ' A position equal to the previous entry gets the filled marker. Example: with
                ' Y_Pos = {0, 2, 2, 5}, j = 2 compares 2 with 2 and draws the filled marker, while
                ' for j = 1 the j-1 <> 0 test rejects the comparison with index 0. And evaluates
                ' both sides, so Y_Pos(j-1) and T_Pos(i-1) are read even then.
                If (Y_Pos(j - 1) = Y_Pos(j) And j - 1 <> 0) Or (T_Pos(i - 1) = T_Pos(i) And i - 1 <> 0) Then Call DrawKuiPos2(0, Y_Pos(j), T_Pos(i), Pic_bm)
            Next
        Next
        ' Dimensions are added only when ssw is non-zero. Point1 and Point2 are passed as 0, and
        ' the label loops start at 1, so no spacing is shown in the highlight colour.
        If ssw <> 0 Then Call DrawKuiSunpo(0, 0, Pic_bm, Pic_gm)
        Pic_gm.Refresh()
    End Sub

    ''' <summary>
    ''' Draws one marker: a 10 px circle with a crosshair centred at the model point (Col, Row),
    ''' converted with Scl from (P1, Q1). Index 0 draws white, 1 black and 2 cyan; any other Index
    ''' draws nothing. Example: Col 4, Row 3, Scl 10 puts the centre at (P1+40, Q1+30) and the
    ''' circle's bounding box at (P1+35, Q1+25).
    ''' </summary>
    Private Sub DrawKuiPos(Index As Integer, Col As Double, Row As Double, Pic_bm As Graphics)
        Dim Col2, Row2, Rds, Rdd As Single
        Col2 = CSng(Col * Scl) : Row2 = CSng(Row * Scl) : Rds = 5 : Rdd = 10
        Select Case Index
            Case 0
                Pic_bm.DrawEllipse(Pens.White, P1 + Col2 - Rds, Q1 + Row2 - Rds, Rdd, Rdd)
                Pic_bm.DrawLine(Pens.White, P1 + Col2 - Rds, Q1 + Row2, P1 + Col2 + Rds, Q1 + Row2)
                Pic_bm.DrawLine(Pens.White, P1 + Col2, Q1 + Row2 - Rds, P1 + Col2, Q1 + Row2 + Rds)
            Case 1
                Pic_bm.DrawEllipse(Pens.Black, P1 + Col2 - Rds, Q1 + Row2 - Rds, Rdd, Rdd)
                Pic_bm.DrawLine(Pens.Black, P1 + Col2 - Rds, Q1 + Row2, P1 + Col2 + Rds, Q1 + Row2)
                Pic_bm.DrawLine(Pens.Black, P1 + Col2, Q1 + Row2 - Rds, P1 + Col2, Q1 + Row2 + Rds)
            Case 2
                Pic_bm.DrawEllipse(Pens.Cyan, P1 + Col2 - Rds, Q1 + Row2 - Rds, Rdd, Rdd)
                Pic_bm.DrawLine(Pens.Cyan, P1 + Col2 - Rds, Q1 + Row2, P1 + Col2 + Rds, Q1 + Row2)
                Pic_bm.DrawLine(Pens.Cyan, P1 + Col2, Q1 + Row2 - Rds, P1 + Col2, Q1 + Row2 + Rds)
        End Select
    End Sub
    ''' <summary>
    ''' Same marker as DrawKuiPos plus a solid 6 px dot at the centre (its bounding box is offset by
    ''' 3 px). The callers use it where a position repeats the previous entry.
    ''' </summary>
    Private Sub DrawKuiPos2(Index As Integer, Col As Double, Row As Double, Pic_bm As Graphics)
        Dim Col2, Row2, Rds, Rdd, Rdh, Rhh As Single
        Col2 = CSng(Col * Scl) : Row2 = CSng(Row * Scl) : Rdd = 10 : Rdh = 6 : Rds = 5 : Rhh = 3
        Select Case Index
            Case 0
                Pic_bm.DrawEllipse(Pens.White, P1 + Col2 - Rds, Q1 + Row2 - Rds, Rdd, Rdd)
                Pic_bm.FillEllipse(Brushes.White, P1 + Col2 - Rhh, Q1 + Row2 - Rhh, Rdh, Rdh)
                Pic_bm.DrawLine(Pens.White, P1 + Col2 - Rds, Q1 + Row2, P1 + Col2 + Rds, Q1 + Row2)
                Pic_bm.DrawLine(Pens.White, P1 + Col2, Q1 + Row2 - Rds, P1 + Col2, Q1 + Row2 + Rds)
            Case 1
                Pic_bm.DrawEllipse(Pens.Black, P1 + Col2 - Rds, Q1 + Row2 - Rds, Rdd, Rdd)
                Pic_bm.FillEllipse(Brushes.Black, P1 + Col2 - Rhh, Q1 + Row2 - Rhh, Rdh, Rdh)
                Pic_bm.DrawLine(Pens.Black, P1 + Col2 - Rds, Q1 + Row2, P1 + Col2 + Rds, Q1 + Row2)
                Pic_bm.DrawLine(Pens.Black, P1 + Col2, Q1 + Row2 - Rds, P1 + Col2, Q1 + Row2 + Rds)
            Case 2
                Pic_bm.DrawEllipse(Pens.Cyan, P1 + Col2 - Rds, Q1 + Row2 - Rds, Rdd, Rdd)
                Pic_bm.FillEllipse(Brushes.Cyan, P1 + Col2 - Rhh, Q1 + Row2 - Rhh, Rdh, Rdh)
                Pic_bm.DrawLine(Pens.Cyan, P1 + Col2 - Rds, Q1 + Row2, P1 + Col2 + Rds, Q1 + Row2)
                Pic_bm.DrawLine(Pens.Cyan, P1 + Col2, Q1 + Row2 - Rds, P1 + Col2, Q1 + Row2 + Rds)
        End Select
    End Sub
    ''' <summary>
    ''' Draws chained dimensions for the grid spacing. Below the plan, a line at Q2+47 spans P1 to
    ''' P2 with a tick at each Y_Pos and each spacing Y_Pos(i) - Y_Pos(i-1) written above its
    ''' segment. To the left, a line at P1-33 spans Q1 to Q2 with the T_Pos spacings. The label
    ''' whose index equals Point2 (bottom row) or Point1 (left column) is cyan and the others
    ''' magenta. Nothing is drawn unless both Kui_P counts are positive.
    ''' </summary>
    Public Sub DrawKuiSunpo(Point1 As Integer, Point2 As Integer, Pic_bm As Graphics, Pic_gm As PictureBox)
        Dim i, i2 As Integer
        Dim cl, xl, sl1, sl2 As Single
        Dim Fnt11 As Font
        Fnt11 = New Font("ＭＳ Ｐゴシック", 11)
        i2 = 0
        ' 寸法線の処理
        If Kui_P(0) > 0 And Kui_P(1) > 0 Then
            ' The overall line covers the BWidth part, with extension lines from Q2+7 to Q2+53 at
            ' both ends.
            Pic_bm.DrawLine(Pens.White, P1, Q2 + 47, P2, Q2 + 47)
            Pic_bm.DrawLine(Pens.White, P1, Q2 + 7, P1, Q2 + 53)
            Pic_bm.DrawLine(Pens.White, P2, Q2 + 7, P2, Q2 + 53)
            Pic_bm.DrawLine(Pens.White, P1, Q2 + 47, P1 + ay, Q2 + 47 - ax)
            Pic_bm.DrawLine(Pens.White, P1, Q2 + 47, P1 + ay, Q2 + 47 + ax)
            Pic_bm.DrawLine(Pens.White, P2, Q2 + 47, P2 - ay, Q2 + 47 - ax)
            Pic_bm.DrawLine(Pens.White, P2, Q2 + 47, P2 - ay, Q2 + 47 + ax)
            ' With only one Y position, the intermediate ticks and segment values are skipped and
            ' only the overall line remains.
            If Kui_P(1) > 1 Then
                ' 記号「・」の「∩」上側字の位置を求める処理
                For i = 1 To Kui_P(1)
                    Pic_bm.DrawLine(Pens.White, P1 + CSng(Y_Pos(i) * Scl), Q2 + 7, P1 + CSng(Y_Pos(i) * Scl), Q2 + 53)
                    ' An arrowhead is added on a side of a tick only when the neighbouring
                    ' position differs, so zero-length segments get no arrowheads.
                    If Y_Pos(i - 1) <> Y_Pos(i) Then
                        Pic_bm.DrawLine(Pens.White, P1 + CSng(Y_Pos(i) * Scl), Q2 + 47, P1 + CSng(Y_Pos(i) * Scl) - ay, Q2 + 47 + ax)
                        Pic_bm.DrawLine(Pens.White, P1 + CSng(Y_Pos(i) * Scl), Q2 + 47, P1 + CSng(Y_Pos(i) * Scl) - ay, Q2 + 47 - ax)
                    End If
                    ' This test reads Y_Pos(i+1), so on the last pass the array is read at index
                    ' Kui_P(1)+1.
                    If Y_Pos(i) <> Y_Pos(i + 1) Then
                        Pic_bm.DrawLine(Pens.White, P1 + CSng(Y_Pos(i) * Scl), Q2 + 47, P1 + CSng(Y_Pos(i) * Scl) + ay, Q2 + 47 + ax)
                        Pic_bm.DrawLine(Pens.White, P1 + CSng(Y_Pos(i) * Scl), Q2 + 47, P1 + CSng(Y_Pos(i) * Scl) + ay, Q2 + 47 - ax)
                    End If
                    ' Longes keeps the formatted length even when the next line blanks a zero
                    ' spacing, so positioning does not change.
                    Moji = Format(Y_Pos(i) - Y_Pos(i - 1), "0.000") : Longes = Len(Moji)
                    If Y_Pos(i) - Y_Pos(i - 1) = 0 Then Moji = ""
                    ' Labels are centred on the segment midpoint at 3 px per character. Example: a
                    ' 2.500 spacing between 3 and 5.5 with Scl 10 starts at P1 + 42.5 - 15 + 1 =
                    ' P1 + 28.5.
                    cl = CSng(P1 + (Y_Pos(i) + Y_Pos(i - 1)) / 2 * Scl - Longes * 3) + 1
                    sl1 = Q2 + 47 - 14
                    ' sl2 holds the right end of the previous label and is updated on the next
                    ' line. When this label would start at or before that point, it drops below
                    ' the line to Q2+49 instead of sitting 14 px above it, so crowded neighbours
                    ' alternate between above and below. On the first pass sl2 is still 0.
                    xl = cl : If xl <= sl2 Then sl1 = Q2 + 49
                    sl2 = CSng(P1 + (Y_Pos(i) + Y_Pos(i - 1)) / 2 * Scl + Longes * 3) + 2
                    If i = Point2 Then Pic_bm.DrawString(Moji, Fnt11, Brushes.Cyan, cl, sl1) Else Pic_bm.DrawString(Moji, Fnt11, Brushes.Magenta, cl, sl1)
                Next
                ' After the loop i equals Kui_P(1)+1. This draws the final segment, from the last
                ' Y_Pos to the entry after it, in magenta regardless of Point2.
                Moji = Format(Y_Pos(i) - Y_Pos(i - 1), "0.000") : Longes = Len(Moji)
                If Y_Pos(i) - Y_Pos(i - 1) = 0 Then Moji = ""
                ' 「・－－∩－－・」を描く
                cl = CSng(P1 + (Y_Pos(i) + Y_Pos(i - 1)) / 2 * Scl - Longes * 3) : sl1 = Q2 + 47 - 14
                xl = cl
                If xl <= sl2 And i2 = 0 Then
                    sl1 = Q2 + 49 : i2 = 0
                ElseIf xl > sl2 And i2 = 0 Then
                    sl1 = Q2 + 47 - 13
                ElseIf xl <= sl2 And i2 = 1 Then
                    sl1 = Q2 + 47 - 13
                Else : sl1 = Q2 = 49
                End If
                Pic_bm.DrawString(Moji, Fnt11, Brushes.Magenta, cl, sl1)
            End If
            ' Left dimension line at P1-33 over the full length, with arrowheads at Q1 and Q2.
            Pic_bm.DrawLine(Pens.White, P1 - 33, Q1, P1 - 33, Q2)
            Pic_bm.DrawLine(Pens.White, P1 - 33, Q1, P1 - 33 + ax, Q1 + ay)
            Pic_bm.DrawLine(Pens.White, P1 - 33, Q1, P1 - 33 - ax, Q1 + ay)
            Pic_bm.DrawLine(Pens.White, P1 - 33, Q2, P1 - 33 + ax, Q2 - ay)
            Pic_bm.DrawLine(Pens.White, P1 - 33, Q2, P1 - 33 - ax, Q2 - ay)
            ' The vertical counterpart of the loop above. It draws ticks from P1-40 to P1-7 at
            ' each T_Pos, with arrowheads only towards differing neighbours (this also reads
            ' T_Pos(i+1)). Each spacing is written at x = P1-28, vertically centred on its segment
            ' minus 7 px, and these labels do not alternate.
            If Kui_P(0) > 1 Then
                For i = 1 To Kui_P(0)
                    Pic_bm.DrawLine(Pens.White, P1 - 40, Q1 + CSng(T_Pos(i) * Scl), P1 - 7, Q1 + CSng(T_Pos(i) * Scl))
                    If T_Pos(i - 1) <> T_Pos(i) Then
                        Pic_bm.DrawLine(Pens.White, P1 - 33, Q1 + CSng(T_Pos(i) * Scl), P1 - 33 + ax, Q1 + CSng(T_Pos(i) * Scl) - ay)
                        Pic_bm.DrawLine(Pens.White, P1 - 33, Q1 + CSng(T_Pos(i) * Scl), P1 - 33 - ax, Q1 + CSng(T_Pos(i) * Scl) - ay)
                    End If
                    If T_Pos(i) <> T_Pos(i + 1) Then
                        Pic_bm.DrawLine(Pens.White, P1 - 33, Q1 + CSng(T_Pos(i) * Scl), P1 - 33 + ax, Q1 + CSng(T_Pos(i) * Scl) + ay)
                        Pic_bm.DrawLine(Pens.White, P1 - 33, Q1 + CSng(T_Pos(i) * Scl), P1 - 33 - ax, Q1 + CSng(T_Pos(i) * Scl) + ay)
                    End If
                    Moji = Format(T_Pos(i) - T_Pos(i - 1), "0.000") : Longes = Len(Moji)
                    If T_Pos(i) - T_Pos(i - 1) = 0 Then Moji = ""
                    cl = CSng(P1 - 28)
                    sl1 = CSng(Q1 + (T_Pos(i) + T_Pos(i - 1)) / 2 * Scl - 7)
                    If i = Point1 Then Pic_bm.DrawString(Moji, Fnt11, Brushes.Cyan, cl, sl1) Else Pic_bm.DrawString(Moji, Fnt11, Brushes.Magenta, cl, sl1)
                Next
                ' Final segment after the loop, from T_Pos(Kui_P(0)) to T_Pos(Kui_P(0)+1), always
                ' in magenta.
                Moji = Format(T_Pos(i) - T_Pos(i - 1), "0.000") : Longes = Len(Moji)
                If T_Pos(i) - T_Pos(i - 1) = 0 Then Moji = ""
                cl = CSng(P1 - 28)
                sl1 = CSng(Q1 + (T_Pos(i) + T_Pos(i - 1)) / 2 * Scl - 7)
                Pic_bm.DrawString(Moji, Fnt11, Brushes.Magenta, cl, sl1)
            End If
            ' Invalidate only queues a repaint of the control; the drawing on Pic_bm is already
            ' finished at this point.
            Pic_gm.Invalidate()
        End If
        Fnt11.Dispose()
    End Sub

    ''' <summary>
    ''' Redraws every marker in white, then highlights in cyan either the T_RealP row across all Y
    ''' positions (i = 0) or the Y_RealP column across all T positions (any other i). The filled
    ''' variant is used where the highlighted position repeats the previous entry.
    ''' </summary>
    Public Sub DrawC_KuiPos(i As Integer, Pic_bm As Graphics)
        Dim j, k As Integer
        ' 杭の配置図
        For j = 1 To Kui_P(1)
            For k = 1 To Kui_P(0)
                Call DrawKuiPos(0, Y_Pos(j), T_Pos(k), Pic_bm)
            Next
        Next
        If i = 0 Then
            For j = 1 To Kui_P(1)
                Call DrawKuiPos(2, Y_Pos(j), T_Pos(T_RealP), Pic_bm)
                If (T_Pos(T_RealP - 1) = T_Pos(T_RealP) And T_RealP - 1 <> 0) Then Call DrawKuiPos2(2, Y_Pos(j), T_Pos(T_RealP), Pic_bm)
            Next
            ' Records the grid's current row index for later use. frmMain.GridofPile(i) must have
            ' a current cell, or reading RowIndex fails.
            T_PrevP = frmMain.GridofPile(i).CurrentCell.RowIndex
        Else
            For k = 1 To Kui_P(0)
                Call DrawKuiPos(2, Y_Pos(Y_RealP), T_Pos(k), Pic_bm)
                If (Y_Pos(Y_RealP - 1) = Y_Pos(Y_RealP) And Y_RealP - 1 <> 0) Then Call DrawKuiPos2(2, Y_Pos(Y_RealP), T_Pos(k), Pic_bm)
            Next
            Y_PrevP = frmMain.GridofPile(i).CurrentCell.RowIndex
        End If
    End Sub

    ''' <summary>
    ''' Highlights a selection. All markers are first redrawn in white. hsw then picks what turns
    ''' cyan: 0 the T row HH across every column, 1 the Y column HT across every row, 2 everything,
    ''' 3 only the point (HT, HH). The matching name label is drawn last. A negative HH or HT skips
    ''' all drawing, even for the cases that use only one of them.
    ''' </summary>
    Public Sub DrawSel_KuiPos(Pic_bm As Graphics, hsw As Integer, HH As Integer, HT As Integer)
        Dim j, k As Integer
        If HH >= 0 And HT >= 0 Then
            For j = 1 To Kui_P(1)
                For k = 1 To Kui_P(0)
                    Call DrawKuiPos(0, Y_Pos(j), T_Pos(k), Pic_bm) '　白色(黒に同化で塗りつぶす)
                Next
            Next
            Select Case hsw
                Case 0
                    For j = 1 To Kui_P(1)
                        Call DrawKuiPos(2, Y_Pos(j), T_Pos(HH), Pic_bm) ' 色指定
                        If (Y_Pos(j - 1) = Y_Pos(j) And j - 1 <> 0) Then Call DrawKuiPos2(2, Y_Pos(j), T_Pos(HH), Pic_bm)
                    Next
                Case 1
                    For k = 1 To Kui_P(0)
                        Call DrawKuiPos(2, Y_Pos(HT), T_Pos(k), Pic_bm) ' 色指定
                        If (Y_Pos(HT - 1) = Y_Pos(HT) And HT - 1 <> 0) Then Call DrawKuiPos2(2, Y_Pos(HT), T_Pos(k), Pic_bm)
                    Next
                Case 2
                    For j = 1 To Kui_P(1)
                        For k = 1 To Kui_P(0)
                            Call DrawKuiPos(2, Y_Pos(j), T_Pos(k), Pic_bm) ' 色指定
                            If (Y_Pos(j - 1) = Y_Pos(j) And j - 1 <> 0) Then Call DrawKuiPos2(2, Y_Pos(j), T_Pos(k), Pic_bm)
                        Next
                    Next
                Case 3
                    Call DrawKuiPos(2, Y_Pos(HT), T_Pos(HH), Pic_bm) ' 色指定
                    If (Y_Pos(HT - 1) = Y_Pos(HT) And HT - 1 <> 0) Then Call DrawKuiPos2(2, Y_Pos(HT), T_Pos(HH), Pic_bm)
            End Select
            Call DrawSel_KuiPosName(Pic_bm, hsw, HH, HT)
        End If
    End Sub

    ''' <summary>
    ''' Writes the selection's name in aquamarine beside the grid. For a row (hsw 0 or 3), the whole
    ''' string is right-aligned to the left of P1 at an assumed Col × 1.3 = 14.3 px per character
    ''' and centred on the row's y. For a column (hsw 1 or 3), the text is written one character per
    ''' line going upward from above the plan, centred on the column's x. hsw 2 writes nothing.
    ''' </summary>
    Public Sub DrawSel_KuiPosName(Pic_bm As Graphics, hsw As Integer, HH As Integer, HT As Integer)
        Dim Col As Integer = 11
        Dim Fnt11 As New Font("ＭＳ Ｐゴシック", Col)
        Dim Bsh11 = Brushes.Aquamarine
        Dim St As String

        Select Case hsw
            Case 0
                St = "法線平行方向" & StrTool.ValToStr(HH, "#0", 2) & "列目"
                ' Example: a 10-character name starts 5 + 10 × 14.3 = 148 px left of P1. Its y is
                ' the row position minus half the font size (5.5 px).
                Pic_bm.DrawString(St, Fnt11, Bsh11, CSng(P1 - 5 - St.Length * Col * 1.3), CSng(Q1 + T_Pos(HH) * Scl - Col / 2)) ' 杭の名前
            Case 1
                St = "目"
                ' The characters are placed from the bottom up: slot k sits at Q1 - 10 - 14.3 × k.
                ' Slot 1 is therefore 24.3 px above the plan and slot 9 is 138.7 px above it.
                Pic_bm.DrawString(St, Fnt11, Bsh11, CSng(P1 + Y_Pos(HT) * Scl - Col / 2), CSng(Q1 - 10 - Col * 1 * 1.3))
                St = "列"
                Pic_bm.DrawString(St, Fnt11, Bsh11, CSng(P1 + Y_Pos(HT) * Scl - Col / 2), CSng(Q1 - 10 - Col * 2 * 1.3))
                ' The column number fills slot 3; assigning the Integer HT to the String converts
                ' it. A single digit is shifted only Col/4 = 2.75 px left instead of 5.5, because
                ' it is about half as wide as the full-width characters above and below it.
                St = HT
                If St.Length = 1 Then ' おまけで文字を中央に
                    Pic_bm.DrawString(St, Fnt11, Bsh11, CSng(P1 + Y_Pos(HT) * Scl - Col / 4), CSng(Q1 - 10 - Col * 3 * 1.3))
                Else
                    Pic_bm.DrawString(St, Fnt11, Bsh11, CSng(P1 + Y_Pos(HT) * Scl - Col / 2), CSng(Q1 - 10 - Col * 3 * 1.3))
                End If
                St = "向"
                Pic_bm.DrawString(St, Fnt11, Bsh11, CSng(P1 + Y_Pos(HT) * Scl - Col / 2), CSng(Q1 - 10 - Col * 4 * 1.3))
                St = "方"
                Pic_bm.DrawString(St, Fnt11, Bsh11, CSng(P1 + Y_Pos(HT) * Scl - Col / 2), CSng(Q1 - 10 - Col * 5 * 1.3))
                St = "角"
                Pic_bm.DrawString(St, Fnt11, Bsh11, CSng(P1 + Y_Pos(HT) * Scl - Col / 2), CSng(Q1 - 10 - Col * 6 * 1.3))
                St = "直"
                Pic_bm.DrawString(St, Fnt11, Bsh11, CSng(P1 + Y_Pos(HT) * Scl - Col / 2), CSng(Q1 - 10 - Col * 7 * 1.3))
                St = "線"
                Pic_bm.DrawString(St, Fnt11, Bsh11, CSng(P1 + Y_Pos(HT) * Scl - Col / 2), CSng(Q1 - 10 - Col * 8 * 1.3))
                St = "法"
                Pic_bm.DrawString(St, Fnt11, Bsh11, CSng(P1 + Y_Pos(HT) * Scl - Col / 2), CSng(Q1 - 10 - Col * 9 * 1.3))
            Case 3
                St = "法線平行方向" & StrTool.ValToStr(HH, "#0", 2) & "列目"
                Pic_bm.DrawString(St, Fnt11, Bsh11, CSng(P1 - 5 - St.Length * Col * 1.3), CSng(Q1 + T_Pos(HH) * Scl - Col / 2)) ' 杭の名前
                St = "目"
                Pic_bm.DrawString(St, Fnt11, Bsh11, CSng(P1 + Y_Pos(HT) * Scl - Col / 2), CSng(Q1 - 10 - Col * 1 * 1.3))
                St = "列"
                Pic_bm.DrawString(St, Fnt11, Bsh11, CSng(P1 + Y_Pos(HT) * Scl - Col / 2), CSng(Q1 - 10 - Col * 2 * 1.3))
                St = HT
                If St.Length = 1 Then ' おまけで文字を中央に
                    Pic_bm.DrawString(St, Fnt11, Bsh11, CSng(P1 + Y_Pos(HT) * Scl - Col / 4), CSng(Q1 - 10 - Col * 3 * 1.3))
                Else
                    Pic_bm.DrawString(St, Fnt11, Bsh11, CSng(P1 + Y_Pos(HT) * Scl - Col / 2), CSng(Q1 - 10 - Col * 3 * 1.3))
                End If
                St = "向"
                Pic_bm.DrawString(St, Fnt11, Bsh11, CSng(P1 + Y_Pos(HT) * Scl - Col / 2), CSng(Q1 - 10 - Col * 4 * 1.3))
                St = "方"
                Pic_bm.DrawString(St, Fnt11, Bsh11, CSng(P1 + Y_Pos(HT) * Scl - Col / 2), CSng(Q1 - 10 - Col * 5 * 1.3))
                St = "角"
                Pic_bm.DrawString(St, Fnt11, Bsh11, CSng(P1 + Y_Pos(HT) * Scl - Col / 2), CSng(Q1 - 10 - Col * 6 * 1.3))
                St = "直"
                Pic_bm.DrawString(St, Fnt11, Bsh11, CSng(P1 + Y_Pos(HT) * Scl - Col / 2), CSng(Q1 - 10 - Col * 7 * 1.3))
                St = "線"
                Pic_bm.DrawString(St, Fnt11, Bsh11, CSng(P1 + Y_Pos(HT) * Scl - Col / 2), CSng(Q1 - 10 - Col * 8 * 1.3))
                St = "法"
                Pic_bm.DrawString(St, Fnt11, Bsh11, CSng(P1 + Y_Pos(HT) * Scl - Col / 2), CSng(Q1 - 10 - Col * 9 * 1.3))
        End Select
        Fnt11.Dispose()
    End Sub

    ''' <summary>
    ''' Draws a fixed-pixel sketch of the end support conditions. KJ1 selects the symbol at the
    ''' body's end (hinge circle at x 140) and KJ2 the one at the strip's end (circle at x 274);
    ''' each takes values 0 to 4. Each case adds a caption of up to four lines starting at (15,
    ''' 274). The sketch ignores the control size and the Scl layout. A value outside 0 to 4 adds
    ''' nothing at that end.
    ''' </summary>
    Public Sub DrawKetsugo_Joken(Pic_bm As Graphics, Pic_gm As PictureBox, KJ1 As Integer, KJ2 As Integer)
        ' 場所初期化 (Csx,Csy,Scl,P1,Q1,P2,Q2,Pw2,Qw2)
        Dim Fnt14 As New Font("ＭＳ Ｐゴシック", 14)
        Dim Fnt12 As New Font("ＭＳ Ｐゴシック", 12)
        Dim Fnt11 As New Font("ＭＳ Ｐゴシック", 11)
        Dim Fnt10 As New Font("ＭＳ Ｐゴシック", 10)
        Dim Points(2) As Point
        Dim i, SX1, SY1, SX2, SY2 As Single
        Pic_bm.Clear(Color.Black) ' 図面をクリア
        Pic_bm.DrawString("上部工の結合条件", Fnt14, Brushes.White, 10, 10) ' 寸法等の文字を描く
        Pic_bm.DrawString("上部工", Fnt12, Brushes.White, 28, 114)
        ' The body is drawn as an open shape: a top edge 128 px long, a right edge 35 px down, a
        ' bottom edge back to x 16, and two legs at x 50 and x 70 reaching y 220.
        SX1 = 16 : SY1 = 132 : SX2 = 16 + 128 : SY2 = 132 : Pic_bm.DrawLine(Pens.White, SX1, SY1, SX2, SY2)
        SX1 = SX2 : SY2 = SY1 : SY2 = 132 + 35
        Pic_bm.DrawLine(Pens.White, SX1, SY1, SX2, SY2)
        SX1 = SX2 : SY1 = SY2 : SX2 = 16
        Pic_bm.DrawLine(Pens.White, SX1, SY1, SX2, SY2)
        SX1 = 50 : SY1 = 132 + 35 : SX2 = 50 : SY2 = 132 + 88
        Pic_bm.DrawLine(Pens.White, SX1, SY1, SX2, SY2)
        SX1 = 70 : SY1 = 132 + 35 : SX2 = 70 : SY2 = 132 + 88
        Pic_bm.DrawLine(Pens.White, SX1, SY1, SX2, SY2)
        ' The strip appears only when W_Wide is non-zero, as a 116 × 18 px box from x 164. The
        ' black-filled circle at x 140 covers the body's corner lines before its own white outline
        ' is drawn.
        If W_Wide <> 0 Then
            Pic_bm.DrawString("渡版", Fnt12, Brushes.White, 196, 114)
            SX1 = 132 + 32 : SY1 = 132 : SX2 = 132 + 148 : SY2 = 132 + 18 : Pic_bm.DrawRectangle(Pens.White, SX1, SY1, Math.Abs(SX1 - SX2), Math.Abs(SY1 - SY2))
            Pic_bm.FillEllipse(Brushes.Black, 132 + 8, 132 + 4, 28, 28)
            Pic_bm.DrawEllipse(Pens.White, 132 + 8, 132 + 4, 28, 28)
        End If
        Select Case KJ1
            Case 0
                ' Case 0 draws a yellow 28 × 36 block under the hinge circle and a ground line at
                ' y 186 from x 108 to 203. Below the line come eight diagonal hatch strokes 11 px
                ' apart and two short strokes at the ends.
                SX1 = 140 : SY1 = 132 + 16 : SX2 = 28 : SY2 = 36
                Pic_bm.FillRectangle(Brushes.Yellow, SX1, SY1, SX2, SY2)
                Pic_bm.FillEllipse(Brushes.Cyan, 140, 132 + 4, 28, 28)
                Pic_bm.DrawEllipse(Pens.White, 140, 136, 28, 28)
                Pic_bm.DrawLine(Pens.White, 140 - 32, 132 + 54, 140 - 32 + 95, 132 + 54)
                SX1 = 127 : SY1 = 186 : SX2 = 108 : SY2 = 205
                For i = 0 To 7
                    Pic_bm.DrawLine(Pens.White, SX1, SY1, SX2, SY2)
                    SX1 = SX1 + 11 : SX2 = SX2 + 11
                Next
                SX1 = 140 - 32 + 8 : SY1 = 132 + 54 : SX2 = 140 - 32 : SY2 = 132 + 54 + 7
                Pic_bm.DrawLine(Pens.White, SX1, SY1, SX2, SY2)
                SX1 = 203 : SY1 = 132 + 54 + 12 : SX2 = 168 + 28 : SY2 = 132 + 54 + 19 : Pic_bm.DrawLine(Pens.White, SX1, SY1, SX2, SY2)
                Pic_bm.DrawString("固定", Fnt14, Brushes.White, 15, 274)
                Pic_bm.DrawString("上部工端部での", Fnt12, Brushes.White, 15, 300)
                Pic_bm.DrawString("水平変位・鉛直変位・回転変位が拘束されますので", Fnt12, Brushes.White, 15, 317)
                Pic_bm.DrawString("この点での全ての変位はゼロになります", Fnt12, Brushes.White, 15, 334)
            Case 1
                ' Cases 1 and 2 draw a yellow triangle from the circle's bottom (154, 164) down to
                ' y 186. Case 2 lowers the ground line and hatching by 6 px (to 192), which leaves
                ' a visible gap under the triangle.
                Pic_bm.FillEllipse(Brushes.Cyan, 140, 136, 28, 28)
                Pic_bm.DrawEllipse(Pens.White, 140, 136, 28, 28)
                Points(0).X = 140 + 14 : Points(0).Y = 164 : Points(1).X = 140 - 1 : Points(1).Y = 132 + 54 : Points(2).X = 140 + 28 + 1 : Points(2).Y = 132 + 54
                Pic_bm.FillPolygon(Brushes.Yellow, Points)
                Pic_bm.DrawPolygon(Pens.White, Points)
                Pic_bm.DrawLine(Pens.White, 140 - 32, 132 + 54, 140 - 32 + 95, 132 + 54)
                SX1 = 127 : SY1 = 186 : SX2 = 108 : SY2 = 205
                For i = 0 To 7
                    Pic_bm.DrawLine(Pens.White, SX1, SY1, SX2, SY2)
                    SX1 = SX1 + 11 : SX2 = SX2 + 11
                Next
                SX1 = 140 - 32 + 8 : SY1 = 132 + 54 : SX2 = 140 - 32 : SY2 = 132 + 54 + 7
                Pic_bm.DrawLine(Pens.White, SX1, SY1, SX2, SY2)
                SX1 = 203 : SY1 = 132 + 54 + 12 : SX2 = 168 + 28 : SY2 = 132 + 54 + 19 : Pic_bm.DrawLine(Pens.White, SX1, SY1, SX2, SY2)
                Pic_bm.DrawString("ピン", Fnt14, Brushes.White, 15, 274)
                Pic_bm.DrawString("上部工端部での", Fnt12, Brushes.White, 15, 300)
                Pic_bm.DrawString("水平変位・鉛直変位が拘束されますので", Fnt12, Brushes.White, 15, 317)
                Pic_bm.DrawString("この点での水平変位・鉛直変位はゼロになります", Fnt12, Brushes.White, 15, 334)
            Case 2
                Pic_bm.FillEllipse(Brushes.Cyan, 140, 136, 28, 28)
                Pic_bm.DrawEllipse(Pens.White, 140, 136, 28, 28)
                Points(0).X = 140 + 14 : Points(0).Y = 164 : Points(1).X = 140 - 1 : Points(1).Y = 132 + 54 : Points(2).X = 140 + 28 + 1 : Points(2).Y = 132 + 54
                Pic_bm.FillPolygon(Brushes.Yellow, Points)
                Pic_bm.DrawPolygon(Pens.White, Points)
                Pic_bm.DrawLine(Pens.White, 140 - 32, 132 + 60, 140 - 32 + 95, 132 + 60)
                SX1 = 127 : SY1 = 192 : SX2 = 108 : SY2 = 211
                For i = 0 To 7
                    Pic_bm.DrawLine(Pens.White, SX1, SY1, SX2, SY2)
                    SX1 = SX1 + 11 : SX2 = SX2 + 11
                Next
                SX1 = 140 - 32 + 8 : SY1 = 132 + 60 : SX2 = 140 - 32 : SY2 = 200
                Pic_bm.DrawLine(Pens.White, SX1, SY1, SX2, SY2)
                SX1 = 203 : SY1 = 132 + 60 + 12 : SX2 = 168 + 28 : SY2 = 132 + 60 + 19 : Pic_bm.DrawLine(Pens.White, SX1, SY1, SX2, SY2)
                Pic_bm.DrawString("水平ローラー", Fnt14, Brushes.White, 15, 274)
                Pic_bm.DrawString("上部工端部での", Fnt12, Brushes.White, 15, 300)
                Pic_bm.DrawString("鉛直変位が拘束されますので", Fnt12, Brushes.White, 15, 317)
                Pic_bm.DrawString("この点での鉛直変位はゼロになります", Fnt12, Brushes.White, 15, 334)
            ' Case 3 draws only the circle, with no support symbol beneath it.
            Case 3
                Pic_bm.FillEllipse(Brushes.Cyan, 140, 136, 28, 28)
                Pic_bm.DrawEllipse(Pens.White, 140, 136, 28, 28)
                Pic_bm.DrawString("剛結（自由）", Fnt14, Brushes.White, 15, 274)
                Pic_bm.DrawString("上部工端部での", Fnt12, Brushes.White, 15, 300)
                Pic_bm.DrawString("全ての変位で全く拘束されない状態です", Fnt12, Brushes.White, 15, 317)
            ' Case 4 turns the support sideways: a triangle pointing left into the circle, a
            ' vertical wall at x 196 from y 101 to 196, and hatch strokes to its right, each 11 px
            ' lower than the last.
            Case 4
                Pic_bm.FillEllipse(Brushes.Cyan, 140, 136, 28, 28)
                Pic_bm.DrawEllipse(Pens.White, 140, 136, 28, 28)
                Points(0).X = 168 : Points(0).Y = 150 : Points(1).X = 190 : Points(1).Y = 165 : Points(2).X = 190 : Points(2).Y = 135
                Pic_bm.FillPolygon(Brushes.Yellow, Points)
                Pic_bm.DrawPolygon(Pens.White, Points)
                Pic_bm.DrawLine(Pens.White, 196, 101, 196, 196)
                SX1 = 197 : SY1 = 101 : SX2 = 215 : SY2 = 119
                For i = 0 To 7
                    Pic_bm.DrawLine(Pens.White, SX1, SY1, SX2, SY2)
                    SY1 = SY1 + 11 : SY2 = SY2 + 11
                Next
                SX1 = 208 : SY1 = 101 : SX2 = 215 : SY2 = 108 : Pic_bm.DrawLine(Pens.White, SX1, SY1, SX2, SY2)
                SX1 = 197 : SY1 = 189 : SX2 = 204 : SY2 = 196 : Pic_bm.DrawLine(Pens.White, SX1, SY1, SX2, SY2)
                Pic_bm.DrawString("鉛直ローラー", Fnt14, Brushes.White, 15, 274)
                Pic_bm.DrawString("上部工端部での", Fnt12, Brushes.White, 15, 300)
                Pic_bm.DrawString("水平変位が拘束されますので", Fnt12, Brushes.White, 15, 317)
                Pic_bm.DrawString("この点での水平変位はゼロになります", Fnt12, Brushes.White, 15, 334)
        End Select
        ' KJ2 repeats the same five symbols at the strip end, shifted right so the circle sits at
        ' x 274 and the ground lines run from x 242 to 337.
        Select Case KJ2
            Case 0
                SX1 = 274 : SY1 = 148 : SX2 = 28 : SY2 = 38
                Pic_bm.FillRectangle(Brushes.Yellow, SX1, SY1, SX2, SY2)
                Pic_bm.FillEllipse(Brushes.Cyan, 274, 136, 28, 28)
                Pic_bm.DrawEllipse(Pens.White, 274, 136, 28, 28)
                Pic_bm.DrawLine(Pens.White, 242, 186, 337, 186)
                SX1 = 261 : SY1 = 186 : SX2 = 242 : SY2 = 205
                For i = 0 To 7
                    Pic_bm.DrawLine(Pens.White, SX1, SY1, SX2, SY2)
                    SX1 = SX1 + 11 : SX2 = SX2 + 11
                Next
                SX1 = 249 : SY1 = 187 : SX2 = 242 : SY2 = 194
                Pic_bm.DrawLine(Pens.White, SX1, SY1, SX2, SY2)
                SX1 = 337 : SY1 = 198 : SX2 = 330 : SY2 = 205 : Pic_bm.DrawLine(Pens.White, SX1, SY1, SX2, SY2)
                Pic_bm.DrawString("固定", Fnt14, Brushes.White, 15, 274)
                Pic_bm.DrawString("渡版端部での", Fnt12, Brushes.White, 15, 300)
                Pic_bm.DrawString("水平変位・鉛直変位・回転変位が拘束されますので", Fnt12, Brushes.White, 15, 317)
                Pic_bm.DrawString("この点での全ての変位はゼロになります", Fnt12, Brushes.White, 15, 334)
            Case 1
                Pic_bm.FillEllipse(Brushes.Cyan, 274, 136, 28, 28)
                Pic_bm.DrawEllipse(Pens.White, 274, 136, 28, 28)
                Points(0).X = 288 : Points(0).Y = 164 : Points(1).X = 273 : Points(1).Y = 186 : Points(2).X = 303 : Points(2).Y = 186
                Pic_bm.FillPolygon(Brushes.Yellow, Points)
                Pic_bm.DrawPolygon(Pens.White, Points)
                Pic_bm.DrawLine(Pens.White, 242, 186, 337, 186)
                SX1 = 261 : SY1 = 186 : SX2 = 242 : SY2 = 205
                For i = 0 To 7
                    Pic_bm.DrawLine(Pens.White, SX1, SY1, SX2, SY2)
                    SX1 = SX1 + 11 : SX2 = SX2 + 11
                Next
                SX1 = 249 : SY1 = 187 : SX2 = 242 : SY2 = 194
                Pic_bm.DrawLine(Pens.White, SX1, SY1, SX2, SY2)
                SX1 = 337 : SY1 = 198 : SX2 = 330 : SY2 = 205 : Pic_bm.DrawLine(Pens.White, SX1, SY1, SX2, SY2)
                Pic_bm.DrawString("ピン", Fnt14, Brushes.White, 15, 274)
                Pic_bm.DrawString("渡版端部での", Fnt12, Brushes.White, 15, 300)
                Pic_bm.DrawString("水平変位・鉛直変位が拘束されますので", Fnt12, Brushes.White, 15, 317)
                Pic_bm.DrawString("この点での水平変位・鉛直変位はゼロになります", Fnt12, Brushes.White, 15, 334)
            Case 2
                Pic_bm.FillEllipse(Brushes.Cyan, 274, 136, 28, 28)
                Pic_bm.DrawEllipse(Pens.White, 274, 136, 28, 28)
                Points(0).X = 288 : Points(0).Y = 164 : Points(1).X = 273 : Points(1).Y = 186 : Points(2).X = 303 : Points(2).Y = 186
                Pic_bm.FillPolygon(Brushes.Yellow, Points)
                Pic_bm.DrawPolygon(Pens.White, Points)
                Pic_bm.DrawLine(Pens.White, 242, 192, 337, 192)
                SX1 = 261 : SY1 = 192 : SX2 = 242 : SY2 = 211
                For i = 0 To 7
                    Pic_bm.DrawLine(Pens.White, SX1, SY1, SX2, SY2)
                    SX1 = SX1 + 11 : SX2 = SX2 + 11
                Next
                SX1 = 249 : SY1 = 193 : SX2 = 242 : SY2 = 200
                Pic_bm.DrawLine(Pens.White, SX1, SY1, SX2, SY2)
                SX1 = 337 : SY1 = 204 : SX2 = 330 : SY2 = 211 : Pic_bm.DrawLine(Pens.White, SX1, SY1, SX2, SY2)
                Pic_bm.DrawString("水平ローラー", Fnt14, Brushes.White, 15, 274)
                Pic_bm.DrawString("渡版端部での", Fnt12, Brushes.White, 15, 300)
                Pic_bm.DrawString("鉛直変位が拘束されますので", Fnt12, Brushes.White, 15, 317)
                Pic_bm.DrawString("この点での鉛直変位はゼロになります", Fnt12, Brushes.White, 15, 334)
            Case 3
                Pic_bm.FillEllipse(Brushes.Cyan, 274, 136, 28, 28)
                Pic_bm.DrawEllipse(Pens.White, 274, 136, 28, 28)
                Pic_bm.DrawString("剛結（自由）", Fnt14, Brushes.White, 15, 274)
                Pic_bm.DrawString("渡版端部での", Fnt12, Brushes.White, 15, 300)
                Pic_bm.DrawString("全ての変位で全く拘束されない状態です", Fnt12, Brushes.White, 15, 317)
            Case 4
                Pic_bm.FillEllipse(Brushes.Cyan, 274, 136, 28, 28)
                Pic_bm.DrawEllipse(Pens.White, 274, 136, 28, 28)
                Points(0).X = 302 : Points(0).Y = 150 : Points(1).X = 324 : Points(1).Y = 165 : Points(2).X = 324 : Points(2).Y = 135
                Pic_bm.FillPolygon(Brushes.Yellow, Points)
                Pic_bm.DrawPolygon(Pens.White, Points)
                Pic_bm.DrawLine(Pens.White, 330, 101, 330, 196)
                SX1 = 331 : SY1 = 101 : SX2 = 349 : SY2 = 119
                For i = 0 To 7
                    Pic_bm.DrawLine(Pens.White, SX1, SY1, SX2, SY2)
                    SY1 = SY1 + 11 : SY2 = SY2 + 11
                Next
                SX1 = 342 : SY1 = 101 : SX2 = 349 : SY2 = 108 : Pic_bm.DrawLine(Pens.White, SX1, SY1, SX2, SY2)
                SX1 = 331 : SY1 = 189 : SX2 = 338 : SY2 = 196 : Pic_bm.DrawLine(Pens.White, SX1, SY1, SX2, SY2)
                Pic_bm.DrawString("鉛直ローラー", Fnt14, Brushes.White, 15, 274)
                Pic_bm.DrawString("渡版端部での", Fnt12, Brushes.White, 15, 300)
                Pic_bm.DrawString("水平変位が拘束されますので", Fnt12, Brushes.White, 15, 317)
                Pic_bm.DrawString("この点での水平変位はゼロになります", Fnt12, Brushes.White, 15, 334)
        End Select
        Fnt14.Dispose() : Fnt12.Dispose() : Fnt11.Dispose() : Fnt10.Dispose()
        Pic_gm.Invalidate()

    End Sub

    ''' <summary>
    ''' Draws the slab panel plan. Every group in SBD is filled blue; group n is repainted
    ''' green-yellow and its number, spans, lx/ly ratio, support wording and thickness are listed to
    ''' the right of centre. The outline, grid lines and each rectangle's 1-based group number are
    ''' drawn on top. Pass n &lt; 0 to skip the highlight; any other n must index an existing group.
    ''' </summary>
    Public Sub DrawShoBan_Keijo(Pic_bm As Graphics, Pic_gm As PictureBox, n As Integer, SBD As ShoBan_Draw_Data)
        Dim Hatch As New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Percent60, Color.Cyan)
        Dim Csx As Single
        Dim Csy As Single
        ' Csx, Csy, Scl and the corner variables are locals that shadow the module fields (VB
        ' names are not case-sensitive), so the DrawBlock layout is left unchanged. Scl stays 0
        ' when length or BWidth is not positive, which collapses the outline and grid lines onto
        ' the origin.
        Dim Scl As Single = Nothing
        Dim p1, q1, p2, q2, pw2, qw2 As Single
        Dim i, j, hp As Integer
        Dim m1, m2 As Single
        ' 場所初期化 (Csx,Csy,Scl,P1,Q1,P2,Q2,Pw2,Qw2)
        Dim Fnt14, Fnt12, Fnt11, Fnt10 As Font
        Pic_bm.Clear(Color.Black) ' 図面をクリア
        ' No extra offset is applied here: the plan is centred on the control, and the larger of
        ' length and BWidth+W_Wide maps to 135 px.
        Csx = Pic_gm.ClientRectangle.Width / 2 : Csy = Pic_gm.ClientRectangle.Height / 2 ' 表示中心位置
        If (length > 0 And BWidth > 0) Then
            If length > BWidth + W_Wide Then
                Scl = CSng(135 / length)
            Else
                Scl = CSng(135 / (BWidth + W_Wide))
            End If ' 画面のスケール決定
            ' The outline drawn later covers only p1 to p2, the BWidth part.
            p1 = CSng(Csx - Scl * (BWidth + W_Wide) / 2) : q1 = CSng(Csy - Scl * length / 2) ' 左上の座標
            p2 = CSng(p1 + Scl * BWidth) : q2 = CSng(q1 + Scl * length)
            pw2 = CSng(Csx + Scl * (BWidth + W_Wide) / 2) : qw2 = CSng(Csy + Scl * length / 2) ' 右下の座標
        End If
        Fnt14 = New Font("ＭＳ Ｐゴシック", 14)
        Fnt12 = New Font("ＭＳ Ｐゴシック", 12)
        Fnt11 = New Font("ＭＳ Ｐゴシック", 11)
        Fnt10 = New Font("ＭＳ Ｐゴシック", 10)
        ' 表題の描画
        Pic_bm.DrawString("床版諸元", Fnt12, Brushes.White, 3, 3)
        If HJ_Hoko(0) = 0 Then ' 「海←」の描画
            Moji = "海←"
        Else
            Moji = "陸←"
        End If
        ' Direction labels start at y 24, below the heading at y 3. The right-hand label is
        ' right-aligned at 16 px per character, as in DrawBlockTitle.
        Pic_bm.DrawString(Moji, Fnt12, Brushes.White, 19, 24) ' FNT12:12pt
        If HJ_Hoko(0) = 0 Then '　「→陸」の描画
            Moji = "→陸"
        Else
            Moji = "→海"
        End If
        Longes = Len(Moji)
        Pic_bm.DrawString(Moji, Fnt12, Brushes.White, Pic_gm.ClientRectangle.Width - 5 - Longes * 16, 24) ' FNT12:12pt
        If HJ_Hoko(1) = 0 Then ' 「←左」の描画
            Moji = "左"
        Else
            Moji = "右"
        End If
        Pic_bm.DrawString(Moji, Fnt12, Brushes.White, 3, 44) ' Fnt12:12pt
        Moji = "↑"
        Pic_bm.DrawString(Moji, Fnt12, Brushes.White, 3, 61) ' Fnt12:12pt
        Moji = "↓"
        Pic_bm.DrawString(Moji, Fnt12, Brushes.White, 3, Pic_gm.ClientRectangle.Height - 37)
        If HJ_Hoko(1) = 0 Then ' 「←左」の描画
            Moji = "右"
        Else
            Moji = "左"
        End If
        Pic_bm.DrawString(Moji, Fnt12, Brushes.White, 3, Pic_gm.ClientRectangle.Height - 19) ' Fnt12:12pt
        ' 描画処理
        For j = 0 To SBD.Np - 1
            hp = j
            For i = 0 To SBD.STp(hp).Np - 1
                ' Groups are filled in index order, so where rectangles overlap a later group
                ' covers an earlier one. The highlight pass below then repaints group n on top of
                ' all of them.
                Pic_bm.FillRectangle(Brushes.DodgerBlue, SBD.STp(hp).Sbn(i).Ssx, SBD.STp(hp).Sbn(i).Ssy, SBD.STp(hp).Sbn(i).Width, SBD.STp(hp).Sbn(i).Height)
            Next
        Next
        If n >= 0 Then
            For i = 0 To SBD.STp(n).Np - 1
                Pic_bm.FillRectangle(Brushes.GreenYellow, SBD.STp(n).Sbn(i).Ssx, SBD.STp(n).Sbn(i).Ssy, SBD.STp(n).Sbn(i).Width, SBD.STp(n).Sbn(i).Height)
            Next
            ' & binds more loosely than +, so n + 1 is computed first; group 0 is shown as S1.
            Moji = "S" & n + 1 & "床版"
            Pic_bm.DrawString(Moji, Fnt10, Brushes.Cyan, Csx + 77, Csy - 42)
            Moji = "法線平行方向スパン長"
            Pic_bm.DrawString(Moji, Fnt10, Brushes.Cyan, Csx + 77, Csy - 35 + 12)
            Moji = "  lx:" & Format(SBD.STp(n).llx, "#0.000") & " m"
            Pic_bm.DrawString(Moji, Fnt10, Brushes.Cyan, Csx + 77, Csy - 35 + 24)
            Moji = "法線直角方向スパン長"
            Pic_bm.DrawString(Moji, Fnt10, Brushes.Cyan, Csx + 77, Csy - 5 + 12)
            Moji = "  ly:" & Format(SBD.STp(n).lly, "#0.000") & " m"
            Pic_bm.DrawString(Moji, Fnt10, Brushes.Cyan, Csx + 77, Csy - 5 + 24)
            ' Division of Single values does not throw: an lly of 0 gives an infinite or NaN
            ' result, which is then formatted.
            Moji = "  lx / ly = " & Format(SBD.STp(n).llx / SBD.STp(n).lly, "#0.000")
            Pic_bm.DrawString(Moji, Fnt10, Brushes.Cyan, Csx + 77, Csy + 35)
            Moji = ""
            ' Dsw 1 to 4 select the support wording, and sww = 2 adds a qualifier in case 2. Dsw 0
            ' or any other value leaves this line blank.
            If SBD.STp(n).Dsw = 1 Then
                Moji = "四辺固定"
            ElseIf SBD.STp(n).Dsw = 2 Then
                Moji = "三辺固定一辺自由"
                If SBD.STp(n).sww = 2 Then
                    Moji = Moji & "(法平)"
                End If
            ElseIf SBD.STp(n).Dsw = 3 Then
                Moji = "三辺固定一辺自由(法直)"
            ElseIf SBD.STp(n).Dsw = 4 Then
                Moji = "片持ち梁"
            End If
            Pic_bm.DrawString(Moji, Fnt10, Brushes.Cyan, Csx + 77, Csy + 50)
            Moji = "床版厚  " & Format(SBD.STp(n).Atu, "#0.000") & " m"
            Pic_bm.DrawString(Moji, Fnt10, Brushes.Cyan, Csx + 77, Csy + 50 + 15)
        End If
        ' The outline and grid lines come after the fills so they stay visible over the blue
        ' rectangles.
        Pic_bm.DrawRectangle(Pens.White, p1, q1, Math.Abs(p1 - p2), Math.Abs(q1 - q2))
        ' 杭位置の決定
        For j = 1 To Kui_P(0)
            ' Horizontal lines at each T_Pos and vertical lines at each Y_Pos, scaled by the local
            ' Scl and limited to the BWidth part.
            Pic_bm.DrawLine(Pens.White, p1, q1 + CSng(T_Pos(j) * Scl), p2, q1 + CSng(T_Pos(j) * Scl))
        Next
        For j = 1 To Kui_P(1)
            Pic_bm.DrawLine(Pens.White, p1 + CSng(Y_Pos(j) * Scl), q1, p1 + CSng(Y_Pos(j) * Scl), q2)
        Next
        For j = 0 To SBD.Np - 1
            hp = j
            ' Assigning the Integer j + 1 to the String converts it. The number is centred at 3.75
            ' px per character, 6 px above the rectangle's middle, and repeated on every rectangle
            ' of the group.
            Moji = j + 1
            For i = 0 To SBD.STp(hp).Np - 1
                m1 = SBD.STp(hp).Sbn(i).Ssx + SBD.STp(hp).Sbn(i).Width / 2 - 15 * Moji.Length / 4
                m2 = SBD.STp(hp).Sbn(i).Ssy + (SBD.STp(hp).Sbn(i).Height / 2) - 6
                Pic_bm.DrawString(Moji, Fnt10, Brushes.DimGray, m1, m2)
            Next
        Next
        Hatch.Dispose()
        Fnt14.Dispose() : Fnt12.Dispose() : Fnt11.Dispose() : Fnt10.Dispose()
        Pic_gm.Invalidate()
    End Sub

    ''' <summary>
    ''' Variant of the panel plan used for choosing panels to check. Groups with Dsw 0 are filled
    ''' with a blue diagonal-cross hatch and the rest solid blue, and the outline and grid lines are
    ''' cyan. Group n gets a 3 px yellow border instead of a new fill, and its side text starts with
    ''' the caller's SName and includes wording for Dsw 0. The scale, local shadowing and the n &lt;
    ''' 0 rule are the same as in DrawShoBan_Keijo.
    ''' </summary>
    Public Sub DrawShoBan_Data(Pic_bm As Graphics, Pic_gm As PictureBox, n As Integer, SName As String, SBD As ShoBan_Draw_Data)
        Dim hp, i, j As Integer
        Dim Csx, Csy, Scl, p1, q1, p2, q2, pw2, qw2 As Single
        ' 場所初期化 (Csx,Csy,Scl,P1,Q1,P2,Q2,Pw2,Qw2)
        Dim Hatch1 As New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Percent80, Color.Yellow)
        Dim Hatch2 As New Drawing2D.HatchBrush(Drawing2D.HatchStyle.DiagonalCross, Color.Blue)
        Dim KaBPen As New Drawing.Pen(Drawing.Color.Yellow, 3)
        Dim Fnt14, Fnt12, Fnt11, Fnt10 As Font
        Pic_bm.Clear(Color.Black) ' 図面をクリア
        Csx = Pic_gm.ClientRectangle.Width / 2 : Csy = Pic_gm.ClientRectangle.Height / 2 ' 表示中心位置
        If length > 0 And BWidth > 0 Then
            If length > BWidth + W_Wide Then
                Scl = CSng(135 / length)
            Else
                Scl = CSng(135 / (BWidth + W_Wide))
            End If ' 画面のスケール決定
            p1 = CSng(Csx - Scl * (BWidth + W_Wide) / 2) : q1 = CSng(Csy - Scl * length / 2) ' 左上の座標
            p2 = CSng(p1 + Scl * BWidth) : q2 = CSng(q1 + Scl * length)
            pw2 = CSng(Csx + Scl * (BWidth + W_Wide) / 2) : qw2 = CSng(Csy + Scl * length / 2) ' 右下の座標
        End If
        Fnt14 = New Font("ＭＳ Ｐゴシック", 14)
        Fnt12 = New Font("ＭＳ Ｐゴシック", 12)
        Fnt11 = New Font("ＭＳ Ｐゴシック", 11)
        Fnt10 = New Font("ＭＳ Ｐゴシック", 10)
        ' 文字の描画
        Pic_bm.DrawString("床版の検討箇所", Fnt12, Brushes.White, 3, 3) ' FNT12:12pt
        If HJ_Hoko(0) = 0 Then ' 「海←」文字の描画
            Moji = "海←"
        Else
            Moji = "陸←"
        End If
        Pic_bm.DrawString(Moji, Fnt12, Brushes.White, 19, 24) ' FNT12:12pt
        If HJ_Hoko(0) = 0 Then '　「→陸」文字の描画
            Moji = "→陸"
        Else
            Moji = "→海"
        End If
        Longes = Len(Moji)
        Pic_bm.DrawString(Moji, Fnt12, Brushes.White, Pic_gm.ClientRectangle.Width - 5 - Longes * 16, 24) ' FNT12:12pt
        If HJ_Hoko(1) = 0 Then ' 「←左」文字の描画
            Moji = "左"
        Else
            Moji = "右"
        End If
        Pic_bm.DrawString(Moji, Fnt12, Brushes.White, 3, 44) ' Fnt12:12pt
        Moji = "↑"
        Pic_bm.DrawString(Moji, Fnt12, Brushes.White, 3, 61) ' Fnt12:12pt
        Moji = "↓"
        Pic_bm.DrawString(Moji, Fnt12, Brushes.White, 3, Pic_gm.ClientRectangle.Height - 37)
        If HJ_Hoko(1) = 0 Then ' 「右」文字の描画
            Moji = "右"
        Else
            Moji = "左"
        End If
        Pic_bm.DrawString(Moji, Fnt12, Brushes.White, 3, Pic_gm.ClientRectangle.Height - 19) ' FNT12:12pt
        ' 描画処理
        For j = 0 To SBD.Np - 1
            hp = j
            For i = 0 To SBD.STp(hp).Np - 1
                ' Dsw is read per group, so every rectangle in a group gets the same fill.
                If SBD.STp(hp).Dsw = 0 Then
                    Pic_bm.FillRectangle(Hatch2, SBD.STp(hp).Sbn(i).Ssx, SBD.STp(hp).Sbn(i).Ssy, SBD.STp(hp).Sbn(i).Width, SBD.STp(hp).Sbn(i).Height)
                Else
                    Pic_bm.FillRectangle(Brushes.DodgerBlue, SBD.STp(hp).Sbn(i).Ssx, SBD.STp(hp).Sbn(i).Ssy, SBD.STp(hp).Sbn(i).Width, SBD.STp(hp).Sbn(i).Height)
                End If
            Next
        Next
        Pic_bm.DrawRectangle(Pens.Cyan, p1, q1, Math.Abs(p1 - p2), Math.Abs(q1 - q2))
        ' 杭位置の決定
        For j = 1 To Kui_P(0)
            Pic_bm.DrawLine(Pens.Cyan, p1, q1 + CSng(T_Pos(j) * Scl), p2, q1 + CSng(T_Pos(j) * Scl))
        Next
        For j = 1 To Kui_P(1)
            Pic_bm.DrawLine(Pens.Cyan, p1 + CSng(Y_Pos(j) * Scl), q1, p1 + CSng(Y_Pos(j) * Scl), q2)
        Next
        ' Drawn after the grid lines, so the yellow border sits on top of them.
        If n >= 0 Then
            For i = 0 To SBD.STp(n).Np - 1
                Pic_bm.DrawRectangle(KaBPen, SBD.STp(n).Sbn(i).Ssx, SBD.STp(n).Sbn(i).Ssy, SBD.STp(n).Sbn(i).Width, SBD.STp(n).Sbn(i).Height)
            Next
            Moji = SName
            Pic_bm.DrawString(Moji, Fnt10, Brushes.Cyan, Csx + 77, Csy - 42)
            Moji = "法線平行方向スパン長"
            Pic_bm.DrawString(Moji, Fnt10, Brushes.Cyan, Csx + 77, Csy - 35 + 12)
            Moji = "  lx:" & Format(SBD.STp(n).llx, "#0.000") & " m"
            Pic_bm.DrawString(Moji, Fnt10, Brushes.Cyan, Csx + 77, Csy - 35 + 24)
            Moji = "法線直角方向スパン長"
            Pic_bm.DrawString(Moji, Fnt10, Brushes.Cyan, Csx + 77, Csy - 5 + 12)
            Moji = "  ly:" & Format(SBD.STp(n).lly, "#0.000") & " m"
            Pic_bm.DrawString(Moji, Fnt10, Brushes.Cyan, Csx + 77, Csy - 5 + 24)
            Moji = "  lx / ly = " & Format(SBD.STp(n).llx / SBD.STp(n).lly, "#0.000")
            Pic_bm.DrawString(Moji, Fnt10, Brushes.Cyan, Csx + 77, Csy + 35)
            If SBD.STp(n).Dsw = 0 Then
                Moji = "検討しない"
            ElseIf SBD.STp(n).Dsw = 1 Then
                Moji = "四辺固定"
            ElseIf SBD.STp(n).Dsw = 2 Then
                Moji = "三辺固定一辺自由"
                If SBD.STp(n).sww = 2 Then
                    Moji = Moji & "(法平)"
                End If
            ElseIf SBD.STp(n).Dsw = 3 Then
                Moji = "三辺固定一辺自由(法直)"
            ElseIf SBD.STp(n).Dsw = 4 Then
                Moji = "片持ち梁"
            End If
            Pic_bm.DrawString(Moji, Fnt10, Brushes.Cyan, Csx + 77, Csy + 50)
            Moji = "床版厚  " & Format(SBD.STp(n).Atu, "#0.000") & " m"
            Pic_bm.DrawString(Moji, Fnt10, Brushes.Cyan, Csx + 77, Csy + 50 + 15)
        End If
        Pic_gm.Invalidate()
        Hatch1.Dispose() : Hatch2.Dispose() : KaBPen.Dispose()
        Fnt14.Dispose() : Fnt12.Dispose() : Fnt11.Dispose() : Fnt10.Dispose()
    End Sub

    ''' <summary>
    ''' Draws a mirrored cross-section outline with lettered dimensions. The loop runs once for the
    ''' left half (Sd = 0) and once for the right half (Sd = 1), and (-1)^Sd flips every horizontal
    ''' step. B1 and B2 choose one of three end shapes (0, 1 or 2) for the left and right sides; any
    ''' other value skips to the shared tail. Hoko selects the heading and the two side labels. All
    ''' sizes are fixed pixel steps around the control's horizontal centre.
    ''' </summary>
    Public Sub DrawJobuko_Keijo(Pic_bm As Graphics, Pic_gm As PictureBox, Hoko As Integer, B1 As Integer, B2 As Integer)
        Dim cx, cy, Dsx, Dsy, Sdy, Sd As Integer
        Dim xs(1), ys(1), xe(1), ye(1), x50(1), y50(1), x25(1), y25(1) As Single
        Dim Tt2(2) As String
        Dim hp(1) As Integer
        Dim Fnt14, Fnt12, Fnt11, Fnt10 As Font
        hp(0) = B1 : hp(1) = B2
        Pic_bm.Clear(Color.Black)
        ' cx is an Integer, so half of an odd client width is rounded.
        cx = Pic_gm.ClientRectangle.Width / 2
        cy = Pic_gm.ClientRectangle.Height / 2
        Dsx = 6 : Dsy = 2
        Fnt14 = New Font("ＭＳ Ｐゴシック", 14)
        Fnt12 = New Font("ＭＳ Ｐゴシック", 12)
        Fnt11 = New Font("ＭＳ Ｐゴシック", 11)
        Fnt10 = New Font("ＭＳ Ｐゴシック", 10)
        If Hoko = 0 Then
            Tt2(0) = "法線平行方向"
            Tt2(1) = "左"
            Tt2(2) = "右"
        Else
            Tt2(0) = "法線直角方向"
            Tt2(1) = "海"
            Tt2(2) = "陸"
        End If
        Sdy = cx - 48
        Pic_bm.DrawString(Tt2(0), Fnt12, Brushes.White, Sdy, 10)
        Pic_bm.DrawString(Tt2(1), Fnt12, Brushes.White, 5, 5)
        Pic_bm.DrawString(Tt2(2), Fnt12, Brushes.White, Pic_gm.ClientRectangle.Width - 25, 5)
        For Sd = 0 To 1
            ' The outline is traced like a pen: each segment runs from (xs, ys) to (xe, ye), and
            ' that end becomes the next start. Example: Sd = 0 starts at (cx, 67) and runs 176 px
            ' left to (cx-176, 67); Sd = 1 runs to (cx+176, 67).
            xs(Sd) = cx : ys(Sd) = 67
            xe(Sd) = cx - 176 * (-1) ^ Sd : ye(Sd) = 67
            Pic_bm.DrawLine(Pens.White, xs(Sd), ys(Sd), xe(Sd), ye(Sd))
            xs(Sd) = xe(Sd) : ys(Sd) = ye(Sd)
            ' Shape 0 goes down 40 and then 15 px back toward the centre, dimensioned d on the
            ' left or e on the right. It continues up 20, through a 7 px chamfer, 20 across and a
            ' second chamfer, with a vertical dimension b or c. It ends 38 down and 36 inward,
            ' carrying dimension a.
            If hp(Sd) = 0 Then
                xe(Sd) = xe(Sd) + 0 : ye(Sd) = ye(Sd) + 40
                Pic_bm.DrawLine(Pens.White, xs(Sd), ys(Sd), xe(Sd), ye(Sd))
                xs(Sd) = xe(Sd) : ys(Sd) = ye(Sd)
                xe(Sd) = xe(Sd) + 15 * (-1) ^ Sd : ye(Sd) = ye(Sd) + 0
                Pic_bm.DrawLine(Pens.White, xs(Sd), ys(Sd), xe(Sd), ye(Sd))
                x50(Sd) = xs(Sd) : y50(Sd) = ys(Sd) : x25(Sd) = xe(Sd) : y25(Sd) = ye(Sd)
                Pic_bm.DrawLine(Pens.Cyan, x50(Sd), y50(Sd) + 4, x50(Sd), y50(Sd) + 40)
                Pic_bm.DrawLine(Pens.Cyan, x25(Sd), y25(Sd) + 4, x25(Sd), y25(Sd) + 40)
                Pic_bm.DrawLine(Pens.Cyan, x50(Sd), y50(Sd) + 36, x25(Sd), y25(Sd) + 36)
                Pic_bm.DrawLine(Pens.Cyan, x50(Sd), y50(Sd) + 36, x50(Sd) + Dsx * CSng((-1) ^ Sd), y50(Sd) + 36 + Dsy)
                Pic_bm.DrawLine(Pens.Cyan, x50(Sd), y50(Sd) + 36, x50(Sd) + Dsx * CSng((-1) ^ Sd), y50(Sd) + 36 - Dsy)
                Pic_bm.DrawLine(Pens.Cyan, x25(Sd), y25(Sd) + 36, x25(Sd) - Dsx * CSng((-1) ^ Sd), y25(Sd) + 36 + Dsy)
                Pic_bm.DrawLine(Pens.Cyan, x25(Sd), y25(Sd) + 36, x25(Sd) - Dsx * CSng((-1) ^ Sd), y25(Sd) + 36 - Dsy)
                If Sd = 0 Then
                    Pic_bm.DrawString("d", Fnt10, Brushes.Cyan, x50(Sd) + 4, y50(Sd) + 38)
                Else
                    Pic_bm.DrawString("e", Fnt10, Brushes.Cyan, x25(Sd) + 4, y25(Sd) + 38)
                End If
                xs(Sd) = xe(Sd) : ys(Sd) = ye(Sd)
                xe(Sd) = xe(Sd) + 0 : ye(Sd) = ye(Sd) - 20
                Pic_bm.DrawLine(Pens.White, xs(Sd), ys(Sd), xe(Sd), ye(Sd))
                xs(Sd) = xe(Sd) : ys(Sd) = ye(Sd)
                xe(Sd) = xe(Sd) + 7 * (-1) ^ Sd : ye(Sd) = ye(Sd) - 7
                Pic_bm.DrawLine(Pens.White, xs(Sd), ys(Sd), xe(Sd), ye(Sd))
                x25(Sd) = xe(Sd) : y25(Sd) = ye(Sd)
                Pic_bm.DrawLine(Pens.Cyan, x50(Sd) - 4 * CSng((-1) ^ Sd), y50(Sd), x50(Sd) - 18 * CSng((-1) ^ Sd), y50(Sd))
                Pic_bm.DrawLine(Pens.Cyan, x25(Sd) - 4 * CSng((-1) ^ Sd), y25(Sd), x50(Sd) - 18 * CSng((-1) ^ Sd), y25(Sd))
                Pic_bm.DrawLine(Pens.Cyan, x50(Sd) - 15 * CSng((-1) ^ Sd), y50(Sd), x50(Sd) - 15 * CSng((-1) ^ Sd), y25(Sd))
                Pic_bm.DrawLine(Pens.Cyan, x50(Sd) - 15 * CSng((-1) ^ Sd), y50(Sd), x50(Sd) - 15 * CSng((-1) ^ Sd) + Dsy, y50(Sd) - Dsx)
                Pic_bm.DrawLine(Pens.Cyan, x50(Sd) - 15 * CSng((-1) ^ Sd), y50(Sd), x50(Sd) - 15 * CSng((-1) ^ Sd) - Dsy, y50(Sd) - Dsx)
                Pic_bm.DrawLine(Pens.Cyan, x50(Sd) - 15 * CSng((-1) ^ Sd), y25(Sd), x50(Sd) - 15 * CSng((-1) ^ Sd) + Dsy, y25(Sd) + Dsx)
                Pic_bm.DrawLine(Pens.Cyan, x50(Sd) - 15 * CSng((-1) ^ Sd), y25(Sd), x50(Sd) - 15 * CSng((-1) ^ Sd) - Dsy, y25(Sd) + Dsx)
                If Sd = 0 Then
                    Pic_bm.DrawString("b", Fnt10, Brushes.Cyan, x50(Sd) - 15 * (-1) ^ Sd - 11, y25(Sd) + 7)
                Else
                    Pic_bm.DrawString("c", Fnt10, Brushes.Cyan, x50(Sd) - 15 * (-1) ^ Sd + 3, y25(Sd) + 7)
                End If
                xs(Sd) = xe(Sd) : ys(Sd) = ye(Sd)
                xe(Sd) = xe(Sd) + 20 * (-1) ^ Sd : ye(Sd) = ye(Sd) + 0
                Pic_bm.DrawLine(Pens.White, xs(Sd), ys(Sd), xe(Sd), ye(Sd))
                xs(Sd) = xe(Sd) : ys(Sd) = ye(Sd)
                xe(Sd) = xe(Sd) + 7 * (-1) ^ Sd : ye(Sd) = ye(Sd) + 7
                Pic_bm.DrawLine(Pens.White, xs(Sd), ys(Sd), xe(Sd), ye(Sd))
                xs(Sd) = xe(Sd) : ys(Sd) = ye(Sd)
                xe(Sd) = xe(Sd) + 0 : ye(Sd) = ye(Sd) + 38
                Pic_bm.DrawLine(Pens.White, xs(Sd), ys(Sd), xe(Sd), ye(Sd))
                xs(Sd) = xe(Sd) : ys(Sd) = ye(Sd)
                xe(Sd) = xe(Sd) + 36 * (-1) ^ Sd : ye(Sd) = ye(Sd) + 0
                Pic_bm.DrawLine(Pens.White, xs(Sd), ys(Sd), xe(Sd), ye(Sd))
                x50(Sd) = xs(Sd) : y50(Sd) = ys(Sd) : x25(Sd) = xe(Sd) : y25(Sd) = ye(Sd)
                Pic_bm.DrawLine(Pens.Cyan, x50(Sd), y50(Sd) + 4, x50(Sd), y50(Sd) + 22)
                Pic_bm.DrawLine(Pens.Cyan, x25(Sd), y25(Sd) + 4, x25(Sd), y25(Sd) + 22)
                Pic_bm.DrawLine(Pens.Cyan, x50(Sd), y50(Sd) + 18, x25(Sd), y25(Sd) + 18)
                Pic_bm.DrawLine(Pens.Cyan, x50(Sd), y50(Sd) + 18, x50(Sd) + Dsx * CSng((-1) ^ Sd), y50(Sd) + 18 + Dsy)
                Pic_bm.DrawLine(Pens.Cyan, x50(Sd), y50(Sd) + 18, x50(Sd) + Dsx * CSng((-1) ^ Sd), y50(Sd) + 18 - Dsy)
                Pic_bm.DrawLine(Pens.Cyan, x25(Sd), y25(Sd) + 18, x25(Sd) - Dsx * CSng((-1) ^ Sd), y25(Sd) + 18 + Dsy)
                Pic_bm.DrawLine(Pens.Cyan, x25(Sd), y25(Sd) + 18, x25(Sd) - Dsx * CSng((-1) ^ Sd), y25(Sd) + 18 - Dsy)
                If Sd = 0 Then
                    Pic_bm.DrawString("a", Fnt10, Brushes.Cyan, x50(Sd) + 15, y50(Sd) + 20)
                Else
                    Pic_bm.DrawString("a", Fnt10, Brushes.Cyan, x25(Sd) + 15, y25(Sd) + 20)
                End If
                xs(Sd) = xe(Sd) : ys(Sd) = ye(Sd)
            ElseIf hp(Sd) = 1 Then
                xe(Sd) = xe(Sd) + 0 : ye(Sd) = ye(Sd) + 58
                Pic_bm.DrawLine(Pens.White, xs(Sd), ys(Sd), xe(Sd), ye(Sd))
                x50(Sd) = xs(Sd) : y50(Sd) = ys(Sd) + 13 : x25(Sd) = xe(Sd) : y25(Sd) = ye(Sd)
                Pic_bm.DrawLine(Pens.Cyan, x50(Sd) - 4 * CSng((-1) ^ Sd), y50(Sd), x50(Sd) - 18 * CSng((-1) ^ Sd), y50(Sd))
                Pic_bm.DrawLine(Pens.Cyan, x25(Sd) - 4 * CSng((-1) ^ Sd), y25(Sd), x50(Sd) - 18 * CSng((-1) ^ Sd), y25(Sd))
                Pic_bm.DrawLine(Pens.Cyan, x50(Sd) - 15 * CSng((-1) ^ Sd), y50(Sd), x50(Sd) - 15 * CSng((-1) ^ Sd), y25(Sd))
                Pic_bm.DrawLine(Pens.Cyan, x50(Sd) - 15 * CSng((-1) ^ Sd), y50(Sd), x50(Sd) - 15 * CSng((-1) ^ Sd) + Dsy, y50(Sd) + Dsx)
                Pic_bm.DrawLine(Pens.Cyan, x50(Sd) - 15 * CSng((-1) ^ Sd), y50(Sd), x50(Sd) - 15 * CSng((-1) ^ Sd) - Dsy, y50(Sd) + Dsx)
                Pic_bm.DrawLine(Pens.Cyan, x50(Sd) - 15 * CSng((-1) ^ Sd), y25(Sd), x50(Sd) - 15 * CSng((-1) ^ Sd) + Dsy, y25(Sd) - Dsx)
                Pic_bm.DrawLine(Pens.Cyan, x50(Sd) - 15 * CSng((-1) ^ Sd), y25(Sd), x50(Sd) - 15 * CSng((-1) ^ Sd) - Dsy, y25(Sd) - Dsx)
                If Sd = 0 Then
                    Pic_bm.DrawString("b", Fnt10, Brushes.Cyan, x50(Sd) - 15 * (-1) ^ Sd - 11, y25(Sd) + 7)
                Else
                    Pic_bm.DrawString("c", Fnt10, Brushes.Cyan, x50(Sd) - 15 * (-1) ^ Sd + 3, y25(Sd) + 7)
                End If
                xs(Sd) = xe(Sd) : ys(Sd) = ye(Sd)
                xe(Sd) = xe(Sd) + 85 * (-1) ^ Sd : ye(Sd) = ye(Sd) + 0
                Pic_bm.DrawLine(Pens.White, xs(Sd), ys(Sd), xe(Sd), ye(Sd))
                x50(Sd) = xs(Sd) : y50(Sd) = ys(Sd) : x25(Sd) = xe(Sd) : y25(Sd) = ye(Sd)
                Pic_bm.DrawLine(Pens.Cyan, x50(Sd), y50(Sd) + 4, x50(Sd), y50(Sd) + 22)
                Pic_bm.DrawLine(Pens.Cyan, x25(Sd), y25(Sd) + 4, x25(Sd), y25(Sd) + 22)
                Pic_bm.DrawLine(Pens.Cyan, x50(Sd), y50(Sd) + 18, x25(Sd), y25(Sd) + 18)
                Pic_bm.DrawLine(Pens.Cyan, x50(Sd), y50(Sd) + 18, x50(Sd) + Dsx * CSng((-1) ^ Sd), y50(Sd) + 18 + Dsy)
                Pic_bm.DrawLine(Pens.Cyan, x50(Sd), y50(Sd) + 18, x50(Sd) + Dsx * CSng((-1) ^ Sd), y50(Sd) + 18 - Dsy)
                Pic_bm.DrawLine(Pens.Cyan, x25(Sd), y25(Sd) + 18, x25(Sd) - Dsx * CSng((-1) ^ Sd), y25(Sd) + 18 + Dsy)
                Pic_bm.DrawLine(Pens.Cyan, x25(Sd), y25(Sd) + 18, x25(Sd) - Dsx * CSng((-1) ^ Sd), y25(Sd) + 18 - Dsy)
                If Sd = 0 Then
                    Pic_bm.DrawString("a", Fnt10, Brushes.Cyan, x50(Sd) + 41, y50(Sd) + 20)
                Else
                    Pic_bm.DrawString("a", Fnt10, Brushes.Cyan, x25(Sd) + 41, y25(Sd) + 20)
                End If
                xs(Sd) = xe(Sd) : ys(Sd) = ye(Sd)
            ElseIf hp(Sd) = 2 Then
                xe(Sd) = xe(Sd) + 0 : ye(Sd) = ye(Sd) + 13
                Pic_bm.DrawLine(Pens.White, xs(Sd), ys(Sd), xe(Sd), ye(Sd))
                xs(Sd) = xe(Sd) : ys(Sd) = ye(Sd)
                xe(Sd) = xe(Sd) + 42 * (-1) ^ Sd : ye(Sd) = ye(Sd) + 0
                Pic_bm.DrawLine(Pens.White, xs(Sd), ys(Sd), xe(Sd), ye(Sd))
                xs(Sd) = xe(Sd) : ys(Sd) = ye(Sd)
                xe(Sd) = xe(Sd) + 7 * (-1) ^ Sd : ye(Sd) = ye(Sd) + 7
                Pic_bm.DrawLine(Pens.White, xs(Sd), ys(Sd), xe(Sd), ye(Sd))
                xs(Sd) = xe(Sd) : ys(Sd) = ye(Sd)
                xe(Sd) = xe(Sd) + 0 : ye(Sd) = ye(Sd) + 38
                Pic_bm.DrawLine(Pens.White, xs(Sd), ys(Sd), xe(Sd), ye(Sd))
                xs(Sd) = xe(Sd) : ys(Sd) = ye(Sd)
                xe(Sd) = xe(Sd) + 36 * (-1) ^ Sd : ye(Sd) = ye(Sd) + 0
                Pic_bm.DrawLine(Pens.White, xs(Sd), ys(Sd), xe(Sd), ye(Sd))
                x50(Sd) = xs(Sd) : y50(Sd) = ys(Sd) : x25(Sd) = xe(Sd) : y25(Sd) = ye(Sd)
                Pic_bm.DrawLine(Pens.Cyan, x50(Sd), y50(Sd) + 4, x50(Sd), y50(Sd) + 22)
                Pic_bm.DrawLine(Pens.Cyan, x25(Sd), y25(Sd) + 4, x25(Sd), y25(Sd) + 22)
                Pic_bm.DrawLine(Pens.Cyan, x50(Sd), y50(Sd) + 18, x25(Sd), y25(Sd) + 18)
                Pic_bm.DrawLine(Pens.Cyan, x50(Sd), y50(Sd) + 18, x50(Sd) + Dsx * CSng((-1) ^ Sd), y50(Sd) + 18 + Dsy)
                Pic_bm.DrawLine(Pens.Cyan, x50(Sd), y50(Sd) + 18, x50(Sd) + Dsx * CSng((-1) ^ Sd), y50(Sd) + 18 - Dsy)
                Pic_bm.DrawLine(Pens.Cyan, x25(Sd), y25(Sd) + 18, x25(Sd) - Dsx * CSng((-1) ^ Sd), y25(Sd) + 18 + Dsy)
                Pic_bm.DrawLine(Pens.Cyan, x25(Sd), y25(Sd) + 18, x25(Sd) - Dsx * CSng((-1) ^ Sd), y25(Sd) + 18 - Dsy)
                If Sd = 0 Then
                    Pic_bm.DrawString("a", Fnt10, Brushes.Cyan, x50(Sd) + 15, y50(Sd) + 20)
                Else
                    Pic_bm.DrawString("a", Fnt10, Brushes.Cyan, x25(Sd) + 15, y25(Sd) + 20)
                End If
                xs(Sd) = xe(Sd) : ys(Sd) = ye(Sd)
            End If
            ' Shared tail for every shape: up 38, a chamfer, 58 inward, a chamfer, down 38 and 38
            ' inward carrying dimension a. Dimensions f and g give the vertical and horizontal
            ' size of the second chamfer and appear on the left half only.
            xe(Sd) = xe(Sd) + 0 : ye(Sd) = ye(Sd) - 38
            Pic_bm.DrawLine(Pens.White, xs(Sd), ys(Sd), xe(Sd), ye(Sd))
            xs(Sd) = xe(Sd) : ys(Sd) = ye(Sd)
            xe(Sd) = xe(Sd) + 7 * (-1) ^ Sd : ye(Sd) = ye(Sd) - 7
            Pic_bm.DrawLine(Pens.White, xs(Sd), ys(Sd), xe(Sd), ye(Sd))
            xs(Sd) = xe(Sd) : ys(Sd) = ye(Sd)
            xe(Sd) = xe(Sd) + 58 * (-1) ^ Sd : ye(Sd) = ye(Sd) + 0
            Pic_bm.DrawLine(Pens.White, xs(Sd), ys(Sd), xe(Sd), ye(Sd))
            xs(Sd) = xe(Sd) : ys(Sd) = ye(Sd)
            xe(Sd) = xe(Sd) + 7 * (-1) ^ Sd : ye(Sd) = ye(Sd) + 7
            Pic_bm.DrawLine(Pens.White, xs(Sd), ys(Sd), xe(Sd), ye(Sd))
            If Sd = 0 Then
                x50(Sd) = xs(Sd) : y50(Sd) = ys(Sd) : x25(Sd) = xe(Sd) : y25(Sd) = ye(Sd)
                Pic_bm.DrawLine(Pens.Cyan, x25(Sd) - 4, y25(Sd), x25(Sd) - 28, y25(Sd))
                Pic_bm.DrawLine(Pens.Cyan, x25(Sd) - 24, y25(Sd), x25(Sd) - 24, y25(Sd) + 11)
                Pic_bm.DrawLine(Pens.Cyan, x25(Sd) - 24, y50(Sd), x25(Sd) - 24, y50(Sd) - 11)
                Pic_bm.DrawString("f", Fnt10, Brushes.Cyan, x50(Sd) - 28, y25(Sd) + 4)
                Pic_bm.DrawLine(Pens.Cyan, x25(Sd) - 24, y25(Sd), x25(Sd) - 24 + Dsy, y25(Sd) + Dsx)
                Pic_bm.DrawLine(Pens.Cyan, x25(Sd) - 24, y25(Sd), x25(Sd) - 24 - Dsy, y25(Sd) + Dsx)
                Pic_bm.DrawLine(Pens.Cyan, x25(Sd) - 24, y50(Sd), x25(Sd) - 24 + Dsy, y50(Sd) - Dsx)
                Pic_bm.DrawLine(Pens.Cyan, x25(Sd) - 24, y50(Sd), x25(Sd) - 24 - Dsy, y50(Sd) - Dsx)
                Pic_bm.DrawLine(Pens.Cyan, x50(Sd), y50(Sd) + 4, x50(Sd), y50(Sd) + 28)
                Pic_bm.DrawLine(Pens.Cyan, x50(Sd), y50(Sd) + 24, x50(Sd) - 11, y50(Sd) + 24)
                Pic_bm.DrawLine(Pens.Cyan, x25(Sd), y50(Sd) + 24, x25(Sd) + 11, y50(Sd) + 24)
                Pic_bm.DrawString("g", Fnt10, Brushes.Cyan, x50(Sd) + 10, y50(Sd) + 9)
                Pic_bm.DrawLine(Pens.Cyan, x50(Sd), y50(Sd) + 24, x50(Sd) - Dsx, y50(Sd) + 24 + Dsy)
                Pic_bm.DrawLine(Pens.Cyan, x50(Sd), y50(Sd) + 24, x50(Sd) - Dsx, y50(Sd) + 24 - Dsy)
                Pic_bm.DrawLine(Pens.Cyan, x25(Sd), y50(Sd) + 24, x25(Sd) + Dsx, y50(Sd) + 24 + Dsy)
                Pic_bm.DrawLine(Pens.Cyan, x25(Sd), y50(Sd) + 24, x25(Sd) + Dsx, y50(Sd) + 24 - Dsy)
            End If
            xs(Sd) = xe(Sd) : ys(Sd) = ye(Sd)
            xe(Sd) = xe(Sd) + 0 : ye(Sd) = ye(Sd) + 38
            Pic_bm.DrawLine(Pens.White, xs(Sd), ys(Sd), xe(Sd), ye(Sd))
            xs(Sd) = xe(Sd) : ys(Sd) = ye(Sd)
            xe(Sd) = xe(Sd) + 38 * (-1) ^ Sd : ye(Sd) = ye(Sd) + 0
            Pic_bm.DrawLine(Pens.White, xs(Sd), ys(Sd), xe(Sd), ye(Sd))
            x50(Sd) = xs(Sd) : y50(Sd) = ys(Sd) : x25(Sd) = xe(Sd) : y25(Sd) = ye(Sd)
            Pic_bm.DrawLine(Pens.Cyan, x50(Sd), y50(Sd) + 4, x50(Sd), y50(Sd) + 22)
            Pic_bm.DrawLine(Pens.Cyan, x25(Sd), y25(Sd) + 4, x25(Sd), y25(Sd) + 22)
            Pic_bm.DrawLine(Pens.Cyan, x50(Sd), y50(Sd) + 18, x25(Sd), y25(Sd) + 18)
            Pic_bm.DrawLine(Pens.Cyan, x50(Sd), y50(Sd) + 18, x50(Sd) + Dsx * CSng((-1) ^ Sd), y50(Sd) + 18 + Dsy)
            Pic_bm.DrawLine(Pens.Cyan, x50(Sd), y50(Sd) + 18, x50(Sd) + Dsx * CSng((-1) ^ Sd), y50(Sd) + 18 - Dsy)
            Pic_bm.DrawLine(Pens.Cyan, x25(Sd), y25(Sd) + 18, x25(Sd) - Dsx * CSng((-1) ^ Sd), y25(Sd) + 18 + Dsy)
            Pic_bm.DrawLine(Pens.Cyan, x25(Sd), y25(Sd) + 18, x25(Sd) - Dsx * CSng((-1) ^ Sd), y25(Sd) + 18 - Dsy)
            If Sd = 0 Then
                Pic_bm.DrawString("a", Fnt10, Brushes.Cyan, x50(Sd) + 16, y50(Sd) + 20)
            Else
                Pic_bm.DrawString("a", Fnt10, Brushes.Cyan, x25(Sd) + 16, y25(Sd) + 20)
            End If
            xs(Sd) = xe(Sd) : ys(Sd) = ye(Sd)
        Next
        Fnt14.Dispose() : Fnt12.Dispose() : Fnt11.Dispose() : Fnt10.Dispose()
        Pic_gm.Invalidate()
    End Sub

    ''' <summary>
    ''' Draws a 240 × 40 px block centred in the control plus one symbol chosen by Index. Index 1
    ''' draws a row of downward arrows inside the block. Index 2 draws a filled 13 px band at the
    ''' top with a thickness dimension on the left. Index 3 draws the same band outlined, with
    ''' arrows through it. Any other Index leaves only the block and heading.
    ''' </summary>
    Public Sub DrawBlock_Dmn(Pic_bm As Graphics, Pic_gm As PictureBox, Index As Integer)
        Dim Dsx As Single = 6
        Dim Dsy As Single = 2
        Dim Csx, Csy, i, Dh As Single
        Dh = 15
        Csx = Pic_gm.ClientRectangle.Width / 2
        Csy = Pic_gm.ClientRectangle.Height / 2
        Pic_bm.Clear(Color.Black)
        Dim Fnt14 As Font = New Font("ＭＳ Ｐゴシック", 14)
        Dim Fnt12 As Font = New Font("ＭＳ Ｐゴシック", 12)
        Dim Fnt11 As Font = New Font("ＭＳ Ｐゴシック", 11)
        Dim Fnt10 As Font = New Font("ＭＳ Ｐゴシック", 10)
        Pic_bm.DrawString("ブロック", Fnt12, Brushes.White, 4, 4)
        Pic_bm.DrawRectangle(Pens.White, Csx - 120, Csy - 20, 240, 40)
        Select Case Index
            Case 1
                ' 0 To 16 gives 17 arrows 15 px apart, so the first and last land on the block's
                ' left and right edges (16 × 15 = 240).
                For i = 0 To 16
                    Pic_bm.DrawLine(Pens.Cyan, Csx - 120 + Dh * i, Csy - 13, Csx - 120 + Dh * i, Csy + 13)
                    Pic_bm.DrawLine(Pens.Cyan, Csx - 120 + Dh * i, Csy + 13, Csx - 120 + Dh * i + 3, Csy + 13 - 8)
                    Pic_bm.DrawLine(Pens.Cyan, Csx - 120 + Dh * i, Csy + 13, Csx - 120 + Dh * i - 3, Csy + 13 - 8)
                Next
                Pic_bm.DrawString("床版自重", Fnt11, Brushes.Cyan, Csx - 33, Csy + 46)
            Case 2
                Pic_bm.FillRectangle(Brushes.Cyan, Csx - 120, Csy - 20, 240, 13)
                Pic_bm.DrawLine(Pens.Cyan, Csx - 127, Csy - 20, Csx - 147, Csy - 20)
                Pic_bm.DrawLine(Pens.Cyan, Csx - 127, Csy - 3, Csx - 147, Csy - 3)
                Pic_bm.DrawLine(Pens.Cyan, Csx - 140, Csy - 20, Csx - 140, Csy - 50)
                Pic_bm.DrawLine(Pens.Cyan, Csx - 140, Csy - 3, Csx - 140, Csy + 17)
                Pic_bm.DrawLine(Pens.Cyan, Csx - 140, Csy - 20, Csx - 140 + Dsy, Csy - 20 - Dsx)
                Pic_bm.DrawLine(Pens.Cyan, Csx - 140, Csy - 20, Csx - 140 - Dsy, Csy - 20 - Dsx)
                Pic_bm.DrawLine(Pens.Cyan, Csx - 140, Csy - 3, Csx - 140 + Dsy, Csy - 3 + Dsx)
                Pic_bm.DrawLine(Pens.Cyan, Csx - 140, Csy - 3, Csx - 140 - Dsy, Csy - 3 + Dsx)
                Pic_bm.DrawString("舗装厚", Fnt11, Brushes.Cyan, Csx - 137, Csy + 46)
            Case 3
                Pic_bm.DrawRectangle(Pens.Cyan, Csx - 120, Csy - 20, 240, 13)
                For i = 0 To 16
                    Pic_bm.DrawLine(Pens.Cyan, Csx - 120 + Dh * i, Csy - 20, Csx - 120 + Dh * i, Csy - 3)
                    Pic_bm.DrawLine(Pens.Cyan, Csx - 120 + Dh * i, Csy - 3, Csx - 120 + Dh * i + 3, Csy - 3 - 8)
                    Pic_bm.DrawLine(Pens.Cyan, Csx - 120 + Dh * i, Csy - 3, Csx - 120 + Dh * i - 3, Csy - 3 - 8)
                Next
                Pic_bm.DrawString("舗装自重", Fnt11, Brushes.Cyan, Csx - 33, Csy + 46)
        End Select
        Fnt14.Dispose() : Fnt12.Dispose() : Fnt11.Dispose() : Fnt10.Dispose()
        Pic_gm.Invalidate()
    End Sub

    ''' <summary>
    ''' Shows which part of the plan a thickness applies to, using its own locals and the 135 px
    ''' scale. Index 0 fills the BWidth part cyan and then blacks out the four edge strips, leaving
    ''' the interior. Indexes 1 and 2 fill the strip between the first two or the last two Y_Pos
    ''' entries over the full length. Indexes 3 and 4 fill the strip between the first two or the
    ''' last two T_Pos entries, limited to Y_Pos(1) through Y_Pos(Kui_P(1)). The outline and grid
    ''' lines are drawn last, on top.
    ''' </summary>
    Public Sub DrawShoBan_Pos(Pic_bm As Graphics, Pic_gm As PictureBox, Index As Integer)
        Pic_bm.Clear(Color.Black)
        Dim i As Integer
        Dim cx, cy, Scl, px, pY, p3, q3, Pw, Qw As Single
        cx = Pic_gm.ClientRectangle.Width / 2 : cy = Pic_gm.ClientRectangle.Height / 2
        Dim Fnt14 As Font = New Font("ＭＳ Ｐゴシック", 14)
        Dim Fnt12 As Font = New Font("ＭＳ Ｐゴシック", 12)
        Dim Fnt11 As Font = New Font("ＭＳ Ｐゴシック", 11)
        Dim Fnt10 As Font = New Font("ＭＳ Ｐゴシック", 10)
        If length > 0 And BWidth > 0 Then
            If length > BWidth + W_Wide Then
                Scl = CSng(135 / length)
            Else
                Scl = CSng(135 / (BWidth + W_Wide))
            End If ' 画面のスケール決定
            px = CSng(cx - Scl * (BWidth + W_Wide) / 2) : pY = CSng(cy - Scl * length / 2) ' 左上の座標
            p3 = CSng(px + Scl * BWidth) : q3 = CSng(pY + Scl * length)
            Pw = CSng(cx + Scl * (BWidth + W_Wide) / 2) : Qw = CSng(cy + Scl * length / 2) ' 右下の座標
        End If
        If HJ_Hoko(0) = 0 Then ' 「海」の描画
            Moji = "海←"
        Else
            Moji = "陸←"
        End If
        Pic_bm.DrawString(Moji, Fnt12, Brushes.White, 19, 3) ' FNT12:12pt
        If HJ_Hoko(0) = 0 Then '　「→陸」の描画
            Moji = "→陸"
        Else
            Moji = "→海"
        End If
        Longes = Len(Moji)
        Pic_bm.DrawString(Moji, Fnt12, Brushes.White, Pic_gm.ClientRectangle.Width - 5 - Longes * 16, 3) ' FNT12:12pt
        If HJ_Hoko(1) = 0 Then ' 「←左」の描画
            Moji = "左"
        Else
            Moji = "右"
        End If
        Pic_bm.DrawString(Moji, Fnt12, Brushes.White, 3, 23) ' Fnt12:12pt
        Moji = "↑"
        Pic_bm.DrawString(Moji, Fnt12, Brushes.White, 3, 40) ' Fnt12:12pt
        Moji = "↓"
        Pic_bm.DrawString(Moji, Fnt12, Brushes.White, 3, Pic_gm.ClientRectangle.Height - 37)
        If HJ_Hoko(1) = 0 Then ' 「←左」の描画
            Moji = "右"
        Else
            Moji = "左"
        End If
        Pic_bm.DrawString(Moji, Fnt12, Brushes.White, 3, Pic_gm.ClientRectangle.Height - 19) ' Fnt12:12pt
        Select Case Index
            Case 0
                Pic_bm.FillRectangle(Brushes.Cyan, px, pY, Math.Abs(px - p3), Math.Abs(pY - q3))
                ' The edge strips read entries 0 and Kui_P+1 as the outer bounds. Example: Y_Pos =
                ' {0, 1, 9, 10} with Kui_P(1) = 2 and Scl 10 blacks out 0 to 10 px and 90 to 100
                ' px to the right of px.
                Pic_bm.FillRectangle(Brushes.Black, px, pY, CSng(Math.Abs(Y_Pos(1) - Y_Pos(0)) * Scl), Math.Abs(pY - q3))
                Pic_bm.FillRectangle(Brushes.Black, CSng(px + Y_Pos(Kui_P(1)) * Scl), pY, CSng(Math.Abs(Y_Pos(Kui_P(1) + 1) - Y_Pos(Kui_P(1))) * Scl), Math.Abs(pY - q3))
                Pic_bm.FillRectangle(Brushes.Black, CSng(px + Y_Pos(1) * Scl), pY, CSng(Math.Abs((Y_Pos(Kui_P(1)) - Y_Pos(1)) * Scl)), CSng(Math.Abs((T_Pos(0) - T_Pos(1)) * Scl)))
                Pic_bm.FillRectangle(Brushes.Black, CSng(px + Y_Pos(1) * Scl), CSng(pY + T_Pos(Kui_P(0)) * Scl), CSng(Math.Abs((Y_Pos(Kui_P(1)) - Y_Pos(1)) * Scl)), CSng(Math.Abs((T_Pos(Kui_P(0) + 1) - T_Pos(Kui_P(0))) * Scl)))
                Moji = "床版厚　内部"
                Pic_bm.DrawString(Moji, Fnt10, Brushes.Cyan, cx + 77, cy - 27)
            Case 1
                Pic_bm.FillRectangle(Brushes.Cyan, px, pY, CSng(Math.Abs(Y_Pos(1) - Y_Pos(0)) * Scl), Math.Abs(pY - q3))
                Moji = "床版厚　端部"
                Pic_bm.DrawString(Moji, Fnt10, Brushes.Cyan, cx + 77, cy - 27)
                Moji = "法線直角方向　海側"
                Pic_bm.DrawString(Moji, Fnt10, Brushes.Cyan, cx + 77, cy - 20 + 12)
            Case 2
                Pic_bm.FillRectangle(Brushes.Cyan, CSng(px + Y_Pos(Kui_P(1)) * Scl), pY, CSng(Math.Abs(Y_Pos(Kui_P(1) + 1) - Y_Pos(Kui_P(1))) * Scl), Math.Abs(pY - q3))
                Moji = "床版厚　端部"
                Pic_bm.DrawString(Moji, Fnt10, Brushes.Cyan, cx + 77, cy - 27)
                Moji = "法線直角方向　陸側"
                Pic_bm.DrawString(Moji, Fnt10, Brushes.Cyan, cx + 77, cy - 20 + 12)
            Case 3
                Pic_bm.FillRectangle(Brushes.Cyan, CSng(px + Y_Pos(1) * Scl), pY, CSng(Math.Abs((Y_Pos(Kui_P(1)) - Y_Pos(1)) * Scl)), CSng(Math.Abs((T_Pos(0) - T_Pos(1)) * Scl)))
                Moji = "床版厚　端部"
                Pic_bm.DrawString(Moji, Fnt10, Brushes.Cyan, cx + 77, cy - 27)
                Moji = "法線平行方向　左側"
                Pic_bm.DrawString(Moji, Fnt10, Brushes.Cyan, cx + 77, cy - 20 + 12)
            Case 4
                Pic_bm.FillRectangle(Brushes.Cyan, CSng(px + Y_Pos(1) * Scl), CSng(pY + T_Pos(Kui_P(0)) * Scl), CSng(Math.Abs((Y_Pos(Kui_P(1)) - Y_Pos(1)) * Scl)), CSng(Math.Abs((T_Pos(Kui_P(0) + 1) - T_Pos(Kui_P(0))) * Scl)))
                Moji = "床版厚　端部"
                Pic_bm.DrawString(Moji, Fnt10, Brushes.Cyan, cx + 77, cy - 27)
                Moji = "法線平行方向　右側"
                Pic_bm.DrawString(Moji, Fnt10, Brushes.Cyan, cx + 77, cy - 20 + 12)
        End Select
        Pic_bm.DrawRectangle(Pens.White, px, pY, Math.Abs(px - p3), Math.Abs(pY - q3))
        ' 杭位置の決定
        For i = 1 To Kui_P(0)
            Pic_bm.DrawLine(Pens.White, px, CSng(pY + T_Pos(i) * Scl), p3, CSng(pY + T_Pos(i) * Scl))
        Next
        For i = 1 To Kui_P(1)
            Pic_bm.DrawLine(Pens.White, CSng(px + Y_Pos(i) * Scl), pY, CSng(px + Y_Pos(i) * Scl), q3)
        Next
        Fnt14.Dispose() : Fnt12.Dispose() : Fnt11.Dispose() : Fnt10.Dispose()
        Pic_gm.Invalidate()
    End Sub

    ''' <summary>
    ''' Draws a 240 × 40 px slab outline and one symbol chosen by Index. Index 1 draws its thickness
    ''' dimension on the left, 2 a row of 17 arrows inside it, 3 a filled top band with its
    ''' thickness dimension, and 4 an outlined top band with arrows; 5 and any other value add
    ''' nothing. When HAtsu &gt; 0 a white 13 px band is drawn above the slab first. Case 3 then
    ''' repaints that band cyan, and case 4 draws over it.
    ''' </summary>
    Public Sub DrawJointBan(Pic_bm As Graphics, Pic_gm As PictureBox, Index As Integer, HAtsu As Double)
        Dim i As Single
        Dim Dsx As Single = 6
        Dim Dsy As Single = 2
        Dim Csx, Csy, Dh As Single
        Dh = 15
        Dim Fnt14 As Font = New Font("ＭＳ Ｐゴシック", 14)
        Dim Fnt12 As Font = New Font("ＭＳ Ｐゴシック", 12)
        Dim Fnt11 As Font = New Font("ＭＳ Ｐゴシック", 11)
        Dim Fnt10 As Font = New Font("ＭＳ Ｐゴシック", 10)
        Csx = Pic_gm.ClientRectangle.Width / 2
        Csy = Pic_gm.ClientRectangle.Height / 2
        Pic_bm.Clear(Color.Black)
        Pic_bm.DrawString("渡版", Fnt12, Brushes.White, 4, 4)
        If HAtsu > 0 Then Pic_bm.FillRectangle(Brushes.White, Csx - 120, Csy - 26, 240, 13)
        Pic_bm.DrawRectangle(Pens.White, Csx - 120, Csy - 13, 240, 40)
        Select Case Index
            Case 1
                Pic_bm.DrawLine(Pens.Cyan, Csx - 127, Csy - 13, Csx - 147, Csy - 13)
                Pic_bm.DrawLine(Pens.Cyan, Csx - 127, Csy + 27, Csx - 147, Csy + 27)
                Pic_bm.DrawLine(Pens.Cyan, Csx - 140, Csy - 13, Csx - 140, Csy - 33)
                Pic_bm.DrawLine(Pens.Cyan, Csx - 140, Csy + 27, Csx - 140, Csy + 47)
                Pic_bm.DrawLine(Pens.Cyan, Csx - 140, Csy - 13, Csx - 140 + Dsy, Csy - 13 - Dsx)
                Pic_bm.DrawLine(Pens.Cyan, Csx - 140, Csy - 13, Csx - 140 - Dsy, Csy - 13 - Dsx)
                Pic_bm.DrawLine(Pens.Cyan, Csx - 140, Csy + 27, Csx - 140 + Dsy, Csy + 27 + Dsx)
                Pic_bm.DrawLine(Pens.Cyan, Csx - 140, Csy + 27, Csx - 140 - Dsy, Csy + 27 + Dsx)
                Pic_bm.DrawString("渡版厚", Fnt11, Brushes.Cyan, Csx - 137, Csy + 46)
            Case 2
                For i = 0 To 16
                    Pic_bm.DrawLine(Pens.Cyan, Csx - 120 + Dh * i, Csy - 6, Csx - 120 + Dh * i, Csy + 20)
                    Pic_bm.DrawLine(Pens.Cyan, Csx - 120 + Dh * i, Csy + 20, Csx - 120 + Dh * i + 3, Csy + 20 - 8)
                    Pic_bm.DrawLine(Pens.Cyan, Csx - 120 + Dh * i, Csy + 20, Csx - 120 + Dh * i - 3, Csy + 20 - 8)
                Next
                Pic_bm.DrawString("渡版自重", Fnt11, Brushes.Cyan, Csx - 33, Csy + 46)
            Case 3
                Pic_bm.FillRectangle(Brushes.Cyan, Csx - 120, Csy - 26, 240, 13)
                Pic_bm.DrawLine(Pens.Cyan, Csx - 127, Csy - 26, Csx - 147, Csy - 26)
                Pic_bm.DrawLine(Pens.Cyan, Csx - 127, Csy - 13, Csx - 147, Csy - 13)
                Pic_bm.DrawLine(Pens.Cyan, Csx - 140, Csy - 26, Csx - 140, Csy - 56)
                Pic_bm.DrawLine(Pens.Cyan, Csx - 140, Csy - 13, Csx - 140, Csy + 7)
                Pic_bm.DrawLine(Pens.Cyan, Csx - 140, Csy - 26, Csx - 140 + Dsy, Csy - 26 - Dsx)
                Pic_bm.DrawLine(Pens.Cyan, Csx - 140, Csy - 26, Csx - 140 - Dsy, Csy - 26 - Dsx)
                Pic_bm.DrawLine(Pens.Cyan, Csx - 140, Csy - 13, Csx - 140 + Dsy, Csy - 13 + Dsx)
                Pic_bm.DrawLine(Pens.Cyan, Csx - 140, Csy - 13, Csx - 140 - Dsy, Csy - 13 + Dsx)
                Pic_bm.DrawString("渡版舗装厚", Fnt11, Brushes.Cyan, Csx - 137, Csy + 46)
            Case 4
                Pic_bm.DrawRectangle(Pens.Cyan, Csx - 120, Csy - 26, 240, 13)
                For i = 0 To 16
                    Pic_bm.DrawLine(Pens.Cyan, Csx - 120 + Dh * i, Csy - 26, Csx - 120 + Dh * i, Csy - 13)
                    Pic_bm.DrawLine(Pens.Cyan, Csx - 120 + Dh * i, Csy - 13, Csx - 120 + Dh * i + 3, Csy - 13 - 8)
                    Pic_bm.DrawLine(Pens.Cyan, Csx - 120 + Dh * i, Csy - 13, Csx - 120 + Dh * i - 3, Csy - 13 - 8)
                Next
                Pic_bm.DrawString("渡版舗装自重", Fnt11, Brushes.Cyan, Csx - 33, Csy + 46)
            Case 5

        End Select
        Fnt14.Dispose() : Fnt12.Dispose() : Fnt11.Dispose() : Fnt10.Dispose()
        Pic_gm.Invalidate()
    End Sub

    ''' <summary>
    ''' Draws two mirrored beams and the slab line above them, with dotted green beam centre lines
    ''' and a dimension from the middle out to either the beam centres (sw = 0) or the beams' inner
    ''' edges (any other sw). i = 0 builds the left half and i = 1 the right, with (-1)^i flipping
    ''' each horizontal step. Example for the left half: the lower outline runs from Csx-65 through
    ''' a 7 px chamfer to Csx-72, down 48, across to Csx-128, back up, and out to Csx-135 and
    ''' Csx-157. The beam therefore spans Csx-128 to Csx-72, and its centre line is at Csx-100.
    ''' </summary>
    Public Sub DrawShoBan_Span(Pic_bm As Graphics, Pic_gm As PictureBox, sw As Integer)
        Dim i, Csx, Csy As Single
        Dim xs(1), ys(1), xe(1), ye(1), x05(1), y05(1), x50(1), y50(1) As Single
        Dim Dsx, Dsy As Single
        Dsx = 6 : Dsy = 2
        Dim Fnt14 As Font = New Font("ＭＳ Ｐゴシック", 14)
        Dim Fnt12 As Font = New Font("ＭＳ Ｐゴシック", 12)
        Dim Fnt11 As Font = New Font("ＭＳ Ｐゴシック", 11)
        Dim Fnt10 As Font = New Font("ＭＳ Ｐゴシック", 10)
        ' The shared pen stays dotted after this method returns.
        GreenPen.DashStyle = Drawing2D.DashStyle.Dot
        Csx = Pic_gm.ClientRectangle.Width / 2
        Csy = Pic_gm.ClientRectangle.Height / 2
        Pic_bm.Clear(Color.Black)
        Pic_bm.DrawString("床版のスパン長", Fnt12, Brushes.White, 4, 4)
        For i = 0 To 1
            xs(i) = Csx : ys(i) = 63
            xe(i) = Csx - 157 * (-1) ^ i : ye(i) = 63
            Pic_bm.DrawLine(Pens.White, xs(i), ys(i), xe(i), ye(i))
            xs(i) = Csx : ys(i) = 91
            xe(i) = Csx - 65 * (-1) ^ i : ye(i) = 91
            Pic_bm.DrawLine(Pens.White, xs(i), ys(i), xe(i), ye(i))
            xs(i) = xe(i) : ys(i) = ye(i)
            xe(i) = xe(i) - 7 * (-1) ^ i : ye(i) = ye(i) + 7
            Pic_bm.DrawLine(Pens.White, xs(i), ys(i), xe(i), ye(i))
            xs(i) = xe(i) : ys(i) = ye(i)
            xe(i) = xe(i) - 0 : ye(i) = ye(i) + 48
            Pic_bm.DrawLine(Pens.White, xs(i), ys(i), xe(i), ye(i))
            xs(i) = xe(i) : ys(i) = ye(i)
            xe(i) = xe(i) - 56 * (-1) ^ i : ye(i) = ye(i) + 0
            Pic_bm.DrawLine(Pens.White, xs(i), ys(i), xe(i), ye(i))
            xs(i) = xe(i) : ys(i) = ye(i)
            xe(i) = xe(i) - 0 : ye(i) = ye(i) - 48
            Pic_bm.DrawLine(Pens.White, xs(i), ys(i), xe(i), ye(i))
            xs(i) = xe(i) : ys(i) = ye(i)
            xe(i) = xe(i) - 7 * (-1) ^ i : ye(i) = ye(i) - 7
            Pic_bm.DrawLine(Pens.White, xs(i), ys(i), xe(i), ye(i))
            xs(i) = xe(i) : ys(i) = ye(i)
            xe(i) = xe(i) - 22 * (-1) ^ i : ye(i) = ye(i) + 0
            Pic_bm.DrawLine(Pens.White, xs(i), ys(i), xe(i), ye(i))
            ' After the loop, xs(i) and ys(i) still hold the top of each centre line (Csx ∓ 100,
            ' 63), which the dimension code below starts from.
            xs(i) = Csx - 100 * (-1) ^ i : ys(i) = 63
            xe(i) = Csx - 100 * (-1) ^ i : ye(i) = 146
            Pic_bm.DrawLine(GreenPen, xs(i), ys(i), xe(i), ye(i))
            x05(i) = xs(i) : y05(i) = ys(i) : x50(i) = xe(i) : y50(i) = ye(i)
        Next
        If sw = 0 Then
            Pic_bm.DrawString("梁中心間距離", Fnt11, Brushes.Cyan, Csx - 40, 28)
            For i = 0 To 1
                Pic_bm.DrawLine(Pens.Cyan, Csx, ys(i) - 20, xs(i), ys(i) - 20)
                Pic_bm.DrawLine(Pens.Cyan, xs(i), ys(i) - 5, xs(i), ys(i) - 25)
                Pic_bm.DrawLine(Pens.Cyan, xs(i), ys(i) - 20, xs(i) + Dsx * CSng((-1) ^ i), ys(i) - 20 + Dsy)
                Pic_bm.DrawLine(Pens.Cyan, xs(i), ys(i) - 20, xs(i) + Dsx * CSng((-1) ^ i), ys(i) - 20 - Dsy)
            Next
        Else
            Pic_bm.DrawString("梁縁端間距離", Fnt11, Brushes.Cyan, Csx - 40, 28)
            For i = 0 To 1
                ' Shifting 28 px toward the middle moves the dimension end from the beam centre to
                ' its inner edge: Csx-100+28 = Csx-72 on the left, the same x as the chamfer in
                ' the outline.
                xs(i) = xs(i) + 28 * (-1) ^ i
                Pic_bm.DrawLine(Pens.Cyan, Csx, ys(i) - 20, xs(i), ys(i) - 20)
                Pic_bm.DrawLine(Pens.Cyan, xs(i), ys(i) - 5, xs(i), ys(i) - 25)
                Pic_bm.DrawLine(Pens.Cyan, xs(i), ys(i) - 20, xs(i) + Dsx * CSng((-1) ^ i), ys(i) - 20 + Dsy)
                Pic_bm.DrawLine(Pens.Cyan, xs(i), ys(i) - 20, xs(i) + Dsx * CSng((-1) ^ i), ys(i) - 20 - Dsy)
            Next
        End If
        Fnt14.Dispose() : Fnt12.Dispose() : Fnt11.Dispose() : Fnt10.Dispose()
        Pic_gm.Invalidate()
    End Sub

    ''' <summary>
    ''' Composes the full plan view. It calls DrawBlock and then DrawGR_KuiPos, which needs the
    ''' layout DrawBlock has just set. It then outlines each checked section in yellow. Chk(0) and
    ''' Chk(1) outline a 20 px wide band around the Y_Pos entry chosen through Cmb(i) and HoTP.
    ''' Chk(2) and Chk(3) outline a 20 px tall band around the T_Pos entry chosen through HoHP. Chk
    ''' and Cmb are matched by index; checkboxes past index 3 draw nothing.
    ''' </summary>
    Public Sub DrawBlock_Knt_Pos(Pic_bm As Graphics, Pic_gm As PictureBox, Cmb() As ComboBox, Chk() As CheckBox, Optional tsw As Integer = 1, Optional ssw As Integer = 1, Optional cx As Single = 33, Optional cy As Single = 7)
        Dim i, j As Integer
        Dim cx1, cy1, cx2, cy2 As Double
        Dim x1, y1, x2, y2, w1, h1 As Single
        Call DrawBlock(Pic_bm, Pic_gm, tsw, ssw, cx, cy)
        Call DrawGR_KuiPos(Pic_bm, Pic_gm, ssw)
        If Kui_P(0) > 0 And Kui_P(1) > 0 Then ' 杭の配置がある場合
            ' Any exception inside the loop, such as an index out of range from Cmb, HoTP or
            ' Y_Pos, is caught and ignored. The remaining outlines are then skipped, but the
            ' Invalidate below still runs.
            Try
                For i = 0 To Chk.Length - 1
                    If Chk(i).Checked Then ' チェックボタンがチェックされているか？
                        Select Case i
                            Case 0, 1 ' 検討方向判定
                                ' SelectedIndex is 0-based while HoTP is read from index 1, so
                                ' selected item k maps to HoTP(k+1). Its Num field gives the Y_Pos
                                ' index.
                                j = Cmb(i).SelectedIndex + 1  '「横断方向」
                                j = HoTP(j).Num  ' 必要な(縦)杭の配置番号
                                cx1 = Y_Pos(j) : cx2 = Y_Pos(j)
                                ' The band runs from Q1 to Q1 + B_Length × Scl, taking its extent
                                ' from Blgdata rather than from length.
                                cy1 = 0 : cy2 = Blgdata.Kihon.B_Length
                                x1 = P1 + cx1 * Scl : y1 = Q1 + cy1 * Scl
                                x2 = P1 + cx2 * Scl : y2 = Q1 + cy2 * Scl
                                w1 = 20 : h1 = Math.Abs(y1 - y2)
                                ' The 20 px band is moved 10 px left so that the chosen position
                                ' sits at its middle.
                                x1 = x1 - 10 : y1 = y1
                                Pic_bm.DrawRectangle(Pens.Yellow, x1, y1, w1, h1)
                            Case 2, 3 ' 検討断面
                                j = Cmb(i).SelectedIndex + 1  '「縦断方向」
                                j = HoHP(j).Num ' 必要な(横)杭の配置番号
                                cx1 = 0 : cx2 = Blgdata.Kihon.B_Width
                                cy1 = T_Pos(j) : cy2 = T_Pos(j)
                                x1 = P1 + cx1 * Scl : y1 = Q1 + cy1 * Scl
                                x2 = P1 + cx2 * Scl : y2 = Q1 + cy2 * Scl
                                w1 = Math.Abs(x1 - x2) : h1 = 20
                                x1 = x1 : y1 = y1 - 10
                                Pic_bm.DrawRectangle(Pens.Yellow, x1, y1, w1, h1)
                        End Select
                    End If
                Next
            Catch ex As Exception
            End Try
        End If
        Pic_gm.Invalidate()
    End Sub

    ''' <summary>
    ''' Draws a section with reinforcement dots. Grid1 rows form the top layers and Grid2 rows the
    ''' bottom layers, and each row gives a bar count in its first cell. Only the leading rows with
    ''' a non-empty first cell count; the first empty row ends the scan. The section is a fixed 94 ×
    ''' 133 px rectangle whose top edge is at cy-71, and Mj is the heading.
    ''' </summary>
    Public Sub DrawHari(Pic_bm As Graphics, Pic_gm As PictureBox, Grid1 As AEC_GRID, Grid2 As AEC_GRID, Mj As String)
        Dim i, j As Integer, kk(1) As Integer, cx, cy, kx, ky, kz As Single, Grd(1) As AEC_GRID, sn(2, 1) As Single
        Grd(0) = Grid1 : Grd(1) = Grid2
        Pic_bm.Clear(Color.Black)
        ' kx raises the whole section by 4 px, and kz is the dot radius, giving 5 px dots.
        kx = 4 : kz = 2.5 : cx = Pic_gm.ClientRectangle.Width / 2 : cy = Pic_gm.ClientRectangle.Height / 2
        Dim Fnt14 As Font = New Font("ＭＳ Ｐゴシック", 14)
        Dim Fnt12 As Font = New Font("ＭＳ Ｐゴシック", 12)
        Dim Fnt11 As Font = New Font("ＭＳ Ｐゴシック", 11)
        Dim Fnt10 As Font = New Font("ＭＳ Ｐゴシック", 10)

        For j = 0 To 1
            kk(j) = 0
            For i = 0 To Grd(j).Rows.Count - 1
                If Grd(j).Rows(i).Cells(0).Value <> "" Then
                    kk(j) += 1
                Else
                    Exit For
                End If
            Next
        Next
        Pic_bm.DrawString(Mj, Fnt14, Brushes.White, 4, 4)
        Pic_bm.DrawRectangle(Pens.White, cx - 47, cy - 67 - kx, 94, 133)
        If kk(0) > 0 Then
            sn(2, 0) = 20
            For i = 0 To kk(0) - 1
                ' Bars in a row are spread over 80 px starting at cx-40, spaced 80/(n-1). Example:
                ' 5 bars are 20 px apart, at cx-40, -20, 0, +20 and +40. One bar sits at cx-40,
                ' and a count of 0 or less draws no dots.
                sn(1, 0) = Val(Grid1.Rows(i).Cells(0).Value)
                If sn(1, 0) > 1 Then
                    sn(0, 0) = 80 / (sn(1, 0) - 1)
                Else
                    sn(0, 0) = 40
                End If
                For j = 0 To sn(1, 0) - 1 Step 1
                    ' Each row is 8 px below the previous one, and the first row is 20 px below
                    ' the top edge.
                    Pic_bm.FillEllipse(Brushes.LightCyan, cx - 40 + sn(0, 0) * j - kz, cy - 67 - kx + sn(2, 0) + 8 * i - kz, 2 * kz, 2 * kz)
                Next
            Next
            ' Height of the bar-position dimension from the top edge: 20 for one row, 24 for two
            ' (between the rows), 28 for three. With four or more rows none of the branches
            ' applies and the value stays 8.
            sn(0, 0) = 8
            If kk(0) = 1 Then
                sn(0, 0) = sn(2, 0) + sn(0, 0) * (kk(0) - 1)
            ElseIf kk(0) = 2 Then
                sn(0, 0) = sn(2, 0) + sn(0, 0) * (kk(0) / 2 - 0.5)
            ElseIf kk(0) = 3 Then
                sn(0, 0) = sn(2, 0) + sn(0, 0) * (kk(0) - 2)
            End If
            ' Right side: bar-position dimension measured from the top edge. The left side below
            ' shows the vertical cover, fixed at 20 px.
            Pic_bm.DrawLine(Pens.Cyan, cx + 53, cy - 67 - kx, cx + 87, cy - 67 - kx)
            Pic_bm.DrawLine(Pens.Cyan, cx + 53, cy - 67 - kx + sn(0, 0), cx + 87, cy - 67 - kx + sn(0, 0))
            Pic_bm.DrawLine(Pens.Cyan, cx + 80, cy - 67 - kx, cx + 80, cy - 67 - kx + sn(0, 0))
            Pic_bm.DrawLine(Pens.Cyan, cx + 80, cy - 67 - kx, cx + 80 + ax, cy - 67 - kx + ay)
            Pic_bm.DrawLine(Pens.Cyan, cx + 80, cy - 67 - kx, cx + 80 - ax, cy - 67 - kx + ay)
            Pic_bm.DrawLine(Pens.Cyan, cx + 80, cy - 67 - kx + sn(0, 0), cx + 80 + ax, cy - 67 - kx + sn(0, 0) - ay)
            Pic_bm.DrawLine(Pens.Cyan, cx + 80, cy - 67 - kx + sn(0, 0), cx + 80 - ax, cy - 67 - kx + sn(0, 0) - ay)
            Moji = "鉄筋配置位置"
            Pic_bm.DrawString(Moji, Fnt10, Brushes.Cyan, cx + 87, cy - 67 + sn(0, 0) / 2 - 7)

            Pic_bm.DrawLine(Pens.Cyan, cx - 53, cy - 67 - kx, cx - 87, cy - 67 - kx)
            Pic_bm.DrawLine(Pens.Cyan, cx - 53, cy - 67 - kx + sn(2, 0), cx - 87, cy - 67 - kx + sn(2, 0))
            Pic_bm.DrawLine(Pens.Cyan, cx - 80, cy - 67 - kx, cx - 80, cy - 67 - kx + sn(2, 0))
            Pic_bm.DrawLine(Pens.Cyan, cx - 80, cy - 67 - kx, cx - 80 + ax, cy - 67 - kx + ay)
            Pic_bm.DrawLine(Pens.Cyan, cx - 80, cy - 67 - kx, cx - 80 - ax, cy - 67 - kx + ay)
            Pic_bm.DrawLine(Pens.Cyan, cx - 80, cy - 67 - kx + sn(2, 0), cx - 80 + ax, cy - 67 - kx + sn(2, 0) - ay)
            Pic_bm.DrawLine(Pens.Cyan, cx - 80, cy - 67 - kx + sn(2, 0), cx - 80 - ax, cy - 67 - kx + sn(2, 0) - ay)
            Moji = "有効かぶり(縦)"
            ' The label is right-aligned left of the dimension at 12 px per character, counting
            ' Len - 1 characters.
            Pic_bm.DrawString(Moji, Fnt10, Brushes.Cyan, cx - 80 - 12 * (Len(Moji) - 1), cy - 67 + sn(2, 0) / 2 - 7)

            ' Horizontal cover: a 7 px dimension just inside the right edge, drawn 13 px above the
            ' centre with outward arrowheads on both sides.
            sn(0, 0) = 7
            Pic_bm.DrawLine(Pens.Cyan, cx + 47 - sn(0, 0), cy - 20 - kx, cx + 47 - sn(0, 0), cy - 7 - kx)
            Pic_bm.DrawLine(Pens.Cyan, cx + 47 - sn(0, 0), cy - 13 - kx, cx + 27 - sn(0, 0), cy - 13 - kx)
            Pic_bm.DrawLine(Pens.Cyan, cx + 47, cy - 13 - kx, cx + 67, cy - 13 - kx)
            Pic_bm.DrawLine(Pens.Cyan, cx + 47 - sn(0, 0), cy - 13 - kx, cx + 47 - sn(0, 0) - ay, cy - 13 - kx + ax)
            Pic_bm.DrawLine(Pens.Cyan, cx + 47 - sn(0, 0), cy - 13 - kx, cx + 47 - sn(0, 0) - ay, cy - 13 - kx - ax)
            Pic_bm.DrawLine(Pens.Cyan, cx + 47, cy - 13 - kx, cx + 47 + ay, cy - 13 - kx + ax)
            Pic_bm.DrawLine(Pens.Cyan, cx + 47, cy - 13 - kx, cx + 47 + ay, cy - 13 - kx - ax)
            Moji = "有効かぶり(横)"
            Pic_bm.DrawString(Moji, Fnt10, Brushes.Cyan, cx + 53, cy - kx - 12)
        End If
        ' The bottom layers mirror the top. Rows stack upward 8 px apart starting 13 px above the
        ' bottom edge, and the two vertical dimensions swap sides.
        If kk(1) > 0 Then
            sn(2, 0) = 13
            For i = 0 To kk(1) - 1
                sn(1, 0) = Val(Grid2.Rows(i).Cells(0).Value)
                If sn(1, 0) > 1 Then
                    sn(0, 0) = 80 / (sn(1, 0) - 1)
                Else
                    sn(0, 0) = 40
                End If
                For j = 0 To sn(1, 0) - 1 Step 1
                    Pic_bm.FillEllipse(Brushes.LightCyan, cx - 40 + sn(0, 0) * j - kz, cy + 67 - kx - sn(2, 0) - 8 * i - kz, 2 * kz, 2 * kz)
                Next
            Next
            sn(0, 0) = 8
            If kk(1) = 1 Then
                sn(0, 0) = sn(2, 0) + sn(0, 0) * (kk(1) - 1)
            ElseIf kk(1) = 2 Then
                sn(0, 0) = sn(2, 0) + sn(0, 0) * (kk(1) / 2 - 0.5)
            ElseIf kk(1) = 3 Then
                sn(0, 0) = sn(2, 0) + sn(0, 0) * (kk(1) - 2)
            End If
            Pic_bm.DrawLine(Pens.Cyan, cx - 53, cy + 67 - kx, cx - 87, cy + 67 - kx)
            Pic_bm.DrawLine(Pens.Cyan, cx - 53, cy + 67 - kx - sn(0, 0), cx - 87, cy + 67 - kx - sn(0, 0))
            Pic_bm.DrawLine(Pens.Cyan, cx - 80, cy + 67 - kx, cx - 80, cy + 67 - kx - sn(0, 0))
            Pic_bm.DrawLine(Pens.Cyan, cx - 80, cy + 67 - kx, cx - 80 + ax, cy + 67 - kx - ay)
            Pic_bm.DrawLine(Pens.Cyan, cx - 80, cy + 67 - kx, cx - 80 - ax, cy + 67 - kx - ay)
            Pic_bm.DrawLine(Pens.Cyan, cx - 80, cy + 67 - kx - sn(0, 0), cx - 80 + ax, cy + 67 - kx - sn(0, 0) + ay)
            Pic_bm.DrawLine(Pens.Cyan, cx - 80, cy + 67 - kx - sn(0, 0), cx - 80 - ax, cy + 67 - kx - sn(0, 0) + ay)
            Moji = "鉄筋配置位置"
            Pic_bm.DrawString(Moji, Fnt10, Brushes.Cyan, cx - 87 - 12 * Len(Moji), cy + 67 - kx - sn(0, 0) / 2 - 4)

            Pic_bm.DrawLine(Pens.Cyan, cx + 53, cy + 67 - kx, cx + 87, cy + 67 - kx)
            Pic_bm.DrawLine(Pens.Cyan, cx + 53, cy + 67 - kx - sn(2, 0), cx + 87, cy + 67 - kx - sn(2, 0))
            Pic_bm.DrawLine(Pens.Cyan, cx + 80, cy + 67 - kx, cx + 80, cy + 67 - kx - sn(2, 0))
            Pic_bm.DrawLine(Pens.Cyan, cx + 80, cy + 67 - kx, cx + 80 + ax, cy + 67 - kx - ay)
            Pic_bm.DrawLine(Pens.Cyan, cx + 80, cy + 67 - kx, cx + 80 - ax, cy + 67 - kx - ay)
            Pic_bm.DrawLine(Pens.Cyan, cx + 80, cy + 67 - kx - sn(2, 0), cx + 80 + ax, cy + 67 - kx - sn(2, 0) + ay)
            Pic_bm.DrawLine(Pens.Cyan, cx + 80, cy + 67 - kx - sn(2, 0), cx + 80 - ax, cy + 67 - kx - sn(2, 0) + ay)
            Moji = "有効かぶり(縦)"
            Pic_bm.DrawString(Moji, Fnt10, Brushes.Cyan, cx + 87, cy + 67 - kx - sn(2, 0) / 2 - 4)

            sn(0, 0) = 7
            Pic_bm.DrawLine(Pens.Cyan, cx - 47 + sn(0, 0), cy + 20 - kx, cx - 47 + sn(0, 0), cy + 7 - kx)
            Pic_bm.DrawLine(Pens.Cyan, cx - 47 + sn(0, 0), cy + 13 - kx, cx - 27 + sn(0, 0), cy + 13 - kx)
            Pic_bm.DrawLine(Pens.Cyan, cx - 47, cy + 13 - kx, cx - 67, cy + 13 - kx)
            Pic_bm.DrawLine(Pens.Cyan, cx - 47 + sn(0, 0), cy + 13 - kx, cx - 47 + sn(0, 0) + ay, cy + 13 - kx + ax)
            Pic_bm.DrawLine(Pens.Cyan, cx - 47 + sn(0, 0), cy + 13 - kx, cx - 47 + sn(0, 0) + ay, cy + 13 - kx - ax)
            Pic_bm.DrawLine(Pens.Cyan, cx - 47, cy + 13 - kx, cx - 47 - ay, cy + 13 - kx + ax)
            Pic_bm.DrawLine(Pens.Cyan, cx - 47, cy + 13 - kx, cx - 47 - ay, cy + 13 - kx - ax)
            Moji = "有効かぶり(横)"
            Pic_bm.DrawString(Moji, Fnt10, Brushes.Cyan, cx - 47 - 12 * (Len(Moji) - 1), cy - kx + 15)
        End If
        Fnt14.Dispose() : Fnt12.Dispose() : Fnt11.Dispose() : Fnt10.Dispose()
        Pic_gm.Invalidate()
    End Sub

    ''' <summary>
    ''' Draws a load profile along the span. Each leading grid row gives a position (first cell) and
    ''' a value (second cell), drawn as cyan trapezoids rising above the top of a 270 × 30 px box.
    ''' The last value is held flat to the end of the span. Index 0 or 1 scales positions against
    ''' length, any other Index against BWidth. Yellow lines then mark the Blgdata positions for the
    ''' same direction.
    ''' </summary>
    Public Sub DrawJiju_Data(Pic_bm As Graphics, Pic_gm As PictureBox, Grid As AEC_GRID, Index As Integer)
        Dim i, j, Kui_Count As Integer, cx, cy, Sx(), Sy() As Single, Ed As Double, kl(3) As Point, SclX, SclY As Single
        Pic_bm.Clear(Color.Black)
        ' The centre is shifted 40 px right, and the profile box starts 160 px left of that
        ' centre.
        cx = Pic_gm.ClientRectangle.Width / 2 + 40 : cy = Pic_gm.ClientRectangle.Height / 2
        Kui_Count = 0
        For i = 0 To Grid.Rows.Count - 1
            If Grid.Rows(i).Cells(0).Value <> "" Then
                Kui_Count = Kui_Count + 1
            Else : Exit For
            End If
        Next
        ' Ed starts at 60 and is reset to 0 before the maximum is collected. When length or BWidth
        ' is not positive, SclX and SclY stay 0 and every shape collapses onto the origin.
        Ed = 60
        ReDim Sx(Kui_Count + 1), Sy(Kui_Count + 1)
        Sx(0) = cx - 160 : Sy(0) = cy - 20
        If BWidth > 0 And length > 0 Then
            Ed = 0
            If Index = 0 Or Index = 1 Then
                SclX = 270 / length
                ' The extra last entry is the far end of the span. Its value copies the last row,
                ' or 0 with no rows, so the profile runs flat to the end.
                Sx(Kui_Count + 1) = length
            Else
                SclX = 270 / BWidth
                Sx(Kui_Count + 1) = BWidth
            End If
            For i = 1 To Kui_Count
                Sx(i) = Val(Grid.Rows(i - 1).Cells(0).Value) : Sy(i) = Val(Grid.Rows(i - 1).Cells(1).Value)
                If Ed <= Sy(i) Then Ed = Sy(i)
            Next
            If Kui_Count = 0 Then
                Sy(Kui_Count + 1) = 0
            Else
                Sy(Kui_Count + 1) = Sy(Kui_Count)
            End If
            ' Vertical scale: when twice the maximum is at least 60, the tallest value maps to 30
            ' px (SclY = 60 / 2Ed); otherwise each unit is 2 px. Example: Ed 50 gives SclY 0.6 and
            ' a 30 px peak, while Ed 10 gives SclY 2 and a 20 px peak.
            If Ed * 2 >= 60 Then
                SclY = 60 / (Ed * 2)
            Else
                SclY = 2
            End If
        End If
        ' The first polygon runs from the origin up to the first row's point and down to the
        ' baseline. Since kl(1) and kl(2) coincide, it is a triangle.
        kl(0).X = Sx(0) : kl(0).Y = Sy(0)
        kl(1).X = Sx(0) + Sx(1) * SclX : kl(1).Y = Sy(0) - Sy(1) * SclY
        kl(2).X = Sx(0) + Sx(1) * SclX : kl(2).Y = Sy(0) - Sy(1) * SclY
        kl(3).X = Sx(0) + Sx(1) * SclX : kl(3).Y = Sy(0)
        Pic_bm.FillPolygon(Brushes.Cyan, kl)
        ' Each later polygon joins row i-1 to row i on the baseline and at their heights, up to
        ' the extra end entry.
        For i = 2 To Kui_Count + 1
            kl(0).X = Sx(0) + Sx(i - 1) * SclX : kl(0).Y = Sy(0)
            kl(1).X = Sx(0) + Sx(i - 1) * SclX : kl(1).Y = Sy(0) - Sy(i - 1) * SclY
            kl(2).X = Sx(0) + Sx(i) * SclX : kl(2).Y = Sy(0) - Sy(i) * SclY
            kl(3).X = Sx(0) + Sx(i) * SclX : kl(3).Y = Sy(0)
            Pic_bm.FillPolygon(Brushes.Cyan, kl)
        Next
        Pic_bm.DrawRectangle(Pens.White, Sx(0), Sy(0), 270, 30)
        Select Case Index
            Case 0, 1 ' 横断合成
                ' Sx is reused for the marker positions. ReDim drops the profile data, and the
                ' positions are copied from Blgdata's T_Kui or Y_Kui starting at index 1.
                Kui_Count = Blgdata.Kihon.KuiCount(0) : ReDim Sx(Kui_Count)
                For i = 1 To Blgdata.Kihon.KuiCount(0) : Sx(i) = Blgdata.Kihon.T_Kui(i) : Next
            Case 2, 3 ' 縦断合成
                Kui_Count = Blgdata.Kihon.KuiCount(1) : ReDim Sx(Kui_Count)
                For i = 1 To Blgdata.Kihon.KuiCount(1) : Sx(i) = Blgdata.Kihon.Y_Kui(i) : Next
        End Select
        Sx(0) = cx - 160
        ' Markers use the same SclX as the profile, measured from cx-160, and are drawn as lines
        ' from 20 to 65 px below the box top.
        For i = 1 To Kui_Count : Sx(i) = Sx(i) * SclX
            Pic_bm.DrawLine(Pens.Yellow, Sx(0) + Sx(i), Sy(0) + 20, Sx(0) + Sx(i), Sy(0) + 65)
        Next
        Pic_gm.Invalidate()
    End Sub

    ''' <summary>
    ''' Draws the body's shape from grid rows of position, height (second cell) and width (third
    ''' cell). The width is drawn as a grey band mirrored about an axis at cy-45. The height is
    ''' drawn as a grey area hanging below an axis at cy+20, under a 10 px slab strip. Both profiles
    ''' stay flat from the last row to the end of the span. The span maps to 270 px (length for
    ''' Index 0 or 1, BWidth otherwise), and Ky fits the largest height or width to 50 px. Only the
    ''' clear happens when length or BWidth is not positive.
    ''' </summary>
    Public Sub DrawHari_KeijoData(Pic_bm As Graphics, Pic_gm As PictureBox, Grid As AEC_GRID, Index As Integer)
        Dim i, j, k, Kui_Count, x0, y0 As Integer, cx, cy As Single, Ed, Hi As Double, Kx, Ky, rp As Single, Sx(), Sy(), Hk() As Single, Ymax, Tmax, Tdf As Single
        Dim Fnt14 As Font = New Font("ＭＳ Ｐゴシック", 14)
        Dim Fnt12 As Font = New Font("ＭＳ Ｐゴシック", 12)
        Dim Fnt11 As Font = New Font("ＭＳ Ｐゴシック", 11)
        Dim Fnt10 As Font = New Font("ＭＳ Ｐゴシック", 10)
        Dim kl(3) As Point
        Pic_bm.Clear(Color.Black)
        cx = Pic_gm.ClientRectangle.Width / 2 + 40 : cy = Pic_gm.ClientRectangle.Height / 2
        Kui_Count = 0
        For i = 0 To Grid.Rows.Count - 1
            If Grid.Rows(i).Cells(0).Value <> "" Then
                Kui_Count = Kui_Count + 1
            Else : Exit For
            End If
        Next
        Hi = 50
        ReDim Sx(Kui_Count + 1), Hk(Kui_Count + 1), Sy(Kui_Count + 1)
        ' Origins: Sx(0) is the left end's x, Hk(0) the width axis's y, and Sy(0) the height
        ' axis's y.
        Sx(0) = cx - 160 : Hk(0) = cy - 45 : Sy(0) = cy + 20
        GreenPen.DashStyle = Drawing2D.DashStyle.Dot
        If BWidth > 0 And length > 0 Then
            Ed = 0
            If Index = 0 Or Index = 1 Then
                Kx = 270 / length : Sx(Kui_Count + 1) = length
                Pic_bm.DrawString("左←", Fnt14, Brushes.White, 10, Pic_gm.ClientRectangle.Height - 25)
                Pic_bm.DrawString("→右", Fnt14, Brushes.White, Pic_gm.ClientRectangle.Width - 45, Pic_gm.ClientRectangle.Height - 25)
            Else
                Kx = 270 / BWidth : Sx(Kui_Count + 1) = BWidth
                Pic_bm.DrawString("海←", Fnt12, Brushes.White, 10, Pic_gm.ClientRectangle.Height - 25)
                Pic_bm.DrawString("→陸", Fnt12, Brushes.White, Pic_gm.ClientRectangle.Width - 45, Pic_gm.ClientRectangle.Height - 25)
            End If
            ' Ed collects the largest height or width, so one vertical scale fits both profiles.
            For i = 1 To Kui_Count
                Sx(i) = Val(Grid.Rows(i - 1).Cells(0).Value) : Sy(i) = Val(Grid.Rows(i - 1).Cells(1).Value) : Hk(i) = Val(Grid.Rows(i - 1).Cells(2).Value)
                If Ed <= Sy(i) Then Ed = Sy(i)
                If Ed <= Hk(i) Then Ed = Hk(i)
            Next
            If Kui_Count = 0 Then
                Sy(Kui_Count + 1) = 0 : Hk(Kui_Count + 1) = 0
            Else
                Sy(Kui_Count + 1) = Sy(Kui_Count) : Hk(Kui_Count + 1) = Hk(Kui_Count)
            End If
            ' Ky = 50/Ed when Ed × 20 is at least 50, otherwise 20. Example: Ed 5 gives Ky 10, so
            ' the largest value spans 50 px; Ed 2 gives Ky 20 and 40 px. Ed 0 also falls to 20, so
            ' no division by zero occurs.
            If Ed * 20 >= Hi Then
                Ky = Hi / Ed
            Else
                Ky = 20
            End If
            ' From here on Sx, Sy and Hk hold pixel offsets from their origins rather than model
            ' values.
            For i = 1 To Kui_Count + 1
                Sx(i) = Sx(i) * Kx : Sy(i) = Sy(i) * Ky : Hk(i) = Hk(i) * Ky
            Next
            ' Ymax and Tmax are the largest scaled width and height, used to size the side
            ' dimensions.
            Ymax = 0 : Tmax = 0
            For i = 1 To Kui_Count + 1
                If Ymax < Hk(i) Then Ymax = Hk(i)
                If Tmax < Sy(i) Then Tmax = Sy(i)
            Next
            Pic_bm.DrawString("上部工形状", Fnt12, Brushes.White, 4, 4)
            Pic_bm.DrawString("幅", Fnt12, Brushes.White, Sx(0) - 70, Hk(0) - Fnt12.Size / 2)
            If Math.Abs(Hk(0) - Ymax) > 0 Then
                Pic_bm.DrawLine(Pens.Cyan, Sx(0) - 10, Hk(0) - Ymax / 2, Sx(0) - 40, Hk(0) - Ymax / 2)
                Pic_bm.DrawLine(Pens.Cyan, Sx(0) - 10, Hk(0) + Ymax / 2, Sx(0) - 40, Hk(0) + Ymax / 2)
                Pic_bm.DrawLine(Pens.Cyan, Sx(0) - 30, Hk(0) - Ymax / 2, Sx(0) - 30, Hk(0) + Ymax / 2)
                Pic_bm.DrawLine(Pens.Cyan, Sx(0) - 30, Hk(0) - Ymax / 2, Sx(0) - 30 + 1, Hk(0) - Ymax / 2 + 4)
                Pic_bm.DrawLine(Pens.Cyan, Sx(0) - 30, Hk(0) - Ymax / 2, Sx(0) - 30 - 1, Hk(0) - Ymax / 2 + 4)
                Pic_bm.DrawLine(Pens.Cyan, Sx(0) - 30, Hk(0) + Ymax / 2, Sx(0) - 30 + 1, Hk(0) + Ymax / 2 - 4)
                Pic_bm.DrawLine(Pens.Cyan, Sx(0) - 30, Hk(0) + Ymax / 2, Sx(0) - 30 - 1, Hk(0) + Ymax / 2 - 4)
            End If
            Pic_bm.DrawString("高さ", Fnt12, Brushes.White, Sx(0) - 70, Sy(0) + Tmax / 2 - Fnt12.Size / 2)
            If Math.Abs(Sy(0) - Tmax) > 0 Then
                Pic_bm.DrawLine(Pens.Cyan, Sx(0) - 10, Sy(0), Sx(0) - 40, Sy(0))
                ' Heights are drawn at 5/4 of their scaled value, here and in the profile below,
                ' so this dimension matches the drawn area.
                Pic_bm.DrawLine(Pens.Cyan, Sx(0) - 10, Sy(0) + Tmax * 5 / 4, Sx(0) - 40, Sy(0) + Tmax * 5 / 4)
                Pic_bm.DrawLine(Pens.Cyan, Sx(0) - 30, Sy(0), Sx(0) - 30, Sy(0) + Tmax * 5 / 4)
                Pic_bm.DrawLine(Pens.Cyan, Sx(0) - 30, Sy(0), Sx(0) - 30 + 1, Sy(0) + 4)
                Pic_bm.DrawLine(Pens.Cyan, Sx(0) - 30, Sy(0), Sx(0) - 30 - 1, Sy(0) + 4)
                Pic_bm.DrawLine(Pens.Cyan, Sx(0) - 30, Sy(0) + Tmax * 5 / 4, Sx(0) - 30 + 1, Sy(0) + Tmax * 5 / 4 - 4)
                Pic_bm.DrawLine(Pens.Cyan, Sx(0) - 30, Sy(0) + Tmax * 5 / 4, Sx(0) - 30 - 1, Sy(0) + Tmax * 5 / 4 - 4)
            End If
            Tdf = 10
            ' The slab strip is 10 px tall, sits just above the height axis across the full span,
            ' and has its thickness dimension on the right.
            Pic_bm.FillRectangle(Brushes.DarkGray, Sx(0), Sy(0) - Tdf, Sx(Kui_Count + 1), Tdf)
            Pic_bm.DrawRectangle(Pens.White, Sx(0), Sy(0) - Tdf, Sx(Kui_Count + 1), Tdf)
            Pic_bm.DrawString("床版厚", Fnt11, Brushes.White, Sx(0) + Sx(Kui_Count + 1) + 30 + 1, Sy(0) - 25)
            Pic_bm.DrawLine(Pens.Cyan, Sx(0) + Sx(Kui_Count + 1) + 10, Sy(0) - 10, Sx(0) + Sx(Kui_Count + 1) + 40, Sy(0) - 10)
            Pic_bm.DrawLine(Pens.Cyan, Sx(0) + Sx(Kui_Count + 1) + 10, Sy(0) - 0, Sx(0) + Sx(Kui_Count + 1) + 40, Sy(0) - 0)
            Pic_bm.DrawLine(Pens.Cyan, Sx(0) + Sx(Kui_Count + 1) + 30, Sy(0) - 10, Sx(0) + Sx(Kui_Count + 1) + 30, Sy(0) - 0)
            Pic_bm.DrawLine(Pens.Cyan, Sx(0) + Sx(Kui_Count + 1) + 30, Sy(0) - 0, Sx(0) + Sx(Kui_Count + 1) + 30 + 1, Sy(0) - 4)
            Pic_bm.DrawLine(Pens.Cyan, Sx(0) + Sx(Kui_Count + 1) + 30, Sy(0) - 0, Sx(0) + Sx(Kui_Count + 1) + 30 - 1, Sy(0) - 4)
            Pic_bm.DrawLine(Pens.Cyan, Sx(0) + Sx(Kui_Count + 1) + 30, Sy(0) - 10, Sx(0) + Sx(Kui_Count + 1) + 30 + 1, Sy(0) - 6)
            Pic_bm.DrawLine(Pens.Cyan, Sx(0) + Sx(Kui_Count + 1) + 30, Sy(0) - 10, Sx(0) + Sx(Kui_Count + 1) + 30 - 1, Sy(0) - 6)
            ' j = 0 fills below the width axis and j = 1 above it, using the sign (-1)^j. Each
            ' polygon covers the stretch from row i to row i+1 at their half-widths. The first
            ' polygon starts at the axis origin, so the band tapers from zero width there to the
            ' first row.
            For j = 0 To 1
                x0 = Sx(0) : y0 = Hk(0)
                For i = 1 To Kui_Count
                    kl(0).X = x0 : kl(0).Y = y0
                    kl(1).X = Sx(0) + Sx(i) : kl(1).Y = Hk(0) + Hk(i) / 2 * (-1) ^ j
                    kl(2).X = Sx(0) + Sx(i + 1) : kl(2).Y = Hk(0) + Hk(i + 1) / 2 * (-1) ^ j
                    kl(3).X = Sx(0) + Sx(i + 1) : kl(3).Y = Hk(0)
                    Pic_bm.FillPolygon(Brushes.Gray, kl)
                    x0 = kl(3).X : y0 = kl(3).Y
                Next
            Next
            x0 = Sx(0) : y0 = Sy(0)
            For i = 1 To Kui_Count
                kl(0).X = x0 : kl(0).Y = y0
                kl(1).X = Sx(0) + Sx(i) : kl(1).Y = Sy(0) + Sy(i) * 5 / 4
                kl(2).X = Sx(0) + Sx(i + 1) : kl(2).Y = Sy(0) + Sy(i + 1) * 5 / 4
                kl(3).X = Sx(0) + Sx(i + 1) : kl(3).Y = Sy(0)
                Pic_bm.FillPolygon(Brushes.Gray, kl)
                x0 = kl(3).X : y0 = kl(3).Y
            Next
            ' White outlines trace the same edges: from the origin to row 1, then row to row
            ' through the end entry, then down to the axis at the far end.
            For j = 0 To 1
                Pic_bm.DrawLine(Pens.White, Sx(0), Hk(0), Sx(0) + Sx(1), Hk(0) + Hk(1) / 2 * CSng((-1) ^ j))
            Next
            Pic_bm.DrawLine(Pens.White, Sx(0), Sy(0), Sx(0) + Sx(1), Sy(0) + Sy(1) * 5 / 4)
            For i = 2 To Kui_Count + 1
                For j = 0 To 1
                    Pic_bm.DrawLine(Pens.White, Sx(0) + Sx(i - 1), Hk(0) + Hk(i - 1) / 2 * CSng((-1) ^ j), Sx(0) + Sx(i), Hk(0) + Hk(i) / 2 * CSng((-1) ^ j))
                Next
                Pic_bm.DrawLine(Pens.White, Sx(0) + Sx(i - 1), Sy(0) + Sy(i - 1) * 5 / 4, Sx(0) + Sx(i), Sy(0) + Sy(i) * 5 / 4)
            Next
            For j = 0 To 1
                Pic_bm.DrawLine(Pens.White, Sx(0) + Sx(Kui_Count + 1), Hk(0), Sx(0) + Sx(Kui_Count + 1), Hk(0) + Hk(Kui_Count + 1) / 2 * CSng((-1) ^ j))
            Next
            Pic_bm.DrawLine(Pens.White, Sx(0) + Sx(Kui_Count + 1), Sy(0), Sx(0) + Sx(Kui_Count + 1), Sy(0) + Sy(Kui_Count + 1) * 5 / 4)
            Pic_bm.DrawLine(Pens.White, Sx(0), Sy(0), Sx(0) + Sx(Kui_Count + 1), Sy(0))
            ' Dotted green lines mark both ends of the span; the pen's Dot style is set at the
            ' start of this method.
            Pic_bm.DrawLine(GreenPen, Sx(0), Hk(0), Sx(0), Sy(0) + 10)
            Pic_bm.DrawLine(GreenPen, Sx(0) + Sx(Kui_Count + 1), Hk(0), Sx(0) + Sx(Kui_Count + 1), Sy(0) + 10)

            ' Sx is rebuilt for the marker positions as in DrawJiju_Data, then scaled by Kx.
            Select Case Index
                Case 0, 1 ' 横断合成
                    Kui_Count = Blgdata.Kihon.KuiCount(0) : ReDim Sx(Kui_Count)
                    For i = 1 To Blgdata.Kihon.KuiCount(0) : Sx(i) = Blgdata.Kihon.T_Kui(i) : Next
                Case 2, 3 ' 縦断合成
                    Kui_Count = Blgdata.Kihon.KuiCount(1) : ReDim Sx(Kui_Count)
                    For i = 1 To Blgdata.Kihon.KuiCount(1) : Sx(i) = Blgdata.Kihon.Y_Kui(i) : Next
            End Select

            Sx(0) = cx - 160
            For i = 1 To Kui_Count : Sx(i) = Sx(i) * Kx
                ' Each position gets a yellow circle with a crosshair on the width axis, and a
                ' line below the height axis.
                Pic_bm.DrawEllipse(Pens.Yellow, Sx(0) + Sx(i) - 5, Hk(0) - 5, 10, 10)
                Pic_bm.DrawLine(Pens.Yellow, Sx(0) + Sx(i) - 5, Hk(0), Sx(0) + Sx(i) + 5, Hk(0))
                Pic_bm.DrawLine(Pens.Yellow, Sx(0) + Sx(i), Hk(0) - 5, Sx(0) + Sx(i), Hk(0) + 5)
                Pic_bm.DrawLine(Pens.Yellow, Sx(0) + Sx(i), Sy(0) + 20, Sx(0) + Sx(i), Sy(0) + 65)
            Next
            ' Invalidate is inside the size check, so when only the clear happens the control is
            ' not asked to repaint.
            Pic_gm.Invalidate()
        End If
        Fnt14.Dispose() : Fnt12.Dispose() : Fnt11.Dispose() : Fnt10.Dispose()
    End Sub

    ''' <summary>
    ''' Draws ranges along the span as cyan blocks. Each leading row with both cells filled gives a
    ''' start (first cell) and an end (second cell), drawn as a 40 px tall block above a 270 × 30 px
    ''' box. With no such rows, a single block covers the whole span. A green span arrow labelled
    ''' with the Blgdata length or width follows, then yellow lines at the Blgdata positions.
    ''' Everything after the clear requires positive length and BWidth.
    ''' </summary>
    Public Sub DrawBJKj_Data(Pic_bm As Graphics, Pic_gm As PictureBox, Grid As AEC_GRID, Index As Integer)
        Dim i, j, k, Kui_Count As Integer, cx, cy As Single, Ed As Double, Kx, Ky, Kf, rp As Single, Sx(), Sy() As Single, Tt As String
        Dim Fnt11 As Font = New Font("ＭＳ Ｐゴシック", 11)
        Dim kl() As Point
        Pic_bm.Clear(Color.Black)
        ReDim Sx(0) : ReDim kl(3)
        cx = Pic_gm.ClientRectangle.Width / 2 + 40 : cy = Pic_gm.ClientRectangle.Height / 2
        Kui_Count = 0
        For i = 0 To Grid.Rows.Count - 1
            If Grid.Rows(i).Cells(0).Value <> "" And Grid.Rows(i).Cells(1).Value <> "" Then
                Kui_Count = Kui_Count + 1
            Else
                Exit For
            End If
        Next : Kx = cx - 160 : Ky = cy - 20 : Ed = 40 : k = Kui_Count : ReDim Sx(Kui_Count), Sy(Kui_Count)
        ' Kx, Ky is the box's top-left corner (cx-160, cy-20), Ed the block height and rp the span
        ' width in pixels. Kf converts model units to pixels: length 30 gives 9 px per unit, so a
        ' row from 5 to 12 becomes a block from Kx+45 to Kx+108.
        rp = 270
        If BWidth > 0 And length > 0 Then
            If Index = 0 Or Index = 1 Then
                Kf = rp / length
            Else
                Kf = rp / BWidth
            End If
            ' With no rows, one range from 0 to the full span is used. Kui_Count is raised to 1 so
            ' the drawing loop runs once, and Sx and Sy, sized 1 by the earlier ReDim, hold that
            ' range.
            If Kui_Count = 0 Then
                Kui_Count = 1
                Sx(0) = 0
                If Index = 0 Or Index = 1 Then
                    Sy(0) = length
                Else
                    Sy(0) = BWidth
                End If
            Else
                For i = 0 To Kui_Count - 1
                    Sx(i) = Val(Grid.Rows(i).Cells(0).Value) : Sy(i) = Val(Grid.Rows(i).Cells(1).Value)
                Next
            End If
            For i = 0 To Kui_Count - 1
                kl(0).X = Kx + Sx(i) * Kf : kl(0).Y = Ky
                kl(1).X = Kx + Sx(i) * Kf : kl(1).Y = Ky - Ed
                kl(2).X = Kx + Sy(i) * Kf : kl(2).Y = Ky - Ed
                kl(3).X = Kx + Sy(i) * Kf : kl(3).Y = Ky
                Pic_bm.FillPolygon(Brushes.Cyan, kl)
            Next
            Pic_bm.DrawRectangle(Pens.White, Kx, Ky, 270, 30)
            ' This method does not set GreenPen's style, so these lines are dotted only if an
            ' earlier call changed the shared pen.
            Pic_bm.DrawLine(GreenPen, Kx, Ky, Kx, Ky + 65)
            Pic_bm.DrawLine(GreenPen, Kx + rp, Ky, Kx + rp, Ky + 65)
            Pic_bm.DrawLine(GreenPen, Kx, Ky + 60, Kx + rp, Ky + 60)
            Pic_bm.DrawLine(GreenPen, Kx + rp, Ky + 60, Kx + rp - 8, Ky + 60 + 3)
            Pic_bm.DrawLine(GreenPen, Kx + rp, Ky + 60, Kx + rp - 8, Ky + 60 - 3)
            Select Case Index
                Case 0, 1 ' 横断合成
                    Tt = Format(Blgdata.Kihon.B_Length, "#0.000 m")
                    ' The text is centred at Len/4 × 11 px, about 2.75 px per character, and the
                    ' format string appends the unit.
                    Pic_bm.DrawString(Tt, Fnt11, Brushes.GreenYellow, Kx + rp / 2 - Len(Tt) / 2 / 2 * 11, Ky + 60 - 15)
                Case 2, 3 ' 縦断合成
                    Tt = Format(Blgdata.Kihon.B_Width, "#0.000 m")
                    Pic_bm.DrawString(Tt, Fnt11, Brushes.GreenYellow, Kx + rp / 2 - Len(Tt) / 2 / 2 * 11, Ky + 60 - 15)
            End Select
            ' Sx is reused for the marker positions, which are scaled by Kf from the box's left
            ' edge.
            Select Case Index
                Case 0, 1 ' 横断合成
                    Kui_Count = Blgdata.Kihon.KuiCount(0) : ReDim Sx(Kui_Count)
                    For i = 1 To Blgdata.Kihon.KuiCount(0) : Sx(i) = Blgdata.Kihon.T_Kui(i) : Next
                Case 2, 3 ' 縦断合成
                    Kui_Count = Blgdata.Kihon.KuiCount(1) : ReDim Sx(Kui_Count)
                    For i = 1 To Blgdata.Kihon.KuiCount(1) : Sx(i) = Blgdata.Kihon.Y_Kui(i) : Next
            End Select
            Sx(0) = Kx
            For i = 1 To Kui_Count : Sx(i) = Sx(i) * Kf
                Pic_bm.DrawLine(Pens.Yellow, Sx(0) + Sx(i), Ky + 20, Sx(0) + Sx(i), Ky + 65)
            Next
            Pic_gm.Invalidate()
        End If
        Fnt11.Dispose()
    End Sub


End Module
