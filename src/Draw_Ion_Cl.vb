''' <summary>
''' Plots a chloride-ion curve against time on a black PictureBox canvas, with grid, threshold line
''' and marker, and returns the first time the curve reaches the threshold. Ion_Graph_Max_Min must
''' run first: it stores the pixel box, the world window and the per-axis scales that both
''' Disp_Ion_Graph overloads read for every point. Each overload clears the canvas and draws a
''' 10-unit vertical grid and a 1-unit horizontal grid. It then samples the curve every 0.1 along x
''' as a polyline and latches the first sample at or above Khn.Clim(sw). It draws a yellow marker
''' there and a red Clim line, then invalidates the PictureBox.
''' </summary>
Module Draw_Ion_Cl
    ''' <summary>
    ''' Created once when the module loads and reused for every grid label and the Clim label.
    ''' </summary>
    Private obFnt1 = New Font("ＭＳ Ｐゴシック", 9)

    ''' <summary>
    ''' World window and pixels-per-unit scales set by Ion_Graph_Max_Min; until it runs the scales
    ''' are 0 and every point maps to pixel 0.
    ''' </summary>
    Private px_min As Double
    Private px_max As Double
    Private py_min As Double
    Private py_max As Double
    Private px_scl As Double
    Private py_scl As Double

    ''' <summary>
    ''' Pixel bounds of the client area; a client rectangle has Left and Top of 0, so the max values
    ''' equal its width and height.
    ''' </summary>
    Private pzx_min As Integer
    Private pzx_max As Integer
    Private pzy_min As Integer
    Private pzy_max As Integer


    Private PDd_sw As Integer

    ''' <summary>
    ''' Khn.Taiyo_Nensu and maxY must be positive: with Double division a zero range gives an
    ''' infinite scale.
    ''' </summary>
    Public Sub Ion_Graph_Max_Min(Pic_gm As PictureBox, ByVal maxY As Double)

        pzx_min = Pic_gm.ClientRectangle.Left
        pzx_max = Pic_gm.ClientRectangle.Width
        pzy_min = Pic_gm.ClientRectangle.Top
        pzy_max = Pic_gm.ClientRectangle.Height

        px_min = 0.0
        px_max = Khn.Taiyo_Nensu
        py_min = 0.0
        py_max = maxY

        Dim dz_x As Double
        Dim dz_y As Double
        Dim ds_x As Double
        Dim ds_y As Double
        Dim rx As Double
        Dim ry As Double


        dz_x = pzx_max - pzx_min
        dz_y = pzy_max - pzy_min

        ' Each axis is scaled on its own, so the plot fills the box without keeping the aspect
        ' ratio; e.g. width 500 and Taiyo_Nensu 50 give 10 px per unit, height 300 and maxY 6 give
        ' 50 px per unit.
        px_scl = (pzx_max - pzx_min) / (px_max - px_min)
        py_scl = (pzy_max - pzy_min) / (py_max - py_min)

        '中心点
        ds_x = (px_min + px_max) / 2.0
        ds_y = (py_min + py_max) / 2.0

        '矩形に納めていることを確認
        rx = dz_x / px_scl
        ry = dz_y / py_scl

        '新しい大きさ
        px_min = ds_x - rx / 2.0
        py_min = ds_y - ry / 2.0
        px_max = ds_x + rx / 2.0
        py_max = ds_y + ry / 2.0

    End Sub


    ''' <summary>
    ''' Cj and Dd enter only as Cj / Sqrt(Dd), so Dd must be positive; sw picks the switch pair and
    ''' indexes every Khn array used below.
    ''' </summary>
    Public Function Disp_Ion_Graph(Pic_bm As Graphics, Pic_gm As PictureBox, _
                                       ByVal sw As Integer, ByVal Dd As Double, _
                                       ByVal Cj As Double) As String

        Dim pz1 As Double
        Dim pz2 As Double
        Dim px1 As Double
        Dim py1 As Double
        Dim px2 As Double
        Dim py2 As Double
        Dim Cl_Pa As Double
        Dim Cl_pa1 As Double
        Dim Cl_pa2 As Double
        Dim pzd_x1 As Integer
        Dim pzd_y1 As Integer
        Dim pzd_x2 As Integer
        Dim pzd_y2 As Integer
        Dim Error_f As Double
        Dim str As String
        Dim Len_Strs As Integer
        Dim Crry_sw(1) As Double
        Dim gwk_t28 As Double
        Dim gwk_t28p As Double
        Dim Disp_sw As Integer
        Dim pz_X_max As Double

        Pic_bm.Clear(Color.Black)

        ' sw = 0 reads the FB switch pair; any other value reads the HR pair.
        If sw = 0 Then
            Crry_sw(0) = Khn.sw_HkyCl_FB(0)
            Crry_sw(1) = Khn.sw_HkyCl_FB(1)
        Else
            Crry_sw(0) = Khn.sw_HkyCl_HR(0)
            Crry_sw(1) = Khn.sw_HkyCl_HR(1)
        End If


        pz_X_max = Khn.Taiyo_Nensu

        '縦線（10年単位）
        pz1 = 10.0
        Do While pz1 <= pz_X_max
            px1 = pz1
            py1 = py_min
            px2 = pz1
            py2 = py_max

            ' y is measured down from py_max so larger values draw higher; Int floors to whole
            ' pixels.
            pzd_x1 = Int((px1 - px_min) * px_scl)
            pzd_y1 = Int((py_max - py1) * py_scl)
            pzd_x2 = Int((px2 - px_min) * px_scl)
            pzd_y2 = Int((py_max - py2) * py_scl)
            Pic_bm.DrawLine(Pens.White, pzd_x1, pzd_y1, pzd_x2, pzd_y2)

            str = Format(pz1, "#0")
            Len_Strs = Len(str)
            Pic_bm.DrawString(str, obFnt1, _
            Brushes.White, pzd_x1 - Len_Strs * 7, pzd_y1 - 16)

            pz1 += 10.0
        Loop

        '横線（1単位）
        pz1 = 1
        Do While pz1 <= py_max
            px1 = px_min
            py1 = pz1
            px2 = px_max
            py2 = pz1

            pzd_x1 = Int((px1 - px_min) * px_scl)
            pzd_y1 = Int((py_max - py1) * py_scl)
            pzd_x2 = Int((px2 - px_min) * px_scl)
            pzd_y2 = Int((py_max - py2) * py_scl)
            Pic_bm.DrawLine(Pens.White, pzd_x1, pzd_y1, pzd_x2, pzd_y2)

            str = Format(pz1, "#0")
            Len_Strs = Len(str)
            Pic_bm.DrawString(str, obFnt1, _
            Brushes.White, 0.0, pzd_y1 - 16)

            pz1 += 1
        Loop

        '劣化ｸﾘｰﾌﾟ塩化物イオン量

        If Crry_sw(0) <> 0.0 Or Crry_sw(1) <> 0.0 Then

            ' The polyline starts at (0,0) and each step joins the previous point to the new one;
            ' sampling starts at 0.1 because Sqrt(px2) divides the erf argument.
            px1 = 0.0
            py1 = 0.0
            pz2 = Khn.Taiyo_Nensu
            pz1 = 0.1
            Do While pz1 <= pz2
                px2 = pz1

                ' Ci(sw) is added only when Khn.S_Sekkei exceeds 1.
                If Khn.S_Sekkei > 1 Then
                    Cl_pa = Khn.Gcl * Khn.C0(sw) * (1.0 - erf(0.1 / (2 * Math.Sqrt(px2)) * (Cj / Math.Sqrt(Dd)))) + Khn.Ci(sw)
                Else
                    Cl_pa = Khn.Gcl * Khn.C0(sw) * (1.0 - erf(0.1 / (2 * Math.Sqrt(px2)) * (Cj / Math.Sqrt(Dd))))
                End If

                ' pz1 moves on before drawing, but px2 already holds this step's x.
                pz1 = pz1 + 0.1

                pzd_x1 = Int((px1 - px_min) * px_scl)
                pzd_y1 = Int((py_max - py1) * py_scl)
                pzd_x2 = Int((px2 - px_min) * px_scl)
                pzd_y2 = Int((py_max - Cl_pa) * py_scl)

                Pic_bm.DrawLine(Pens.SkyBlue, pzd_x1, pzd_y1, pzd_x2, pzd_y2)

                px1 = px2
                py1 = Cl_pa

            Loop
        End If

        '発錆点までの塩化物イオン量
        px1 = 0.0
        py1 = 0.0
        pz2 = Khn.Taiyo_Nensu
        pz1 = 0.1
        Disp_sw = 0
        Do While pz1 <= pz2
            px2 = pz1

            ' A non-positive Depd or D_Fd gives a zero term instead of a square root of a
            ' non-positive number; a zero switch also cancels its term.
            If Khn.Depd(sw) > 0.0 Then
                Cl_pa1 = Khn.C_ep(sw) / Math.Sqrt(Khn.Depd(sw)) * Crry_sw(0)
            Else
                Cl_pa1 = 0.0
            End If

            If Khn.D_Fd(sw) > 0.0 Then
                Cl_pa2 = Khn.C__F(sw) / Math.Sqrt(Khn.D_Fd(sw)) * Crry_sw(1)
            Else
                Cl_pa2 = 0.0
            End If

            Error_f = erf(0.1 / (2 * Math.Sqrt(px2)) * (Cj / Math.Sqrt(Dd) + Cl_pa1 + Cl_pa2))

            If Khn.S_Sekkei > 1 Then
                Cl_Pa = Khn.Gcl * Khn.C0(sw) * (1.0 - Error_f) + Khn.Ci(sw)
            Else
                Cl_Pa = Khn.Gcl * Khn.C0(sw) * (1.0 - Error_f)
            End If

            ' Disp_sw latches the first crossing only; pz1 still equals px2 here, so a crossing at
            ' 12.3 stores 12.3 and later returns "12.3 年後".
            If Disp_sw = 0 And Cl_Pa >= Khn.Clim(sw) Then
                Disp_sw = 1
                gwk_t28 = pz1
                gwk_t28p = Cl_Pa
            End If

            pz1 = pz1 + 0.1

            pzd_x1 = Int((px1 - px_min) * px_scl)
            pzd_y1 = Int((py_max - py1) * py_scl)
            pzd_x2 = Int((px2 - px_min) * px_scl)
            pzd_y2 = Int((py_max - Cl_Pa) * py_scl)

            Pic_bm.DrawLine(Pens.Cyan, pzd_x1, pzd_y1, pzd_x2, pzd_y2)

            px1 = px2
            py1 = Cl_Pa

        Loop

        '発錆点表示

        px1 = gwk_t28
        py1 = gwk_t28p
        px2 = gwk_t28
        py2 = 0.0
        pzd_x1 = Int((px1 - px_min) * px_scl)
        pzd_y1 = Int((py_max - py1) * py_scl)
        pzd_x2 = Int((px2 - px_min) * px_scl)
        pzd_y2 = Int((py_max - py2) * py_scl)
        Pic_bm.DrawLine(Pens.Yellow, pzd_x1, pzd_y1, pzd_x2, pzd_y2)

        'Clim ライン表示
        px1 = 0.0
        py1 = Khn.Clim(sw)
        px2 = Khn.Taiyo_Nensu
        py2 = Khn.Clim(sw)

        pzd_x1 = Int((px1 - px_min) * px_scl)
        pzd_y1 = Int((py_max - py1) * py_scl)
        pzd_x2 = Int((px2 - px_min) * px_scl)
        pzd_y2 = Int((py_max - py2) * py_scl)
        Pic_bm.DrawLine(Pens.Red, pzd_x1, pzd_y1, pzd_x2, pzd_y2)

        str = "Clim"
        Len_Strs = Len(str)

        Pic_bm.DrawString(str, obFnt1, _
                            Brushes.Red, pzd_x2 - Len_Strs * 6, pzd_y2 - 16)

        Pic_gm.Invalidate()

        ' Sampling starts at 0.1, so a real crossing is never 0 and 0 reliably means "not reached
        ' within Taiyo_Nensu".
        If gwk_t28 = 0.0 Then
            Disp_Ion_Graph = "XXX"
        Else
            Disp_Ion_Graph = Format(gwk_t28, "#0.0") & " 年後"
        End If

    End Function

    ''' <summary>
    ''' Unlike the first overload, this one derives Cj itself, weights the extra terms by np and nq,
    ''' always adds Ci(sw) and draws no comparison curve.
    ''' </summary>
    Public Function Disp_Ion_Graph(Pic_bm As Graphics, Pic_gm As PictureBox, _
                                       ByVal sw As Integer, ByVal dwwl As Double, ByVal wlsg As Double, _
                                       ByVal wlim As Double, ByVal ddcw As Double, ByVal np As Double, _
                                       ByVal nq As Double) As String

        Dim pz1 As Double
        Dim pz2 As Double
        Dim px1 As Double
        Dim py1 As Double
        Dim px2 As Double
        Dim py2 As Double
        Dim Cl_Pa As Double
        Dim Cl_pa1 As Double
        Dim Cl_pa2 As Double
        Dim pzd_x1 As Integer
        Dim pzd_y1 As Integer
        Dim pzd_x2 As Integer
        Dim pzd_y2 As Integer
        Dim str As String
        Dim Len_Strs As Integer
        Dim gwk_t28 As Double
        Dim gwk_t28p As Double
        Dim Disp_sw As Integer
        Dim pz_X_max As Double
        Dim W_C As Double
        Dim wwl As Double
        Dim nu_t20 As Double
        Dim Cj As Double
        Dim u As Double

        Pic_bm.Clear(Color.Black)

        ' A percentage becomes a fraction, e.g. 50 gives 0.5; with sw_Ckvl(sw) = 0 the quadratic
        ' part is 1.125 + 0.07 - 8.47 = -7.275, before the Marume.Log10 term.
        W_C = Khn.W_C(sw) / 100

        If Khn.sw_Ckvl(sw) = 0 Then
            nu_t20 = 4.5 * W_C ^ 2 + 0.14 * W_C - 8.47 + Marume.Log10(31500000.0)
        Else
            nu_t20 = 19.5 * W_C ^ 2 - 13.8 * W_C - 5.74 + Marume.Log10(31500000.0)
        End If

        pz_X_max = Khn.Taiyo_Nensu

        '縦線（10年単位）
        pz1 = 10.0
        Do While pz1 <= pz_X_max
            px1 = pz1
            py1 = py_min
            px2 = pz1
            py2 = py_max

            pzd_x1 = Int((px1 - px_min) * px_scl)
            pzd_y1 = Int((py_max - py1) * py_scl)
            pzd_x2 = Int((px2 - px_min) * px_scl)
            pzd_y2 = Int((py_max - py2) * py_scl)
            Pic_bm.DrawLine(Pens.White, pzd_x1, pzd_y1, pzd_x2, pzd_y2)

            str = Format(pz1, "#0")
            Len_Strs = Len(str)
            Pic_bm.DrawString(str, obFnt1, _
            Brushes.White, pzd_x1 - Len_Strs * 7, pzd_y1 - 16)

            pz1 += 10.0
        Loop

        '横線（1単位）
        pz1 = 1
        Do While pz1 <= py_max
            px1 = px_min
            py1 = pz1
            px2 = px_max
            py2 = pz1

            pzd_x1 = Int((px1 - px_min) * px_scl)
            pzd_y1 = Int((py_max - py1) * py_scl)
            pzd_x2 = Int((px2 - px_min) * px_scl)
            pzd_y2 = Int((py_max - py2) * py_scl)
            Pic_bm.DrawLine(Pens.White, pzd_x1, pzd_y1, pzd_x2, pzd_y2)

            str = Format(pz1, "#0")
            Len_Strs = Len(str)
            Pic_bm.DrawString(str, obFnt1, _
            Brushes.White, 0.0, pzd_y1 - 16)

            pz1 += 1
        Loop


        ' For sw = 0 the dwwl·D0 part scales with the square of wlsg/wlim (a ratio of 0.5 keeps a
        ' quarter); otherwise Cj is 10^nu_t20. Cj must be positive, since Sqrt(Cj) divides below.
        If sw = 0 Then
            Cj = Marume.rnd455(Khn.Gm(0, 1) * Khn.Dk(sw) + dwwl * (wlsg / wlim) ^ 2 * Khn.D0(sw), 6)
        Else
            Cj = Marume.rnd455(10 ^ nu_t20, 6)
        End If

        wwl = ddcw

        px1 = 0.0
        py1 = 0.0
        pz2 = Khn.Taiyo_Nensu
        pz1 = 0.1
        Do While pz1 <= pz2
            px2 = pz1
            u = erf(0.1 * wwl / (2 * Math.Sqrt(Cj * px2)))

            If Khn.Depd(sw) > 0.0 Then
                Cl_pa1 = Khn.C_ep(sw) / Math.Sqrt(Khn.Depd(sw)) * np
            Else
                Cl_pa1 = 0.0
            End If

            If Khn.D_Fd(sw) > 0.0 Then
                Cl_pa2 = Khn.C__F(sw) / Math.Sqrt(Khn.D_Fd(sw)) * nq
            Else
                Cl_pa2 = 0.0
            End If

            ' wwl / Sqrt(Cj) plays the role that Cj / Sqrt(Dd) has in the first overload.
            u = erf(0.1 / (2 * Math.Sqrt(px2)) * (wwl / Math.Sqrt(Cj) + Cl_pa1 + Cl_pa2))

            Cl_Pa = Khn.Gcl * Khn.C0(sw) * (1.0 - u) + Khn.Ci(sw)


            ' Disp_sw and gwk_t28 start at 0 only because VB initialises numeric locals to 0.
            If Disp_sw = 0 And Cl_Pa >= Khn.Clim(sw) Then
                Disp_sw = 1
                gwk_t28 = pz1
                gwk_t28p = Cl_Pa
            End If


            pz1 = pz1 + 0.1

            pzd_x1 = Int((px1 - px_min) * px_scl)
            pzd_y1 = Int((py_max - py1) * py_scl)
            pzd_x2 = Int((px2 - px_min) * px_scl)
            pzd_y2 = Int((py_max - Cl_Pa) * py_scl)

            Pic_bm.DrawLine(Pens.Cyan, pzd_x1, pzd_y1, pzd_x2, pzd_y2)

            px1 = px2
            py1 = Cl_Pa

        Loop

        '発錆点表示

        px1 = gwk_t28
        py1 = gwk_t28p
        px2 = gwk_t28
        py2 = 0.0
        pzd_x1 = Int((px1 - px_min) * px_scl)
        pzd_y1 = Int((py_max - py1) * py_scl)
        pzd_x2 = Int((px2 - px_min) * px_scl)
        pzd_y2 = Int((py_max - py2) * py_scl)
        Pic_bm.DrawLine(Pens.Yellow, pzd_x1, pzd_y1, pzd_x2, pzd_y2)

        'Clim ライン表示
        px1 = 0.0
        py1 = Khn.Clim(sw)
        px2 = Khn.Taiyo_Nensu
        py2 = Khn.Clim(sw)

        pzd_x1 = Int((px1 - px_min) * px_scl)
        pzd_y1 = Int((py_max - py1) * py_scl)
        pzd_x2 = Int((px2 - px_min) * px_scl)
        pzd_y2 = Int((py_max - py2) * py_scl)
        Pic_bm.DrawLine(Pens.Red, pzd_x1, pzd_y1, pzd_x2, pzd_y2)

        str = "Clim"
        Len_Strs = Len(str)

        Pic_bm.DrawString(str, obFnt1, _
                            Brushes.Red, pzd_x2 - Len_Strs * 6, pzd_y2 - 16)

        Pic_gm.Invalidate()
        If gwk_t28 = 0.0 Then
            Disp_Ion_Graph = "XXX"
        Else
            Disp_Ion_Graph = Format(gwk_t28, "#0.0") & " 年後"
        End If

    End Function

End Module
