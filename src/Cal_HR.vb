''' <summary>
''' Runs the section checks for every element in Hek(n).jb, and Khn.S_Sekkei chooses which of two
''' procedures is used. Each procedure first fills each side's layer values DKEI and DKED. Under
''' sw_TKK = 0 they come from a list of candidates, and the next candidate is tried until the status
''' codes of a pass add up to zero. Otherwise they come from the TKK and KTK tables. An optional
''' second pass copies the layer layout of the element with the largest Ass to all elements, or to
''' each of two index groups, and checks again. The Chk_* functions later reread the stored results
''' and count the values that exceed their limits, skipping any check whose Gkh(n) flag is UNNOCAL.
''' All state is in the shared Hek, Khn and Gkh arrays, and the side index 0 or 1 is passed as m or
''' Kti.
''' </summary>
Module Cal_HR

    ''' <summary>
    ''' Entry point for section n. The KENTIKU setting goes to the Kyoy procedure and every other
    ''' S_Sekkei value goes to the Genk procedure; both change Hek(n) in place and return nothing.
    ''' </summary>
    Public Sub Examin_HR(n As Integer)

        If Khn.S_Sekkei = SEKKEI.KENTIKU Then
            Cal_Kyoy_HR(n)
        Else
            Cal_Genk_HR(n)
        End If


    End Sub

    ''' <summary>
    ''' Genk procedure for section n. For each element it prepares areas. For each side it then
    ''' selects layer data, runs Cal_Hr_Shgn_Data and runs the eg and sg check groups. After both
    ''' sides it runs the hg group. Results stay in Hek(n).jb; the sums computed here only steer the
    ''' candidate loop and are not returned.
    ''' </summary>
    Public Sub Cal_Genk_HR(n As Integer)

        Dim j As Integer
        Dim Kti As Integer
        Dim Dan As Integer
        Dim Kmn As Integer
        Dim sum1 As Integer
        Dim sum2 As Integer
        Dim Kmx As Integer
        ' Per side, Ass_pre, Dan_pre and DKEI_pre hold the largest Ass found so far, plus that
        ' element's layer count and DKEI values. DKEI_pre has room for layers 0 to 3 only, so a
        ' TKDan above 4 raises an index error in the copy loops.
        Dim Ass_pre(1) As Double
        Dim DKEI_pre(1, 3) As Double
        Dim Dan_pre(1) As Integer

        For j = 0 To Hek(n).jb.Length - 1

            ' SetCal_As and Cal_HTK_As run once per element before either side is handled, so what
            ' they set is in place before Cal_dy and the checks read it.
            Hek(n).jb(j).SetCal_As()
            Hek(n).jb(j).Cal_HTK_As(Khn.S_Sekkei, Khn.sw_Keta_TKK, Khn.sw_KyAHkS)


            For Kti = 0 To 1

                Hek(n).jb(j).Cal_dy(Kti)

                ' With sw_TKK = 0, each candidate index from 0 to np - 1 of JG(Kti) may be tried;
                ' otherwise a single pass is made. If np is 0, Kmx becomes -1 and the candidate
                ' loop does not run. That side then keeps its earlier DKEI values and is not
                ' checked in this pass.
                If Hek(n).sw_TKK = 0 Then
                    Kmx = Hek(n).jb(j).JG(Kti).np - 1
                Else
                    Kmx = 0
                End If

                For Kmn = 0 To Kmx

                    ' sum1 is reset for each candidate, so only the current candidate's status
                    ' codes decide whether the search stops.
                    sum1 = 0

                    If Hek(n).sw_TKK = 0 Then

                        For Dan = 0 To Hek(n).jb(j).TKDan(Kti) - 1
                            ' Layer Dan of side Kti takes candidate Kmn's value, and DKED is
                            ' derived from it through Set_KTK, which keeps the two arrays paired
                            ' layer by layer.
                            Hek(n).jb(j).DKEI(Kti, Dan) = Hek(n).jb(j).JG(Kti).dn(Dan).tk3(Kmn)

                            Hek(n).jb(j).DKED(Kti, Dan) = Set_KTK(Hek(n).jb(j).DKEI(Kti, Dan))

                        Next

                    Else

                        For Dan = 0 To Hek(n).jb(j).TKDan(Kti) - 1
                            Hek(n).jb(j).DKEI(Kti, Dan) = TKK(Hek(n).jb(j).TKKN(Kti, Dan))

                            Hek(n).jb(j).DKED(Kti, Dan) = KTK(Hek(n).jb(j).TKKN(Kti, Dan))
                        Next
                    End If

                    ' Cal_Hr_Shgn_Data has to come after the DKEI/DKED update and before the eg
                    ' and sg checks, which read element fields for side Kti.
                    Hek(n).jb(j).Cal_Hr_Shgn_Data(Kti)


                    ' The eg and sg group results are added together. A total of zero ends the
                    ' search at this candidate and leaves its DKEI values in the element. If no
                    ' candidate totals zero, the last one tried (Kmx) stays in the element.
                    sum1 = sum1 + Cal_Genk_HR_eg(j, Kti, n)

                    sum1 = sum1 + Cal_Genk_HR_sg(j, Kti, n)

                    If sum1 = 0 Then Exit For

                Next    'Kmn


            Next 'Kti

            ' The hg group runs only after both sides are done, because Cal_Genk_HR_hg_m reads
            ' Ass(0), Ass(1), Kmx(0) and Kmx(1) of the element. Side 0 therefore depends on side
            ' 1's final state. Its return value is not used.
            For Kti = 0 To 1
                Cal_Genk_HR_hg(j, Kti, n)
            Next

        Next 'j

        ' Second pass, run only when layers came from candidates (sw_TKK = 0). sw_EDT_HR = 0
        ' treats all elements as one group. sw_EDT_HR = 1 treats index ranges 0 to jbNum(0) - 1
        ' and jbNum(0) to jbNum(2) - 1 as two groups, and jbNum(1) is not read. Any other value
        ' keeps the first-pass results.
        If Hek(n).sw_TKK = 0 Then

            If Khn.sw_EDT_HR = 0 Then

                Ass_pre(0) = 0
                Ass_pre(1) = 0

                For j = 0 To Hek(n).jb.Length - 1
                    For Kti = 0 To 1

                        ' The test is strictly less-than, so on equal Ass the earlier element is
                        ' kept. Example: Ass values of 1200, 1500 and 1500 for elements 0 to 2
                        ' select element 1. If no element's Ass is above 0, Dan_pre is not
                        ' changed.
                        If Ass_pre(Kti) < Hek(n).jb(j).Ass(Kti) Then
                            Ass_pre(Kti) = Hek(n).jb(j).Ass(Kti)
                            Dan_pre(Kti) = Hek(n).jb(j).TKDan(Kti)

                            For Dan = 0 To Dan_pre(Kti) - 1
                                DKEI_pre(Kti, Dan) = Hek(n).jb(j).DKEI(Kti, Dan)
                            Next
                        End If

                    Next
                Next

                For j = 0 To Hek(n).jb.Length - 1
                    For Kti = 0 To 1

                        ' The number of layers copied is the smaller of this element's TKDan and
                        ' the selected element's count; layers beyond it keep their own values.
                        ' Example: TKDan 3 with Dan_pre 2 copies layers 0 and 1.
                        If Hek(n).jb(j).TKDan(Kti) >= Dan_pre(Kti) Then
                            Dan = Dan_pre(Kti)
                        Else
                            Dan = Hek(n).jb(j).TKDan(Kti)
                        End If

                        ' The loop end Dan - 1 is evaluated once when the For starts, so reusing
                        ' Dan as the counter still runs the number of layers just computed.
                        For Dan = 0 To Dan - 1
                            Hek(n).jb(j).DKEI(Kti, Dan) = DKEI_pre(Kti, Dan)
                            Hek(n).jb(j).DKED(Kti, Dan) = Set_KTK(Hek(n).jb(j).DKEI(Kti, Dan))
                        Next

                        ' After the copy, each side is checked again in the same order as in the
                        ' first pass, and hg then runs for both sides. The eg and sg results are
                        ' not used here, so no candidate search is repeated.
                        Hek(n).jb(j).Cal_Hr_Shgn_Data(Kti)

                        Cal_Genk_HR_eg(j, Kti, n)

                        Cal_Genk_HR_sg(j, Kti, n)

                    Next 'Kti

                    For Kti = 0 To 1
                        Cal_Genk_HR_hg(j, Kti, n)
                    Next 'Kti

                Next 'j

            ElseIf Khn.sw_EDT_HR = 1 Then

                ' Here Kmn counts the two groups, not candidates. sum1 and sum2 become each
                ' group's start index and end-plus-one index, and Ass_pre is reset for each group.
                For Kmn = 0 To 1

                    If Kmn = 0 Then
                        sum1 = 0
                        sum2 = Hek(n).jbNum(0)

                    Else
                        sum1 = Hek(n).jbNum(0)
                        sum2 = Hek(n).jbNum(2)

                    End If

                    Ass_pre(0) = 0
                    Ass_pre(1) = 0

                    ' Same selection as in the single-group branch, but limited to the group, so
                    ' each group gets the layer layout of its own element with the largest Ass.
                    For j = sum1 To sum2 - 1
                        For Kti = 0 To 1

                            If Ass_pre(Kti) < Hek(n).jb(j).Ass(Kti) Then
                                Ass_pre(Kti) = Hek(n).jb(j).Ass(Kti)
                                Dan_pre(Kti) = Hek(n).jb(j).TKDan(Kti)

                                For Dan = 0 To Dan_pre(Kti) - 1
                                    DKEI_pre(Kti, Dan) = Hek(n).jb(j).DKEI(Kti, Dan)
                                Next
                            End If

                        Next
                    Next

                    ' Each element of the group is checked again exactly as in the single-group
                    ' branch, with hg after both sides.
                    For j = sum1 To sum2 - 1

                        For Kti = 0 To 1

                            If Hek(n).jb(j).TKDan(Kti) >= Dan_pre(Kti) Then
                                Dan = Dan_pre(Kti)
                            Else
                                Dan = Hek(n).jb(j).TKDan(Kti)
                            End If

                            For Dan = 0 To Dan - 1
                                Hek(n).jb(j).DKEI(Kti, Dan) = DKEI_pre(Kti, Dan)
                                Hek(n).jb(j).DKED(Kti, Dan) = Set_KTK(Hek(n).jb(j).DKEI(Kti, Dan))
                            Next

                            Hek(n).jb(j).Cal_Hr_Shgn_Data(Kti)

                            Cal_Genk_HR_eg(j, Kti, n)

                            Cal_Genk_HR_sg(j, Kti, n)

                        Next 'Kti

                        For Kti = 0 To 1
                            Cal_Genk_HR_hg(j, Kti, n)
                        Next 'Kti

                    Next 'j
                Next 'Kmn

            End If

        End If

    End Sub

    ''' <summary>
    ''' Kyoy procedure for section n. It uses the same element loop, candidate search and second
    ''' pass as Cal_Genk_HR, but each side is judged only by Cal_Kyoy_Hr_Dt, and no hg group runs.
    ''' </summary>
    Public Sub Cal_Kyoy_HR(n As Integer)

        Dim j As Integer
        Dim Kti As Integer
        Dim Dan As Integer
        Dim Kmn As Integer
        Dim sum1 As Integer
        Dim sum2 As Integer
        Dim Kmx As Integer
        Dim Ass_pre(1) As Double
        Dim DKEI_pre(1, 3) As Double
        Dim Dan_pre(1) As Integer

        For j = 0 To Hek(n).jb.Length - 1

            Hek(n).jb(j).SetCal_As()
            Hek(n).jb(j).Cal_HTK_As(Khn.S_Sekkei, Khn.sw_Keta_TKK, Khn.sw_KyAHkS)

            For Kti = 0 To 1

                Hek(n).jb(j).Cal_dy(Kti)

                If Hek(n).sw_TKK = 0 Then
                    Kmx = Hek(n).jb(j).JG(Kti).np - 1
                Else
                    Kmx = 0
                End If

                For Kmn = 0 To Kmx

                    sum1 = 0

                    If Hek(n).sw_TKK = 0 Then

                        For Dan = 0 To Hek(n).jb(j).TKDan(Kti) - 1
                            Hek(n).jb(j).DKEI(Kti, Dan) = Hek(n).jb(j).JG(Kti).dn(Dan).tk3(Kmn)

                            Hek(n).jb(j).DKED(Kti, Dan) = Set_KTK(Hek(n).jb(j).DKEI(Kti, Dan))

                        Next

                    Else

                        For Dan = 0 To Hek(n).jb(j).TKDan(Kti) - 1

                            Hek(n).jb(j).DKEI(Kti, Dan) = TKK(Hek(n).jb(j).TKKN(Kti, Dan))

                            Hek(n).jb(j).DKED(Kti, Dan) = KTK(Hek(n).jb(j).TKKN(Kti, Dan))

                        Next
                    End If

                    Hek(n).jb(j).Cal_Hr_Shgn_Data(Kti)

                    ' Cal_Kyoy_Hr_Dt returns 0 when no check fails, because a function that
                    ' assigns no result returns the Integer default. The first passing candidate
                    ' therefore ends the search.
                    sum1 = sum1 + Cal_Kyoy_Hr_Dt(j, Kti, n)

                    If sum1 = 0 Then Exit For

                Next    'Kmn


            Next 'Kti


        Next 'j

        If Hek(n).sw_TKK = 0 Then

            If Khn.sw_EDT_HR = 0 Then

                Ass_pre(0) = 0
                Ass_pre(1) = 0

                For j = 0 To Hek(n).jb.Length - 1
                    For Kti = 0 To 1

                        If Ass_pre(Kti) < Hek(n).jb(j).Ass(Kti) Then
                            Ass_pre(Kti) = Hek(n).jb(j).Ass(Kti)
                            Dan_pre(Kti) = Hek(n).jb(j).TKDan(Kti)

                            For Dan = 0 To Dan_pre(Kti) - 1
                                DKEI_pre(Kti, Dan) = Hek(n).jb(j).DKEI(Kti, Dan)
                            Next
                        End If

                    Next
                Next

                For j = 0 To Hek(n).jb.Length - 1
                    For Kti = 0 To 1

                        If Hek(n).jb(j).TKDan(Kti) >= Dan_pre(Kti) Then
                            Dan = Dan_pre(Kti)
                        Else
                            Dan = Hek(n).jb(j).TKDan(Kti)
                        End If

                        For Dan = 0 To Dan - 1
                            Hek(n).jb(j).DKEI(Kti, Dan) = DKEI_pre(Kti, Dan)
                            Hek(n).jb(j).DKED(Kti, Dan) = Set_KTK(Hek(n).jb(j).DKEI(Kti, Dan))
                        Next

                        Hek(n).jb(j).Cal_Hr_Shgn_Data(Kti)

                        ' The return value is not used; the call refreshes the stored values for
                        ' the copied layout.
                        Cal_Kyoy_Hr_Dt(j, Kti, n)

                    Next 'Kti

                Next 'j

            ElseIf Khn.sw_EDT_HR = 1 Then

                For Kmn = 0 To 1

                    If Kmn = 0 Then
                        sum1 = 0
                        sum2 = Hek(n).jbNum(0)

                    Else
                        sum1 = Hek(n).jbNum(0)
                        sum2 = Hek(n).jbNum(2)

                    End If

                    Ass_pre(0) = 0
                    Ass_pre(1) = 0

                    For j = sum1 To sum2 - 1
                        For Kti = 0 To 1

                            If Ass_pre(Kti) < Hek(n).jb(j).Ass(Kti) Then
                                Ass_pre(Kti) = Hek(n).jb(j).Ass(Kti)
                                Dan_pre(Kti) = Hek(n).jb(j).TKDan(Kti)

                                For Dan = 0 To Dan_pre(Kti) - 1
                                    DKEI_pre(Kti, Dan) = Hek(n).jb(j).DKEI(Kti, Dan)
                                Next
                            End If

                        Next
                    Next

                    For j = sum1 To sum2 - 1

                        For Kti = 0 To 1

                            If Hek(n).jb(j).TKDan(Kti) >= Dan_pre(Kti) Then
                                Dan = Dan_pre(Kti)
                            Else
                                Dan = Hek(n).jb(j).TKDan(Kti)
                            End If

                            For Dan = 0 To Dan - 1
                                Hek(n).jb(j).DKEI(Kti, Dan) = DKEI_pre(Kti, Dan)
                                Hek(n).jb(j).DKED(Kti, Dan) = Set_KTK(Hek(n).jb(j).DKEI(Kti, Dan))
                            Next

                            Hek(n).jb(j).Cal_Hr_Shgn_Data(Kti)

                            Cal_Kyoy_Hr_Dt(j, Kti, n)

                        Next 'Kti

                    Next 'j
                Next 'Kmn

            End If

        End If

    End Sub

    ''' <summary>
    ''' Adds up the bending check and the two shear checks for element i, side m; a non-zero total
    ''' makes the caller try the next candidate. The three write separate fields and read none of
    ''' each other's results, so their order does not matter.
    ''' </summary>
    Public Function Cal_Genk_HR_eg(i As Integer, m As Integer, n As Integer) As Integer

        Dim hntk As Integer

        hntk = 0

        hntk = hntk + Cal_Genk_HR_eg_m(i, m, n)
        hntk = hntk + Cal_Genk_HR_eg_s1(i, m, n)
        hntk = hntk + Cal_Genk_HR_eg_s2(i, m, n)

        Cal_Genk_HR_eg = hntk

    End Function


    ''' <summary>
    ''' Bending check. It computes the required area Asdn, the capacity Mueg and the ratio MdMu =
    ''' Ge_j_i·Mdeg/Mueg. It returns BUZAIGEN when Asdn exceeds Ass or MdMu exceeds 1, and COMPLETE
    ''' otherwise. When Cal_HR_Eg(0) is UNNOCAL it returns 0 without touching stored values.
    ''' </summary>
    Public Function Cal_Genk_HR_eg_m(i As Integer, m As Integer, n As Integer) As Integer

        Dim hntk As Integer
        Dim Mdeg As Double
        Dim b As Double
        Dim d As Double
        Dim C1 As Double
        Dim Gb_j_p As Double
        Dim Ge_j_i As Double

        If Gkh(n).Cal_HR_Eg(0) = CAL_COMMON.RESULTTYPE.UNNOCAL Then
            hntk = 0
            Cal_Genk_HR_eg_m = hntk
            Exit Function

        End If

        Mdeg = Math.Abs(Hek(n).jb(i).Mdeg(m))

        ' A zero moment stores zeros in all three results and returns COMPLETE without evaluating
        ' the formulas.
        If Mdeg = 0.0# Then
            Hek(n).jb(i).Asdn(m) = 0.0#
            Hek(n).jb(i).Mueg(m) = 0.0#
            Hek(n).jb(i).MdMu(m) = 0.0#

            hntk = CAL_COMMON.RESULTTYPE.COMPLETE
            Cal_Genk_HR_eg_m = hntk
            Exit Function

        End If

        b = Hek(n).jb(i).Ass(m)

        d = Hek(n).jb(i).ddy(m)

        C1 = 1.7# * Khn.Fcd(0) * Hek(n).jb(i).m_db

        ' Gb_j_p is Gb(0,0) for Meg up to 4 and Gb(0,1) above. For Ge_j_i, Meg 0, 1 and 4 give
        ' Gi(0), 2 gives Gi(3), 3 gives Gi(2), and any other value up to 5, negatives included,
        ' gives Gi(1). Above 5 no branch matches and Ge_j_i stays 0.
        If Hek(n).jb(i).Meg(m) <= 4 Then
            Gb_j_p = Khn.Gb(0, 0)
        Else
            Gb_j_p = Khn.Gb(0, 1)
        End If

        If Hek(n).jb(i).Meg(m) = 0 Then
            Ge_j_i = Khn.Gi(0)
        ElseIf Hek(n).jb(i).Meg(m) = 1 Then
            Ge_j_i = Khn.Gi(0)
        ElseIf Hek(n).jb(i).Meg(m) = 2 Then
            Ge_j_i = Khn.Gi(3)
        ElseIf Hek(n).jb(i).Meg(m) = 3 Then
            Ge_j_i = Khn.Gi(2)
        ElseIf Hek(n).jb(i).Meg(m) = 4 Then
            Ge_j_i = Khn.Gi(0)
        ElseIf Hek(n).jb(i).Meg(m) <= 5 Then
            Ge_j_i = Khn.Gi(1)
        End If

        ' With C1 = 1.7·Fcd(0)·m_db, let a = (d - √(d² - 4Y))/2, where Y = Gb·Gi·|Mdeg|·1e6/C1.
        ' This a is the smaller root of a² - d·a + Y = 0, so C1·a·(d - a) equals the factored
        ' moment, and Asdn = C1·a/Fyd(0). Example: d 500 and Y 40000 give √90000 = 300, so a =
        ' 100.
        Hek(n).jb(i).Asdn(m) = C1 * (d - Math.Sqrt(d * d - 4.0# * Gb_j_p * Ge_j_i * Mdeg * 1000000 / C1)) / 2.0 / Khn.Fyd(0)

        ' Mueg = Ass·Fyd·d·(1 - pww·Fyd/(1.7·Fcd))/Gb_j_p, divided by 1e6 to undo the scaling
        ' applied to the moment in Asdn.
        Hek(n).jb(i).Mueg(m) = b * Khn.Fyd(0) * d * (1.0# - Hek(n).jb(i).pww(m) / 1.7# * Khn.Fyd(0) / Khn.Fcd(0)) / Gb_j_p / 1000000.0#

        Hek(n).jb(i).MdMu(m) = Ge_j_i * Hek(n).jb(i).Mdeg(m) / Hek(n).jb(i).Mueg(m)

        ' Set_PdKetaMarume is applied to Asdn and to MdMu, each with its comparison partner and 3,
        ' before the tests below, so the tests see whatever those calls leave.
        Set_PdKetaMarume(Hek(n).jb(i).Asdn(m), Hek(n).jb(i).Ass(m), 3)

        Set_PdKetaMarume(Hek(n).jb(i).MdMu(m), DATANMBR.ICHI, 3)

        If Hek(n).jb(i).Asdn(m) > Hek(n).jb(i).Ass(m) Then
            hntk = CAL_COMMON.RESULTTYPE.BUZAIGEN
        Else

            If Hek(n).jb(i).MdMu(m) > 1.0# Then
                hntk = CAL_COMMON.RESULTTYPE.BUZAIGEN
            Else
                hntk = CAL_COMMON.RESULTTYPE.COMPLETE
            End If

        End If

        Cal_Genk_HR_eg_m = hntk

    End Function

    ''' <summary>
    ''' Shear check. Vydeg is a part built from Fvcd(0) plus, when HTK.Kei is not 0, a part built
    ''' from HTK.Aws and HTK.Pich. A ratio VdVyd = Ge_s_i·Sdeg/Vydeg above 1 returns BUZAIGEN.
    ''' Unlike the bending check, an UNNOCAL flag returns COMPLETE rather than 0, and zero shear
    ''' stores zeros.
    ''' </summary>
    Public Function Cal_Genk_HR_eg_s1(i As Integer, m As Integer, n As Integer) As Integer

        Dim hntk As Integer

        Dim bb As Double
        Dim d As Double
        Dim pw As Double
        Dim Gb_s_p As Double
        Dim Ge_s_i As Double

        Dim b As Double
        Dim Bp As Double
        Dim BN As Double
        Dim Aws As Double
        Dim SS As Double
        Dim sinsg As Double
        Dim fwyd As Double

        If Gkh(n).Cal_HR_Eg(1) = CAL_COMMON.RESULTTYPE.UNNOCAL Then
            hntk = CAL_COMMON.RESULTTYPE.COMPLETE
            Cal_Genk_HR_eg_s1 = hntk
            Exit Function

        End If

        bb = Hek(n).jb(i).m_db

        d = Hek(n).jb(i).ddy(m)

        pw = Hek(n).jb(i).pww(m)

        If Math.Abs(Hek(n).jb(i).Sdeg(m)) = 0.0# Then
            Hek(n).jb(i).Vcdeg(m) = 0.0#
            Hek(n).jb(i).Vsdeg(m) = 0.0#
            Hek(n).jb(i).Vydeg(m) = 0.0#
            Hek(n).jb(i).VdVyd(m) = 0.0#

            hntk = CAL_COMMON.RESULTTYPE.COMPLETE
            Cal_Genk_HR_eg_s1 = hntk
            Exit Function

        End If

        ' Uses the same factor mapping as the bending check, but keyed by Seg and reading row 1 of
        ' Gb.
        If Hek(n).jb(i).Seg(m) <= 4 Then
            Gb_s_p = Khn.Gb(1, 0)
        Else
            Gb_s_p = Khn.Gb(1, 1)
        End If

        If Hek(n).jb(i).Seg(m) = 0 Then
            Ge_s_i = Khn.Gi(0)
        ElseIf Hek(n).jb(i).Seg(m) = 1 Then
            Ge_s_i = Khn.Gi(0)
        ElseIf Hek(n).jb(i).Seg(m) = 2 Then
            Ge_s_i = Khn.Gi(3)
        ElseIf Hek(n).jb(i).Seg(m) = 3 Then
            Ge_s_i = Khn.Gi(2)
        ElseIf Hek(n).jb(i).Seg(m) = 4 Then
            Ge_s_i = Khn.Gi(0)
        ElseIf Hek(n).jb(i).Seg(m) <= 5 Then
            Ge_s_i = Khn.Gi(1)
        End If

        b = Hek(n).jb(i).Bd(m)
        Bp = Hek(n).jb(i).Bp(m)
        BN = Hek(n).jb(i).Bn(m)
        ' SS = d/1.15. sinsg is π/2, so Sin + Cos evaluates to 1 within floating error, and the
        ' HTK term reduces to Aws·fwyd·SS/Pich/Gb_s_p/1000.
        SS = d / 1.15

        fwyd = Khn.Fwyd
        sinsg = 1.570796326794895
        Aws = Hek(n).jb(i).HTK.Aws

        Hek(n).jb(i).Vcdeg(m) = rnd455(b * Bp * BN * Khn.Fvcd(0) * bb * d / Gb_s_p / 1000.0#, 3)

        If Hek(n).jb(i).HTK.Kei = 0 Then
            Hek(n).jb(i).Vsdeg(m) = 0.0#
        Else
            ' Gb_s_p is taken from row 2 of Gb for the HTK term only; Vcdeg above has already used
            ' row 1.
            If Hek(n).jb(i).Seg(m) <= 4 Then
                Gb_s_p = Khn.Gb(2, 0)
            Else
                Gb_s_p = Khn.Gb(2, 1)
            End If

            Hek(n).jb(i).Vsdeg(m) = rnd455(Aws * fwyd * (Math.Sin(sinsg) + Math.Cos(sinsg)) / Hek(n).jb(i).HTK.Pich * SS / Gb_s_p / 1000.0#, 3)

        End If

        Hek(n).jb(i).Vydeg(m) = Hek(n).jb(i).Vcdeg(m) + Hek(n).jb(i).Vsdeg(m)

        Hek(n).jb(i).VdVyd(m) = Ge_s_i * Hek(n).jb(i).Sdeg(m) / Hek(n).jb(i).Vydeg(m)

        Set_PdKetaMarume(Hek(n).jb(i).VdVyd(m), DATANMBR.ICHI, 3)

        If Hek(n).jb(i).VdVyd(m) > 1.0# Then
            hntk = CAL_COMMON.RESULTTYPE.BUZAIGEN
        Else
            hntk = CAL_COMMON.RESULTTYPE.COMPLETE
        End If

        Cal_Genk_HR_eg_s1 = hntk

    End Function

    ''' <summary>
    ''' Second shear check: Vwdeg = Fwcd(0)·m_db·dy/Gb_s_p/1000, with the same Gb and Gi selection
    ''' by Seg as eg_s1. A VdVwd above 1 returns BUZAIGEN, and an Sdeg of 0 stores zeros and returns
    ''' COMPLETE. Example: Fwcd 4, m_db 1000, dy 500 and Gb 1.3 give about 1538 before rnd455.
    ''' </summary>
    Public Function Cal_Genk_HR_eg_s2(i As Integer, m As Integer, n As Integer) As Integer

        Dim hntk As Integer


        Dim dy As Double
        Dim pw As Double
        Dim Mdse As Double
        Dim Gb_s_p As Double
        Dim Ge_s_i As Double

        If Gkh(n).Cal_HR_Eg(2) = CAL_COMMON.RESULTTYPE.UNNOCAL Then
            hntk = CAL_COMMON.RESULTTYPE.COMPLETE
            Cal_Genk_HR_eg_s2 = hntk
            Exit Function

        End If

        dy = Hek(n).jb(i).ddy(m)

        pw = Hek(n).jb(i).pww(m)

        Mdse = Math.Abs(Hek(n).jb(i).Sdeg(m))

        If Mdse = 0.0# Then

            Hek(n).jb(i).Vwdeg(m) = 0.0#
            Hek(n).jb(i).VdVwd(m) = 0.0#

            hntk = CAL_COMMON.RESULTTYPE.COMPLETE
            Cal_Genk_HR_eg_s2 = hntk
            Exit Function

        End If

        If Hek(n).jb(i).Seg(m) <= 4 Then
            Gb_s_p = Khn.Gb(1, 0)
        Else
            Gb_s_p = Khn.Gb(1, 1)
        End If

        If Hek(n).jb(i).Seg(m) = 0 Then
            Ge_s_i = Khn.Gi(0)
        ElseIf Hek(n).jb(i).Seg(m) = 1 Then
            Ge_s_i = Khn.Gi(0)
        ElseIf Hek(n).jb(i).Seg(m) = 2 Then
            Ge_s_i = Khn.Gi(3)
        ElseIf Hek(n).jb(i).Seg(m) = 3 Then
            Ge_s_i = Khn.Gi(2)
        ElseIf Hek(n).jb(i).Seg(m) = 4 Then
            Ge_s_i = Khn.Gi(0)
        ElseIf Hek(n).jb(i).Seg(m) <= 5 Then
            Ge_s_i = Khn.Gi(1)
        End If

        Dim Fwcd As Double

        Fwcd = Khn.Fwcd(0)

        Hek(n).jb(i).Vwdeg(m) = rnd455(Fwcd * Hek(n).jb(i).m_db * dy / Gb_s_p / 1000.0#, 3)

        Hek(n).jb(i).VdVwd(m) = Ge_s_i * Mdse / Hek(n).jb(i).Vwdeg(m)

        Set_PdKetaMarume(Hek(n).jb(i).VdVwd(m), DATANMBR.ICHI, 3)

        If Hek(n).jb(i).VdVwd(m) > 1.0# Then
            hntk = CAL_COMMON.RESULTTYPE.BUZAIGEN
        Else
            hntk = CAL_COMMON.RESULTTYPE.COMPLETE
        End If

        Cal_Genk_HR_eg_s2 = hntk

    End Function


    ''' <summary>
    ''' Adds up the four sg checks. sg_m has to run first, because it stores kksg, jjsg, Cjsg, SGse,
    ''' dwsg and wlim, which sg_o and sg_NaCl read for the same element and side.
    ''' </summary>
    Public Function Cal_Genk_HR_sg(i As Integer, m As Integer, n As Integer) As Integer

        Dim hntk As Integer

        hntk = 0

        hntk = hntk + Cal_Genk_HR_sg_m(i, m, n)
        hntk = hntk + Cal_Genk_HR_sg_o(i, m, n)
        hntk = hntk + Cal_Genk_HR_sg_s(i, m, n)

        hntk = hntk + Cal_Genk_HR_sg_NaCl(i, m, n)

        Cal_Genk_HR_sg = hntk

    End Function


    ''' <summary>
    ''' SGsc = 2·|Mdse|·1e6/(kksg·jjsg·m_db·ddy²) is stored even when Cal_HR_Sg(0) is UNNOCAL, and
    ''' index 9 of Chk_Gk_Hr_Data_RT reads it. The check fails when SGsc exceeds 0.4·Fck, and the
    ''' results use the judge codes buzaigen and nn.
    ''' </summary>
    Public Function Cal_Genk_HR_sg_o(i As Integer, m As Integer, n As Integer) As Integer

        Dim hntk As Integer
        Dim Mdse As Double
        Dim Ass As Double
        Dim m_dB As Double
        Dim ddy As Double
        Dim kksg As Double
        Dim jjsg As Double

        Mdse = Math.Abs(Hek(n).jb(i).Mdse(m)) * 1000000
        Ass = Hek(n).jb(i).Ass(m)
        m_dB = Hek(n).jb(i).m_db
        ddy = Hek(n).jb(i).ddy(m)
        kksg = Hek(n).jb(i).kksg(m)
        jjsg = Hek(n).jb(i).jjsg(m)
        Hek(n).jb(i).SGsc(m) = rnd455(2.0# * Mdse / (kksg * jjsg * m_dB * ddy * ddy), 3)


        If Gkh(n).Cal_HR_Sg(0) = CAL_COMMON.RESULTTYPE.UNNOCAL Then
            hntk = CAL_COMMON.RESULTTYPE.COMPLETE
            Cal_Genk_HR_sg_o = hntk
            Exit Function

        End If

        If Hek(n).jb(i).SGsc(m) > 0.4 * Khn.Fck Then
            hntk = CAL_COMMON.judge.buzaigen
        Else
            hntk = CAL_COMMON.judge.nn
        End If

        Cal_Genk_HR_sg_o = hntk

    End Function

    ''' <summary>
    ''' Stores kksg, jjsg, Cjsg, kkk1 to kkk3, SGse, dwsg and wlim before the check flag is read,
    ''' then returns judge.buzaigen when dwsg exceeds wlim. kwlim is 1.1 when sw_HkyCl_HR(0) is not
    ''' 0 and 1 otherwise. It multiplies dwsg and wlim alike, so it changes their stored values but
    ''' not their ratio, and it is also stored as kkk1.
    ''' </summary>
    Public Function Cal_Genk_HR_sg_m(i As Integer, m As Integer, n As Integer) As Integer

        Dim hntk As Integer
        Dim Msdsg(2) As Double
        Dim Ass As Double
        Dim ddy As Double
        Dim Ne As Double
        Dim pw As Double
        Dim Msdsg0 As Double
        Dim kkk1 As Double
        Dim kkk2 As Double
        Dim kkk3 As Double
        Dim kjsg As Double
        Dim pwlim As Double
        Dim cf_1 As Double
        Dim dk(1), dh(1) As Double
        Dim tmp1 As Double
        Dim kwlim As Double

        If Khn.sw_HkyCl_HR(0) = 0 Then
            kwlim = 1.0#
        Else
            kwlim = 1.1#
        End If

        Msdsg0 = Math.Abs(Hek(n).jb(i).Mdsg(m)) * 1000.0#
        Ass = Hek(n).jb(i).Ass(m)
        ddy = Hek(n).jb(i).ddy(m)
        Ne = Khn.Ne
        pw = Hek(n).jb(i).pww(m)

        ' kksg = √(2·Ne·pw + (Ne·pw)²) - Ne·pw and jjsg = 1 - kksg/3. Example: Ne·pw = 0.08 gives
        ' √0.1664 ≈ 0.4079, so kksg ≈ 0.3279 and jjsg ≈ 0.8907.
        Hek(n).jb(i).kksg(m) = rnd455(Math.Sqrt(2 * Ne * pw + (Ne * pw) ^ 2) - Ne * pw, 6)

        Hek(n).jb(i).jjsg(m) = rnd455(1.0# - Hek(n).jb(i).kksg(m) / 3.0#, 6)

        ' With SW_Wlim = 0, Cjsg is fixed at 50 for side 0 and 70 for side 1. Otherwise it comes
        ' from JKTk or JKBh less an amount dk, derived from DKEI layer 0 or from Kmx by one of
        ' three rules chosen by sw_TK_KBR.
        If Khn.SW_Wlim = 0 Then
            If m = 0 Then
                Hek(n).jb(i).Cjsg(m) = 50.0#
            Else
                Hek(n).jb(i).Cjsg(m) = 70.0#
            End If
        Else

            If Khn.sw_TK_KBR = 0 Then
                ' Example for a value of 25: rule 0 gives 10 + Floor(1.25)·10 = 20; rule 1 gives
                ' Ceiling(2.5)·10/2 = 15; any other rule gives Ceiling(12.5) = 13.
                dk(0) = 10.0# + Math.Floor(Hek(n).jb(i).DKEI(m, 0) / 20.0#) * 10.0#
                dk(1) = 10.0# + Math.Floor(Hek(n).jb(i).Kmx(m) / 20.0#) * 10.0#
            ElseIf Khn.sw_TK_KBR = 1 Then
                dk(0) = Math.Ceiling(Hek(n).jb(i).DKEI(m, 0) / 10.0#) * 10.0# / 2.0#
                dk(1) = Math.Ceiling(Hek(n).jb(i).Kmx(m) / 10.0#) * 10.0# / 2.0#
            Else
                dk(0) = Math.Ceiling(Hek(n).jb(i).DKEI(m, 0) / 2.0#)
                dk(1) = Math.Ceiling(Hek(n).jb(i).Kmx(m) / 2.0#)
            End If

            dh(0) = Hek(n).jb(i).JKTk(m) - dk(0)
            dh(1) = Hek(n).jb(i).JKBh(m) - dk(1)


            ' When sw_KBR_mx is not 0, each dh is capped at 100. sw_SelKBR = 0 takes the smaller
            ' of the two; otherwise dh(0) alone is used.
            If Khn.sw_KBR_mx <> 0 Then
                If dh(0) >= 100.0# Then dh(0) = 100.0#
                If dh(1) >= 100.0# Then dh(1) = 100.0#
            End If

            If Khn.sw_SelKBR = 0 Then
                If dh(0) < dh(1) Then
                    Hek(n).jb(i).Cjsg(m) = dh(0)
                Else
                    Hek(n).jb(i).Cjsg(m) = dh(1)
                End If
            Else
                Hek(n).jb(i).Cjsg(m) = dh(0)
            End If
        End If


        Hek(n).jb(i).kkk1(m) = 1

        ' tmp1 is the second argument passed to rnd455. It is 6 minus k2_mrm here and 6 minus
        ' k3_mrm below, and it is kept at 0 or more.
        tmp1 = 6 - Khn.k2_mrm

        If tmp1 < 0.0# Then tmp1 = 0

        ' kkk2 = 15/(Fcd(1) + 20) + 0.7; for example, Fcd(1) = 30 gives 0.3 + 0.7 = 1.0.
        Hek(n).jb(i).kkk2(m) = rnd455(15.0# / (Khn.Fcd(1) + 20.0#) + 0.7, tmp1)

        tmp1 = 6 - Khn.k3_mrm

        If tmp1 < 0.0# Then tmp1 = 0

        ' kkk3 = 5·(TKDan + 2)/(7·TKDan + 8) with floating division: one layer gives 15/15 = 1,
        ' two layers give 20/22 ≈ 0.909.
        Hek(n).jb(i).kkk3(m) = rnd455((5 * (Hek(n).jb(i).TKDan(m) + 2)) / (7 * Hek(n).jb(i).TKDan(m) + 8), tmp1)

        ' wlim = Cjsg·Wlim(1, m), capped at the value for a Cjsg of 100. Example: Cjsg 120 and
        ' Wlim 0.005 give 0.6, which is capped to 0.5.
        Hek(n).jb(i).wlim(m) = Hek(n).jb(i).Cjsg(m) * Khn.Wlim(1, m)
        If (Hek(n).jb(i).wlim(m)) > (100.0# * Khn.Wlim(1, m)) Then Hek(n).jb(i).wlim(m) = (100.0# * Khn.Wlim(1, m))


        kkk1 = Hek(n).jb(i).kkk1(m)
        kkk2 = Hek(n).jb(i).kkk2(m)
        kkk3 = Hek(n).jb(i).kkk3(m)
        kjsg = Hek(n).jb(i).Cjsg(m)
        pwlim = Hek(n).jb(i).cfi(m)
        cf_1 = Hek(n).jb(i).Kmn(m)
        ' SGse = |Mdsg|·1000/(Ass·jjsg·ddy), and dwsg = 1.1·kkk1·kkk2·kkk3·(4·Cjsg + 0.7·(cfi -
        ' Kmn))·(SGse/(Ess/1e6) + Epsf(1)). The kkk1 read here is the 1 set above, read before
        ' kwlim is stored into it.
        Hek(n).jb(i).SGse(m) = rnd455(Msdsg0 / (Ass * Hek(n).jb(i).jjsg(m) * ddy), 3)
        Hek(n).jb(i).dwsg(m) = 1.1# * kkk1 * kkk2 * kkk3 * (4.0# * kjsg + 0.7# * (pwlim - cf_1)) * (Hek(n).jb(i).SGse(m) / (Khn.Ess / 1000000.0#) + Khn.Epsf(1))

        Hek(n).jb(i).wlim(m) = Hek(n).jb(i).wlim(m) * kwlim
        Hek(n).jb(i).dwsg(m) = Hek(n).jb(i).dwsg(m) * kwlim
        Hek(n).jb(i).kkk1(m) = kwlim

        Set_PdKetaMarume(Hek(n).jb(i).dwsg(m), Hek(n).jb(i).wlim(m), 3)

        If Gkh(n).Cal_HR_Sg(1) = CAL_COMMON.RESULTTYPE.UNNOCAL Then
            hntk = CAL_COMMON.RESULTTYPE.COMPLETE
            Cal_Genk_HR_sg_m = hntk
            Exit Function

        End If

        If Hek(n).jb(i).dwsg(m) > Hek(n).jb(i).wlim(m) Then
            hntk = CAL_COMMON.judge.buzaigen
        Else
            hntk = CAL_COMMON.judge.nn
        End If

        Cal_Genk_HR_sg_m = hntk

    End Function


    ''' <summary>
    ''' Computes Vcdsg = Bd·Bp·Bn·Fvcd(1)·m_db·ddy/Gb(1,2)/1000. When 0.7·Vcdsg is not below Sdsg,
    ''' it returns COMPLETE with no further work. Otherwise an element with HTK.Kei = 0 fails
    ''' outright, and any other has Sgwds compared with m_dTKsg.
    ''' </summary>
    Public Function Cal_Genk_HR_sg_s(i As Integer, m As Integer, n As Integer) As Integer

        Dim hntk As Integer

        Dim Ass As Double
        Dim ddy As Double
        Dim S0 As Double
        Dim Sss As Double
        Dim Aws As Double
        Dim Pich As Double
        Dim SS As Double
        Dim Gs2_sk2_j As Double
        Dim Bd As Double
        Dim BP As Double
        Dim BN As Double
        Dim bb As Double
        Dim Gb_s_p As Double

        If Gkh(n).Cal_HR_Sg(2) = CAL_COMMON.RESULTTYPE.UNNOCAL Then
            hntk = CAL_COMMON.RESULTTYPE.COMPLETE
            Cal_Genk_HR_sg_s = hntk
            Exit Function

        End If

        Ass = Hek(n).jb(i).Ass(m)
        ddy = Hek(n).jb(i).ddy(m)

        Bd = Hek(n).jb(i).Bd(m)
        BP = Hek(n).jb(i).Bp(m)
        BN = Hek(n).jb(i).Bn(m)
        S0 = Hek(n).jb(i).Sdsg(m)

        Gb_s_p = Khn.Gb(1, 2)

        Hek(n).jb(i).Vcdsg(m) = rnd455(Bd * BP * BN * Khn.Fvcd(1) * Hek(n).jb(i).m_db * ddy / Gb_s_p / 1000.0#, 3)

        Sss = Hek(n).jb(i).Vcdsg(m)

        If ((0.7 * Hek(n).jb(i).Vcdsg(m)) < S0) Then

            If Hek(n).jb(i).HTK.Kei = 0 Then
                hntk = CAL_COMMON.RESULTTYPE.BUZAIGEN
                Cal_Genk_HR_sg_s = hntk
                Exit Function
            Else
                SS = ddy / 1.15
                Pich = Hek(n).jb(i).HTK.Pich
                Aws = Hek(n).jb(i).HTK.Aws
                bb = Khn.m_dk2
                Gs2_sk2_j = Khn.Gf(0, 2)

                ' Sgwds = (|Vpdsg| + Vcdsg)/(Sdsg + Vcdsg)·(Sdsg -
                ' m_dk2·Vcdsg)·1000·Pich/(Aws·SS·(Sin + Cos of π/2)), with SS = ddy/1.15. Example:
                ' Vpdsg 0, Vcdsg 100, Sdsg 100 and m_dk2 0.5 give a first factor of 0.5 and a
                ' second of 50.
                Hek(n).jb(i).Sgwds(m) = rnd455((Math.Abs(Hek(n).jb(i).Vpdsg(m)) + Sss) / (S0 + Sss) * (S0 - bb * Sss) * 1000 * Pich / (Aws * SS * (Math.Sin(1.570796326794895) + Math.Cos(1.570796326794895))), 3)

                Set_PdKetaMarume(Hek(n).jb(i).Sgwds(m), Khn.m_dTKsg, 3)

                If Hek(n).jb(i).Sgwds(m) > Khn.m_dTKsg Then
                    hntk = CAL_COMMON.RESULTTYPE.BUZAIGEN
                    Cal_Genk_HR_sg_s = hntk
                    Exit Function

                End If
            End If

        End If

        hntk = CAL_COMMON.RESULTTYPE.COMPLETE
        Cal_Genk_HR_sg_s = hntk

    End Function


    ' NaCl
    Public Function Cal_Genk_HR_sg_NaCl(i As Integer, m As Integer, n As Integer) As Integer

        Dim hntk As Integer

        ' This check is gated by Cal_HR_Tg(1), not by a Cal_HR_Sg entry. It computes Cjkg, dwl,
        ' Ddd, the erf term Cimh, Cdd and the ratio CdClim = Gi(4)·Cdd/Clim(1). Side 1 fails when
        ' CdClim exceeds 1 and sw_NCal is 0; side 0 always stores 0 and returns COMPLETE.
        If Gkh(n).Cal_HR_Tg(1) = CAL_COMMON.RESULTTYPE.UNNOCAL Then
            hntk = CAL_COMMON.RESULTTYPE.COMPLETE
            Cal_Genk_HR_sg_NaCl = hntk
            Exit Function
        End If

        Dim Dd As Double
        Dim Cimh As Double
        Dim SGsehg As Double
        Dim HKYCL(1) As Double

        ' Dd is a base-10 exponent: a quadratic in W_C(1)/100 whose coefficients are chosen by
        ' sw_Ckvl(1), plus Log10(31500000). 10^Dd is used only when sw_DDcl is not 0 and S_Sekkei
        ' is not above TIKU.
        If Khn.sw_Ckvl(1) = 0 Then
            Dd = 4.5 * (Khn.W_C(1) / 100.0#) ^ 2.0# + 0.14 * (Khn.W_C(1) / 100.0#) - 8.47 + Log10(31500000.0#)
        Else
            Dd = 19.5 * (Khn.W_C(1) / 100.0#) ^ 2.0# - 13.8 * (Khn.W_C(1) / 100.0#) - 5.74 + Log10(31500000.0#)
        End If

        HKYCL(0) = Khn.sw_HkyCl_HR(0)
        HKYCL(1) = Khn.sw_HkyCl_HR(1)


        ' SGse and Cjsg come from Cal_Genk_HR_sg_m for the same element and side, so that function
        ' must have run first.
        SGsehg = Hek(n).jb(i).SGse(m)
        Hek(n).jb(i).Cjkg(m) = Hek(n).jb(i).Cjsg(m)


        ' Above TIKU, Cb_sk(n + 1) is subtracted from Cjkg. The C__F(1)·HKYCL(1) reduction is
        ' applied only if it leaves Cjkg positive, and never when HKYCL(1) is 0. Example: Cjkg 40,
        ' C__F(1) 10 and HKYCL(1) 5 give 40 - 50 < 0, so Cjkg stays 40.
        If Khn.S_Sekkei > SEKKEI.TIKU Then
            Hek(n).jb(i).Cjkg(m) = Hek(n).jb(i).Cjkg(m) - Khn.Cb_sk(n + 1)
        End If

        If HKYCL(1) = 0 Then

        ElseIf Hek(n).jb(i).Cjkg(m) - Khn.C__F(1) * HKYCL(1) > 0.0# Then
            Hek(n).jb(i).Cjkg(m) = Hek(n).jb(i).Cjkg(m) - Khn.C__F(1) * HKYCL(1)
        End If

        ' Above TIKU, dwl uses a factor of 1 and Ddd multiplies it by k_edt = 1.5. Otherwise dwl
        ' uses a factor of 3 and Ddd multiplies it by (dwsg/wlim)². In both cases D0(1) and the
        ' term Gm(0,1)·Dk(1) are added as well. When sw_DDcl is not 0, Ddd is replaced by
        ' Gm(0,1)·Dk(1)·1.5 above TIKU, or by 10^Dd otherwise.
        If Khn.S_Sekkei > SEKKEI.TIKU Then
            Dim k_edt As Double = 1.5
            Hek(n).jb(i).dwl(m) = rnd455(1.0# * (SGsehg / Khn.Ess * 1000000.0# + Khn.Epsf(1)), 6)
            Hek(n).jb(i).Ddd(m) = rnd455(Khn.Gm(0, 1) * Khn.Dk(1) + Hek(n).jb(i).dwl(m) * k_edt * Khn.D0(1), 6)
        Else
            Hek(n).jb(i).dwl(m) = rnd455(3.0# * (SGsehg / Khn.Ess * 1000000.0# + Khn.Epsf(1)), 6)
            Hek(n).jb(i).Ddd(m) = rnd455(Khn.Gm(0, 1) * Khn.Dk(1) + Hek(n).jb(i).dwl(m) * (Hek(n).jb(i).dwsg(m) / Hek(n).jb(i).wlim(m)) ^ 2.0# * Khn.D0(1), 6)
        End If


        If Khn.sw_DDcl <> 0 Then

            If Khn.S_Sekkei > SEKKEI.TIKU Then
                Hek(n).jb(i).Ddd(m) = rnd455(Khn.Gm(0, 1) * Khn.Dk(1) * 1.5#, 3)
            Else
                Hek(n).jb(i).Ddd(m) = rnd455(10 ^ Dd, 6)
            End If

        End If

        Cimh = erf(0.1 * Hek(n).jb(i).Cjkg(m) / (2.0# * Math.Sqrt(Hek(n).jb(i).Ddd(m) * Khn.Taiyo_Nensu)))

        Dim h1, h2 As Double

        ' h1 and h2 are added only when their divisors Depd(1) and D_Fd(1) are positive, so
        ' Math.Sqrt never receives a value that is not positive here. When the HKYCL entries are
        ' 0, they add nothing.
        If Khn.Depd(1) > 0.0# Then
            h1 = Khn.C_ep(1) / Math.Sqrt(Khn.Depd(1)) * HKYCL(0)
        Else
            h1 = 0.0#
        End If

        If Khn.D_Fd(1) > 0.0# Then
            h2 = Khn.C__F(1) / Math.Sqrt(Khn.D_Fd(1)) * HKYCL(1)
        Else
            h2 = 0.0#
        End If

        ' Cimh = erf(0.1/(2·√Taiyo_Nensu)·(Cjkg/√Ddd + h1 + h2)), and this value replaces the one
        ' computed just above. Cdd = Gcl·C0(1)·(1 - Cimh), with Ci(1) added above TIKU.
        Cimh = erf(0.1 / (2.0# * Math.Sqrt(Khn.Taiyo_Nensu)) * (Hek(n).jb(i).Cjkg(m) / Math.Sqrt(Hek(n).jb(i).Ddd(m)) + h1 + h2))

        If Khn.S_Sekkei > SEKKEI.TIKU Then
            Hek(n).jb(i).Cdd(m) = rnd455(Khn.Gcl * Khn.C0(1) * (1.0# - Cimh) + Khn.Ci(1), 3)
        Else
            Hek(n).jb(i).Cdd(m) = rnd455(Khn.Gcl * Khn.C0(1) * (1.0# - Cimh), 3)
        End If


        Hek(n).jb(i).CdClim(m) = Khn.Gi(4) * Hek(n).jb(i).Cdd(m) / Khn.Clim(1)

        ' For side 0, CdClim is forced to 0 after it is computed, so only side 1 can fail this
        ' check, and index 6 of Chk_Gk_Hr_Data reads 0 for side 0.
        If m = 0 Then
            Hek(n).jb(i).CdClim(m) = 0.0#
            hntk = CAL_COMMON.RESULTTYPE.COMPLETE
            Cal_Genk_HR_sg_NaCl = hntk
            Exit Function

        End If

        If Khn.sw_NCal = 0 Then
            Set_PdKetaMarume(Hek(n).jb(i).CdClim(m), DATANMBR.ICHI, 3)

            If Hek(n).jb(i).CdClim(m) > 1.0# Then
                hntk = CAL_COMMON.RESULTTYPE.BUZAIGEN
                Cal_Genk_HR_sg_NaCl = hntk
                Exit Function
            End If
        End If
        hntk = CAL_COMMON.RESULTTYPE.COMPLETE
        Cal_Genk_HR_sg_NaCl = hntk

    End Function


    ''' <summary>
    ''' Runs the two hg checks. Both return 0 in every case, so this also returns 0, and its callers
    ''' ignore it; the results are read later from the stored ratios hgSgFsrd, hgSgFcrd, hgVrdVrcd
    ''' and hgSgFwsrd.
    ''' </summary>
    Public Function Cal_Genk_HR_hg(i As Integer, m As Integer, n As Integer) As Integer

        Dim hntk As Integer

        hntk = 0

        hntk = hntk + Cal_Genk_HR_hg_m(i, m, n)
        hntk = hntk + Cal_Genk_HR_hg_s(i, m, n)

        Cal_Genk_HR_hg = hntk

    End Function


    ''' <summary>
    ''' Computes the two-ratio values kkhg and Cchg and the stresses from Mehg and Mhhg. When the
    ''' condition below holds, it also builds levels with counts Nsh, adds nmis into Njs and nmic
    ''' into Njc, and derives Fsrd, Fcrd and the ratios hgSgFsrd and hgSgFcrd. It returns 0 in every
    ''' case.
    ''' </summary>
    Public Function Cal_Genk_HR_hg_m(i As Integer, m As Integer, n As Integer) As Integer

        Dim hntk As Integer

        Dim Asen(1) As Double

        Dim keta As Integer
        Dim keta2 As Integer

        Dim dy1 As Double
        Dim dy2 As Double
        Dim pwW1 As Double
        Dim pwW2 As Double
        Dim kkhg As Double
        Dim jjhg As Double
        Dim Ne As Double

        Dim StuMax As Double
        Dim pmax1 As Double
        Dim pmin As Double
        Dim SmTK As Double

        Dim Fud As Double
        Dim Fcd As Double
        Dim Gs2 As Double
        Dim Gb_h_p As Double
        Dim Ge_h_i As Double
        Dim sumt As Double
        Dim sumy As Double
        Dim Sgmax As Double

        Dim Msr(100) As Double
        Dim Msmin(100) As Double
        Dim Sgmax1(1) As Double
        Dim Sgmin1(1) As Double

        Dim M_ETC As Double

        ' keta2 is 1 for n = 0 or 1 and 2 otherwise; it only selects the sw_Cmve entry in the
        ' tentoku_han branch.
        If n = 0 Or n = 1 Then
            keta2 = 1
        Else
            keta2 = 2
        End If

        Ne = Khn.Ne

        ' With sw_STK = 0, StuMax is the larger of Kmx(0) and Kmx(1); otherwise it is the smaller
        ' of Kmn(0) and Kmn(1). It enters the Fsrd exponent 0.81 - 0.003·StuMax, so a StuMax of 25
        ' gives 10^0.735 ≈ 5.43.
        If Khn.sw_STK = 0 Then
            If Hek(n).jb(i).Kmx(0) > Hek(n).jb(i).Kmx(1) Then
                StuMax = Hek(n).jb(i).Kmx(0)
            Else
                StuMax = Hek(n).jb(i).Kmx(1)
            End If
        Else

            If Hek(n).jb(i).Kmn(0) < Hek(n).jb(i).Kmn(1) Then
                StuMax = Hek(n).jb(i).Kmn(0)
            Else
                StuMax = Hek(n).jb(i).Kmn(1)
            End If
        End If

        Fud = Khn.Fud(2)
        Fcd = Khn.Fcd(2)
        Gs2 = Khn.Gm(1, 2)

        Asen(0) = Hek(n).jb(i).Ass(0)
        dy1 = Hek(n).jb(i).ddy(m)
        ' Both pwhg ratios divide by dy1, the ddy of side m, and by m_db; dy2 only enters the kkhg
        ' and Cchg terms.
        Hek(n).jb(i).pwhg(m, 0) = rnd455(Hek(n).jb(i).Ass(0) / dy1 / Hek(n).jb(i).m_db, 6)

        Asen(1) = Hek(n).jb(i).Ass(1)
        dy2 = Hek(n).jb(i).dy2(m)
        Hek(n).jb(i).pwhg(m, 1) = rnd455(Hek(n).jb(i).Ass(1) / dy1 / Hek(n).jb(i).m_db, 6)


        ' pwW1 is the ratio for side m and pwW2 is the ratio for the other side, so the section is
        ' evaluated with side m as the reference.
        If m = 0 Then
            pwW1 = Hek(n).jb(i).pwhg(m, 0)
            pwW2 = Hek(n).jb(i).pwhg(m, 1)
        Else
            pwW1 = Hek(n).jb(i).pwhg(m, 1)
            pwW2 = Hek(n).jb(i).pwhg(m, 0)
        End If

        ' kkhg = -Ne(p1 + p2) + √(2Ne(p1 + p2·dy2/dy1) + Ne²(p1 + p2)²); with pwW2 = 0 it reduces
        ' to the kksg formula. jjhg = 1 - kkhg/3, and Cchg combines kkhg with the dy2/dy1 term and
        ' later divides the moment to give the Sgc stresses.
        kkhg = rnd455(-Ne * (pwW1 + pwW2) + Math.Sqrt(2.0# * Ne * (pwW1 + dy2 * pwW2 / dy1) + Ne * Ne * (pwW1 + pwW2) * (pwW1 + pwW2)), 6)
        Hek(n).jb(i).kkhg(m) = kkhg
        jjhg = 1.0# - kkhg / 3.0#
        Hek(n).jb(i).Cchg(m) = rnd455(kkhg / 2.0# * (1.0# - kkhg / 3.0#) + Ne * pwW2 / kkhg * (kkhg - dy2 / dy1) * (1.0# - dy2 / dy1), 6)


        ' The check flag is read only after kkhg and Cchg are stored, so those two are filled even
        ' when Cal_HR_Hg(0) is UNNOCAL.
        If Gkh(n).Cal_HR_Hg(0) = CAL_COMMON.RESULTTYPE.UNNOCAL Then
            hntk = CAL_COMMON.RESULTTYPE.COMPLETE
            Cal_Genk_HR_hg_m = hntk
            Exit Function

        End If

        sumt = 0.85

        M_ETC = System.Math.Abs(Hek(n).jb(i).Mehg(m)) * 1000000.0
        ' Sgcehg = |Mehg|·1e6/(m_db·dy1²)/Cchg, Sgsehg = Sgcehg·Ne·(1 - k)/k and Sgtehg =
        ' Sgcehg·Ne·(1 - dy2/(k·dy1)). Example: k 0.4 and Ne 7 give Sgsehg = 10.5·Sgcehg.
        Hek(n).jb(i).Sgcehg(m) = rnd455((M_ETC) / (Hek(n).jb(i).m_db * dy1 * dy1) / Hek(n).jb(i).Cchg(m), 3)

        Hek(n).jb(i).Sgsehg(m) = rnd455(Hek(n).jb(i).Sgcehg(m) * Ne * (1.0# - kkhg) / kkhg, 3)
        Hek(n).jb(i).Sgtehg(m) = rnd455(Hek(n).jb(i).Sgcehg(m) * Ne * (1.0# - dy2 / kkhg / dy1), 3)

        If Hek(n).jb(i).Sgsehg(m) > Hek(n).jb(i).Sgtehg(m) Then
            Hek(n).jb(i).Sgpehg(m) = Hek(n).jb(i).Sgsehg(m)
        Else
            Hek(n).jb(i).Sgpehg(m) = Hek(n).jb(i).Sgtehg(m)
        End If

        ' Sgpehg ends equal to Sgsehg whichever value the comparison above picked, and the same
        ' holds for Sgphhg below. These two become Sgmin1(0) and Sgmin1(1).
        Hek(n).jb(i).Sgpehg(m) = Hek(n).jb(i).Sgsehg(m)


        M_ETC = System.Math.Abs(Hek(n).jb(i).Mhhg(m)) * 1000000.0
        Hek(n).jb(i).Sgchhg(m) = rnd455((M_ETC) / (Hek(n).jb(i).m_db * dy1 * dy1) / Hek(n).jb(i).Cchg(m), 3)

        Hek(n).jb(i).Sgshhg(m) = rnd455(Hek(n).jb(i).Sgchhg(m) * Ne * (1.0# - kkhg) / kkhg, 3)
        Hek(n).jb(i).Sgthhg(m) = rnd455(Hek(n).jb(i).Sgchhg(m) * Ne * (1.0# - dy2 / kkhg / dy1), 3)


        If Hek(n).jb(i).Sgshhg(m) > Hek(n).jb(i).Sgthhg(m) Then
            Hek(n).jb(i).Sgphhg(m) = Hek(n).jb(i).Sgshhg(m)
        Else
            Hek(n).jb(i).Sgphhg(m) = Hek(n).jb(i).Sgthhg(m)
        End If

        Hek(n).jb(i).Sgphhg(m) = Hek(n).jb(i).Sgshhg(m)


        pmax1 = Hek(n).jb(i).STTKm(m)
        pmin = Hek(n).jb(i).SRKjm(m)
        SmTK = Hek(n).jb(i).SmTKm(m)

        ' And binds tighter than Or, so the block runs when both pmax1 and SmTK are non-zero, or
        ' whenever Mhhg is non-zero.
        If pmax1 <> 0.0# And SmTK <> 0.0# Or Hek(n).jb(i).Mhhg(m) <> 0.0# Then

            ' Index 0 holds the Mehg-based stresses and index 1 the Mhhg-based ones; Sgmin1 takes
            ' the Sgp values and Sgmax1 the Sgc values.
            Sgmin1(0) = Hek(n).jb(i).Sgpehg(m)
            Sgmax1(0) = Hek(n).jb(i).Sgcehg(m)

            Sgmin1(1) = Hek(n).jb(i).Sgphhg(m)
            Sgmax1(1) = Hek(n).jb(i).Sgchhg(m)

            ' Each Srms case fills Num levels: Msr and Msmin scale Sgphhg and Sgchhg, and Nsh
            ' gives each level's count Sgmax. nashi_m has 2 levels, the second scaled by
            ' pmin/SmTK. toten_m has 5 levels at 1.0, 0.9, 0.8, 0.7 and pmin/SmTK, with counts
            ' m_dSum(0)/pmax1·0.4, four times that on the last level. nashi_han has 1 level
            ' counted m_dSum(0)·0.5/(pmax1·0.2); for example, 1000 and 50 give 50. tentoku_han has
            ' 1 level of m_dSum(1), or 2 levels of Taiyo_Nensu·600 when sw_Cmve(keta2) is not 0.
            If Hek(n).jb(i).Srms(m) = CAL_COMMON.number.nashi_m Then

                Sgmax = rnd455(Khn.m_dSum(0) / pmax1, 0)
                Hek(n).jb(i).Num(m) = 2
                Msr(0) = Hek(n).jb(i).Sgphhg(m)
                Msr(1) = Hek(n).jb(i).Sgphhg(m) * pmin / SmTK

                Msmin(0) = Hek(n).jb(i).Sgchhg(m)
                Msmin(1) = Hek(n).jb(i).Sgchhg(m) * pmin / SmTK

                Hek(n).jb(i).Nsh(m, 0) = Sgmax
                Hek(n).jb(i).Nsh(m, 1) = Sgmax

            ElseIf Hek(n).jb(i).Srms(m) = CAL_COMMON.number.toten_m Then

                Sgmax = rnd455(Khn.m_dSum(0) / pmax1 * 0.4, 0)

                Hek(n).jb(i).Num(m) = 5

                Msr(0) = Hek(n).jb(i).Sgphhg(m) * 1.0
                Msmin(0) = Hek(n).jb(i).Sgchhg(m) * 1.0

                Msr(1) = Hek(n).jb(i).Sgphhg(m) * 0.9
                Msmin(1) = Hek(n).jb(i).Sgchhg(m) * 0.9

                Msr(2) = Hek(n).jb(i).Sgphhg(m) * 0.8
                Msmin(2) = Hek(n).jb(i).Sgchhg(m) * 0.8

                Msr(3) = Hek(n).jb(i).Sgphhg(m) * 0.7
                Msmin(3) = Hek(n).jb(i).Sgchhg(m) * 0.7

                Msr(4) = Hek(n).jb(i).Sgphhg(m) * pmin / SmTK
                Msmin(4) = Hek(n).jb(i).Sgchhg(m) * pmin / SmTK


                Hek(n).jb(i).Nsh(m, 0) = Sgmax
                Hek(n).jb(i).Nsh(m, 1) = Sgmax
                Hek(n).jb(i).Nsh(m, 2) = Sgmax
                Hek(n).jb(i).Nsh(m, 3) = Sgmax
                Hek(n).jb(i).Nsh(m, 4) = Sgmax * 4.0#


            ElseIf Hek(n).jb(i).Srms(m) = CAL_COMMON.number.nashi_han Then

                Sgmax = rnd455(Khn.m_dSum(0) * 0.5 / (pmax1 * 0.2), 0)

                Hek(n).jb(i).Num(m) = 1

                Hek(n).jb(i).Nsh(m, 0) = Sgmax

                Msr(0) = Hek(n).jb(i).Sgphhg(m)
                Msmin(0) = Hek(n).jb(i).Sgchhg(m)


            ElseIf Hek(n).jb(i).Srms(m) = CAL_COMMON.number.tentoku_han Then

                If Khn.sw_Cmve(keta2) = 0 Then
                    Sgmax = Khn.m_dSum(1)
                    Hek(n).jb(i).Num(m) = 1

                Else
                    Sgmax = Khn.Taiyo_Nensu * 600
                    Hek(n).jb(i).Num(m) = 2

                End If

                Hek(n).jb(i).Nsh(m, 0) = Sgmax
                Hek(n).jb(i).Nsh(m, 1) = Sgmax

                Msr(0) = Hek(n).jb(i).Sgphhg(m)
                Msmin(0) = Hek(n).jb(i).Sgchhg(m)

                Msr(1) = Hek(n).jb(i).Sgphhg(m)
                Msmin(1) = Hek(n).jb(i).Sgchhg(m)


            End If

            Hek(n).jb(i).nnsh(m) = Sgmax

            sumt = 0.85

            ' Bc = 17/(0.85·Fcd(2)·(1 - 0.75·Sgmax1(0)/Fcd(2))) is the slope used in the nmic
            ' exponent; Njc and Njs are reset before the sum over levels.
            Hek(n).jb(i).Bc(m) = rnd455(17.0# / (sumt * Khn.Fcd(2) * (1.0# - Sgmax1(0) * 0.75 / Khn.Fcd(2))), 6)
            Hek(n).jb(i).Njc(m) = 0.0#
            Hek(n).jb(i).Njs(m) = 0.0#
            For keta = 0 To Hek(n).jb(i).Num(m) - 1

                ' nmis = Nsh·(Msr/Sgmin1(1))^(1/0.12), an exponent matching the 0.12 power in
                ' Fsrd. A level at 0.9 of the reference contributes 0.9^8.33 ≈ 0.416 of its count.
                ' nmic = Nsh·10^(Bc·(Msmin - Sgmax1(1))) equals Nsh at the reference level, and is
                ' smaller at lower levels when Bc is positive.
                Hek(n).jb(i).nmis(m, keta) = rnd455(Hek(n).jb(i).Nsh(m, keta) * (Msr(keta) / Sgmin1(1)) ^ 8.333333333333334, 0)

                Hek(n).jb(i).Njs(m) = Hek(n).jb(i).Njs(m) + Hek(n).jb(i).nmis(m, keta)

                Hek(n).jb(i).nmic(m, keta) = rnd455(Hek(n).jb(i).Nsh(m, keta) * 10 ^ (Hek(n).jb(i).Bc(m) * (Msmin(keta) - Sgmax1(1))), 0)

                Hek(n).jb(i).Njc(m) = Hek(n).jb(i).Njc(m) + Hek(n).jb(i).nmic(m, keta)

            Next keta

            sumy = 1.0# * (0.81# - 0.003 * StuMax)

            ' Fsrd = 190·10^(0.81 - 0.003·StuMax)/Njs^0.12·(1 - Sgmin1(0)/Fud)/Gm(1,2) and Fcrd =
            ' 0.85·Fcd(2)·(1 - 0.75·Sgmax1(0)/Fcd(2))·(1 - Log10(Njc)/17). Example: an Njs of
            ' 2,000,000 gives Njs^0.12 ≈ 5.70.
            Hek(n).jb(i).Fsrd(m) = rnd455(190.0# * Math.Pow(10, sumy) / Math.Pow(Hek(n).jb(i).Njs(m), 0.12) * (1.0# - Sgmin1(0) / Fud) / Gs2, 3)

            Hek(n).jb(i).Fcrd(m) = rnd455(sumt * Fcd * (1.0# - Sgmax1(0) * 0.75 / Fcd) * (1.0# - Log10(Hek(n).jb(i).Njc(m)) / 17.0#), 3)

            Ge_h_i = Khn.Gi(5)
            Gb_h_p = Khn.Gb(0, 3)
            ' Each ratio is Gi(5) times the Mhhg-based stress divided by the strength over
            ' Gb(0,3); the Fcrd ratio also applies 0.75 to Sgmax1(1). Values above 1 are counted
            ' by index 7 of Chk_Gk_Hr_Data.
            Hek(n).jb(i).hgSgFsrd(m) = rnd455((Ge_h_i * Sgmin1(1) / (Hek(n).jb(i).Fsrd(m) / Gb_h_p)), 3)
            Hek(n).jb(i).hgSgFcrd(m) = rnd455((Ge_h_i * Sgmax1(1) * 0.75# / (Hek(n).jb(i).Fcrd(m) / Gb_h_p)), 3)


            Set_PdKetaMarume(Hek(n).jb(i).hgSgFsrd(m), DATANMBR.ICHI, 3)
            Set_PdKetaMarume(Hek(n).jb(i).hgSgFcrd(m), DATANMBR.ICHI, 3)

        End If

        Cal_Genk_HR_hg_m = 0

    End Function


    ''' <summary>
    ''' Counterpart of hg_m for |Shhg| (vrcc). It builds levels with counts Nss and adds nsic into
    ''' Nkc to obtain Vrcdhg and the ratio hgVrdVrcd. When HTK.Kei is above 0, it also adds nsis
    ''' into Nks to obtain Fwsrd and hgSgFwsrd. It returns 0 in every case.
    ''' </summary>
    Public Function Cal_Genk_HR_hg_s(i As Integer, m As Integer, n As Integer) As Integer

        Dim hntk As Integer

        Dim k As Integer
        Dim keta2 As Integer

        Dim Temp1 As Double
        Dim s1 As Double
        Dim Vpe1 As Double, vrcc As Double
        Dim ss7 As Double

        Dim Bw As Double
        Dim Bp As Double
        Dim BN As Double

        Dim Aws As Double
        Dim Pich As Double
        Dim sinsg As Double
        Dim SS As Double

        Dim sgpet(100) As Double
        Dim sgwt(100) As Double
        Dim StuMax As Double
        Dim pmax1 As Double
        Dim pmin As Double

        Dim Gs2_sk2_j As Double
        Dim Gb_s_p As Double
        Dim Sgmax As Double
        Dim Sgwp As Double
        Dim Sgwr As Double
        Dim Sgcy As Double


        If n = 0 Or n = 1 Then
            keta2 = 1
        Else
            keta2 = 2
        End If

        ss7 = Hek(n).jb(i).ddy(m)
        s1 = Khn.m_dk2

        If Gkh(n).Cal_HR_Hg(1) = CAL_COMMON.RESULTTYPE.UNNOCAL Then
            hntk = CAL_COMMON.RESULTTYPE.COMPLETE
            Cal_Genk_HR_hg_s = hntk
            Exit Function

        End If


        Hek(n).jb(i).Vpdhg(m) = Math.Abs(Hek(n).jb(i).Sehg(m))
        Vpe1 = Hek(n).jb(i).Vpdhg(m)

        Hek(n).jb(i).Vrdhg(m) = Math.Abs(Hek(n).jb(i).Shhg(m))
        vrcc = Hek(n).jb(i).Vrdhg(m)


        pmax1 = Hek(n).jb(i).STTKs(m)
        pmin = Hek(n).jb(i).SRKjs(m)
        StuMax = Hek(n).jb(i).SmTKs(m)

        ' Same precedence as in hg_m: the block runs when pmax1 and StuMax are both non-zero, or
        ' whenever vrcc is non-zero. The Srss cases mirror the Srms cases there, with sgpet levels
        ' scaled from vrcc and counts stored in Nss.
        If pmax1 <> 0.0# And StuMax <> 0.0# Or vrcc <> 0.0# Then

            If Hek(n).jb(i).Srss(m) = CAL_COMMON.number.nashi_m Then
                Sgmax = rnd455(Khn.m_dSum(0) / pmax1, 0)
                Hek(n).jb(i).Nns(m) = 2
                sgpet(0) = vrcc
                sgpet(1) = vrcc * pmin / StuMax

                Hek(n).jb(i).Nss(m, 0) = Sgmax
                Hek(n).jb(i).Nss(m, 1) = Sgmax

            ElseIf Hek(n).jb(i).Srss(m) = CAL_COMMON.number.toten_m Then

                Sgmax = rnd455(Khn.m_dSum(0) / pmax1 * 0.4, 0)
                Hek(n).jb(i).Nns(m) = 5

                sgpet(0) = vrcc * 1.0
                sgpet(1) = vrcc * 0.9
                sgpet(2) = vrcc * 0.8
                sgpet(3) = vrcc * 0.7
                sgpet(4) = vrcc * pmin / StuMax

                Hek(n).jb(i).Nss(m, 0) = Sgmax
                Hek(n).jb(i).Nss(m, 1) = Sgmax
                Hek(n).jb(i).Nss(m, 2) = Sgmax
                Hek(n).jb(i).Nss(m, 3) = Sgmax
                Hek(n).jb(i).Nss(m, 4) = Sgmax * 4.0#

            ElseIf Hek(n).jb(i).Srss(m) = CAL_COMMON.number.nashi_han Then
                Sgmax = rnd455(Khn.m_dSum(0) * 0.5 / (pmax1 * 0.2), 0)

                Hek(n).jb(i).Nns(m) = 1
                Hek(n).jb(i).Nss(m, 0) = Sgmax

                sgpet(0) = vrcc

            ElseIf Hek(n).jb(i).Srss(m) = CAL_COMMON.number.tentoku_han Then

                If Khn.sw_Cmve(keta2) = 0 Then
                    Sgmax = Khn.m_dSum(1)
                    Hek(n).jb(i).Nns(m) = 1
                Else
                    Sgmax = Khn.Taiyo_Nensu * 600
                    Hek(n).jb(i).Nns(m) = 2
                End If

                Hek(n).jb(i).Nss(m, 0) = Sgmax
                Hek(n).jb(i).Nss(m, 1) = Sgmax
                sgpet(0) = vrcc
                sgpet(1) = vrcc
            End If
            Hek(n).jb(i).nnss(m) = Sgmax

            Bw = Hek(n).jb(i).Bd(m)
            Bp = Hek(n).jb(i).Bp(m)
            BN = Hek(n).jb(i).Bn(m)

            Gb_s_p = Khn.Gb(1, 3)

            Gs2_sk2_j = Khn.Gi(5)

            ' Vcdhg = Bd·Bp·Bn·Fvcd(2)·m_db·ddy/Gb(1,3)/1000, and each level's exponent is 11·(1 -
            ' sgpet/(Vcdhg - Vpe1)).
            Hek(n).jb(i).Vcdhg(m) = rnd455((Bw * Bp * BN * Khn.Fvcd(2) * Hek(n).jb(i).m_db) * ss7 / Gb_s_p / 1000.0#, 3)
            Temp1 = Hek(n).jb(i).Vcdhg(m)

            Hek(n).jb(i).Nkc(m) = 0.0#

            For k = 0 To Hek(n).jb(i).Nns(m) - 1

                ' An exponent above 7 gives a fixed 2,000,000; otherwise the value is 10 to that
                ' power. Example: an sgpet of 0 gives 11, hence 2,000,000; an sgpet of half of
                ' Vcdhg - Vpe1 gives 5.5, hence about 316,228.
                If (11.0 * (1.0 - sgpet(k) / (Temp1 - Vpe1))) > 7.0# Then
                    Hek(n).jb(i).nsic(m, k) = rnd455(2000000.0#, 3)
                Else
                    Hek(n).jb(i).nsic(m, k) = rnd455(Math.Pow(10.0#, (11.0# * (1.0# - sgpet(k) / (Temp1 - Vpe1)))), 3)

                End If

                Hek(n).jb(i).Nkc(m) = Hek(n).jb(i).Nkc(m) + Hek(n).jb(i).nsic(m, k)

            Next

            ' A near-zero Nkc is set to 1, so Log10 below returns 0 instead of negative infinity,
            ' which leaves Vrcdhg = Vcdhg - Vpe1.
            If Math.Abs(Hek(n).jb(i).Nkc(m)) < 0.00001 Then
                Hek(n).jb(i).Nkc(m) = 1.0#

            End If

            Hek(n).jb(i).Vrcdhg(m) = rnd455(Temp1 * (1.0# - Vpe1 / Temp1) * (1.0# - Log10(Hek(n).jb(i).Nkc(m)) / 11.0#), 3)
            ' hgVrdVrcd = Gi(5)·vrcc/Vrcdhg; index 8 of Chk_Gk_Hr_Data reads it for elements with
            ' HTK.Kei = 0.
            Hek(n).jb(i).hgVrdVrcd(m) = rnd455(Gs2_sk2_j * vrcc / Hek(n).jb(i).Vrcdhg(m), 3)
            Set_PdKetaMarume(Hek(n).jb(i).hgVrdVrcd(m), DATANMBR.ICHI, 3)


            If Hek(n).jb(i).HTK.Kei > 0 Then
                Aws = Hek(n).jb(i).HTK.Aws
                Pich = Hek(n).jb(i).HTK.Pich
                SS = ss7 / 1.15
                sinsg = 1.570796326794895
                s1 = Khn.m_dk2

                ' Both values share the factor (Vpe1 + vrcc - m_dk2·Vcdhg)·Pich/(Aws·SS·(Sin + Cos
                ' of π/2))·1000. Sgwrdhg takes the share vrcc and Sgwpdhg the share Vpe1 + Vcdhg,
                ' each over Vpe1 + vrcc + Vcdhg. Example: Vpe1 20, vrcc 30 and Vcdhg 50 give
                ' shares of 0.3 and 0.7.
                Hek(n).jb(i).Sgwrdhg(m) = rnd455((Vpe1 + vrcc - (s1 * Temp1)) * Pich / (Aws * SS * (Math.Sin(sinsg) + Math.Cos(sinsg))) * vrcc / (Vpe1 + vrcc + Temp1) * 1000, 3)
                Hek(n).jb(i).Sgwpdhg(m) = rnd455((Vpe1 + vrcc - (s1 * Temp1)) * Pich / (Aws * SS * (Math.Sin(sinsg) + Math.Cos(sinsg))) * (Vpe1 + Temp1) / (Vpe1 + vrcc + Temp1) * 1000, 3)
                Sgwp = Hek(n).jb(i).Sgwpdhg(m)
                Sgwr = Hek(n).jb(i).Sgwrdhg(m)

                Hek(n).jb(i).Nks(m) = 0.0#
                For k = 0 To Hek(n).jb(i).Nns(m) - 1
                    ' Each level repeats the Sgwrdhg formula with sgpet(k) in place of vrcc. nsis
                    ' = Nss·(sgwt/Sgwr)^(1/0.12), capped at Nss, and set to 0 when either value is
                    ' negative.
                    sgwt(k) = (Vpe1 + sgpet(k) - (s1 * Temp1)) * Pich / (Aws * SS * (Math.Sin(sinsg) + Math.Cos(sinsg))) * sgpet(k) / (Vpe1 + sgpet(k) + Temp1) * 1000.0
                    sgwt(k) = rnd455(sgwt(k), 3)
                    If sgwt(k) < 0.0 Or Sgwr < 0.0 Then
                        Hek(n).jb(i).nsis(m, k) = 0.0#

                    Else
                        Hek(n).jb(i).nsis(m, k) = rnd455(Hek(n).jb(i).Nss(m, k) * ((sgwt(k) / Sgwr) ^ 8.333333333333334), 0)
                        If Hek(n).jb(i).nsis(m, k) > Hek(n).jb(i).Nss(m, k) Then Hek(n).jb(i).nsis(m, k) = Hek(n).jb(i).Nss(m, k)

                    End If

                    Hek(n).jb(i).Nks(m) = Hek(n).jb(i).Nks(m) + Hek(n).jb(i).nsis(m, k)

                Next

                ' sinsg is reused here as the exponent 0.81 - 0.003·HTK.Kei. Fwsrd and hgSgFwsrd
                ' are computed only when Nks is non-zero; otherwise both are stored as 0.
                sinsg = 1.0# * (0.81# - 0.003 * Hek(n).jb(i).HTK.Kei)

                Sgcy = Khn.Gm(1, 2)

                If Hek(n).jb(i).Nks(m) <> 0.0 Then
                    Hek(n).jb(i).Fwsrd(m) = rnd455(190.0# * Math.Pow(10, sinsg) / (Math.Pow(Hek(n).jb(i).Nks(m), 0.12)) * (1.0# - Sgwp / Khn.Fud(2)) / Sgcy, 3)

                    Hek(n).jb(i).hgSgFwsrd(m) = rnd455(Gs2_sk2_j * Hek(n).jb(i).Sgwrdhg(m) / (Hek(n).jb(i).Fwsrd(m) / Khn.Gb(1, 3)), 3)
                Else
                    Hek(n).jb(i).Fwsrd(m) = 0.0#
                    Hek(n).jb(i).hgSgFwsrd(m) = 0.0#
                End If


                Set_PdKetaMarume(Hek(n).jb(i).hgSgFwsrd(m), DATANMBR.ICHI, 3)

            End If


        End If


        Cal_Genk_HR_hg_s = 0

    End Function


    ''' <summary>
    ''' Kyoy check for element i, side m. It stores Asdn, kkeg, jjeg, SGcc, SGss, Taul and Awws,
    ''' plus Sdck, Sdsk, Awks and SGsh under sw_Ky_HkS, then returns BUZAIGEN at the first failing
    ''' test. When none fails, no value is assigned and the function returns 0, which Cal_Kyoy_HR
    ''' treats as a pass.
    ''' </summary>
    Public Function Cal_Kyoy_Hr_Dt(i As Integer, m As Integer, n As Integer) As Integer

        ' Variables declared without a type, such as m_dB, ddy and Sh1, are Object, and arithmetic
        ' on them is resolved at run time.
        Dim m_dB
        Dim ddy
        Dim MseM
        Dim kkeg
        Dim jjeg
        Dim pw
        Dim Ne
        Dim c As Double
        Dim c0 As Double
        Dim cs As Double
        Dim Sh1
        Dim Sh1N As Double
        Dim Sh1Taul As Double

        m_dB = Hek(n).jb(i).m_db
        ddy = Hek(n).jb(i).ddy(m)
        MseM = Hek(n).jb(i).Mdeg(m) * 1000000.0#


        ' c is 1.5 when Meg is 5 or more, or when Meg is 2, 3 or 4 and sw_Ky_Sgn, sw_Ky_Knn or
        ' sw_Ky_Yat respectively is set; otherwise it is 1. c0 follows the same rule on Seg, and
        ' cs uses c0 only when sw_Ky_Sdn is not 0.
        If Hek(n).jb(i).Meg(m) >= 5 Then
            c = 1.5#
        ElseIf Hek(n).jb(i).Meg(m) = 2 And Khn.sw_Ky_Sgn <> 0 Then
            c = 1.5#
        ElseIf Hek(n).jb(i).Meg(m) = 3 And Khn.sw_Ky_Knn <> 0 Then
            c = 1.5#
        ElseIf Hek(n).jb(i).Meg(m) = 4 And Khn.sw_Ky_Yat <> 0 Then
            c = 1.5#
        Else
            c = 1.0#

        End If


        ' Asdn = M/(SGsa·c·7/8·ddy), with M = Mdeg·1e6. Example: M 1e8, SGsa 160, c 1 and ddy 500
        ' give 1e8/70000 ≈ 1429.
        Hek(n).jb(i).Asdn(m) = MseM / (Khn.SGsa * c * 7.0# / 8.0# * ddy)

        Ne = Khn.Ne
        pw = Hek(n).jb(i).pww(m)

        ' kkeg and jjeg use the same formulas as kksg and jjsg; SGcc = 2M/(k·j·m_dB·ddy²) and SGss
        ' = M/(pw·j·m_dB·ddy²).
        Hek(n).jb(i).kkeg(m) = Math.Sqrt(2 * Ne * pw + Ne * pw * Ne * pw) - Ne * pw
        kkeg = Hek(n).jb(i).kkeg(m)

        Hek(n).jb(i).jjeg(m) = 1.0# - (kkeg / 3.0#)
        jjeg = Hek(n).jb(i).jjeg(m)

        Hek(n).jb(i).SGcc(m) = rnd455(2 * MseM / (kkeg * jjeg * m_dB * ddy * ddy), 3)

        Hek(n).jb(i).SGss(m) = rnd455(MseM / (pw * jjeg * m_dB * ddy * ddy), 3)

        If Hek(n).jb(i).Seg(m) >= 5 Then
            c0 = 1.5#
        ElseIf Hek(n).jb(i).Seg(m) = 2 And Khn.sw_Ky_Sgn <> 0 Then
            c0 = 1.5#
        ElseIf Hek(n).jb(i).Seg(m) = 3 And Khn.sw_Ky_Knn <> 0 Then
            c0 = 1.5#
        ElseIf Hek(n).jb(i).Seg(m) = 4 And Khn.sw_Ky_Yat <> 0 Then
            c0 = 1.5#
        Else
            c0 = 1.0#

        End If

        If Khn.sw_Ky_Sdn = 0 Then
            cs = 1.0#
        Else
            cs = c0
        End If

        Dim sh2 As Double
        Dim sh3 As Double
        Dim dp As Double

        ' With sw_KyAHkS = 0, dp is HTK.Pich and sh2 is 1. Otherwise dp is 1000 and sh2 =
        ' 1000/Pich, so Awws and Awks are per 1000 rather than per Pich, and SGsh is scaled to
        ' match.
        If Khn.sw_KyAHkS = 0 Then
            dp = Hek(n).jb(i).HTK.Pich
            sh2 = 1.0#
        Else
            dp = 1 * 1000.0#
            sh2 = dp / (Hek(n).jb(i).HTK.Pich)
        End If

        Sh1 = System.Math.Abs(Hek(n).jb(i).Sdeg(m)) * 1000.0#
        ' Taul = |Sdeg|·1000/(m_dB·jjeg·ddy). Awws is the area for the full Sh1 over spacing dp,
        ' with sh3 taken as c0 only when sw_Ky_AsS is not 0.
        Hek(n).jb(i).Taul(m) = rnd455(Sh1 / (m_dB * jjeg * ddy), 3)

        If Khn.sw_Ky_AsS = 0 Then

            sh3 = 1.0#

        Else

            sh3 = c0

        End If

        Hek(n).jb(i).Awws(m) = rnd455(Sh1 / (Khn.SGsa * sh3 * jjeg * ddy) * dp, 1)


        ' When Taul reaches Tau(0)·cs and HTK.Aws is positive, half of Tau(0)·cs·m_dB·jjeg·ddy is
        ' deducted and stored divided by 1000 as Sdck; the remainder sets Sdsk, Awks and SGsh.
        ' Example: 0.36, 1000, 0.875 and 500 give 78,750. Below that level Awks = m_dB·dp·0.0015;
        ' at exact equality the first branch is taken.
        If Khn.sw_Ky_HkS <> 0 And Hek(n).jb(i).Taul(m) >= Khn.Tau(0) * cs And Hek(n).jb(i).HTK.Aws > 0 Then

            Sh1Taul = rnd455(0.5# * Khn.Tau(0) * cs * m_dB * jjeg * ddy, 0)

            Sh1N = Sh1 - Sh1Taul

            Hek(n).jb(i).Sdck(m) = Sh1Taul / 1000.0#
            Hek(n).jb(i).Sdsk(m) = Sh1N / 1000.0#

            Hek(n).jb(i).Awks(m) = rnd455(Sh1N / (Khn.SGsa * sh3 * jjeg * ddy) * dp, 1)

            Hek(n).jb(i).SGsh(m) = rnd455(Sh1N / (Hek(n).jb(i).HTK.Aws * jjeg * ddy) * sh2, 3)

        ElseIf Khn.sw_Ky_HkS <> 0 And Hek(n).jb(i).Taul(m) <= Khn.Tau(0) * cs And Hek(n).jb(i).HTK.Aws > 0 Then

            Hek(n).jb(i).Awks(m) = m_dB * dp * 0.0015

        End If


        ' The tests run in order: compression, tension, area, then shear. Shear is checked against
        ' Tau(0)·cs when HTK.Kei is 0 and against Tau(1)·cs otherwise, and then, when sw_Ky_HkS is
        ' set, SGsh against SGsa·c0.
        If (Hek(n).jb(i).SGcc(m) > Khn.Sgca * c) Then

            Cal_Kyoy_Hr_Dt = CAL_COMMON.RESULTTYPE.BUZAIGEN

        ElseIf (Hek(n).jb(i).SGss(m) > Khn.SGsa * c) Then

            Cal_Kyoy_Hr_Dt = CAL_COMMON.RESULTTYPE.BUZAIGEN

        ElseIf (Hek(n).jb(i).Ass(m) < Hek(n).jb(i).Asdn(m)) Then

            Cal_Kyoy_Hr_Dt = CAL_COMMON.RESULTTYPE.BUZAIGEN

        ElseIf Hek(n).jb(i).HTK.Kei = 0 Then
            If Hek(n).jb(i).Taul(m) > Khn.Tau(0) * cs Then
                Cal_Kyoy_Hr_Dt = CAL_COMMON.RESULTTYPE.BUZAIGEN
            End If
        Else
            If Hek(n).jb(i).Taul(m) > Khn.Tau(1) * cs Then
                Cal_Kyoy_Hr_Dt = CAL_COMMON.RESULTTYPE.BUZAIGEN

            ElseIf Khn.sw_Ky_HkS <> 0 Then
                If Hek(n).jb(i).SGsh(m) > Khn.SGsa * c0 Then
                    Cal_Kyoy_Hr_Dt = CAL_COMMON.RESULTTYPE.BUZAIGEN

                End If
            End If
        End If

    End Function


    ''' <summary>
    ''' Counts the stored exceedances for element k, side m, over every Cal_HR_Flg index not marked
    ''' UNNOCAL. Indexes 0 and 7 can add two each, indexes 1 to 4, 6 and 8 can add one each, and
    ''' indexes 5 and 9 add nothing. It only reads values left by the Genk checks, so it must run
    ''' after them.
    ''' </summary>
    Public Function Chk_Gk_Hr_Data(k As Integer, m As Integer, n As Integer) As Integer

        Dim jj As Integer

        Dim sum1 As Integer

        sum1 = 0

        For jj = 0 To Gkh(n).Cal_HR_Flg.Length - 1
            If Gkh(n).Cal_HR_Flg(jj) <> CAL_COMMON.RESULTTYPE.UNNOCAL Then

                Select Case jj

                    Case 9

                    Case 0
                        If Hek(n).jb(k).MdMu(m) > 1.0# Then sum1 = sum1 + 1
                        If Hek(n).jb(k).Asdn(m) > Hek(n).jb(k).Ass(m) Then sum1 = sum1 + 1

                    Case 1
                        If Hek(n).jb(k).VdVyd(m) > 1.0# Then sum1 = sum1 + 1

                    Case 2
                        If Hek(n).jb(k).VdVwd(m) > 1.0# Then sum1 = sum1 + 1

                    Case 3
                        If Hek(n).jb(k).dwsg(m) > Hek(n).jb(k).wlim(m) Then sum1 = sum1 + 1


                    Case 4
                        ' For index 4 with HTK.Kei = 0, the count uses the 0.7·Vcdsg test that
                        ' makes Cal_Genk_HR_sg_s fail outright; otherwise it compares Sgwds with
                        ' m_dTKsg.
                        If Hek(n).jb(k).HTK.Kei = 0 Then
                            If Hek(n).jb(k).Vcdsg(m) * 0.7 < Hek(n).jb(k).Sdsg(m) Then sum1 = sum1 + 1
                        Else
                            If Hek(n).jb(k).Sgwds(m) > Khn.m_dTKsg Then sum1 = sum1 + 1
                        End If

                    Case 6
                        If (Khn.sw_NCal = 0) Then
                            If Hek(n).jb(k).CdClim(m) > 1.0# Then sum1 = sum1 + 1
                        End If


                    Case 7
                        If Hek(n).jb(k).hgSgFsrd(m) > 1.0# Then sum1 = sum1 + 1
                        If Hek(n).jb(k).hgSgFcrd(m) > 1.0# Then sum1 = sum1 + 1

                    Case 8
                        If Hek(n).jb(k).HTK.Kei = 0 Then
                            If Hek(n).jb(k).hgVrdVrcd(m) > 1.0# Then sum1 = sum1 + 1
                        Else
                            If Hek(n).jb(k).hgSgFwsrd(m) > 1.0# Then sum1 = sum1 + 1
                        End If
                End Select

            End If

        Next 'jj

        Chk_Gk_Hr_Data = sum1

    End Function

    ''' <summary>
    ''' Runs the same tests for the single index i and returns 0 when that flag is UNNOCAL. Unlike
    ''' the loop version, index 9 here counts an SGsc above 0.4·Fck. i must be a valid index into
    ''' Cal_HR_Flg.
    ''' </summary>
    Public Function Chk_Gk_Hr_Data_RT(k As Integer, m As Integer, n As Integer, i As Integer) As Integer

        Dim jj As Integer

        Dim sum1 As Integer

        sum1 = 0
        If Gkh(n).Cal_HR_Flg(i) <> CAL_COMMON.RESULTTYPE.UNNOCAL Then
            jj = i
            Select Case jj

                Case 0
                    If Hek(n).jb(k).MdMu(m) > 1.0# Then sum1 = sum1 + 1
                    If Hek(n).jb(k).Asdn(m) > Hek(n).jb(k).Ass(m) Then sum1 = sum1 + 1

                Case 1
                    If Hek(n).jb(k).VdVyd(m) > 1.0# Then sum1 = sum1 + 1

                Case 2
                    If Hek(n).jb(k).VdVwd(m) > 1.0# Then sum1 = sum1 + 1

                Case 3
                    If Hek(n).jb(k).dwsg(m) > Hek(n).jb(k).wlim(m) Then sum1 = sum1 + 1


                Case 4
                    If Hek(n).jb(k).HTK.Kei = 0 Then
                        If Hek(n).jb(k).Vcdsg(m) * 0.7 < Hek(n).jb(k).Sdsg(m) Then sum1 = sum1 + 1
                    Else
                        If Hek(n).jb(k).Sgwds(m) > Khn.m_dTKsg Then sum1 = sum1 + 1
                    End If

                Case 6
                    If (Khn.sw_NCal = 0) Then
                        If Hek(n).jb(k).CdClim(m) > 1.0# Then sum1 = sum1 + 1
                    End If


                Case 7
                    If Hek(n).jb(k).hgSgFsrd(m) > 1.0# Then sum1 = sum1 + 1
                    If Hek(n).jb(k).hgSgFcrd(m) > 1.0# Then sum1 = sum1 + 1

                Case 8
                    If Hek(n).jb(k).HTK.Kei = 0 Then
                        If Hek(n).jb(k).hgVrdVrcd(m) > 1.0# Then sum1 = sum1 + 1
                    Else
                        If Hek(n).jb(k).hgSgFwsrd(m) > 1.0# Then sum1 = sum1 + 1
                    End If
                Case 9
                    If Hek(n).jb(k).SGsc(m) > 0.4 * Khn.Fck Then sum1 = sum1 + 1


            End Select

        End If

        Chk_Gk_Hr_Data_RT = sum1

    End Function

    ''' <summary>
    ''' Recounts the Kyoy results for element k, side m. Pass 0 adds one for each of SGcc, SGss and
    ''' Asdn beyond its limit, with c taken from Meg. Pass 1 adds one when Taul exceeds Tau(1) with
    ''' HTK.Kei above 0, or Tau(0) otherwise, scaled by the Seg factor only when sw_Ky_Sdn is set.
    ''' SGsh is not counted here.
    ''' </summary>
    Public Function Chk_KY_Hr_Data(k As Integer, m As Integer, n As Integer) As Integer

        Dim sum1 As Integer
        Dim fff As Integer
        Dim c As Double

        sum1 = 0

        For fff = 0 To 1

            Select Case fff
                Case 0

                    c = 1.0#
                    If Hek(n).jb(k).Meg(m) >= 5 Then
                        c = 1.5#
                    ElseIf Hek(n).jb(k).Meg(m) = 2 And Khn.sw_Ky_Sgn <> 0 Then
                        c = 1.5#
                    ElseIf Hek(n).jb(k).Meg(m) = 3 And Khn.sw_Ky_Knn <> 0 Then
                        c = 1.5#
                    ElseIf Hek(n).jb(k).Meg(m) = 4 And Khn.sw_Ky_Yat <> 0 Then
                        c = 1.5#
                    End If

                    If Hek(n).jb(k).SGcc(m) > Khn.Sgca * c Then
                        sum1 = sum1 + 1
                    End If
                    If Hek(n).jb(k).SGss(m) > Khn.SGsa * c Then
                        sum1 = sum1 + 1
                    End If
                    If Hek(n).jb(k).Ass(m) < Hek(n).jb(k).Asdn(m) Then
                        sum1 = sum1 + 1
                    End If

                Case 1
                    c = 1.0#
                    If Hek(n).jb(k).Seg(m) >= 5 Then
                        c = 1.5#
                    ElseIf Hek(n).jb(k).Seg(m) = 2 And Khn.sw_Ky_Sgn <> 0 Then
                        c = 1.5#
                    ElseIf Hek(n).jb(k).Seg(m) = 3 And Khn.sw_Ky_Knn <> 0 Then
                        c = 1.5#
                    ElseIf Hek(n).jb(k).Seg(m) = 4 And Khn.sw_Ky_Yat <> 0 Then
                        c = 1.5#
                    End If

                    If Khn.sw_Ky_Sdn = 0 Then
                        c = 1.0#
                    End If


                    If Hek(n).jb(k).HTK.Kei > 0 Then
                        If Hek(n).jb(k).Taul(m) > Khn.Tau(1) * c Then
                            sum1 = sum1 + 1
                        End If
                    Else
                        If Hek(n).jb(k).Taul(m) > Khn.Tau(0) * c Then
                            sum1 = sum1 + 1
                        End If
                    End If

            End Select
        Next    'fff

        Chk_KY_Hr_Data = sum1

    End Function

    ''' <summary>
    ''' Overload that runs only pass i of the version above; any i other than 0 or 1 returns 0.
    ''' </summary>
    Public Function Chk_KY_Hr_Data(k As Integer, m As Integer, n As Integer, i As Integer) As Integer

        Dim sum1 As Integer
        Dim c As Double

        sum1 = 0

        Select Case i
            Case 0

                c = 1.0#
                If Hek(n).jb(k).Meg(m) >= 5 Then
                    c = 1.5#
                ElseIf Hek(n).jb(k).Meg(m) = 2 And Khn.sw_Ky_Sgn <> 0 Then
                    c = 1.5#
                ElseIf Hek(n).jb(k).Meg(m) = 3 And Khn.sw_Ky_Knn <> 0 Then
                    c = 1.5#
                ElseIf Hek(n).jb(k).Meg(m) = 4 And Khn.sw_Ky_Yat <> 0 Then
                    c = 1.5#
                End If

                If Hek(n).jb(k).SGcc(m) > Khn.Sgca * c Then
                    sum1 = sum1 + 1
                End If
                If Hek(n).jb(k).SGss(m) > Khn.SGsa * c Then
                    sum1 = sum1 + 1
                End If
                If Hek(n).jb(k).Ass(m) < Hek(n).jb(k).Asdn(m) Then
                    sum1 = sum1 + 1
                End If

            Case 1
                c = 1.0#
                If Hek(n).jb(k).Seg(m) >= 5 Then
                    c = 1.5#
                ElseIf Hek(n).jb(k).Seg(m) = 2 And Khn.sw_Ky_Sgn <> 0 Then
                    c = 1.5#
                ElseIf Hek(n).jb(k).Seg(m) = 3 And Khn.sw_Ky_Knn <> 0 Then
                    c = 1.5#
                ElseIf Hek(n).jb(k).Seg(m) = 4 And Khn.sw_Ky_Yat <> 0 Then
                    c = 1.5#
                End If

                If Khn.sw_Ky_Sdn = 0 Then
                    c = 1.0#
                End If


                If Hek(n).jb(k).HTK.Kei > 0 Then
                    If Hek(n).jb(k).Taul(m) > Khn.Tau(1) * c Then
                        sum1 = sum1 + 1
                    End If
                Else
                    If Hek(n).jb(k).Taul(m) > Khn.Tau(0) * c Then
                        sum1 = sum1 + 1
                    End If
                End If

        End Select

        Chk_KY_Hr_Data = sum1

    End Function
    ''' <summary>
    ''' Counts, over both sides, the exceedances for flags 1, 4 and 8 that are not UNNOCAL, and
    ''' returns 0 when HTK.Kei is 0. Declared without a return type, it returns an Object holding
    ''' the Integer count.
    ''' </summary>
    Public Function Chk_Gk_Hr_Hky_Data(k As Integer, n As Integer)

        Dim m As Integer
        Dim sum1 As Integer

        sum1 = 0

        If Hek(n).jb(k).HTK.Kei = 0# Then
            Return sum1
        End If

        If Gkh(n).Cal_HR_Flg(1) <> CAL_COMMON.RESULTTYPE.UNNOCAL Then
            For m = 0 To 1

                If Hek(n).jb(k).VdVyd(m) > 1.0# Then
                    sum1 = sum1 + 1
                End If
            Next 'm
        End If

        If Gkh(n).Cal_HR_Flg(4) <> CAL_COMMON.RESULTTYPE.UNNOCAL Then
            For m = 0 To 1
                If Hek(n).jb(k).Sgwds(m) > Khn.m_dTKsg Then
                    sum1 = sum1 + 1
                End If
            Next 'm
        End If


        If Gkh(n).Cal_HR_Flg(8) <> CAL_COMMON.RESULTTYPE.UNNOCAL Then
            For m = 0 To 1
                If Hek(n).jb(k).hgSgFwsrd(m) > 1.0# Then
                    sum1 = sum1 + 1
                End If
            Next 'm
        End If

        Chk_Gk_Hr_Hky_Data = sum1

        Return sum1
    End Function


    ''' <summary>
    ''' Overload whose third argument is a flag index (1, 4 or 8), not a side. It counts that flag's
    ''' exceedances over both sides; other values, or HTK.Kei = 0, give 0.
    ''' </summary>
    Public Function Chk_Gk_Hr_Hky_Data(k As Integer, n As Integer, m As Integer)

        Dim m_kari As Integer
        Dim sum1 As Integer

        sum1 = 0

        If Hek(n).jb(k).HTK.Kei = 0# Then
        Else

            Select Case m
                Case 1
                    If Gkh(n).Cal_HR_Flg(1) <> CAL_COMMON.RESULTTYPE.UNNOCAL Then
                        For m_kari = 0 To 1

                            If Hek(n).jb(k).VdVyd(m_kari) > 1.0# Then
                                sum1 = sum1 + 1
                            End If
                        Next 'm
                    End If
                Case 4
                    If Gkh(n).Cal_HR_Flg(4) <> CAL_COMMON.RESULTTYPE.UNNOCAL Then
                        For m_kari = 0 To 1
                            If Hek(n).jb(k).Sgwds(m_kari) > Khn.m_dTKsg Then
                                sum1 = sum1 + 1
                            End If
                        Next 'm
                    End If


                Case 8
                    If Gkh(n).Cal_HR_Flg(8) <> CAL_COMMON.RESULTTYPE.UNNOCAL Then
                        For m_kari = 0 To 1
                            If Hek(n).jb(k).hgSgFwsrd(m_kari) > 1.0# Then
                                sum1 = sum1 + 1
                            End If
                        Next 'm
                    End If

            End Select
        End If

        Return sum1
    End Function


    ''' <summary>
    ''' Kyoy counterpart that returns 0 when HTK.Kei is 0. Otherwise, per side, it adds one when
    ''' Taul exceeds Tau(1) with the factor fixed at 1, not cs. It adds another when HTK.Aws is
    ''' below the required area, which is Awws when sw_Ky_HkS is 0 and Awks otherwise.
    ''' </summary>
    Public Function Chk_Ky_Hr_Hky_Data(k As Integer, n As Integer) As Integer

        Dim m As Integer

        Dim sum1 As Integer

        sum1 = 0

        If Hek(n).jb(k).HTK.Kei = 0# Then
            Return sum1
        End If

        For m = 0 To 1

            Dim Tau0 As Double

            Tau0 = 1.0

            If Hek(n).jb(k).Taul(m) > Khn.Tau(1) * Tau0 Then
                sum1 = sum1 + 1
            End If

            If Khn.sw_Ky_HkS = 0 Then
                If (Hek(n).jb(k).HTK.Aws < Hek(n).jb(k).Awws(m)) Then
                    sum1 = sum1 + 1
                End If

            Else
                If (Hek(n).jb(k).HTK.Aws < Hek(n).jb(k).Awks(m)) Then
                    sum1 = sum1 + 1
                End If

            End If

        Next
        Return sum1
    End Function

End Module
